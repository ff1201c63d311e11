''' <summary>
''' Draws a two-page tightening report for a flange connection with 12 bolts into the
''' PrintPageEventArgs passed in. Page one holds the report number, basic data, notes and the
''' tightening table, and page two holds the sign-off blocks for who executed and who checked the
''' assembly. Both procedures build each caption in the shared module-level Text_String, starting
''' from an English default and switching to the LanguagePrint_Get_Word result when that lookup
''' returns non-empty text. No call passes a page position, so where each item lands follows from
''' the calls before it, and reordering calls reorders the printout. Only the TAG number is read
''' from the active form; every other cell is fixed text or left empty.
''' </summary>
Module PrintBoltReport12Qty_STD

    'Declare basic variables
    Dim Text_String As String = ""

    ''' <summary>
    ''' Prints page one from top to bottom in this order: report number, title, point 1 with its
    ''' basic data table and three notes, then point 2 with the tightening table for twelve bolts.
    ''' Each block is preceded by an empty PrintText_STD call that sets it off from what is above.
    ''' </summary>
    Sub PrintBoltReport_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'This procedure print BoltReport page No.1

        '****************************************
        'Print page
        '****************************************
        '****************************************
        'Print the report type name no overlap
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Report number [data table]
        Text_String = "Report No"
        ' Every label follows this pattern. The English default stays unless the lookup by
        ' procedure name and key returns a non-empty string, so a missing translation falls back
        ' to the default instead of leaving the cell blank. The lookup runs twice, once to test
        ' the result and once to take it.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-casing happens after the lookup, so a translated report label is capitalised as
        ' well.
        Text_String = Text_String.ToUpper
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The report-number value is printed as an empty string, so that cell stays blank on the
        ' page.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '****************************************
        'Bolt report type [12 Qty.]
        '****************************************
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt connection - tightening of 12 qty. of bolts"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report12Qty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report12Qty")
        ' The title is upper-cased after translation, the same as the report label above.
        Text_String = Text_String.ToUpper
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        '***************************************************************************************************
        'Print the point 1. - Flange-bolt connetion basic data
        '***************************************************************************************************
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The point number and its heading are separate calls, with 1, 1 and 2, 4 as their first
        ' two arguments, so the number is never translated and only the heading text comes from
        ' the lookup.
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt connection - Basic data"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The line is drawn after the heading and before the table, so it separates the point
        ' title from its contents.
        PrintLine_STD(0, 0, e)

        '***************************************************************************************************
        'Basic data table
        '***************************************************************************************************
        '*************************************************************************************************
        'TAG No.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "TAG Number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        ' Each row of the basic data table takes two calls: the label with 1, 1 and the normal
        ' font, then the value with 2, 2 and the bold font.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The TAG number is the only value taken from the form, read from whichever form
        ' Master_Form.Active_Form refers to when the page prints.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '*************************************************************************************************
        'Flange No.
        Text_String = "Bolt-flange connection No."
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The connection number, nominal diameter and torque values all print as empty cells.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '*************************************************************************************************
        'Nominal diameter
        Text_String = "Nominal diameter [ND]"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '*************************************************************************************************
        'Bolt quantity
        Text_String = "Bolt quantities [qty.]"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The bolt quantity is fixed to 12 here, which matches the twelve body rows of the
        ' tightening table below.
        Text_String = "12"
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '*************************************************************************************************
        'Nominal tightening torque
        Text_String = "Tightening torque Mtnom"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit is appended after the lookup, so a translated label still ends in [Nm]. A
        ' translation that already contains the unit would show it twice.
        Text_String &= " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '***************************************************************************************************
        'Notes
        '***************************************************************************************************
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Task 1 - Number the bolts clockwise
        Text_String = CStr(SpecialChar.Character_04)
        ' Each note starts with the SpecialChar character printed in its own font at 1, 1, and the
        ' note text follows in the next call.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Number the bolts clockwise"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        ' Note text goes through PrintText_MultiLine_STD at 2, 4, which takes no brushes and no
        ' third size argument, unlike PrintText_STD.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Task 2 - In the tightening table, we put an X for each bolt in a given passage
        Text_String = CStr(SpecialChar.Character_04)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Task 3 - If at least one nut is turned in passage IV, perform the passage V ...
        Text_String = CStr(SpecialChar.Character_04)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The passage V rule stated here is what the Transition V row at the end of the tightening
        ' table records.
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '****************************************
        'List of tightening tables - passages
        '****************************************
        '*********************************************************************************
        'Print the point 2. - Flange-bolt tightening table
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt tightening table"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This has the same layout as point 1: the number at 1, 1, the heading at 2, 4, then a
        ' line under it.
        PrintLine_STD(0, 0, e)
        '*********************************************************************************
        'Head table
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Tightening order"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String &= " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String &= " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String &= " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String &= " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        '*********************************************************************************
        Text_String = "1"
        ' Each of the twelve body rows prints the order number at position 1 in the normal font,
        ' the bolt to tighten at position 2 in bold, and four empty cells.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "1"
        ' Order 1 is bolt 1. The full bolt sequence is 1, 7, 4, 10, 2, 8, 5, 11, 3, 9, 6, 12.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        Dim I As Integer = 0
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Each odd-numbered row is followed by the bolt 6 higher, half of 12. For example, 1 is
        ' followed by 7, so with clockwise numbering the second bolt sits half a turn from the
        ' first.
        Text_String = "7"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "4"
        ' Order 3 moves 3 bolts on from bolt 1, a quarter of 12, so bolts 1, 7, 4 and 10 are
        ' tightened before any of their neighbours.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "10"
        ' Order 4 is bolt 10, which is 4 plus 6, the bolt opposite the one before it.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "2"
        ' From order 5 onward the pattern repeats shifted by one bolt: 2 and 8, then 5 and 11.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "8"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "5"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "11"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "9"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "3"
        ' Orders 9 and 10 shift by one bolt again, to 3 and 9.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "9"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "6"
        ' Order 11 is bolt 6, the last quarter position of the final shift, which leaves only bolt
        ' 12.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "12"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "12"
        ' The last row is bolt 12, so each bolt from 1 to 12 appears exactly once at position 2.
        ' If a number is changed, check that no bolt is repeated or left out.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '================================================================================================================
        For I = 3 To 6
            PrintBoltReport_TighteningTable(I, I, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        '*********************************************************************************
        Text_String = "Transition V (YES / NO)"
        ' Unlike the transition headers, nothing is appended here: the whole label, including YES
        ' / NO, comes from the default or from the translation.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' This label passes 1 and 2 as its first two arguments, where every other row passes equal
        ' pairs. It uses the header colours and 4 instead of 5 as the fifth argument.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' A single empty cell at 3 follows for the answer, and nothing is printed at positions 4
        ' to 6 on this row.
        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

    End Sub

    ''' <summary>
    ''' Prints page two: two sign-off blocks with the same layout, one for who executed the assembly
    ''' and one for who checked it. Lookups use this procedure's name as their section.
    ''' </summary>
    Sub PrintBoltReport_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'This procedure will print the page 02

        '****************************************
        'Validate table - Assembly executed by
        '****************************************
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Each block is a caption, then three empty cells passed 25 as the third argument, then
        ' the same three positions again with Company, Date and Signature passed 8. The empty
        ' cells are printed first, so they come before the labels.
        Text_String = "Assembly executed by"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '****************************************
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' The empty cells at 1, 2 and 3 are the spaces the labels printed below refer to.
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        ' The labels reuse positions 1 to 3 of the empty cells above, so each label pairs with the
        ' cell at the same position.
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '****************************************
        'Validate table - Assembly checked by
        '****************************************
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The second block repeats the first with only the caption key changed.
        Text_String = "Assembly checked by"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '****************************************
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' Company, Date and Signature are looked up under the same keys as in the first block, so
        ' one translation serves both blocks.
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        ' Signature closes the page and is the last item printed for the report.
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

End Module
