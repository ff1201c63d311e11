''' <summary>
''' Lays out a three-page paper record for tightening a 32-bolt flange joint, with one public
''' routine per page that draws onto the page described by the PrintPageEventArgs it receives. Each
''' routine is a fixed sequence of calls into shared drawing helpers: PrintText_STD, PrintLine_STD
''' and the basic-data, tightening and validation table routines. No page coordinates are passed, so
''' the order of the calls is what orders the printed output. Every label starts as an English
''' default and is replaced only when LanguagePrint_Get_Word returns a non-empty string, and the
''' private module field Text_String is reused as the scratch buffer for every label in all three
''' routines. Only the TAG number is read from live application state; the other data cells print
''' fixed text or empty strings.
''' </summary>
Module PrintBoltReport32Qty_STD

    'What is printed on each page
    '1 - Flange-bolt connection - Basic data and tightening table (order 1 to 12)
    '2 - Flange-bolt tightening table (order 13 to 32), transition V and assembly executed by
    '3 - Assembly checked by

    '*****************************************************************************************************************************************
    'THESE ARE 'SHARED' VALUES THAT MAY BE CALLED BY OTHER PROCEDURES
    Private Text_String As String = ""

    '*****************************************************************************************************************************************
    'PRINT PAGE 01 OF REPORT
    '*****************************************************************************************************************************************
    Public Sub PrintBoltReport_Page_01(ByVal e As Printing.PrintPageEventArgs)

        'LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'HEADING 1 - REPORT NO
        Text_String = "Report No"
        ' The lookup takes a section name and a word key. An empty result keeps the English
        ' default assigned just above, so a missing translation never leaves the label blank. The
        ' lookup is called twice, once to test and once to assign. Every translatable label in the
        ' module follows this same pattern.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-casing is applied after the lookup, so a translated heading gets the same capitals
        ' as the default. ToUpper follows the current culture's casing rules.
        Text_String = Text_String.ToUpper
        ' The report number heading goes into cell 1 of the basic-data table in 16-point bold,
        ' larger than the 11-point rows that follow. This call passes False as its last argument.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        'REPORT NO - VALUE
        Text_String = ""
        ' The value cell is drawn with an empty string, so no report number appears on the page.
        ' It passes True as its last argument, like every other basic-data value cell.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'HEADING 2- TITLE OF THIS PAGE 
        Text_String = "Flange-bolt connection - tightening of 32 qty. of bolts"
        ' The title is looked up under the Report32Qty key, so its translation belongs to this
        ' 32-bolt layout. It is upper-cased before printing, like the report number heading.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report32Qty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report32Qty")
        Text_String = Text_String.ToUpper
        ' The title is given cell indices 0 and 0, the same pair as the blank spacer lines.
        ' Numbered points instead use 1/1 for the number and 2/4 for the text.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'POINT 1 NUMBER
        Text_String = "1."
        ' The point number and its title are printed by two separate calls, with the number in
        ' cell 1 and the title in cells 2 to 4. Because of this split, the "1." never passes
        ' through the translation lookup.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'POINT 1 DESIGNATION
        Text_String = "Flange-bolt connection - Basic data"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE
        PrintLine_STD(0, 0, e)

        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'TAG NUMBER   
        Text_String = "TAG Number"
        ' Basic-data rows are label/value pairs. Each label goes into cell 1 in normal weight, and
        ' each value goes into cell 2 in bold with a different fifth argument (5 instead of 4).
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The TAG number is the only value on the report that is read from the running
        ' application. It is the text box of whatever form Master_Form exposes as Active_Form,
        ' read at the moment the page is rendered. If Active_Form is Nothing when printing starts,
        ' this member access throws.
        Text_String = My.Forms.Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'FLANGE-BOLT CONNECTION NO.   
        Text_String = "Bolt-flange connection No."
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The value cells for connection number, nominal diameter and tightening torque are all
        ' drawn with empty strings. Only the TAG number and the bolt count carry data.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'ND FLANGE CLASS BOLT SIZE
        Text_String = "Nominal diameter [ND]"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'BOLT QTY
        Text_String = "Bolt quantities [qty.]"
        ' The bolt quantity label is translatable, but its value below is not.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        'RESERVED FOR 32 QUANTITY TIGHTENING
        Text_String = "32"
        ' The bolt count is a literal "32" rather than an input. The module always prints exactly
        ' 32 tightening rows (orders 1 to 12 here, 13 to 32 on page 2), so this figure and the row
        ' count must be changed together.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'Tightening torque
        Text_String = "Tightening torque Mtnom"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit is appended after the lookup, so a translation supplies only the words. The
        ' default becomes "Tightening torque Mtnom [Nm]", and any translated label also ends in "
        ' [Nm]".
        Text_String = Text_String & " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        'RESERVED FOR 32 QUANTITY TIGHTENING
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'NOTE DOT
        Text_String = SpecialChar.Character_04
        ' The note marker glyph and its 12-point font both come from SpecialChar rather than
        ' Print_STD_SetUp. All three notes use this glyph and font as a pair, printed in cell 1
        ' with the same arguments each time.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Sentence 1
        Text_String = "Number the bolts clockwise"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        ' Note sentences go through PrintText_MultiLine_STD, which takes no width, colour or
        ' boolean arguments, unlike PrintText_STD. The text starts at cells 2 to 4, beside the
        ' marker in cell 1.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        'NOTE DOT
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Sentence 2
        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        ' The default sentence speaks of marking an X per bolt in each passage. On paper those
        ' marks fall into cells 3 to 6 of each order row, which are printed empty.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        'NOTE DOT
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Sentence 3
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        ' This instruction refers to passage V, which matches the Transition V row printed after
        ' the 32 order rows at the end of page 2.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************************************************************************************
        'SECOND TITLE - FLANGE-BOLT TIGHTENING TABLE - POINT 2
        '*****************************************************************************************************************************************
        'POINT 2 NUMBER
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'POINT 2 DESIGNATION
        Text_String = "Flange-bolt tightening table"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        ' The point 2 title uses the same cell pair and font as the point 1 title, so both section
        ' headings line up.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE
        PrintLine_STD(0, 0, e)

        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'TIGHTENING ORDER - TABLE 1
        Text_String = "Tightening order"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        ' Header cells use width argument 10 and white text on Print_STD_SetUp.Colour_02. Data
        ' rows use 8 and black text on white. The lookup section is PrintBoltReport_Page_01, and
        ' page 2 reuses these keys.
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'BOLT NUMBER - TABLE 1
        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION I - TABLE 1
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String = Text_String & " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION II - TABLE 1
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String = Text_String & " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION III - TABLE 1
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION IV - TABLE 1
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        'TIGHTENING ORDER - NO 1 - TABLE 1
        '*********************************************************************************************************************************************************
        Text_String = "1"
        ' Rows map tightening order to bolt number with hard-coded literals, nothing computed.
        ' Consecutive orders form pairs 16 positions apart on the 32-bolt circle. For example,
        ' order 1 is bolt 1 and order 2 is bolt 17 (1 + 16). Orders 1 to 16 cover every odd bolt
        ' and orders 17 to 32 every even bolt, each bolt number exactly once.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 1 - TABLE 1
        Text_String = "1"
        ' The bolt number uses the bold font while the order number beside it is normal weight.
        ' This is the only difference between the two text cells of a row.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'Variable for tightening row
        Dim TighteningRow As Integer = 0
        ' Each pass draws one empty passage cell. Without this loop after every row, that row
        ' would print only its order and bolt cells and lose its marking boxes.
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 2 - TABLE 1
        '*********************************************************************************************************************************************************
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 17 - TABLE 1
        Text_String = "17"
        ' Bolt 17 is 16 positions from bolt 1, half of 32, so the second tightening goes to the
        ' bolt halfway round the circle.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 3 - TABLE 1
        '*********************************************************************************************************************************************************
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 25 - TABLE 1
        Text_String = "25"
        ' Orders 3 and 4 (bolts 25 and 9) sit 8 positions either side of the first pair. Together,
        ' bolts 1, 9, 17 and 25 split the circle into quarters.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 4 - TABLE 1
        '*********************************************************************************************************************************************************
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 9 - TABLE 1
        Text_String = "9"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 5 - TABLE 1
        '*********************************************************************************************************************************************************
        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 29 - TABLE 1
        Text_String = "29"
        ' Orders 5 to 8 (bolts 29, 13, 21, 5) fill the eighth positions 5, 13, 21 and 29, again as
        ' pairs 16 apart.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 6
        '*********************************************************************************************************************************************************
        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 13 - TABLE 1
        Text_String = "13"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 7
        '*********************************************************************************************************************************************************
        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 21 - TABLE 1
        Text_String = "21"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 8
        '*********************************************************************************************************************************************************
        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 5 - TABLE 1
        Text_String = "5"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 9
        '*********************************************************************************************************************************************************
        Text_String = "9"
        ' Orders 9 to 16 (bolts 27, 11, 19, 3, 31, 15, 23, 7) fill the remaining odd positions.
        ' Only 27, 11, 19 and 3 fit on this page.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 27 - TABLE 1
        Text_String = "27"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 10
        '*********************************************************************************************************************************************************
        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 11 - TABLE 1
        Text_String = "11"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 11
        '*********************************************************************************************************************************************************
        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 19 - TABLE 1
        Text_String = "19"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 12
        '*********************************************************************************************************************************************************
        Text_String = "12"
        ' Order 12 (bolt 3) is the last row on page 1. The table stops here, and page 2 begins its
        ' own table with a reprinted header.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 3 - TABLE 1
        Text_String = "3"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

    End Sub

    '*****************************************************************************************************************************************
    'PRINT PAGE 02 OF REPORT
    '*****************************************************************************************************************************************
    Public Sub PrintBoltReport_Page_02(ByVal e As Printing.PrintPageEventArgs)

        '*****************************************************************************************************************************************
        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'TIGHTENING ORDER - TABLE 2 (HEADERS)
        Text_String = "Tightening order"
        ' The header row is reprinted so the page 2 table stands on its own. It uses the same
        ' Page_01 section and keys as page 1, so one set of translations covers both tables.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'BOLT NUMBER - TABLE 2
        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION I - TABLE 2
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String = Text_String & " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION II - TABLE 2
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String = Text_String & " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION III - TABLE 2
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TRANSITION IV - TABLE 2
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        'TIGHTENING ORDER - NO 13- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "13"
        ' Numbering continues from 13 rather than restarting. Page 2 holds orders 13 to 32, which
        ' is twenty rows against twelve on page 1.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 31 - TABLE 2
        Text_String = "31"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'Variable for tightening row
        Dim TighteningRow As Integer = 0
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 14- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "14"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 15 - TABLE 2
        Text_String = "15"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 15- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "15"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 23 - TABLE 2
        Text_String = "23"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 16- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "16"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 7 - TABLE 2
        Text_String = "7"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 17- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "17"
        ' Order 17 starts the even bolts with 28, paired with 12 at order 18. Bolts 28, 12, 20 and
        ' 4 sit 8 apart, just as 1, 17, 25 and 9 did for the odd half.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 28 - TABLE 2
        Text_String = "28"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 18- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "18"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 12 - TABLE 2
        Text_String = "12"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 19- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "19"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 20 - TABLE 2
        Text_String = "20"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 20- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "20"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 4 - TABLE 2
        Text_String = "4"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 21- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "21"
        ' The remaining even bolts keep the 16-apart pairing: 30 with 14, 24 with 8, 32 with 16,
        ' 22 with 6, 26 with 10, and 18 with 2.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 30 - TABLE 2
        Text_String = "30"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 22- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "22"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 14 - TABLE 2
        Text_String = "14"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 23- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "23"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 24 - TABLE 2
        Text_String = "24"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 24- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "24"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 8 - TABLE 2
        Text_String = "8"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 25- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "25"
        ' Order 25 is bolt 32, the highest bolt number. It is printed as plain text like every
        ' other bolt number, so no numeric range check applies.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 32 - TABLE 2
        Text_String = "32"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 26- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "26"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 16 - TABLE 2
        Text_String = "16"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 27- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "27"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 22 - TABLE 2
        Text_String = "22"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 28- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "28"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 6 - TABLE 2
        Text_String = "6"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 29- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "29"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 26 - TABLE 2
        Text_String = "26"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 30- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "30"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 10 - TABLE 2
        Text_String = "10"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 31- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "31"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 18 - TABLE 2
        Text_String = "18"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'TIGHTENING ORDER - NO 32- TABLE 2
        '*********************************************************************************************************************************************************
        Text_String = "32"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'BOLT NUMBER - 2 - TABLE 2
        Text_String = "2"
        ' Order 32 is bolt 2, completing the 32 distinct bolt numbers. Adding, dropping or editing
        ' a row would leave a bolt out of the printed sequence or list one twice.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'LINES - TABLE 2
        For TighteningRow = 3 To 6
            PrintBoltReport_TighteningTable(TighteningRow, TighteningRow, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************************************************************************************

        'TRANSITION V - TABLE 2
        Text_String = "Transition V (YES / NO)"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' This row passes the index pairs 1–2 for the label, 3 alone for an empty cell, and 4–6
        ' for another empty cell. It therefore has three cells where the order rows have six. The
        ' label uses fifth argument 4 and width argument 8, instead of the header's 5 and 10.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' The last cell of the Transition V row passes False as its last argument, where every
        ' other tightening-table call in the module passes True.
        PrintBoltReport_TighteningTable(4, 6, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, False, e)

        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'ASSEMBLY PERFORMED BY
        Text_String = "Assembly executed by"
        ' The assembly labels are looked up in the PrintBoltReport_Page_02 section, while the
        ' table keys above use PrintBoltReport_Page_01. Each key is found in the section named in
        ' its call, not by the page currently being printed.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALIDATE TABLE
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        'COMPANY
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        ' Label calls use the same cell indices as the empty calls just above, so Company, Date
        ' and Signature each sit under one of the three blank cells.
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'DATE
        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'SIGNATURE
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        ' Signature is the last item drawn on page 2. Page 3 repeats this whole block under an
        ' "Assembly checked by" heading.
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

    '*****************************************************************************************************************************************
    'PRINT PAGE 03 OF REPORT
    '*****************************************************************************************************************************************
    Public Sub PrintBoltReport_Page_03(ByVal e As Printing.PrintPageEventArgs)

        'LINE (1 line)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'ASSEMBLY CHECKED BY
        Text_String = "Assembly checked by"
        ' Page 3 also reads from the Page_02 section, so AssemblyChecked and the Company, Date and
        ' Signature labels share translations with page 2.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALIDATE TABLE
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        'COMPANY
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'DATE
        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        'SIGNATURE
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        ' Page 3 ends after this label. It holds only the heading, one spacer line and the
        ' sign-off block.
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

End Module
