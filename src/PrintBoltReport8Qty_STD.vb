''' <summary>
''' Prints a two-page report for tightening a flange connection with eight bolts, drawing everything
''' onto the PrintPageEventArgs supplied for each page. Page one prints a report-number header, a
''' basic-data table, three instruction bullets and a tightening table with one row per bolt. Page
''' two prints two identical sign-off blocks, one for whoever did the assembly and one for whoever
''' checked it. Every label is built in the shared module field Text_String. Each label starts as an
''' English default and is replaced by the language lookup's result whenever that result is
''' non-empty. The drawing calls are made top to bottom in reading order.
''' </summary>
Module PrintBoltReport8Qty_STD

    'Bolt report 8 Qty Page_01
    '--------------------------------------------------------------------------------
    Dim Text_String As String = ""

    ''' <summary>
    ''' Draws page one. Apart from the TAG number and the fixed bolt count of 8, every value cell
    ''' and every tightening-table cell is printed with empty text, so the page comes out as a blank
    ''' form.
    ''' </summary>
    Sub PrintBoltReport_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs) '//Bolt report - Page 1
        '--------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Bolt Report header
        Text_String = "Report No"
        ' Every label uses the same pattern: set the English default, then look it up by page name
        ' and word key, and overwrite the default only if the lookup returns something. The lookup
        ' is called twice, once for the test and once for the value, so an empty translation keeps
        ' the English text.
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-casing runs after the translation step, so a translated heading is capitalised as
        ' well.
        Text_String = Text_String.ToUpper
        ' The header is a two-cell row: the label in column 1 and an empty value cell in column 2.
        ' The label cell passes False as the last flag, while the value cell and the data rows
        ' below pass True.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Cleared so the report-number value cell prints empty.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The document title is also looked up first and then upper-cased, the same way as the
        ' header.
        Text_String = "Flange-bolt connection - tightening of 8 qty. of bolts"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report8Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report8Qty")
        Text_String = Text_String.ToUpper
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'POINT 1
        Text_String = "1."
        ' Section headings print the number alone in column 1 and the title across the span given
        ' as 2 to 4. PrintLine_STD then draws a rule under the heading before the spacer.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt connection - Basic data"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "TAG Number"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The TAG number is the only value on this page read from user input, taken as-is from the
        ' active form's text box.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Bolt-flange connection No."
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        ' Left empty, as are the nominal diameter and torque values below, so the page has space
        ' for them.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Nominal diameter [ND]"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Bolt quantities [qty.]"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' A hard-coded count, matching the eight body rows of the tightening table further down.
        Text_String = "8"
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Tightening torque Mtnom"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit suffix is appended after translation, so " [Nm]" is added to every language's
        ' label and is never translated itself.
        Text_String = Text_String & " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Each instruction is a bullet glyph from SpecialChar in its own font, printed in column
        ' 1. The sentence goes through the multi-line routine over the span 2 to 4 rather than
        ' PrintText_STD, for longer text.
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Number the bolts clockwise"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This default text calls the passes "passage", while the table headers call them
        ' "Transition". Only the texts differ; the lookup keys are separate.
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'POINT 2
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt tightening table"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        ' Section 2 uses the same number, title and rule layout as section 1.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Tightening order"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        ' The table header is white text on Colour_02 and passes 10 as its third argument, while
        ' the body rows pass 8.
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Bolt number"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "Transition I"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String = Text_String & " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition II"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String = Text_String & " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition III"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition IV"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String = Text_String & " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        Text_String = "1"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "1"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Declared once and reused as the loop counter in all eight rows.
        Dim Item_Qty As Integer = 0
        ' The loop bounds 3 to 6 match the four transition header columns. Adding a transition
        ' column means changing both the header and every loop.
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Step 2 is bolt 5. The column-2 values in the rows below must each stay a different bolt
        ' from 1 to 8, or a bolt would be listed twice.
        Text_String = "5"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "3"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Step 4 is bolt 7, directly across from bolt 3 at step 3, completing the first cross
        ' pattern before the sequence moves to 2, 6, 4, 8.
        Text_String = "7"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "2"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "6"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "4"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' The last row is step 8, bolt 8, after which the Transition V row follows.
        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "8"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For Item_Qty = 3 To 6
            PrintBoltReport_TighteningTable(Item_Qty, Item_Qty, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        'Transition V
        Text_String = "Transition V (YES / NO)"
        ' This default label has no appended percentage, unlike the four transitions above.
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' The label takes the span 1 to 2 and passes 4 instead of 5 as its fifth argument. It is
        ' followed by a single empty cell in column 3 for the YES or NO answer.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

    End Sub

    '--------------------------------------------------------------------------------
    Public Sub PrintBoltReport_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs) '//Bolt report - Page 2
        '--------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Validation table
        Text_String = "Assembly executed by"
        ' Page two is two sign-off blocks with the same layout. Each is a heading, then a row of
        ' three empty cells, then a row of Company, Date and Signature captions.
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        ' The heading uses the span 1 to 4, with the same arguments as the section titles on page
        ' one but in the normal font.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' These three cells pass 25 as their third argument, against 8 for the caption row. They
        ' carry no text and come before the captions in the call order.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        ' The captions are looked up under the page-two name, so they can be translated apart from
        ' page one.
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' The spacer separates the first block from the second.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'Validation table
        Text_String = "Assembly checked by"
        ' The second block repeats the first call for call. Only the heading key changes, to
        ' "AssemblyChecked".
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The same three empty cells again, with the same widths as the first block so the two
        ' blocks line up.
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        ' The caption lookups are repeated with the same keys as the first block, so both blocks
        ' show the same translated captions.
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

End Module
