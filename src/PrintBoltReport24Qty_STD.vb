''' <summary>
''' Lays out a printed two-page tightening report for a flange-bolt connection with 24 bolts,
''' drawing each page from its own PrintPageEventArgs. Page_01 draws the report number, title, basic
''' data block, instruction bullets and the first 12 rows of the tightening table; Page_02 repeats
''' the table header, draws rows 13 to 24, a Transition V row and two signature blocks. Every label
''' starts as an English default and is replaced by the Language_STD lookup when that returns a
''' non-empty string. All drawing goes through helpers such as PrintText_STD and
''' PrintBoltReport_TighteningTable, and the module-level Text_String carries each label into them.
''' </summary>
Module PrintBoltReport24Qty_STD
    ''' <summary>
    ''' Shared scratch string for both page methods. Each method assigns it before every call that
    ''' passes it, so a value left over from an earlier page or print run never reaches the output.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Draws the first page top to bottom as a fixed sequence of helper calls, so moving a call
    ''' moves that element on the page. The table rows are hard-coded: the order number goes in
    ''' position 1 and the bolt number in position 2, and positions 3 to 6 are left as empty cells.
    ''' Only the TAG number comes from outside this module and the lookups.
    ''' </summary>
    Public Sub PrintBoltReport_Page_01(e As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty-text call with the small normal font opens the page and recurs between blocks
        ' below to separate them.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Localization pattern used for every label: keep the English default unless
        ' LanguagePrint_Get_Word returns something non-empty. For example, an empty lookup keeps
        ' "Report No", while a returned translation replaces it. The lookup runs twice, once for
        ' the test and once for the value.
        Text_String = "Report No"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        End If
        ' Uppercasing happens after the lookup, so translated text is uppercased too, using the
        ' current culture's casing rules.
        Text_String = Text_String.ToUpper
        ' The report-number label is drawn in the large bold font and is passed False as its last
        ' argument, while the value cell after it is passed True.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = ""
        ' The report number itself is an empty string, so its cell is drawn with no content.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange-bolt connection - tightening of 24 qty. of bolts"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report24Qty") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report24Qty")
        End If
        ' The title, like the report number, is uppercased after translation and then drawn in
        ' bold 12 across the 0 to 0 range used for full-width text here.
        Text_String = Text_String.ToUpper
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

#Region "1. Flange-bolt connection - Basic data"
        ' Section number and heading are drawn as two calls: the number with positions 1 to 1, the
        ' heading with 2 to 4, both in bold 11.
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange-bolt connection - Basic data"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A line follows each section heading, then an empty-text call, before the section content
        ' starts.
        PrintLine_STD(0, 0, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each basic-data row is a label call with positions 1 to 1 in the normal font, followed
        ' by a value call with positions 2 to 2 in bold. Both pass True as the last argument.
        Text_String = "TAG Number"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)

        ' The only value read from the user interface: the current text of the active form's
        ' TAG-number box, taken at the moment the page is drawn.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Bolt-flange connection No."
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Connection number is left empty, so its value cell is printed blank.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Nominal diameter [ND]"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Nominal diameter value is left empty as well.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Bolt quantities [qty.]"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        End If
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)

        ' The bolt count is the literal "24", matching the fixed 24-row tightening table on both
        ' pages. It is not read from any input.
        Text_String = "24"
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Tightening torque Mtnom"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        End If
        ' The unit suffix is appended after the lookup, so it stays " [Nm]" in every language, and
        ' translations should not include it.
        Text_String = Text_String & " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Torque value is left empty like the other unfilled basic-data values.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each instruction bullet is a SpecialChar glyph drawn in SpecialChar's own font at
        ' positions 1 to 1. The instruction text follows at 2 to 4.
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Number the bolts clockwise"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        End If
        ' Instruction text goes through the multi-line helper rather than PrintText_STD, unlike
        ' the single-line labels above. Note the different argument list: no brushes and no
        ' boolean.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This instruction refers to passage IV and passage V. They correspond to the "Transition
        ' IV (100%)" column header and the "Transition V (YES / NO)" row that Page_02 draws at the
        ' end of the table.
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

#End Region

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

