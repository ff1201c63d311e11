Option Strict Off
Option Explicit On

''' <summary>
''' This module lays out the two report pages on the Graphics of the PrintPageEventArgs. Labels use
''' English defaults that a non-empty translation replaces, and values are read from Print_Form and
''' the active form.
''' </summary>
Module PrintPipe_STD

    ''' <summary>
    ''' Text_String is module-level scratch shared by both page subs. Each row assigns it before
    ''' printing, except the test type row, where an unhandled index leaves the previous value in
    ''' place.
    ''' </summary>
    Dim Text_String As String = ""
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' This prints chapters 1 to 3: process data, dimensions with the pipe drawing, and material
    ''' data. Apart from the drawing, this sub never sets a position itself; placement of each row
    ''' is left to PrintText_STD and PrintLine_STD.
    ''' </summary>
    Public Sub Strona_Obliczenia_PIPE_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Calls with an empty string and 0, 0 come before each chapter and around the drawing.
        ' Elsewhere the first two arguments follow a fixed pattern: 1 for the number, 2 for the
        ' label, 3 for the separator, 4 for the value, and 2 to 4 for headings and sub-headings.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Text_String is overwritten before every print call, so each row's text depends only on
        ' the assignments just above it and never on a row printed earlier.
        Text_String = "1."
        ' Only chapter numbers and chapter headings use Font_Bold_11. Numbered rows such as 1.1.,
        ' and the sub-headings in chapter 5, use Font_Normal_11.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Process data"
        ' Every label follows this fallback pattern: the English text stays when the lookup
        ' returns an empty string. The lookup runs twice, once for the test and once for the
        ' value, so both calls must return the same text.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        ' Headings are prefixed with the item name and " - ". An empty name leaves the heading
        ' starting with " - ".
        Text_String = Print_Form.PIPE_Item_Name + " - " + Text_String
        ' With an empty item name and no translation, the heading prints as " - Process data".
        ' With an item name of P1 it prints as "P1 - Process data".
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each of the six chapter headings on the two pages is followed by exactly one
        ' PrintLine_STD(0, 0, e) call, and no other row is, so the rule marks chapter starts only.
        PrintLine_STD(0, 0, e) ' Linia pozioma

        Text_String = "1.1."
        ' Row numbers are literal strings, not built from a counter. Inserting or removing a row
        ' means renumbering every following literal in that chapter by hand.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Maximum allowable pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        ' The symbol and unit are appended after the lookup, so a PSPressure translation should
        ' hold only the words. If a translation already ended in " PS [bar]", the unit would print
        ' twice.
        Text_String = Text_String + " PS [bar]"
        ' With no translation, this label prints as "Maximum allowable pressure PS [bar]".
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is always printed with SpecialChar.Font_Normal_11, not with the
        ' Print_STD_SetUp font used for the neighbouring text.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PS_Global, Double), Print_Form.Accuracy_02)
        ' The value is converted to Double before Format, so Accuracy_02 acts as a numeric
        ' pattern. Every measured value on both pages except the two utilization rows uses this
        ' same pattern, so changing it changes all of them at once.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Maximum allowable temperature"
        ' Section and key names are matched as written. They must agree exactly with the
        ' translation table, spelling included.
        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        ' As in the pressure row, " TS [°C]" is added after the translation and is never
        ' translated itself.
        Text_String = Text_String + " TS [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.TS_Global, Double), Print_Form.Accuracy_02)
        ' TS_Global goes through the same Double conversion and Accuracy_02 pattern as PS_Global
        ' above.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Calculation standard"
        ' This label gets no symbol or unit suffix, so the translated text is printed on its own.
        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_Form.PIPE_Calculation_STD
        ' PIPE_Calculation_STD is assigned directly, with no Double conversion and no Format, so
        ' its string form is printed exactly as Print_Form holds it.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' 2.Dimension data'

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2."
        ' Chapter 2 repeats the heading pattern of chapter 1: a bold number, a bold heading
        ' prefixed with the item name, then the horizontal rule.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Dimension data"
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        Text_String = Print_Form.PIPE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The rule is drawn before the picture, so the drawing sits between the chapter 2 heading
        ' and row 2.1.
        PrintLine_STD(0, 0, e) ' Linia pozioma


        ' Cur_Y is read right after this call. Whatever vertical advance the call makes therefore
        ' decides how far below the rule the top of the picture lands.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Image_Pipe is needed only until the picture is drawn. The halved width is used for
        ' centring and for DrawImage; the halved height is used for DrawImage and for moving the
        ' cursor afterwards.
        Dim Image_Pipe As Image
        ' Both positions are held in Long variables, so the centring result is rounded to a whole
        ' unit when it is stored.
        Dim X_Sphere As Long
        Dim Page_Image_width As Integer
        Dim Page_Image_height As Integer
        Dim Y_Sphere As Long

        ' Reading an image property of My.Resources returns a new Image object each time.
        ' Disposing this one below therefore does not affect later prints of the page.
        Image_Pipe = My.Resources.Pipe

        ' Assigning the Double quotient to an Integer rounds half to even under Option Strict Off.
        ' A width of 301 gives 150, and a width of 303 gives 152.
        Page_Image_width = (Image_Pipe.Width / 2)
        ' The height is halved the same way: a height of 401 gives 200.5, which rounds to the even
        ' value 200.
        Page_Image_height = (Image_Pipe.Height / 2)

        ' The cursor is saved before drawing because DrawImage does not move it. X_0 and Y_0 mark
        ' the top of the picture.
        Print_Form.X_0 = Print_Form.Cur_X
        ' Y_0 is read twice later, once as the top of the picture and once as the base for moving
        ' the cursor below it. Cur_Y is not changed between the save and those reads.
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' This centres the scaled drawing across the page. Example: Page_Szerokosc 827 and a
        ' scaled width of 300 give 413.5 - 150 = 263.5, which is stored in the Long as 264.
        X_Sphere = (Print_Form.Page_Szerokosc / 2 - Page_Image_width / 2)
        ' No offset is added, so the top edge of the picture is exactly the cursor line reached
        ' after the spacing call above.
        Y_Sphere = Print_Form.Y_0

        ' The width and height arguments draw the resource at half its pixel size, matching the
        ' sizes used for centring and for the cursor move below.
        e.Graphics.DrawImage(Image_Pipe, X_Sphere, Y_Sphere, Page_Image_width, Page_Image_height)
        ' Dispose has to stay after DrawImage, because the Graphics call needs the image data that
        ' Dispose releases.
        Image_Pipe.Dispose()

        ' Text after the drawing restarts at Print_Form.Margines_Left, passed through
        ' Convert_MMToPoint, not at the X where the picture was drawn.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' This moves the cursor below the picture by its scaled height. Without it, the rows that
        ' follow would be printed over the drawing.
        Print_Form.Cur_Y = Print_Form.Y_0 + Page_Image_height

        ' This call runs from the cursor set just above, so any gap it adds is measured from the
        ' bottom edge of the picture, not from the rule.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2.1."
        ' Rows 2.1 to 2.7 follow the same four-call layout as chapter 1: number, label, separator,
        ' value.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Item standard"
        ' ItemStandard takes no suffix, like the calculation standard row.
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_Form.PIPE_Geom_Std
        ' PIPE_Geom_Std is printed as stored, without Format, in the same way as the calculation
        ' standard.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Outside diameter"
        ' The D1 and En1 labels come from the PrintPipe_01_PIPE_Page_01 section. The other labels
        ' on this page use PrintGlobalString.
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_01", "ItemDo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_01", "ItemDo")
        ' The D1 symbol and unit are added after the lookup in PrintPipe_01_PIPE_Page_01, so the
        ' ItemDo text in that section should hold only the words.
        Text_String = Text_String + " D1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_Do, Double), Print_Form.Accuracy_02)
        ' PIPE_Do is the D1 figure. The D1/Di row and both emin formula labels on the second page
        ' refer to the same symbol.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Nominal thickness"
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_01", "ItemEn") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_01", "ItemEn")
        ' As with D1, " En1 [mm]" is added after the lookup and is not translated.
        Text_String = Text_String + " En1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_en, Double), Print_Form.Accuracy_02)
        ' PIPE_en, shown here as En1, is the same field that both necessary-condition rows on the
        ' second page compare against eord. This row therefore shows the left side of those
        ' checks.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Corrosion allowance"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC0") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC0")
        ' The C0, C1 and C2 rows each append their own symbol with the unit [mm]. All three appear
        ' in the eord formula label on the second page.
        Text_String = Text_String + " C0 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.C0_Global, Double), Print_Form.Accuracy_02)
        ' C0 is read from C0_Global and C2 from C2_Global, while C1 is read from PIPE_C1.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Negative tolerance taken from the material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC1")
        ' Any non-empty ItemC1 translation replaces the long English default as a whole, and " C1
        ' [mm]" is then added after it.
        Text_String = Text_String + " C1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_C1, Double), Print_Form.Accuracy_02)
        ' PIPE_C1 uses the same Double conversion and Accuracy_02 pattern as the other allowance
        ' rows.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Extra force factory"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC2")
        ' As with C0 and C1, the [mm] unit is part of the appended suffix, not of the translated
        ' label.
        Text_String = Text_String + " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.C2_Global, Double), Print_Form.Accuracy_02)
        ' C2_Global is the third allowance added into eord on the second page.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Joint coefficient"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemZ") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemZ")
        ' Z has no unit in brackets, but its value is still formatted with Accuracy_02 like the
        ' lengths, so a coefficient of 1 prints in the same pattern as a thickness.
        Text_String = Text_String + " Z"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_Z, Double), Print_Form.Accuracy_02)
        ' PIPE_Z is the Z named in both emin formula labels on the second page.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' 3.Material data

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "3."
        ' Chapter 3 starts right after row 2.7 and the spacing call above, and follows the same
        ' heading layout as chapters 1 and 2.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        Text_String = Print_Form.PIPE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last horizontal rule on the first page. The material rows that follow have
        ' no rule between them.
        PrintLine_STD(0, 0, e) ' Linia pozioma

        Text_String = "3.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Material standard"
        ' The material standard row and the material name row print their Print_Form values
        ' without Format, like the other text rows.
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_Form.PIPE_Mat_Std
        ' PIPE_Mat_Std is assigned directly, so its string form appears unchanged.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Material name"
        ' The MaterialName label takes no suffix.
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_Form.PIPE_Mat_Name
        ' PIPE_Mat_Name is printed as stored, with no Double conversion.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Proof strength at room temperture"
        ' The English default is printed with its spelling as written. Only the key Rp20 has to
        ' match the translation table.
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        ' The suffix reads Rp(T20) even though the key is Rp20. The suffix is fixed text and is
        ' not tied to the key.
        Text_String = Text_String + " Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_Rp20, Double), Print_Form.Accuracy_02)
        ' PIPE_Rp20 uses the shared Accuracy_02 pattern.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        ' " Rp(TS) [MPa]" is appended after any RpTS translation.
        Text_String = Text_String + " Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_RpTS, Double), Print_Form.Accuracy_02)
        ' PIPE_RpTS uses the same conversion and pattern as the room-temperature value above.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        ' " Rm [MPa]" is appended after any Rm translation.
        Text_String = Text_String + " Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_Rm, Double), Print_Form.Accuracy_02)
        ' PIPE_Rm is printed with Accuracy_02 like the other strengths.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Design stress at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")
        Text_String = Text_String + " f20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_f20, Double), Print_Form.Accuracy_02)
        ' PIPE_f20 uses the shared Accuracy_02 pattern.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        Text_String = Text_String + " fTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_fTS, Double), Print_Form.Accuracy_02)
        ' PIPE_fTS uses the shared Accuracy_02 pattern.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Design stress at test conditions"
        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        ' ftest appears in the test-condition emin formula label on the second page.
        Text_String = Text_String + " ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_fTEST, Double), Print_Form.Accuracy_02)
        ' The sub ends after this value without a closing rule or spacing call, so the cursor is
        ' left wherever PrintText_STD puts it after this row.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    ''' <summary>
    ''' This prints chapters 4 to 6: test pressure, wall thickness checks and maximum operating
    ''' pressure. Besides Print_Form, it reads ComboBox_TestPressureType and TextBox_TestPressure on
    ''' Master_Form.Active_Form, so that form must be present with those controls when the page
    ''' prints.
    ''' </summary>
    Public Sub Strona_Obliczenia_PIPE_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Str As String = ""


        ''4. Test pressure condition
        '**************************************************************

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "4."
        ' The second page starts with the same spacing call and chapter layout as the first page.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Test pressure"
        ' The chapter heading uses the TestPressureCondition key. Row 4.3 uses TestPressure, so
        ' the two can be translated separately even though both default to "Test pressure".
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")
        Text_String = Print_Form.PIPE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This rule separates the chapter 4 heading from row 4.1.
        PrintLine_STD(0, 0, e) ' Linia pozioma

        Text_String = "4.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Test pressure standard"
        ' Only the label is looked up here. The value column for this row never changes.
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "EN 13480-5"
        ' The test pressure standard is fixed text. It is neither translated nor taken from
        ' Print_Form.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Proof test type"
        ' Only the label comes from PrintGlobalString. The value is built from the form's combo
        ' box below.
        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator row is printed before the value is worked out, so it appears even when the
        ' value ends up empty.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = ""
        ' Text_String was cleared just above. When SelectedIndex matches neither test type, for
        ' example -1 with nothing selected, the value column prints an empty string.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' The item text from the form's combo box is the default. A non-empty translation
            ' replaces it.
            Text_String = (Master_Form.Active_Form.ComboBox_TestPressureType.Items(0))
            ' Each combo entry has its own key in the Lista_00_Language section,
            ' TestPressureType_00 and TestPressureType_01, numbered to match the item index read
            ' just above.
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
        End If
        ' Each If tests SelectedIndex on its own, so the text printed comes from whichever block's
        ' TestPressureType value equals the current index.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            ' Like Items(0) above, Items(1) is read by position rather than through SelectedItem,
            ' so the entries must stay in the order that matches the TestPressureType values
            ' compared here.
            Text_String = (Master_Form.Active_Form.ComboBox_TestPressureType.Items(1))
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
        End If

        ' The value is printed once, after both checks, using whatever text the matching block
        ' left.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        ' " Ptest [bar]" is appended after any TestPressure translation.
        Text_String = Text_String + " Ptest [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Master_Form.Active_Form.TextBox_TestPressure.Text, Double), Print_Form.Accuracy_02)
        ' The text box string is converted to Double before formatting. Text that is not a number,
        ' including an empty box, cannot be converted and raises an exception here. Decimal
        ' separators are read by the current culture's rules.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        ' Each Variant row repeats the same double lookup of the Variant key, six lookups for the
        ' three variants.
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        ' The roman numeral is appended after the translated word, so a translation must read
        ' correctly with the numeral following it.
        Text_String = Text_String + " I"
        ' The variant heading is printed in the normal font, not in bold, so it reads as a
        ' sub-heading inside chapter 4.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula is a fixed label. The figure beside it comes from PIPE_P_W1, so changing
        ' that calculation does not update this text. Example: PS 10, f20 150 and fTS 120 give
        ' 1.25 x 10 x 150 / 120 = 15.625.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_P_W1, Double), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String + " II"
        ' Variant II uses the same heading pattern as Variant I, with " II" appended.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This is a fixed label for PIPE_P_W2. Example: PS 10 gives 1.43 x 10 = 14.3.
        Text_String = "Ptest=1,43*PS"
        ' This label has no translation lookup, like the other formula labels.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_P_W2, Double), Print_Form.Accuracy_02)
        ' PIPE_P_W2 supplies the Variant II figure.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String + " III"
        ' Variant III has no formula row. Its only content is the pipeline test pressure row
        ' below.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Pipeline test pressure"
        ' The PipeLineTestPressure label has no symbol or unit suffix.
        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Master_Form.Active_Form.TextBox_TestPressure.Text, Double), Print_Form.Accuracy_02)
        ' This reads the same text box as row 4.3, so the two rows always show the same figure,
        ' and the same exception applies to non-numeric text.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ''5. Thickness
        '**************************************************************

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        Text_String = "5."
        ' Chapter 5 keeps the bold number and heading pattern of the earlier chapters.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Thickness"
        ' The Thickness key is looked up in PrintPipe_01_PIPE_Page_02, not in PrintGlobalString
        ' like the other chapter headings on this page.
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "Thickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "Thickness")
        Text_String = Print_Form.PIPE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This rule separates the chapter 5 heading from row 5.1.
        PrintLine_STD(0, 0, e) ' Linia pozioma

        Text_String = "5.1."
        ' 5.1. is the only row on this page whose number sits on a line of its own with a
        ' sub-heading beside it.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Geometric condition"
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "GeometricCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "GeometricCond")
        ' The sub-heading is printed in the normal font across the label and value positions, with
        ' no separator or value.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "D1/Di"
        ' "D1/Di" is a fixed label and is not translated.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_Form.PIPE_Do_To_Di
        ' PIPE_Do_To_Di is assigned with no Double conversion and no Format, so its string form is
        ' printed exactly as stored.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' This spacing call separates the D1/Di row from section 5.2.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "5.2."
        ' Sections 5.2 and 5.3 share one layout: a sub-heading, two thickness blocks, a
        ' necessary-condition block, then utilization.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Pipe wall thickness at design conditions"
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "CalThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "CalThickness")
        ' CalThickness is looked up in the PrintPipe_01_PIPE_Page_02 section.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Minimum required thickness without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness01")
        ' The suffix ends in a colon because the formula and its value follow on the next row.
        Text_String = Text_String & " emin [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "emin=PSxD1/(2xfTSxZ+PS)"
        ' This is a fixed label; the value comes from PIPE_emin_TS. Read as written, PS 10, D1
        ' 100, fTS 120 and Z 1 give 10 x 100 / (2 x 120 x 1 + 10) = 1000 / 250 = 4.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_emin_TS, Double), Print_Form.Accuracy_02)
        ' PIPE_emin_TS is the design-condition emin formatted with Accuracy_02.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness02")
        Text_String = Text_String & " eord [mm]:"
        ' As with emin, the colon marks that the formula row follows.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "eord=emin+C0+C1+C2"
        ' This is a fixed label for PIPE_eord_TS. Example: emin 4, C0 1, C1 0.5 and C2 0 give 4 +
        ' 1 + 0.5 + 0 = 5.5.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_eord_TS, Double), Print_Form.Accuracy_02)
        ' PIPE_eord_TS is the value that En1 is compared against in the check below.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Necessary condition"
        ' The NecessaryCond key is shared with the test-condition block, so a single translation
        ' serves both.
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        ' The condition text En1>eord is appended after the translation and is never translated
        ' itself.
        Text_String = Text_String & " En1>eord:"
        ' This line has no separator or value. The comparison text and the verdict follow on the
        ' next row.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Trim(Format(CType(Print_Form.PIPE_en, Double), Print_Form.Accuracy_02)) & ">" & Trim(Format(CType(Print_Form.PIPE_eord_TS, Double), Print_Form.Accuracy_02))
        ' Trim strips any leading or trailing spaces Format may produce, so the two numbers sit
        ' directly against ">". With en 6 and eord 5.5, the text is the two formatted values
        ' joined by ">".
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        If CType(Print_Form.PIPE_en, Double) > CType(Print_Form.PIPE_eord_TS, Double) Then
            ' The test is strict and uses the unformatted Doubles. If the format rounds away a
            ' small difference, the printed numbers can look equal while DONE is still printed.
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            ' Equal values land here, so en 5.5 against eord 5.5 prints NOT DONE.
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        ' The verdict is printed in the value column, after the separator.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        ' " [%]" is appended after the translation. This row looks up Utilization in
        ' PrintGlobalString.
        Text_String = Text_String & " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_Factor_TS, Double), Print_Form.Accuracy_00)
        ' Utilization is the only figure formatted with Accuracy_00 instead of Accuracy_02, so it
        ' follows a separate pattern from all the other values.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '5.3. Pipe wall thickness at test conditions
        '**************************************************************
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "5.3."
        ' Section 5.3 repeats the layout of 5.2, but reads the _20 fields of Print_Form instead of
        ' the _TS fields.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Pipe wall thickness at test conditions"
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "TestThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "TestThickness")
        ' TestThickness is looked up in the PrintPipe_01_PIPE_Page_02 section.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Minimum required thickness without allowances and tolerances"
        ' The same MinThickness01 key as in section 5.2 is reused, so both blocks always share one
        ' translation.
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness01")
        Text_String = Text_String & " emin [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "emin=PtestxD1/(2xftestxZ+Ptest)"
        ' This is a fixed label; the value comes from PIPE_emin_20. Read as written, Ptest 15, D1
        ' 100, ftest 200 and Z 1 give 1500 / 415, which is about 3.61.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_emin_20, Double), Print_Form.Accuracy_02)
        ' PIPE_emin_20 is the test-condition emin.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "MinThickness02")
        Text_String = Text_String & " eord [mm]:"
        ' The MinThickness02 key is reused here, just as MinThickness01 is above.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "eord=emin+C0+C1+C2"
        ' The label text is identical to the one in section 5.2, but the value beside it is
        ' PIPE_eord_20.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_eord_20, Double), Print_Form.Accuracy_02)
        ' PIPE_eord_20 is the right side of the comparison below.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Necessary condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        ' As in section 5.2, " En1>eord:" is appended untranslated.
        Text_String = Text_String & " En1>eord:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Trim(Format(CType(Print_Form.PIPE_en, Double), Print_Form.Accuracy_02)) & ">" & Trim(Format(CType(Print_Form.PIPE_eord_20, Double), Print_Form.Accuracy_02))
        ' The same Trim joining as in section 5.2, but with PIPE_eord_20 on the right.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        If CType(Print_Form.PIPE_en, Double) > CType(Print_Form.PIPE_eord_20, Double) Then
            ' The test is strict and uses unformatted Doubles, so an equal eord_20 prints NOT
            ' DONE.
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        ' The verdict strings use the same CondAprove and CondNotAprove keys as section 5.2.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"
        ' This label is looked up in the PrintPipe_01_PIPE_Page_02 section. The design-condition
        ' utilization row looks in PrintGlobalString, so the two rows can translate differently.
        If LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPipe_01_PIPE_Page_02", "Utilization")
        Text_String = Text_String & " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_Factor_20, Double), Print_Form.Accuracy_00)
        ' PIPE_Factor_20 is formatted with Accuracy_00, like the design-condition utilization.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ''6. Maximum operating pressure
        '**************************************************************

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        Text_String = "6."
        ' Chapter 6 is the last chapter. It holds one heading and a single value row.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Maximum operating pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        Text_String = Print_Form.PIPE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last horizontal rule in the module.
        PrintLine_STD(0, 0, e) ' Linia pozioma
        '
        Text_String = "Maximum operating pressure"
        ' The same MOP label serves both the heading and this row. Here it gains the MOP prefix
        ' and the bar unit.
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        ' With no translation, this row prints as "MOP - Maximum operating pressure [bar]".
        Text_String = "MOP - " + Text_String + " [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        Text_String = Format(CType(Print_Form.PIPE_MOP, Double), Print_Form.Accuracy_02)
        ' PIPE_MOP is the last value printed, and the sub adds nothing after it.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
