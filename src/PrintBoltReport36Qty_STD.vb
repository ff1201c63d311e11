''' <summary>
''' Prints a three-page, localized worksheet for tightening a flange-bolt connection with 36 bolts,
''' with one public sub per page, each rendering to the page described by the PrintPageEventArgs
''' passed in. Page 01 prints the title, the basic-data table, the instructions and the first 12
''' rows of the tightening table. Page 02 repeats the table header, prints rows 13 to 36 and a
''' Transition V row, and page 03 prints two sign-off blocks. Each label starts as an English
''' default and is replaced by Language_STD.LanguagePrint_Get_Word when that lookup returns a
''' non-empty string. All three subs share the module-level Text_String buffer, which is reassigned
''' before each use.
''' </summary>
Module PrintBoltReport36Qty_STD

    '*****************************************************************************************************************************
    '***** Standard subs attached from File: "PrintBoltReport36Qty_STD.vb" (Folder: VB_STD) - sum of subroutines: 3 (3x print)

    Dim Text_String As String = ""

    ''' <summary>
    ''' Renders the first page: a heading, section 1 with the basic-data table and three instruction
    ''' bullets, then section 2 with the tightening-table header and order rows 1 to 12. Rows 13 to
    ''' 36 continue in PrintBoltReport_Page_02, so both pages are needed for the table to list every
    ''' bolt.
    ''' </summary>
    Public Sub PrintBoltReport_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '*******************************************************************************************

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Pattern used for every label: assign the English default, then look up the section and
        ' key and keep the result only if it is non-empty, so a missing translation falls back to
        ' English. A successful lookup is called twice, once for the test and once for the
        ' assignment.
        Text_String = "Report No" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-cased after translation, so a localized heading is capitalized too; the default
        ' prints as "REPORT NO".
        Text_String = Text_String.ToUpper
        ' The basic-data table takes the label in column 1 and, in the next call with columns 2,2,
        ' the value cell for the same row.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Cleared so that the report-number value cell prints empty instead of repeating the
        ' label.
        Text_String = ""
        ' The heading row uses Font_Bold_16 in both cells, unlike the Font_Normal_11 /
        ' Font_Bold_11 pair of the data rows below.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The default title and the Report36Qty key both name 36 bolts, matching the quantity
        ' hard-coded in the basic-data table and the 36 order rows of the tightening table.
        Text_String = "Flange-bolt connection - tightening of 36 qty. of bolts" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report36Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report36Qty")
        Text_String = Text_String.ToUpper
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*** PART 01 - Flange-bolt connection - Basic data ***
        Text_String = "1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Section headings use three calls: the number "1." at position 1,1, the translated text
        ' at 2,4, then PrintLine_STD. Section 2 repeats the same layout.
        Text_String = "Flange-bolt connection - Basic data" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each basic-data row has the same shape: label in column 1 with Font_Normal_11, value in
        ' column 2 with Font_Bold_11. Both cells pass True in the flag position, whereas the
        ' free-text PrintText_STD calls pass False.
        Text_String = "TAG Number" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The TAG number is the only value read from the user interface. It is taken at print time
        ' from Master_Form.Active_Form, so that form must be set and must expose TextBox_TAGNumber
        ' whenever this page prints.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Bolt-flange connection No." : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The connection number, nominal diameter and torque value cells are all printed empty.
        ' Only the TAG number and the bolt quantity carry data.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Nominal diameter [ND]" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' The unit "[qty.]" is part of the default string, so a translation replaces it as well,
        ' unlike the torque unit below, which is appended afterwards.
        Text_String = "Bolt quantities [qty.]" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Fixed at "36" because this module prints only the 36-bolt layout. The value must stay in
        ' step with the number of order rows printed on pages 01 and 02.
        Text_String = "36"
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Tightening torque Mtnom" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit is appended after translation, so it reads " [Nm]" in every language; the
        ' default label prints as "Tightening torque Mtnom [Nm]".
        Text_String = Text_String & " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each instruction bullet is a symbol from SpecialChar, printed at position 1,1 in
        ' SpecialChar.Font_Normal_12, followed by the text at 2,4 through PrintText_MultiLine_STD.
        ' That call takes no brushes and no flag.
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Keys Task_01 to Task_03 hold the three instruction texts, and each one falls back to its
        ' own English default independently.
        Text_String = "Number the bolts clockwise" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The empty pass cells printed in columns 3 to 6 of every tightening-table row are the
        ' cells this instruction refers to: one X per bolt and pass.
        Text_String = "In the tightening table, we put an X for each bolt in a given passage" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '*** PART 02 - Flange-bolt tightening table ***
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt tightening table" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The header row has six cells, columns 1 to 6. Each passes Brushes.White and
        ' Print_STD_SetUp.Colour_02 and 10 as the third argument, while the body rows pass Black /
        ' White and 8.
        Text_String = "Tightening order" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Bolt number" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition I" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        ' Percent suffixes are appended after translation and are never localized. The passes
        ' print 30%, 60%, 100% and 100%, so the torque rises in two steps before two passes at the
        ' full value.
        Text_String = Text_String & " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition II" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String = Text_String & " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Passes III and IV both print "(100%)" and differ only by their numeral.
        Text_String = "Transition III" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition IV" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String = Text_String & " (100%)"
        ' This is the sixth and last header cell. Every body row below must emit the same six
        ' columns for the cells to line up under these headings.
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        '-------------------------
        Text_String = "1"
        ' In each body row, column 1 is the step in the tightening order and column 2 (bold) is
        ' the bolt to tighten at that step, followed by four empty pass cells.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "1"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Declared once per sub and reused as the counter by every row's loop.
        Dim i As Integer = 0
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The order crosses the flange. Bolt 19 is 18 positions from bolt 1, which is half of 36
        ' and so opposite on a circle numbered clockwise. Each consecutive pair of rows differs by
        ' 18: 1/19, 28/10, 33/15, 24/6 and so on.
        Text_String = "19"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolts 28 and 10 are each 9 positions (a quarter of 36) from bolt 1. The first four steps
        ' therefore reach the circle at 1, 10, 19 and 28, evenly spaced.
        Text_String = "28"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "10"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Steps 5 to 8 (33, 15, 24, 6) repeat the four-point pattern of steps 1 to 4 shifted back
        ' by 4 bolts: 1-4 wraps to 33, 19-4 = 15, 28-4 = 24 and 10-4 = 6.
        Text_String = "33"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "15"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "24"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "6"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "9"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "30"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "12"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "22"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "12"
        ' Row 12 (bolt 4) is the last row on this page and completes the pair begun by row 11
        ' (bolt 22). Numbering resumes with row 13 at the top of PrintBoltReport_Page_02.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "4"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next

        '-------------------------
    End Sub

    ''' <summary>
    ''' Renders the second page. It repeats the tightening-table header, prints order rows 13 to 36
    ''' and closes the table with the Transition V row. Together with page 01, the rows list each
    ''' bolt number from 1 to 36 exactly once.
    ''' </summary>
    Public Sub PrintBoltReport_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '*******************************************************************************************

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The header keys are looked up under the "PrintBoltReport_Page_01" section, so both pages
        ' share one translation. Any change to the header on page 01 has to be mirrored here to
        ' keep the two pages matching.
        Text_String = "Tightening order" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Bolt number" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition I" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String = Text_String & " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition II" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String = Text_String & " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition III" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition IV" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        '-------------------------
        Text_String = "13"
        ' The order continues with row 13. Bolt 35 is paired with bolt 17 in row 14, again 18
        ' apart.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "35"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' A local counter, separate from the one in PrintBoltReport_Page_01.
        Dim i As Integer = 0
        ' Prints the same four empty pass cells (columns 3 to 6) as the rows on page 01.
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "14"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "17"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "15"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "26"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "16"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "8"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "17"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "32"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "18"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "14"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "19"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "20"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "20"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Steps 19 and 20 tighten bolts 20 and 2, another pair 18 apart, so the opposite-pair rule
        ' holds on this page too.
        Text_String = "2"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "21"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "29"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "22"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "11"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "23"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Here the step and the bolt number coincide (23/23), as they also do for rows 1 and 27.
        ' Column 1 is always the step and column 2 the bolt.
        Text_String = "23"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "24"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "5"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "25"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolt 36, the highest number, is tightened at step 25 and paired with bolt 18 at step 26.
        Text_String = "36"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "26"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "18"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "27"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "27"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "28"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "9"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "29"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "34"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "30"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "16"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "31"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "21"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "32"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "3"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "33"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "31"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "34"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "13"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "35"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "25"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------
        Text_String = "36"
        ' Row 36 (bolt 7, partner of bolt 25 in row 35) ends the sequence. Any edit to a row must
        ' keep every bolt from 1 to 36 appearing exactly once across both pages.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "7"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6 : PrintBoltReport_TighteningTable(i, i, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e) : Next
        '-------------------------

        Text_String = "Transition V (YES / NO)" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' This is the only table call whose first two arguments differ. Passing 1 and 2 gives the
        ' label both the order and the bolt-number columns, and it passes 4 in the fifth position
        ' where the body cells pass 5.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' A single empty cell in column 3 follows, to hold the YES / NO answer. Columns 4 to 6 are
        ' not printed in this row.
        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

    End Sub

    ''' <summary>
    ''' Renders the sign-off page as two blocks of the same shape, one headed "Assembly executed by"
    ''' and one headed "Assembly checked by". Each block has a heading line, a row of three empty
    ''' cells printed with 25 as the third argument, and a row with the labels Company, Date and
    ''' Signature printed with 8.
    ''' </summary>
    Public Sub PrintBoltReport_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '*******************************************************************************************
        Dim Text_String_Temp As String = ""

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Page 03 labels are looked up under the "PrintBoltReport_Page_02" section, which is not
        ' the section used by the two table pages.
        Text_String = "Assembly executed by" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The three blank cells, columns 1 to 3, are emitted before their labels, so the blank row
        ' comes first and the label row follows it.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' Each label sits in the same column as a blank cell above it: column 1 is Company, column
        ' 2 Date and column 3 Signature.
        Text_String = "Company" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The second block repeats the first call for call. Only the heading key differs:
        ' AssemblyChecked instead of AssemblyExec.
        Text_String = "Assembly checked by" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Prints the same blank row of three cells as in the first block.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        ' Uses the same Company, Date and Signature keys as the first block, so the two blocks are
        ' always labelled identically.
        Text_String = "Company" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature" : If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

    '*** END *** Standard subs attached from file: "PrintBoltReport36Qty_STD.vb" (Folder: VB_STD)
    '********************************************************************************************

End Module