#Region "2. Flange-bolt tightening table"

        ' Section 2 opens the same way as section 1: number, heading, line, then an empty-text
        ' call.
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange-bolt tightening table"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Header cells use a white brush on Print_STD_SetUp.Colour_02 and pass 10 where data rows
        ' pass 8. Positions run 1 to 6 as six single-position cells.
        Text_String = "Tightening order"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        End If
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Bolt number"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        End If
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition I"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        End If
        ' The percentage is appended after translation, so the header reads, for example,
        ' "Transition I (30%)". Translated strings must leave the percentage out to avoid printing
        ' it twice.
        Text_String = Text_String & " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition II"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        End If
        Text_String = Text_String & " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition III"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        End If
        ' Transitions III and IV both carry 100%. Per the third instruction, IV is the check pass
        ' whose outcome decides whether a Transition V is needed.
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition IV"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        End If
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' Each data row is six calls: the order number at position 1 in the normal font, the bolt
        ' number at position 2 in bold, then four empty cells.
        Text_String = "1"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "1"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Declared once and reused by all twelve loops on this page. Page_02 declares a fresh loop
        ' variable in each loop instead.
        Dim i As Integer = 0
        ' Positions 3 to 6 are the four transition columns, drawn empty for marking by hand as the
        ' second instruction describes.
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Order 2 tightens bolt 13, which is 12 positions from bolt 1. With 24 bolts numbered
        ' clockwise, consecutive order pairs sit half a turn apart.
        Text_String = "13"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Orders 3 and 4 (bolts 7 and 19) move a quarter turn from the first pair, again as an
        ' opposite pair. Orders 5 and 6 (bolts 4 and 16) and orders 7 and 8 (bolts 10 and 22) fill
        ' the eighths in between.
        Text_String = "7"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "19"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "4"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "16"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "10"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "22"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "9"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' After the first eight orders, the sequence shifts by one bolt: 2 and 14, then 8 and 20,
        ' then 24 and 12 on the next page. Each later group of pairs fills in the bolts between
        ' those already tightened.
        Text_String = "2"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "14"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "8"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Order 12 is the last row on this page. Page_02 continues from order 13, so the two pages
        ' together hold the full sequence and must print in that order.
        Text_String = "12"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "20"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

#End Region

    End Sub

    ''' <summary>
    ''' Draws the second page. It repeats the full tightening-table header so the continued rows are
    ''' labelled, then draws orders 13 to 24, a Transition V row, and two identical signature
    ''' blocks.
    ''' </summary>
    Public Sub PrintBoltReport_Page_02(e As System.Drawing.Printing.PrintPageEventArgs)

#Region "2. Flange-bolt tightening table"

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Header lookups deliberately use the "PrintBoltReport_Page_01" section, so both pages
        ' share one set of translations. The signature labels further down use
        ' "PrintBoltReport_Page_02".
        Text_String = "Tightening order"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        End If
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Bolt number"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        End If
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition I"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        End If
        Text_String = Text_String & " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition II"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        End If
        Text_String = Text_String & " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition III"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        End If
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition IV"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        End If
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' Order 13 tightens bolt 24, opposite bolt 12 in the next row.
        Text_String = "13"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "24"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Every order row on this page uses the same four-empty-cell loop as page one, each with
        ' its own loop variable.
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "14"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "12"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "15"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "6"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "16"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "18"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "17"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "3"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "18"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "15"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "19"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "9"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "20"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "21"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "21"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "5"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "22"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "17"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "23"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "11"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Order 24 tightens bolt 23. Across both pages the bolt column lists 1, 13, 7, 19, 4, 16,
        ' 10, 22, 2, 14, 8, 20, 24, 12, 6, 18, 3, 15, 9, 21, 5, 17, 11, 23, so every bolt from 1
        ' to 24 appears exactly once. A change to any row must keep that property.
        Text_String = "24"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "23"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' This label gets no percentage suffix, and its default already includes the YES / NO
        ' choice.
        Text_String = "Transition V (YES / NO)"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        End If
        ' Positions 1 to 2 are passed as one range, so the label occupies the space of the order
        ' and bolt columns. It uses 4 where the header cells use 5, keeping the header's
        ' white-on-Colour_02 colouring.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' Positions 4 to 6 are passed as one empty range with False as the last argument, unlike
        ' every other table call, which passes True.
        PrintBoltReport_TighteningTable(4, 6, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, False, e)


#End Region

#Region "ASSEMBLY EXEC CHECK PERFORM"

        ' Signature section: each block is a caption line, three empty cells, then three label
        ' cells for Company, Date and Signature.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Signature labels use the "PrintBoltReport_Page_02" lookup section.
        Text_String = "Assembly executed by"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        End If
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The three empty cells come before their labels and are passed 25 where the label cells
        ' below pass 8. Positions 1 to 3 line up with Company, Date and Signature.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        End If
        ' Labels are drawn after the empty cells, at matching positions 1, 2 and 3.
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

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The second block repeats the first exactly except for its caption. The same Company,
        ' Date and Signature keys are looked up again rather than reused from the first block.
        Text_String = "Assembly checked by"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        End If
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Same three empty cells with 25 as in the execution block, so both blocks have the same
        ' layout.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' The lookups are repeated here because Text_String was overwritten by the caption and the
        ' earlier labels.
        Text_String = "Company"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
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

#End Region

    End Sub

End Module
