' Draws the two pages of a piping pressure proof and leakage test report onto the
' PrintPageEventArgs handed in by the caller's print handler. Page one holds the report number,
' pipe data, pressure test data, leak test data, a result line and remark lines. Page two holds
' the acceptance statement and four signature blocks. Every visible word starts as an English
' default and is replaced by Language_STD.LanguagePrint_Get_Word when that lookup returns a
' non-empty string, while the values are read from controls on Master_Form.Active_Form at the
' moment the page is drawn. No coordinates are passed from here, so the order of the helper calls
' is the order in which content appears on the page.
Imports System.Drawing.Printing
Module PrintPressureTestReport_STD
    ''' <summary>
    ''' Single scratch buffer shared by both page procedures. Every label or value block assigns it
    ''' before drawing, so text never carries over from one cell into the next, but the string
    ''' passed to a helper is whatever was assigned last.
    ''' </summary>
    Private Text_String As String = ""
    Private Chapter_Integer As Integer = 1
    Private Paragraph_Integer As Integer = 1
    ''' <summary>
    ''' Fills the first page section by section, numbered 1 to 4. Each section is a number, a
    ''' heading, a rule line and then label/value rows. Labels go in column pair 1,1 with the normal
    ''' font and 4, and values go in 2,2 with the bold font and 5.
    ''' </summary>
    Public Sub PrintPressureTestReport_Page_01(ByVal e As PrintPageEventArgs)
        '------------------------------------------------------------------------------
        ' PAGE INITIALIZATION
        '------------------------------------------------------------------------------
        Chapter_Integer = 1
        Paragraph_Integer = 1
        '------------------------------------------------------------------------------
        ' PAGE LINES PRINT FROM Y_PositionLine   
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------------------------
        ' PRINT TITLE PAGE
        '------------------------------------------------------------------------------
        Text_String = "Report No"
        ' Lookup pattern used for every caption: the word is fetched once to test and again to
        ' assign. When the key is missing or translates to "", the English default stays, so
        ' "ReportNo" with no translation prints "REPORT NO".
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "ReportNo") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "ReportNo")
        End If
        ' Upper-casing comes after the lookup, so a translated title is capitalised too, using the
        ' casing rules of the current culture.
        Text_String = Text_String.ToUpper
        ' The title row uses the 16-point bold font and 6 for the label. Its last flag is False
        ' here, while the value cell beside it passes True.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = ""
        ' The report-number cell is drawn with empty text, so the table cell is printed without a
        ' value.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Pressure proof test and leakage test of piping"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "ReportDescription") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "ReportDescription")
        End If
        Text_String = Text_String.ToUpper
        ' The description is drawn as free text through PrintText_STD at 0,0, not as a table cell,
        ' so it is not tied to the two-column layout of the rows below.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------------------------
        ' PIPE BASIC DATA
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Section heading pattern, repeated for sections 2, 3, 4 and 5: the number goes at 1,1,
        ' the heading text at 2,4, and then PrintLine_STD(0, 0, e) draws the rule under it.
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Pipe - Basic data"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_1") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_1")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line print
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "TAG Number"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TAGNumber") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TAGNumber")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Values are the raw Text of the form's text boxes, printed as typed with no formatting or
        ' checking. An empty box gives an empty cell.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Main nominal diameter ND"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "NominalDiameter") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "NominalDiameter")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = Master_Form.Active_Form.TextBox_MainDimeter.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Maximum allowable (designed) pressure"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "MaximumAllowablePressure") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "MaximumAllowablePressure")
        End If
        ' The symbol and unit are appended after translation, so they stay the same in every
        ' language. A translated label "X" prints as "X PS [bar]".
        Text_String &= " PS [bar]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = Master_Form.Active_Form.TextBox_Pressure.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Maximum allowable (designed) temperature"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "MaximumAllowableTemperature") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "MaximumAllowableTemperature")
        End If
        ' Same rule as the pressure row: the translated label gets " TS [°C]" added unchanged.
        Text_String &= " TS [°C]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = Master_Form.Active_Form.TextBox_Temperature.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Primary material name"
        ' The key is looked up exactly as "PimaryMaterial". A translation stored under any other
        ' spelling is not found, and the English default prints instead.
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "PimaryMaterial") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "PimaryMaterial")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' No form value is read for the material, so its cell prints empty.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "PED Category"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "PEDCategory") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "PEDCategory")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = Master_Form.Active_Form.TextBox_PEDCat.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)


        '------------------------------------------------------------------------------
        ' PRESSURE TEST - BASIC DATA
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Pressure test - Basic data"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_2") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_2")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line print
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' "DateExec", "TimeDuration" and "TestMedium" are the same keys used again in section 3,
        ' so one translation serves both sections.
        Text_String = "Date of execution"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "DateExec") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "DateExec")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Date and duration are not taken from the form; both value cells print empty here and
        ' again in section 3.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Time duration of execution"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TimeDuration") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TimeDuration")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Type of test medium"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TestMedium") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TestMedium")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Cleared first because the two checks below are independent. If the selected index
        ' matches neither enum value (for example -1 when nothing is selected), the medium cell
        ' prints empty.
        Text_String = ""
        ' The combo's SelectedIndex is compared with TestPressureType values. The English fallback
        ' is the combo item at index 0, replaced by the "TestPressureType_00" word from the
        ' "Lista_00_Language" section when that exists.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)
            If Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
            End If
        End If
        ' Second case, built the same way from item 1 and "TestPressureType_01". A selection
        ' matching neither enum value leaves the empty text from the clear above.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)
            If Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
            End If
        End If
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Test pressure"
        ' The caption comes from the "Lista_00_Language" section under "TestPressureLabel.Text",
        ' so it shares its translation with that entry rather than with this page's section.
        If Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureLabel.Text") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureLabel.Text")
        End If
        Text_String &= " PT [bar]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' PT is printed as the raw text of TextBox_TestPressure, unlike the leak-test value below,
        ' which is computed and formatted.
        Text_String = Master_Form.Active_Form.TextBox_TestPressure.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        ' LEAK TEST - BASIC DATA
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Section 3 repeats the section 2 rows, but only its pressure row is filled from the form.
        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Leakage test - Basic data"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_3") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_3")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line print
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Date of execution"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "DateExec") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "DateExec")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Time duration of execution"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TimeDuration") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TimeDuration")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Type of test medium"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TestMedium") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TestMedium")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Unlike section 2, the leak-test medium is not read from the combo box and always prints
        ' empty.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Test pressure"
        If Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureLabel.Text") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureLabel.Text")
        End If
        ' The same "TestPressureLabel.Text" caption is reused; only the suffix " Pi [bar]" tells
        ' this row apart from PT.
        Text_String &= " Pi [bar]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Get_InspectionPressure on the active form supplies the number, and VB's Format applies
        ' the pattern held in Print_Form.Accuracy_02, so the printed precision is set there and
        ' not here.
        Text_String = Format(Master_Form.Active_Form.Get_InspectionPressure, Print_Form.Accuracy_02)
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Test result"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TestResult") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "TestResult")
        End If
        ' The translated caption is upper-cased before the colon is added, giving "TEST RESULT:"
        ' when no translation exists.
        Text_String = Text_String.ToUpper & ":"
        ' The result row repeats the title-row layout: 16-point bold, label flag False, and an
        ' empty value cell with flag True.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        ' PRESSURE TEST REMARKS
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Remarks are not read from the form; the section is a heading followed by blank lines.
        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Remarks"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_4") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "Point_4")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line print
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The loop runs 0 To 3, which is four passes. Each pass draws PrintLine_STD(1, 200, e) and
        ' then a text-less PrintText_STD with 7, giving four spaced lines. The index is not used
        ' inside the loop.
        For Index_Integer As Integer = 0 To 3
            PrintLine_STD(1, 200, e)
            PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Next

    End Sub
    ''' <summary>
    ''' Fills the second page: the acceptance statement, two declared points, section 5 continuing
    ''' the numbering from page one, and four signature blocks of identical structure. It does not
    ''' reset the chapter or paragraph counters.
    ''' </summary>
    Public Sub PrintPressureTestReport_Page_02(ByVal e As PrintPageEventArgs)
        '------------------------------------------------------------------------------
        ' PAGE LINES PRINT FROM Y_PositionLine   
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------------------------
        ' PRINT TITLE PAGE
        '------------------------------------------------------------------------------
        Text_String = "The commission for supervision over the pressure proof test and tightness test accepts the pipeline for final acceptance"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Statement_01") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Statement_01")
        End If
        ' The statement is upper-cased after translation and drawn through
        ' PrintBoltReport_ValidateTable with 1 and 3 as its first two arguments, where the
        ' signature cells use matching pairs, and with 25 as in the empty signature cells.
        Text_String = Text_String.ToUpper
        PrintBoltReport_ValidateTable(1, 3, 25, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "and declares"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Statement_02") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Statement_02")
        End If
        ' The colon is appended after translation, so every language gets it.
        Text_String &= ":"
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each point and each signature role is preceded by SpecialChar.Character_01, drawn at 1,1
        ' in SpecialChar's own font rather than a Print_STD_SetUp font. The item text follows at
        ' 2,4.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The strength of the pipeline has been confirmed by a strength test"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Point_1_1") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Point_1_1")
        End If
        ' PrintText_MultiLine_STD takes no brushes or flag, unlike PrintText_STD, and is used for
        ' every text that follows a marker on this page.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The tightness of the pipeline was confirmed with a leak test"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Point_1_2") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Point_1_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The number 5 is hard-coded, continuing the 1 to 4 printed on page one. Adding a section
        ' to page one means renumbering here too.
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Signatures"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Signatures_01") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Signatures_01")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line print
        PrintLine_STD(0, 0, e)

        ' First of four signature blocks. Each block is a marker, the role text, a row of three
        ' empty cells at (1,1), (2,2), (3,3) with 25, and a caption row with 8. A layout change
        ' has to be repeated in all four blocks.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Investor representative"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "InvestorRepresentative") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "InvestorRepresentative")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The three empty cells with 25 come before their captions. The caption row below uses 8
        ' with the same column pairs.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' "Name" comes from this report's own "PrintPressureTestReport_Page_02" section.
        Text_String = "Name"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name")
        End If
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' "Date" and "Signature" are looked up in the "PrintBoltReport_Page_02" section, so these
        ' two captions use that section's translations and change whenever it does.
        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        End If
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        End If
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Second signature block, separated from the first by the text-less spacer call; it
        ' matches the first block apart from the role text.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The role name falls back to English when "ContractorRepresentative" has no translation.
        Text_String = "Contractor representative"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "ContractorRepresentative") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "ContractorRepresentative")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Name"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name")
        End If
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Same split as the first block: Date and Signature captions come from
        ' "PrintBoltReport_Page_02".
        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        End If
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        End If
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Third signature block, for the technical and quality supervision role, built exactly
        ' like the two before it.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Technical and quality supervision representative"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "QualityRepresentative") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "QualityRepresentative")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty cells at 25 for the third block's entries, followed by the 8-size caption row.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Name"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name")
        End If
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        End If
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        End If
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Fourth and last signature block. Nothing is drawn after its caption row on this page.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Designer representative"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "DesignerRepresentative") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "DesignerRepresentative")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Name"
        If Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintPressureTestReport_Page_02", "Name")
        End If
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Date and Signature again come from "PrintBoltReport_Page_02", the same as in the other
        ' three blocks.
        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        End If
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        End If
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

End Module
