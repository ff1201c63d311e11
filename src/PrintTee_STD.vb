''' <summary>
''' Prints the three calculation pages for a tee item, each routine drawing onto the
''' PrintPageEventArgs of the page it fills. Every row follows one pattern of PrintText_STD calls:
''' first two arguments 1,1 for the item number, 2,2 for the label, 3,3 for the separator drawn in
''' the SpecialChar font, and 4,4 for the value, while section headings pass 2,4 and are followed by
''' PrintLine_STD. Labels start as English literals and are replaced by LanguagePrint_Get_Word
''' whenever it returns a non-empty string. Values are read from fields on Print_Form, and page 2
''' also reads controls on Master_Form.Active_Form at print time. The module-level Text_String is a
''' scratch buffer shared by all three routines, and page 1 moves Print_Form's Cur_X and Cur_Y
''' itself to place the tee picture.
''' </summary>
Module PrintTee_STD

#Region "TEE Item - PAGE - 01 - Obliczenia"
    ''' <summary>
    ''' Scratch buffer shared by all three page routines; every row assigns it before the
    ''' PrintText_STD call that uses it, so no routine depends on what another left in it.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' Both counters are reset to 1 at the start of the page 1 routine; the item numbers printed in
    ''' the first column are literal strings and do not come from them.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    Private Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Fills the first page: section 1 with process data (PS, TS, calculation standard) and section
    ''' 2 with dimension data, with the tee picture drawn between the section 2 heading and its
    ''' first item. The picture step is the only place in the module that sets Print_Form's cursor
    ''' directly, and the rows after it rely on that to start below the image.
    ''' </summary>
    Sub PrintObliczenia_TEE_Page_01(e As System.Drawing.Printing.PrintPageEventArgs)

        ' Resetting here means every rendering of page 1, a preview as well as a print, starts the
        ' counters from 1 again.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' A call with 0,0 and empty text comes before each section heading in this module,
        ' separating the heading from whatever precedes it on the page.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "1."
        ' Section numbers are hard-coded strings in Font_Bold_11; inserting a section means
        ' renumbering every later literal across all three pages.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Process data"
        ' Localization pattern used for every label: the English literal is the fallback and is
        ' replaced only when the lookup for this section and key returns a non-empty string. The
        ' lookup runs twice, once for the test and once for the value, so both calls must give the
        ' same result.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        ' The item name from Print_Form is put in front so each heading names the tee, e.g. an
        ' item named T1 gives "T1 - Process data" when no translation is found.
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        ' Headings pass 2,4 instead of 2,2, so the title is given the label, separator and value
        ' ranges together and long titles can run across the row.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' PrintLine_STD with 0,0 follows every section heading in the module.
        PrintLine_STD(0, 0, e)

        Text_String = "1.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        ' The symbol and unit are appended after the translation step, so they stay the same in
        ' every language.
        Text_String += " PS [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' Only the separator uses SpecialChar.Font_Normal_11; the other columns use
        ' Print_STD_SetUp fonts, while the separator character itself comes from
        ' Print_STD_SetUp.SeparatorChar.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' CDbl turns PS_Global into a Double before Format applies the Accuracy_02 pattern; if it
        ' holds text CDbl cannot convert, InvalidCastException is raised and the page stops
        ' printing at this row.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        Text_String += " TS [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' TS_Global passes through the same CDbl conversion as PS, with the same failure on
        ' content that is not a number.
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Calculation standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The calculation standard is printed as stored, without any number formatting.
        Text_String = Print_Form.TEE_Calculation_STD
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dimension data"
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' A second blank call sits between the heading line and the picture, so the cursor row
        ' saved below starts after it.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' My.Resources builds a new Image from the resource on each property access, so this
        ' instance belongs to this routine and is disposed right after drawing.
        Dim ImageToPrint As Image = My.Resources.Tee
        ' Half the image width, so the picture is drawn at half size. The / operator yields a
        ' Double that is rounded on assignment to Integer: a width of 401 gives 200.5, which
        ' rounds to the even 200.
        Dim X_0 As Integer = ImageToPrint.Width / 2
        ' Half the height, rounded the same way; this is also the vertical space the picture takes
        ' on the page.
        Dim Y_0 As Integer = ImageToPrint.Height / 2

        ' The current cursor is saved into Print_Form.X_0 and Y_0; Y_0 marks the top of the
        ' picture and is used again to move the cursor below it.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' Centres the half-size picture horizontally: page middle minus half the drawn width. With
        ' Page_Szerokosc 595 and a drawn width of 200, 297.5 - 100 = 197.5, which rounds to 198
        ' when stored in the Long.
        Dim X_Long As Long = (Print_Form.Page_Szerokosc / 2 - X_0 / 2)
        ' The picture starts at the saved cursor row, so it sits directly under the blank row
        ' printed just before.
        Dim Y_Long As Long = Print_Form.Y_0

        ' This DrawImage overload scales the picture to X_0 by Y_0, which is what makes it half
        ' size.
        e.Graphics.DrawImage(ImageToPrint, X_Long, Y_Long, X_0, Y_0)
        ImageToPrint.Dispose()

        ' After drawing, the horizontal cursor returns to the left margin, converted from
        ' millimetres by Convert_MMToPoint, whatever value was saved in X_0.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Moves the cursor below the picture by its drawn height; without this the following rows
        ' would be printed over the image.
        Print_Form.Cur_Y = Print_Form.Y_0 + Y_0

        ' Blank row between the picture and item 2.1.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.TEE_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter of shell"
        ' Labels specific to the tee are looked up in the PrintTee_01_TEE_Page_01 section, while
        ' shared labels use PrintGlobalString.
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemD1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemD1")
        Text_String += " D1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' TEE_D1 goes to Format directly, without the CDbl conversion applied to the *_Global
        ' values.
        Text_String = Format(Print_Form.TEE_D1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Nominal thickness of shell"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemEn1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemEn1")
        Text_String += " En1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_en1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter of branch"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemD2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemD2")
        Text_String += " D2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_D2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Nominal thickness of branch"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemEn2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_01", "ItemEn2")
        Text_String += " En2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_en2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Manufacturing"
        ' This label is looked up in the PrintElbow_01_ELBOW_Page_01 section, so its translation
        ' is shared with the elbow page's entry of the same key.
        If LanguagePrint_Get_Word("PrintElbow_01_ELBOW_Page_01", "Manufacturing") <> "" Then Text_String = LanguagePrint_Get_Word("PrintElbow_01_ELBOW_Page_01", "Manufacturing")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The manufacturing entry is the text of TEE_Welding, printed without formatting.
        Text_String = Print_Form.TEE_Welding
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Corrosion allowance"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC0") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC0")
        Text_String += " C0 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C0_Global and C2_Global pass through CDbl like PS and TS, while C1 comes from the
        ' tee-specific TEE_C1 without it.
        Text_String = Format(CDbl(Print_Form.C0_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Negative tolerance taken from the material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC1")
        Text_String += " C1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_C1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Extra force factory"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC2")
        Text_String += " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.C2_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

#End Region

#Region "TEE Item - PAGE - 02 - Obliczenia"

    ''' <summary>
    ''' Fills the second page: section 3 with material standard, name, strengths and design
    ''' stresses, then section 4 with the test standard, test type, test pressure and the three
    ''' variant values. Part of this page is read live from Master_Form.Active_Form rather than from
    ''' Print_Form, so those rows follow whatever that form shows when the page is rendered.
    ''' </summary>
    Sub PrintObliczenia_TEE_Page_02(e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Text_Dim As String = ""

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "3.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Material standard and name are printed as stored text, without formatting.
        Text_String = Print_Form.TEE_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.TEE_Mat_Name
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at room temperture"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        Text_String += " Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The strength and stress values on this page come from TEE_* fields and go to Format with
        ' Accuracy_02 without a CDbl step.
        Text_String = Format(Print_Form.TEE_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        Text_String += " Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_RpTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        Text_String += " Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")
        Text_String += " f20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_f20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        Text_String += " fTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at test conditions"
        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        Text_String += " ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The symbol ftest printed here reappears in the section 7 inequality on page 3.
        Text_String = Format(Print_Form.TEE_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "4.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The fallback test standard is a fixed literal, not a Print_Form value; a non-empty
        ' TestStandard translation replaces it.
        Text_String = "EN 13480-5"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestStandard")
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof test type"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The label follows the active form's combo box, not a value copied into Print_Form. Only
        ' indexes 0 and 1 set Text_String. With any other index the value stays empty.
        Text_String = ""
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' Items(0) is the combo entry's own text, used as the fallback before the
            ' Lista_00_Language lookup.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
        End If

        ' The value call runs even when no index matched, passing the empty string.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        Text_String += " Ptest [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test pressure comes from the text box on the active form, not from Print_Form. CDbl
        ' parses it with the current culture; an empty or non-numeric box raises
        ' InvalidCastException and stops the page here.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The variant rows carry no item number; only the label, separator and value ranges are
        ' used.
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String += " I"
        ' The variant name row has no value; the formula and its value follow after the blank call
        ' below.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The formula is literal text with a comma as decimal mark; the number beside it is
        ' TEE_P_W1 as computed elsewhere. Read as written, PS 10 bar with f20 200 and fTS 125
        ' gives 1.25 × 10 × 200 / 125 = 20 bar.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_P_W1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String += " II"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Also literal text; with PS 10 bar it reads 1.43 × 10 = 14.3 bar, and the printed number
        ' is TEE_P_W2.
        Text_String = "Ptest=1,43*PS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_P_W2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String += " III"
        ' Variant III is passed 2,4 like a heading and no formula row follows; the next row prints
        ' the pipeline test pressure instead.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Pipeline test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Same text box, conversion and pattern as item 4.3, so this row shows the same number as
        ' that one.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

#End Region

#Region "TEE Item - PAGE - 03 - Obliczenia"

    ''' <summary>
    ''' Fills the third page: section 5 lists the derived thicknesses, diameters, lengths and areas,
    ''' sections 6 and 7 check the necessary condition at design and at test conditions, and section
    ''' 8 gives the maximum operating pressure. Every number comes from a TEE_* field on Print_Form;
    ''' the formulas beside them are literal text, and the only decision made here is the pass or
    ''' fail choice in sections 6 and 7.
    ''' </summary>
    Sub PrintObliczenia_TEE_Page_03(e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Text_Dim As String = ""

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Thickness"
        ' Page 3 labels come from the PrintTee_01_TEE_Page_03 section, except MOP and the
        ' condition, verdict and utilization words, which are shared in PrintGlobalString.
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "Thickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "Thickness")
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "5.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Shell wall thickness at design conditions"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "CalThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "CalThickness")
        Text_String += " eas [mm]"
        ' Items in section 5 print the label with 2,4 and then a second row holding the formula,
        ' separator and value.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Read as written, En1 10, C0 1, C2 0.5 and C3 0.5 give eas 8; the printed number is
        ' TEE_eas, not derived from this text.
        Text_String = "eas=En1-C0-C2-C3"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_eas, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Equivalent diameter of the shell"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "D1eqDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "D1eqDiameter")
        Text_String += " D1eq [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With D1 219.1 and eas 8 the formula reads 211.1; the printed value is TEE_D1eq.
        Text_String = "D1eq=D1-eas"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_D1eq, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Analysis branch wall thickness"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "EabThickness") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "EabThickness")
        Text_String += " eab [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "eab=En2-C0-C2-C3"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_eab, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Equivalent diameter of the branch"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "D2eqDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "D2eqDiameter")
        Text_String += " D2eq [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "D2eq=D2-eab"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_D2eq, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum unreinforced opening diameter"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "DiDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "DiDiameter")
        Text_String += " di [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With D1 200 and eas 8 the formula reads 0.14 × SQRT(1600) = 0.14 × 40 = 5.6 mm; the
        ' printed value is TEE_di.
        Text_String = "di=0,14*SQRT(D1*eas)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_di, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum distance of ls along the shell"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "LsDistance") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "LsDistance")
        ' Only the unit is appended here; the symbol ls appears in the formula row instead.
        Text_String += " [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "ls=SQRT(D1eq*e1as)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_ls, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum distance of lb, lb' along the branch"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "LbDistance") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "LbDistance")
        Text_String += " [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "lb=SQRT(D2eq*e2as)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Item 5.7 has two values, TEE_lb1 and TEE_lb2, each on its own formula row under one
        ' label.
        Text_String = Format(Print_Form.TEE_lb1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Read as written lb' is half of lb: with D2eq 100 and e2as 4, lb is 20 and lb' is 10.
        Text_String = "lb'=0,5*SQRT(D2eq*e2as)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_lb2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Efective cross sectional area"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "AfArea") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "AfArea")
        Text_String += " Af [mm²]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With ls 40, eas 8, eab 4 and lb 20 the formula reads 40×8 + 4×(20+8) = 320 + 112 = 432
        ' mm².
        Text_String = "Af=ls*eas+eab*(lb+eas)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_Af, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "5.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Pressure loaded area"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "ApArea") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "ApArea")
        Text_String += " Ap [mm²]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Ap=(ls+D2/2)*(lb+D1/2)-(ls*eab)*(lb*eas)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_Ap, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Neseccery condition at design condition"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "NesecceryDesignCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "NesecceryDesignCond")
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "Neseccery condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        ' The inequality is appended after the translation so its symbols stay the same in every
        ' language.
        Text_String += " (fTS-PS/20)*Af>=PS/10*Ap"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Both sides are formatted with Accuracy_02 and trimmed of leading and trailing spaces so
        ' the pair reads as one expression.
        Text_String = Trim(Format(Print_Form.TEE_W1_TS, Print_Form.Accuracy_02)) + ">=" + Trim(Format(Print_Form.TEE_W2_TS, Print_Form.Accuracy_02))
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The verdict compares the stored values, not the printed strings, and equality counts as
        ' passing: W1_TS 500 and W2_TS 500 give DONE. Because rounding happens only for display,
        ' two sides that print alike can still give NOT DONE.
        If Print_Form.TEE_W1_TS >= Print_Form.TEE_W2_TS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String += " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Utilization uses the Accuracy_00 pattern rather than Accuracy_02 and has no pass or fail
        ' check of its own.
        Text_String = Format(Print_Form.TEE_Factor_TS, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Neseccery condition at test condition"
        If LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "NesecceryTestCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintTee_01_TEE_Page_03", "NesecceryTestCond")
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "Neseccery condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        ' Same layout as section 6, with ftest and Ptest in place of fTS and PS.
        Text_String += " (ftest-Ptest/20)*Af>=Ptest/10*Ap"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Trim(Format(Print_Form.TEE_W1_20, Print_Form.Accuracy_02)) + ">=" + Trim(Format(Print_Form.TEE_W2_20, Print_Form.Accuracy_02))
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Same inclusive test, on the test-condition values TEE_W1_20 and TEE_W2_20.
        If Print_Form.TEE_W1_20 >= Print_Form.TEE_W2_20 Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String += " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Formatted with Accuracy_00 like the design-condition utilization.
        Text_String = Format(Print_Form.TEE_Factor_20, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum operating pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        Text_String = Print_Form.TEE_Item_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' The MOP key is looked up again rather than reusing the heading text, because Text_String
        ' was overwritten with the item-name prefix on the heading line.
        Text_String = "Maximum operating pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        ' With no translation the row label reads "MOP - Maximum operating pressure [bar]".
        Text_String = "MOP - " + Text_String + " [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.TEE_MOP, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

#End Region

End Module
