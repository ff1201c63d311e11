''' <summary>
''' Lays out a two-page printed tightening report for a flange-bolt connection with four bolts,
''' drawing each page into the PrintPageEventArgs it is given. Each label starts as an English
''' default and is replaced by the text that Language_STD.LanguagePrint_Get_Word returns for a
''' section and key, unless that text is empty. Page one holds the title, basic data, work
''' instructions, the tightening table with its crosswise bolt order, and the executed-by sign-off
''' block. Page two holds only the checked-by sign-off block. Both routines use the module field
''' Text_String as scratch space, so each label is set in full just before the call that prints it.
''' </summary>
Module PrintBoltReport4Qty_STD
    ''' <summary>
    ''' Holds the label for the next print call. It is shared by both page routines and reassigned
    ''' before each use, so it carries no state between calls.
    ''' </summary>
    Dim Text_String As String = ""


    'Print a Flange - Bolt Report 
    Public Sub PrintBoltReport_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty-text call opens the page before the title row; the same call recurs between
        ' blocks throughout the report.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Report No"
        ' Translation pattern used for every label: the lookup takes a section name and a key, and
        ' an empty result keeps the English default. The lookup is run twice, once for the test
        ' and once for the value.
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-casing is applied after the lookup, so a translated title is capitalised too.
        Text_String = Text_String.ToUpper()
        'BOLT REPORT : REPORT NO
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = ""
        ' The report-number value cell is printed empty, leaving a box to fill in by hand on
        ' paper.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Title row naming the four-bolt procedure; it uses the same translate-then-uppercase
        ' steps as the report number.
        Text_String = "Flange-bolt connection - tightening of 4 qty. of bolts"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report4Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report4Qty")
        Text_String = Text_String.ToUpper()
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Point_1) Flange - bolt connection - Basic data
        Text_String = "1."
        ' Section number "1." goes in column 1 and its heading spans columns 2 to 4, the same
        ' layout used later for section "2.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange-bolt connection - Basic data"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Print a horizontal line across Columns
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "TAG Number"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        ' Basic-data rows use two cells each: the label in column 1 in normal weight, and the
        ' value in column 2 in bold.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Report Basic data
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Bolt-flange connection No."
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Report Basic data
        Text_String = ""
        ' Flange number, nominal diameter and torque values are printed as empty cells to be
        ' written in by hand.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Nominal diameter [ND]"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Report Basic data
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Bolt quantities [qty.]"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Report Basic data
        Text_String = "4"
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Tightening torque Mtnom"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit is appended after translation, so "[Nm]" appears whatever language the label
        ' comes from.
        Text_String = Text_String + " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Report Basic data
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Task_01)       COLUMN 4 - Task 
        Text_String = SpecialChar.Character_04
        ' Each instruction line starts with a marker character from SpecialChar, drawn in column 1
        ' in that class's own font.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Number the bolts clockwise"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        ' The instruction text spans columns 2 to 4 through the multi-line printer, since these
        ' sentences can be longer than one row.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Task_02)       COLUMN 4 - Task 
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Task_03)       COLUMN 4 - Task 
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This instruction refers to passage V, which matches the "Transition V (YES / NO)" row
        ' printed at the end of the table.
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ========================================================================
        ' Add Flange - Bolt tightening table
        ' ========================================================================
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Point_2) Flange - bolt tightening table
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange-bolt tightening table"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Print a horizontal line across Columns
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' General Header - Column [1]
        Text_String = "Tightening order"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        ' Header cells use white text on the Colour_02 fill and a taller row height (10) than the
        ' data rows (8).
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' General Header - Column [2]
        Text_String = "Bolt number"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' General Header - Column [3]
        Text_String = "Transition I"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String = Text_String + " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' General Header - Column [4]
        Text_String = "Transition II"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String = Text_String + " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' General Header - Column [5]
        Text_String = "Transition III"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String = Text_String + " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' General Header - Column [6]
        Text_String = "Transition IV"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String = Text_String + " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' Bolt_01
        Text_String = "1"
        ' Each of the four data rows pairs a tightening-order number in column 1 with a bold bolt
        ' number in column 2. Read down the table, the order 1, 2, 3, 4 maps to bolts 1, 3, 2, 4,
        ' so each step moves to the bolt opposite instead of the next one round.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "1"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Finishing the table line
        For Row As Integer = 3 To 6
            ' Columns 3 to 6 of the row, one per pass, are printed blank so that an X can be
            ' marked for each bolt, as the second instruction describes.
            PrintBoltReport_TighteningTable(Row, Row, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Bolt_02
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "3"
        ' Second step goes to bolt 3, across from bolt 1, not to the neighbouring bolt 2.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Finishing the table line
        For Row As Integer = 3 To 6
            PrintBoltReport_TighteningTable(Row, Row, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Bolt_03
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "2"
        ' Third step returns to bolt 2, which leaves bolt 4 for last, across from it.
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Finishing the table line
        For Row As Integer = 3 To 6
            PrintBoltReport_TighteningTable(Row, Row, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Bolt_04
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "4"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Finishing the table line
        For Row As Integer = 3 To 6
            PrintBoltReport_TighteningTable(Row, Row, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Transition_V
        Text_String = "Transition V (YES / NO)"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' The passage V label spans columns 1 and 2 and uses the header colours.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' Column 3 is left blank for the YES/NO answer.
        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' Columns 4 to 6 are printed as one blank span; it is the only table cell here passed
        ' False as the last flag argument.
        PrintBoltReport_TighteningTable(4, 6, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Report Validate by
        Text_String = "Assembly executed by"
        ' The sign-off labels are looked up under the "PrintBoltReport_Page_02" section, even on
        ' page one, so this block and page two's block share the same translations.
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Three tall empty cells (height 25) across columns 1 to 3 give space to write in. They
        ' are drawn before the captions, so each caption prints below its writing space.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        ' The captions Company, Date and Signature go in columns 1 to 3, under the matching blank
        ' cells above.
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub
    'Print a Flange - Bolt Report 
    Public Sub PrintBoltReport_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page two follows the same layout as page one's closing block, with the checked-by
        ' heading in place of executed-by.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Report Validate by
        Text_String = "Assembly checked by"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Blank writing cells come first and the captions follow, the same order as on page one,
        ' so the two sign-off blocks print alike.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        ' The Company, Date and Signature keys are the same ones page one uses, so changing a
        ' translation changes both sign-off blocks.
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

End Module
