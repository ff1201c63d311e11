' Draws the three pages of an elbow calculation report onto the Graphics of a print page event.
' Page one holds process data and dimension data, with the elbow drawing centred between them.
' Page two holds material data and test pressure, and page three holds the wall-thickness checks
' and the maximum operating pressure. Most rows follow one pattern: an English default label is
' replaced by LanguagePrint_Get_Word text when that text is non-empty, a symbol and unit are
' appended, and PrintText_STD calls place the number, label, separator and value. Values are read
' from Print_Form, and on page two from Master_Form.Active_Form controls. Chapter numbers 1 to 6
' are literal text spread over the pages, so the report reads in order only when the pages print
' as 01, 02, 03.
Option Explicit On

Imports System.Math

''' <summary>
''' As a Module, its private fields are shared by the three page subs and keep their values between
''' calls, including across separate print jobs, for as long as the program runs.
''' </summary>
Module PrintElbow_STD

    ''' <summary>
    ''' Scratch text shared by all three page subs. Each row assigns it just before the
    ''' PrintText_STD call that reads it, so no text carries over from one row or page to the next.
    ''' A new row that skips the assignment would print whatever the previous call left here.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' Starts at 1 when the program loads and is set back to 1 at the top of PrintElbow_Page_01,
    ''' together with Paragraph_Integer.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    Private Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Draws chapters 1 and 2. All text goes through PrintText_STD, and the elbow picture is drawn
    ''' directly with e.Graphics.DrawImage. The picture step reads the shared cursor on Print_Form
    ''' and then rewrites it, so rows after the picture are placed from where the picture ends.
    ''' Values come straight from Print_Form fields. The only arithmetic here is the picture's size
    ''' and position.
    ''' </summary>
    Public Sub PrintElbow_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Long because the centring sum below is a Double and is narrowed on assignment. VB rounds
        ' it with halves going to even, so 213.5 becomes 214 and 212.5 becomes 212.
        Dim X_Tmp As Long
        Dim Y_Tmp As Long
        Dim Wysokosc As Integer
        Dim Szerokosc As Integer
        ' Holds the resource image only between loading and Dispose within this sub. It is never
        ' kept in a module field.
        Dim Elbow_Image As Image

        ' Reset on every run of this sub, so a second preview or print of the same report starts
        ' both counters from 1 again, not from where an earlier job left them.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '------------------------------------------------------------------------------------------------------
        'BLOK 1op=1
        '------------------------------------------------------------------------------------------------------
        'Numer Chapter ej.
        Text_String = "1."
        ' The first two arguments of PrintText_STD step through 1,1, then 2,2, then 3,3, then 4,4
        ' along a row. Chapter and sub-item numbers go in the 1,1 call. A chapter title uses a
        ' single 2,4 call in place of separate label, separator and value calls.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '1. Process data
        Text_String = "Process data"
        ' The lookup takes a section name and a key. A non-empty result replaces the English
        ' default, and an empty result keeps it. When a translation exists, the function runs
        ' twice: once for the test and once for the assignment.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        ' The title is prefixed with the item name. For example, an ELBOW_Item_Name of "E1" and no
        ' translation print "E1 - Process data". If the item name is empty, the title starts with
        ' " - ".
        Text_String = Print_Form.ELBOW_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Every chapter title in this module is followed by this same call with 0, 0, before the
        ' first row of the chapter.
        PrintLine_STD(0, 0, e)

        '1.1. Maximum allowable pressure PS [bar]
        Text_String = "1.1."
        ' Sub-item numbers use Font_Normal_11, while chapter numbers use Font_Bold_11. The
        ' argument pattern is otherwise identical.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        ' The symbol and unit are appended after the lookup. A translation therefore supplies only
        ' the words, and " PS [bar]" prints the same in every language. The same holds for every
        ' label below that adds a suffix.
        Text_String = Text_String + " PS [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The separator text comes from Print_STD_SetUp.SeparatorChar but is drawn with
        ' SpecialChar.Font_Normal_11. Changing the body fonts in Print_STD_SetUp therefore does
        ' not change how the separator column looks.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' CDbl turns PS_Global into a Double so that Accuracy_02 is applied as a numeric format.
        ' If the value cannot be read as a number, CDbl throws, and the rest of this page is not
        ' drawn.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '1.2. Maximum allowable temperature TS [˚C]
        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable temperature"
        ' The lookup matches the key exactly as written, TSTeperature. A translation entry stored
        ' under any other spelling would not be found, and the English default would print.
        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        Text_String = Text_String + " TS [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' TS_Global goes through CDbl as PS_Global does. In this module, C0_Global and C2_Global
        ' do too, while the ELBOW_ fields are passed to Format without a conversion.
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '1.3. Calculation standard
        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Calculation standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The calculation standard is printed exactly as held in ELBOW_Calculation_STD, with no
        ' translation or formatting. An empty field leaves the value column blank.
        Text_String = Print_Form.ELBOW_Calculation_STD
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------------------------------------------------

        '------------------------------------------------------------------------------------------------------
        'BLOK 2op=1
        '------------------------------------------------------------------------------------------------------
        'Numer Chapter 2. ej.
        Text_String = "2."
        ' Chapter 2 opens with the same number, title and PrintLine_STD pattern as chapter 1. The
        ' drawing follows before the numbered rows.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2. Dimension data
        Text_String = "Dimension data"
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        Text_String = Print_Form.ELBOW_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Obrysy ELBOW ej.
        Elbow_Image = My.Resources.Elbow
        ' The drawing is scaled to half its pixel size in both directions, and the result is
        ' truncated into an Integer by the usual VB rounding, ties going to even. A 800 x 600
        ' resource is drawn 400 x 300, and a width of 401 gives 200.5, which becomes 200.
        Szerokosc = Elbow_Image.Width * 0.5
        Wysokosc = Elbow_Image.Height * 0.5

        ' The cursor is saved in X_0 and Y_0 on Print_Form before the drawing. Y_0 becomes the
        ' drawing's top edge and is read again below to put the cursor under the drawing.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' Centres the drawing on the page by taking half the page width minus half the drawing
        ' width. With Page_Szerokosc 827 and a drawing 400 wide, the result is 413.5 - 200 =
        ' 213.5, stored as 214, so the drawing spans 214 to 614. Only the page width enters the
        ' sum, not the margins.
        X_Tmp = Print_Form.Page_Szerokosc * 0.5 - Szerokosc * 0.5
        ' The top of the drawing sits at the saved cursor height, which is where the empty margin
        ' call above left the cursor.
        Y_Tmp = Print_Form.Y_0

        ' Drawn straight onto the page graphics at the halved width and height. The picture is
        ' scaled to that box whatever its own pixel size or resolution.
        e.Graphics.DrawImage(Elbow_Image, X_Tmp, Y_Tmp, Szerokosc, Wysokosc)
        ' Dispose must stay after DrawImage, because drawing a disposed Image throws. Each run of
        ' this sub reads My.Resources.Elbow again before drawing.
        Elbow_Image.Dispose()

        ' Moves the cursor back to the left margin. CLng first rounds Margines_Left to a whole
        ' number with halves going to even, so 12.5 becomes 12 and 13.5 becomes 14, and then
        ' Convert_MMToPoint converts it.
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        ' Places the cursor directly below the drawing. For example, with Y_0 at 150 and a drawing
        ' 300 tall, Cur_Y becomes 450. The rows of chapter 2 that follow move on from this
        ' position.
        Print_Form.Cur_Y = Print_Form.Y_0 + Wysokosc

        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '2.1. Item standard
        Text_String = "2.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ELBOW_Geom_Std is printed as plain text without Format, like the other standard and name
        ' fields in this module.
        Text_String = Print_Form.ELBOW_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.2. Outside diameter D1 [mm]
        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "Outside diameter"
        ' Rows 2.2 to 2.5 look up their labels in the PrintElbow_Page_01 section, while rows 2.1
        ' and 2.6 to 2.9 use PrintGlobalString. A translation has to be stored under the section
        ' named in each call, or the English default prints.
        If LanguagePrint_Get_Word("PrintElbow_Page_01", "ItemDo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_01", "ItemDo")
        Text_String = Text_String + " D1 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ELBOW_Do goes to Format directly, without the CDbl that the _Global fields pass through.
        Text_String = Format(Print_Form.ELBOW_Do, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.3. Nominal thickness En1 [mm]
        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Nominal thickness"
        If LanguagePrint_Get_Word("PrintElbow_Page_01", "ItemEn") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_01", "ItemEn")
        Text_String = Text_String + " En1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The same ELBOW_en value appears again on page three, on both En1>eord check lines and in
        ' both comparisons that decide DONE or NOT DONE.
        Text_String = Format(Print_Form.ELBOW_en, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.4. Bend radius R1 [mm]
        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Bend radius"
        If LanguagePrint_Get_Word("PrintElbow_Page_01", "ItemR") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_01", "ItemR")
        Text_String = Text_String + " R1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ELBOW_R is the R1 that the intrados and extrados formula texts on page three divide by
        ' D1.
        Text_String = Format(Print_Form.ELBOW_R, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.5. Manufacturing
        Text_String = "2.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Manufacturing"
        If LanguagePrint_Get_Word("PrintElbow_Page_01", "Manufacturing") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_01", "Manufacturing")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ELBOW_Welding is printed as text under the Manufacturing label, with no translation of
        ' the value itself.
        Text_String = Print_Form.ELBOW_Welding
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.6. Corrosion allowance C0 [mm]
        Text_String = "2.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Corrosion allowance"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC0") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC0")
        Text_String = Text_String + " C0 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C0 printed here, together with C1 and C2 below, are the terms named in the eord formula
        ' text on page three.
        Text_String = Format(CDbl(Print_Form.C0_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.7. Negative tolerance taken from the material standard C1 [mm]
        Text_String = "2.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Negative tolerance taken from the material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC1")
        Text_String = Text_String + " C1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_C1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.8. Extra force factory C2 [mm]
        Text_String = "2.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Extra force factory"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC2")
        Text_String = Text_String + " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.C2_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.9. Joint coefficient Z.
        Text_String = "2.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Joint coefficient"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemZ") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemZ")
        Text_String = Text_String + " Z"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The joint coefficient is dimensionless, so its label gets only " Z" and no unit. It
        ' still uses the Accuracy_02 format string like the lengths above.
        Text_String = Format(Print_Form.ELBOW_Z, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    ''' <summary>
    ''' Draws chapter 3, material data from Print_Form fields, and chapter 4, test pressure. Unlike
    ''' the other pages, several chapter 4 values are read live from Master_Form.Active_Form, namely
    ''' the test type combo box and the test pressure text box. The page therefore shows what those
    ''' controls hold at the moment it prints.
    ''' </summary>
    Public Sub PrintElbow_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        '------------------------------------------------------------------------------------------------------
        'BLOK 1 OD 3.0 DO 5.0
        '------------------------------------------------------------------------------------------------------
        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Numer Chapter
        Text_String = "3."
        ' The chapter number is literal text following on from chapter 2 of the previous page. It
        ' is not taken from Chapter_Integer.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3. Material data
        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        Text_String = Print_Form.ELBOW_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '3.1. Material standard
        Text_String = "3.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ELBOW_Mat_Std and ELBOW_Mat_Name in the next row are printed as they are, without
        ' formatting or translation.
        Text_String = Print_Form.ELBOW_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3.2. Material name
        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.ELBOW_Mat_Name
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3.3. Proof strength at room temperature Rp(T20) [MPa]
        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at room temperture"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        Text_String = Text_String + " Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Every strength and stress value in chapter 3 comes from an ELBOW_ field and uses the
        ' Accuracy_02 format string, with no CDbl conversion.
        Text_String = Format(Print_Form.ELBOW_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3.4. Proof strength at elevated temperature Rp(TS) [MPa]
        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        Text_String = Text_String + " Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_RpTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3.5. Tensile strength at room temperature Rm [MPa]
        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        Text_String = Text_String + " Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3.6. Design stress at room temperature f20 [MPa]
        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")
        Text_String = Text_String + " f20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_f20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3.7. Design stress at elevated temperature fTS [MPa]
        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        Text_String = Text_String + " fTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '3.8. Design stress at test conditions ftest [MPa]
        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at test conditions"
        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        Text_String = Text_String + " ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ftest is the stress named in the test-condition formula texts of section 5.3 on page
        ' three.
        Text_String = Format(Print_Form.ELBOW_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '------------------------------------------------------------------------------------------------------
        'BLOK 1 OD 4.0 DO 6.0
        '------------------------------------------------------------------------------------------------------
        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Numer Chapter
        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4. Test pressure
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")
        Text_String = Print_Form.ELBOW_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '4.1. Test pressure standard
        Text_String = "4.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard is fixed text, neither translated nor read from a field, so it prints the
        ' same for every calculation and language.
        Text_String = "EN 13480-5"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.2. Proof test type
        Text_String = "4.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof test type"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only indexes 0 and 1 set a value. With no selection (-1) or any other index, the value
        ' column stays empty.
        Text_String = ""
        ' SelectedIndex is compared with the TestPressureType members. The combo box item supplies
        ' the default text, and a translation from the Lista_00_Language section replaces it when
        ' one exists.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' The item index is fixed here rather than taken from SelectedIndex. The order of the
            ' combo box list must therefore stay in step with the TestPressureType values, or the
            ' label of the other test type prints.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)
            ' Key suffix _01 pairs with Items(1), just as _00 pairs with Items(0) above.
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.3. Test pressure Ptest [bar]
        Text_String = "4.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        Text_String = Text_String + " Ptest [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Read from the text box at print time. CDbl uses the current culture, so "12,5" reads as
        ' 12.5 only where the comma is the decimal separator. An empty or non-numeric box throws
        ' here, and the rest of the page is not drawn.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Variant I
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String + " I"
        ' Variant headings have no number and use one 2,4 call, with the formula row printed under
        ' them.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula is fixed text with a comma decimal mark, whatever the culture. The value
        ' beside it is ELBOW_P_W1, not the result of evaluating this text.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_P_W1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Variant II
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String + " II"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Same layout as Variant I. The value beside the formula text comes from ELBOW_P_W2.
        Text_String = "Ptest=1,43*PS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_P_W2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Variant III
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String + " III"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Pipeline test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Variant III shows the same text box value as row 4.3, read and converted a second time.
        ' If the text cannot be converted, the page already stopped at row 4.3.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    ''' <summary>
    ''' Draws chapter 5, the wall-thickness checks, and chapter 6, the maximum operating pressure.
    ''' Chapter 5 has one block at design conditions that reads the _TS fields and a matching block
    ''' at test conditions that reads the _20 fields. Each block derives emin here as the larger of
    ''' its two thicknesses, prints eord from a field, and chooses DONE or NOT DONE from a single
    ''' comparison against ELBOW_en.
    ''' </summary>
    Public Sub PrintElbow_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '------------------------------------------------------------------------------------------------------
        'BLOK 1op=3.3 / 4.3
        '------------------------------------------------------------------------------------------------------
        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Numer Chapter
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '5. Thickness
        Text_String = "Thickness"
        ' Chapter 5 labels are looked up in the PrintElbow_Page_03 section, except the condition,
        ' pass-text and utilization labels, which use PrintGlobalString.
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "Thickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "Thickness")
        Text_String = Print_Form.ELBOW_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '5.1. Geometric condition
        Text_String = "5.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Geometric condition"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "GeometricCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "GeometricCond")
        ' The 5.1 title spans 2,4. The row under it pairs the fixed D1/Di label with
        ' ELBOW_Do_To_Di.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "D1/Di"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Assigned without Format, so the value prints as its plain string conversion, not through
        ' Accuracy_02.
        Text_String = Print_Form.ELBOW_Do_To_Di
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '------------------------------------------------------------------------------------------------------
        'BLOK 2op=4 / 5
        '------------------------------------------------------------------------------------------------------
        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '5.2. Elbow wall thickness at design conditions
        Text_String = "5.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Elbow wall thickness at design conditions"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "CalThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "CalThickness")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Sections 5.2 and 5.3 share the intrados and extrados keys, so one translation covers
        ' both blocks.
        Text_String = "Minimum required wall thickness on the intrados without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "IntradosCalThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "IntradosCalThickness")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Formula text only. The number printed beside it is ELBOW_eint_TS, not a result of
        ' evaluating this text.
        Text_String = "eint=PSxD1/(2xfTSxZ+PS)*((R1/D1)-0,25)/((R1/D1)-0,5)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_eint_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum required wall thickness on the extrados without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "ExtradosCalThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "ExtradosCalThickness")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The extrados formula differs from the intrados one only in using plus in place of minus
        ' in both R1/D1 terms. Its value is ELBOW_eext_TS.
        Text_String = "eext=PSxD1/(2xfTSxZ+PS)*((R1/D1)+0,25)/((R1/D1)+0,5)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_eext_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum required wall thickness without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness01")
        Text_String = Text_String + " emin [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "emin=MAX[eint;eext]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' emin is worked out here as the larger of the two design thicknesses, not read from a
        ' field. For example, eint 3.20 and eext 2.90 print as 3.20.
        Text_String = Format(Math.Max(Print_Form.ELBOW_eint_TS, Print_Form.ELBOW_eext_TS), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness02")
        Text_String = Text_String + " eord [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "eord=emin+C0+C1+C2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' eord is read from ELBOW_eord_TS. It is not summed here from the emin above and the C
        ' values.
        Text_String = Format(Print_Form.ELBOW_eord_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Necessary condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        Text_String = Text_String + " En1>eord"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Joins the two formatted values with ">", after Trim removes any leading or trailing
        ' spaces the format leaves. The line then reads as En1 and eord side by side.
        Text_String = Trim(Format(Print_Form.ELBOW_en, Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.ELBOW_eord_TS, Print_Form.Accuracy_02))
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Strict greater-than on the unformatted values, so En1 equal to eord, for example 4.0 and
        ' 4.0, gives NOT DONE. Because the comparison does not use the formatted text, two values
        ' that format alike on the line above can still give DONE.
        If Print_Form.ELBOW_en > Print_Form.ELBOW_eord_TS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        ' The pass text goes in the value column, after the separator printed for the check line.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String = Text_String + " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Utilization uses Accuracy_00 rather than Accuracy_02 and prints ELBOW_Factor_TS as
        ' stored. No percentage arithmetic happens here; the " [%]" is only part of the label.
        Text_String = Format(Print_Form.ELBOW_Factor_TS, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '5.3. Elbow wall thickness at test conditions

        Text_String = "5.3."
        ' Section 5.3 repeats the 5.2 rows in the same order, reading the _20 fields in place of
        ' the _TS ones.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Elbow wall thickness at test conditions"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "TestThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "TestThickness")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required wall thickness on the intrados without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "IntradosCalThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "IntradosCalThickness")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Same formula shape as in 5.2, with Ptest and ftest in place of PS and fTS. The value
        ' beside it is ELBOW_eint_20.
        Text_String = "eint=PtestxD1/(2xftestxZ+Ptest)*((R1/D1)-0,25)/((R1/D1)-0,5)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_eint_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum required wall thickness on the extrados without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "ExtradosCalThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "ExtradosCalThickness")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "eext=PtestxD1/(2xftestxZ+Ptest)*((R1/D1)+0,25)/((R1/D1)+0,5)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ELBOW_eext_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum required wall thickness without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness01")
        Text_String = Text_String + " emin [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "emin=MAX[eint;eext]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Same choice of the larger thickness as in 5.2, here over ELBOW_eint_20 and
        ' ELBOW_eext_20.
        Text_String = Format(Math.Max(Print_Form.ELBOW_eint_20, Print_Form.ELBOW_eext_20), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_Page_03", "MinCalThickness02")
        Text_String = Text_String + " eord [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "eord=emin+C0+C1+C2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' eord at test conditions is read from ELBOW_eord_20, independent of the emin just
        ' printed.
        Text_String = Format(Print_Form.ELBOW_eord_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Necessary condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        Text_String = Text_String + " En1>eord"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Trim(Format(Print_Form.ELBOW_en, Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.ELBOW_eord_20, Print_Form.Accuracy_02))
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Same strict comparison as at design conditions, against ELBOW_eord_20 and using the same
        ' ELBOW_en, so the two blocks can disagree only through their eord values.
        If Print_Form.ELBOW_en > Print_Form.ELBOW_eord_20 Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String = Text_String + " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Test-condition utilization from ELBOW_Factor_20, again with the Accuracy_00 format.
        Text_String = Format(Print_Form.ELBOW_Factor_20, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '------------------------------------------------------------------------------------------------------
        'BLOK 3op=5.3 / 6.3
        '------------------------------------------------------------------------------------------------------
        'Margines dla listy
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Chapter 6 follows on the same page after the margin call. It has a title and a single
        ' unnumbered row.
        Text_String = "6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '6. Maximum operating pressure MOP
        Text_String = "Maximum operating pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        Text_String = Print_Form.ELBOW_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' The MOP translation is looked up again for the row label. The row wraps it as "MOP - "
        ' plus the text plus " [bar]", for example "MOP - Maximum operating pressure [bar]" when
        ' no translation exists.
        Text_String = "Maximum operating pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        Text_String = "MOP - " & Text_String & " [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ELBOW_MOP is formatted with Accuracy_02, the same format string as the pressures in
        ' chapter 1.
        Text_String = Format(Print_Form.ELBOW_MOP, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
