''' <summary>
''' Lays out a fixed two-page printed record for tightening a flange with 28 bolts. It uses the
''' shared print helpers and fills in labels, values and empty cells. Page 1 prints the report
''' number, the basic connection data, three working notes and the first 12 rows of the tightening
''' table. Page 2 repeats the table header, prints rows 13 to 28 and a Transition V row, then prints
''' two sign-off blocks with company, date and signature. Both page subs write their text through
''' the module-level Text_String, so each block sets that buffer before it draws. The only value
''' read from the application is the TAG number; the bolt order is hard-coded.
''' </summary>
Module PrintBoltReport28Qty_STD

    ''' <summary>
    ''' Scratch buffer shared by both page subs for the text of the cell about to be drawn. Every
    ''' block assigns it before use, so nothing carries over from one block or page to the next. It
    ''' lives at module level, so two pages drawn at the same time would overwrite each other's
    ''' text.
    ''' </summary>
    Dim Text_String As String = ""

#Region "Print"

#Region "Page1"
    ''' <summary>
    ''' Draws page 1 onto the given PrintPageEventArgs, in fixed order from top to bottom: report
    ''' number, title, section 1 basic data, notes, then section 2 with the table header and
    ''' tightening rows 1 to 12. Each helper call is drawn after the one before it, so reordering
    ''' the calls moves blocks on the page.
    ''' </summary>
    Public Sub PrintBoltReport_Page_01(e As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty-text call with the same arguments appears between every pair of blocks in both
        ' subs and acts as the gap before the first block.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print Report No
        Text_String = "Report No"
        ' Translation pattern used throughout: the English default stays unless
        ' LanguagePrint_Get_Word returns a non-empty string for this section and key. The lookup
        ' runs twice when a translation exists. ToUpper runs after the lookup, so translated text
        ' is also printed in capitals.
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "ReportNo") 'Translation
        Text_String = Text_String.ToUpper
        ' The label cell at positions 1 to 1 is drawn with False as the last argument. Its value
        ' cell at 2 to 2 is drawn with True, which every value cell on this page uses.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = ""
        ' The report number value is printed as an empty bold cell; no number is taken from the
        ' form.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print Report Header
        Text_String = "Flange-bolt connection - tightening of 28 qty. of bolts"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Report28Qty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Report28Qty") 'Translation
        Text_String = Text_String.ToUpper
        ' Title printed in bold 12 and upper case; it names the 28-bolt case that the rest of the
        ' module hard-codes.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print Headers
        Text_String = "1."
        ' The section number "1." is its own text call at positions 1 to 1 and is never
        ' translated. Only the heading text at positions 2 to 4 goes through the lookup.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt connection - Basic data"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Point_1") 'Translation
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD follows each section heading on both pages and separates it from the block
        ' below.
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print TAG Number
        Text_String = "TAG Number"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TAGNumber") 'Translation
        ' Basic-data rows follow one pattern: the label in normal font at positions 1 to 1, then
        ' the value in bold at positions 2 to 2, both with True as the last argument.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The TAG number is read from the text box of Master_Form.Active_Form at the moment the
        ' page is drawn, so it reflects whatever is typed there at print time. It is the only
        ' value in this module taken from the user interface.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'Bolt-flange connection No.
        Text_String = "Bolt-flange connection No."
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "FlangeNo") 'Translation
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Connection number, nominal diameter and torque are printed as empty bold cells, so the
        ' printed page shows blank value boxes next to their labels.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'Nominal diameter
        Text_String = "Nominal diameter [ND]"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "NominalDiameter") 'Translation
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'Bolt quantities
        Text_String = "Bolt quantities [qty.]"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "BoltQty") 'Translation
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The quantity is the literal "28" and is not read from any form. It matches the 28 table
        ' rows spread over the two pages.
        Text_String = "28"
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        'Tightening torque 
        Text_String = "Tightening torque Mtnom"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TighteningTorque") 'Translation
        ' The unit " [Nm]" is appended after the translation lookup, so it stays the same in every
        ' language.
        Text_String += " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print Notes
        Text_String = SpecialChar.Character_04
        ' Each note starts with a marker from SpecialChar.Character_04, drawn in SpecialChar's own
        ' 12-point font at positions 1 to 1 and not through the lookup. The note text follows in
        ' positions 2 to 4.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Number the bolts clockwise"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Task_01")
        ' Notes use PrintText_MultiLine_STD instead of PrintText_STD, because their text is long
        ' enough to need more than one line in positions 2 to 4.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This note tells the user to mark each bolt in a pass with an X. The four empty cells
        ' drawn for every table row below, columns 3 to 6, are where those marks go.
        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Task_02") 'Translation
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This note refers to passage V, which is printed as the separate YES / NO row at the end
        ' of the table on page 2, not as a column on this page.
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"

        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Task_03") 'Translation
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print Headers
        Text_String = "2."
        ' Section 2 uses the same layout as section 1: an untranslated number, a bold translated
        ' heading at positions 2 to 4, then a rule.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt tightening table"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Point_2") 'Translation
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Table Headers
        Text_String = "Tightening order"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TighteningOrder") 'Translation
        ' Header cells use white text on Print_STD_SetUp.Colour_02 and 10 as the third argument,
        ' while data rows use black on white with 8. The six headers at positions 1 to 6 set the
        ' columns that every later row fills one by one.
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "BoltNumber") 'Translation
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_I") 'Translation
        ' The percentage is appended after the lookup, so a translation replaces only the word
        ' part. For example, the default gives "Transition I (30%)". Transitions III and IV both
        ' carry 100%.
        Text_String += " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_II") 'Translation
        Text_String += " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_III") 'Translation
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_IV") 'Translation
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' Each table row prints the order number in column 1, the bolt number in bold in column 2,
        ' then four empty cells. Row 1 tightens bolt 1.
        Text_String = "1"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "1"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Row 2 is bolt 15, which is 1 + 14. Bolts are paired 14 positions apart, half of 28, so
        ' each odd row is followed by the bolt opposite it on a clockwise 28-bolt circle: 1 and
        ' 15, 22 and 8, 26 and 12, and so on.
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "15"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 3 starts a new pair: bolt 22, followed in row 4 by bolt 8 (22 − 14).
        Text_String = "22"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "8"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 5 is bolt 26; its partner in row 6 is 12 (26 − 14).
        Text_String = "26"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "12"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Rows 7 and 8 pair bolt 18 with bolt 4 (18 − 14).
        Text_String = "18"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "4"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "9"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Rows 9 and 10 pair bolt 24 with 10, and rows 11 and 12 pair bolt 20 with 6, all
        ' following the same offset of 14.
        Text_String = "24"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "10"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "20"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Row 12 (bolt 6) is the last row on page 1. The sequence continues at row 13 on page 2,
        ' so changing the order means editing both subs together.
        Text_String = "12"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "6"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

    End Sub

#End Region

#Region "Page2"
    ''' <summary>
    ''' Draws page 2: it repeats the table header, prints tightening rows 13 to 28, the Transition V
    ''' row, and two sign-off blocks. It uses the same helpers and Text_String buffer as page 1.
    ''' </summary>
    Public Sub PrintBoltReport_Page_02(e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Table headers
        Text_String = "Tightening order"
        ' The repeated header reads its translations from the "PrintPrintBoltReport_Page_01"
        ' section with the same keys as page 1, so the headers on both pages always print the same
        ' text.
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "TighteningOrder") 'Translation
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "BoltNumber") 'Translation
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_I") 'Translation
        Text_String += " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_II") 'Translation
        Text_String += " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_III") 'Translation
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_IV") 'Translation
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' Row 13 is bolt 28, followed in row 14 by bolt 14 (28 − 14). This continues the 14-apart
        ' pairing from page 1.
        Text_String = "13"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "28"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "14"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "14"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "15"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Rows 15 and 16 pair bolt 17 with bolt 3 (17 − 14). From here the pairs start at 17, 25,
        ' 19, 23, 16, 27 and 21 in turn.
        Text_String = "17"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "16"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "3"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "17"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "25"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "18"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 18 is bolt 11, the partner of bolt 25 in row 17 (25 − 14).
        Text_String = "11"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "19"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "19"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "20"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 20 is bolt 5, paired with bolt 19 in row 19 (19 − 14).
        Text_String = "5"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "21"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "23"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "22"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 22 is bolt 9, paired with bolt 23 in row 21 (23 − 14).
        Text_String = "9"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "23"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "16"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "24"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 24 is bolt 2, paired with bolt 16 in row 23 (16 − 14).
        Text_String = "2"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "25"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "27"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "26"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 26 is bolt 13, paired with bolt 27 in row 25 (27 − 14).
        Text_String = "13"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "27"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "21"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        Text_String = "28"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Row 28 is bolt 7, the partner of bolt 21 in row 27. Across rows 1 to 28 on both pages,
        ' each bolt from 1 to 28 appears exactly once.
        Text_String = "7"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        For i As Integer = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' The Transition V row asks for a single YES / NO answer instead of per-bolt marks, which
        ' fits the note that passage V tightens all bolts at full torque.
        Text_String = "Transition V (YES / NO)"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_01", "Transition_V") 'Translation
        ' The label spans positions 1 to 2 in the header colours with 4 in the fifth argument,
        ' where the other table cells use 5. That takes the place of the order and bolt columns.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' Positions 4 to 6 are covered by one empty cell drawn with False as the last argument,
        ' the only table call in this module that passes False. It closes the six positions of the
        ' row.
        PrintBoltReport_TighteningTable(4, 6, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, False, e)

        ' Gap between the table and the sign-off blocks.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print Assembly executed by
        Text_String = "Assembly executed by"
        ' The sign-off labels look up translations in the "PrintPrintBoltReport_Page_02" section,
        ' not the page 1 section used by the table.
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "AssemblyExec") 'Translation
        ' The block heading is printed in normal font, not bold, at positions 0 to 0, like the
        ' page title, instead of in the numbered section layout.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Three empty cells with 25 as the third argument are drawn first for the company, date
        ' and signature entries. The label row follows with 8, the value used for table data rows.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Company") 'Translation
        ' Labels go at the same positions 1, 2 and 3 as the empty cells drawn just before, so each
        ' label lines up with its entry box.
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Date") 'Translation
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Signature") 'Translation
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Gap between the executed-by and checked-by blocks.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Print Assembly checked by
        Text_String = "Assembly checked by"
        ' The checked-by block repeats the executed-by block call for call, with only the heading
        ' key changed. Layout changes must be made in both.
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "AssemblyChecked") 'Translation
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' The Company, Date and Signature labels reuse the same Page_02 keys as the first block,
        ' so both blocks always print the same label text.
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Company") 'Translation
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Date") 'Translation
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintPrintBoltReport_Page_02", "Signature") 'Translation
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub
#End Region

#End Region

End Module
