' Draws a two-page printed report for tightening a flange joint with 20 bolts, with one Sub per
' page, each passing its PrintPageEventArgs to every drawing helper it calls. Each caption starts
' as an English default and is replaced by the result of LanguagePrint_Get_Word when that lookup
' returns non-empty text. The TAG number is the only value read from the user interface; the other
' data cells are printed blank or with fixed literals. Page 1 holds the header, the basic-data
' table, the instructions and steps 1 to 12 of the tightening table. Page 2 repeats the table
' header, adds steps 13 to 20, a Transition V row and two sign-off blocks. Within each Sub the
' calls run top to bottom, so their order is the printed order, and both Subs share the
' module-level Text_String.
Imports Pipe_Count_V7_DEMO.Module_STD.Print_STD_SetUp

Module PrintBoltReport20Qty_STD

#Region "20 QTY. OF BOLTS"

    ''' <summary>
    ''' Scratch buffer shared by both page Subs for every caption and value. Each block assigns it
    ''' before its drawing call, so no text carries over from one block or page to the next.
    ''' </summary>
    Dim Text_String As String = ""

#Region "PAGE 1/2"

    ''' <summary>
    ''' Draws page 1. In the basic-data table, each caption goes through
    ''' PrintBoltReport_BasicDataTable with first arguments 1,1, and its value goes through the same
    ''' routine with 2,2. In the tightening table, each row is made of calls with first arguments 1
    ''' to 6, issued in ascending order.
    ''' </summary>
    Sub PrintBoltReport_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '0. PRINT HEADER


        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        'Report No
        Text_String = "Report No"
        ' Every caption in this module follows this pattern. The English default is kept unless
        ' the lookup for this page key and word key returns non-empty text, so a missing
        ' translation prints English rather than a blank. The lookup is called twice, once to test
        ' and once to assign.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-casing runs after the lookup, so a translated heading is upper-cased too. ToUpper
        ' follows the casing rules of the current culture.
        Text_String = Text_String.ToUpper
        ' The report-number caption is the only basic-data call that passes the Boolean False.
        ' Every other basic-data call, including the empty bold-16 value beside it, passes True.
        PrintBoltReport_BasicDataTable(1, 1, 8, Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        'Flange-bolt connection
        Text_String = "Flange-bolt connection - tightening of 20 qty. of bolts"
        ' The heading is translated and then upper-cased in the same order as the report number
        ' above, so the translation may be written in any case.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report20Qty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report20Qty")
        Text_String = Text_String.ToUpper
        PrintText_STD(0, 0, 7, Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)


        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '1. PRINT TITLE 
        Text_String = "1."
        ' The section number and the section title are separate calls. The number uses first
        ' arguments 1,1 and the title uses 2,4; section 2 below uses the same arrangement.
        PrintText_STD(1, 1, 7, Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt connection - Basic data"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        PrintText_STD(2, 4, 7, Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '1. PRINT LINE
        PrintLine_STD(0, 0, e)

        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' TAG Number
        Text_String = "TAG Number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        PrintBoltReport_BasicDataTable(1, 1, 8, Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Reads the TAG number text box of Master_Form.Active_Form at the moment the page is
        ' drawn. The printout therefore shows whatever that box holds when printing runs, not when
        ' the report was opened.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        PrintBoltReport_BasicDataTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '9. Bolt-flange connection No.
        Text_String = "Bolt-flange connection No."
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        PrintBoltReport_BasicDataTable(1, 1, 8, Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        ' The connection-number, nominal-diameter and torque rows print an empty string in their
        ' value cell, so only the caption column carries text for these rows.
        PrintBoltReport_BasicDataTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Nominal diameter [ND]
        Text_String = "Nominal diameter [ND]"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8, Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Bolt quantities [qty.]
        Text_String = "Bolt quantities [qty.]"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8, Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The bolt count is the fixed literal 20 and is not read from the form. It matches the
        ' twenty step rows split across the two pages (12 on page 1, 8 on page 2).
        Text_String = "20"
        PrintBoltReport_BasicDataTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Tightening torque Mtnom
        Text_String = "Tightening torque Mtnom"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit is appended after the lookup, so a translation supplies only the words. The
        ' suffix " [Nm]" is added whichever text was chosen.
        Text_String += " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Task 01
        Text_String = SpecialChar.Character_04
        ' The marker glyph comes from SpecialChar and is drawn in SpecialChar's own bold 12 font
        ' with arguments 1,1. The instruction text follows with arguments 2,4.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Bold_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Number the bolts clockwise"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        ' Instructions go through PrintText_MultiLine_STD rather than PrintText_STD, which the
        ' single-line captions use. This routine takes no brushes and no Boolean, only position,
        ' font, a numeric argument, the text and the page args.
        PrintText_MultiLine_STD(2, 4, Font_Normal_11, 4, Text_String, e)


        'Task 02
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Bold_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        PrintText_MultiLine_STD(2, 4, Font_Normal_11, 4, Text_String, e)

        'Task 03 
        Text_String = SpecialChar.Character_04
        PrintText_STD(1, 1, 7, SpecialChar.Font_Bold_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This third instruction ties Transition IV to the Transition V row that is printed at the
        ' end of page 2.
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        PrintText_MultiLine_STD(2, 4, Font_Normal_11, 4, Text_String, e)

        '3. PRINT SUBTITLE 
        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2."
        PrintText_STD(1, 1, 7, Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt tightening table"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        ' The section 2 heading repeats the section 1 layout: "2." with 1,1, and the translated
        ' title with 2,4 in bold 11.
        PrintText_STD(2, 4, 7, Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' PRINT LINE
        PrintLine_STD(0, 0, e)

        '5. PRINT TIGHTENING PLAN
        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' PRINT HEADER ##########################
        Text_String = "Tightening order"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        ' The header row draws white text on Colour_02 with third argument 10, whereas the data
        ' rows below use black on white with 8. The same six header calls are repeated at the top
        ' of page 2.
        PrintBoltReport_TighteningTable(1, 1, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String += " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String += " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)


        ' 1 ##########################################
        Text_String = "1"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "1"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Dim i As Integer = 0
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 2 ##########################################
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "11"
        ' Bolt 11 is 1 + 10, half of 20 further on. Each odd step is followed by the bolt ten
        ' positions after it, so steps are printed in pairs.
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        '3 ##############################
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "6"
        ' The next pair starts at bolt 6, five positions (a quarter of 20) after bolt 1, and its
        ' partner 6 + 10 = 16 follows at step 4.
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next


        ' 4 ##############################
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "16"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 5 ##############################
        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Steps 5 to 8 go to bolts 3, 13, 8 and 18, the numbers between the first four bolts, and
        ' each pair is again ten apart.
        Text_String = "3"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 6 ##############################
        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "13"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 7 ##############################
        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "8"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 8 ##############################
        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "18"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 9 ##############################
        Text_String = "9"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Steps 9 to 12 go to bolts 4, 14, 9 and 19. Page 1 stops after step 12, and page 2 picks
        ' the sequence up at step 13.
        Text_String = "4"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 10 ##############################
        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "14"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 11 ##############################
        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "9"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 12 ##############################
        Text_String = "12"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Last row of page 1. Moving rows between the pages means moving the whole row block, that
        ' is, the step call, the bolt call and its empty-cell loop.
        Text_String = "19"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

    End Sub

    ''' <summary>
    ''' Draws page 2 and continues the tightening table from page 1. The header block is repeated so
    ''' the continued rows have captions. The header words are looked up under the page-1 key
    ''' "PrintBoltReport_Page_01", so one set of translations covers both pages; only the sign-off
    ''' captions use "PrintBoltReport_Page_02".
    ''' </summary>
    Sub PrintBoltReport_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        '5. PRINT TIGHTENING PLAN ##################################################################################

        ' PRINT HEADER
        Text_String = "Tightening order"
        ' This key is intentionally the same as on page 1. Changing it here alone would let the
        ' two pages show different header wording.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String += " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String += " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Font_Normal_11, 5, Text_String, Brushes.White, Colour_02, True, e)

        ' 13 ##############################
        Text_String = "13"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "5"
        ' Steps 13 to 16 go to bolts 5, 15, 10 and 20, and steps 17 to 20 go to 7, 17, 2 and 12.
        ' This completes bolts 1 to 20 with none repeated.
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 14 ##############################
        Text_String = "14"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "15"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 15 ##############################
        Text_String = "15"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "10"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 16 ##############################
        Text_String = "16"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "20"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 17 ##############################
        Text_String = "17"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "7"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 18 ##############################
        Text_String = "18"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "17"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 19 ##############################
        Text_String = "19"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "2"
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' 20 ##############################
        Text_String = "20"
        PrintBoltReport_TighteningTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "12"
        ' The final step goes to bolt 12. A different bolt count would require changing the row
        ' blocks on both pages and the literal "20" printed on page 1 together.
        PrintBoltReport_TighteningTable(2, 2, 8, Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For i = 3 To 6
            PrintBoltReport_TighteningTable(i, i, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next

        ' Transition V (YES / NO)
        Text_String = "Transition V (YES / NO)"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' This is the only caption call with unequal first arguments (1 and 2). It covers what
        ' data rows draw as two separate calls, using the white-on-Colour_02 header colours.
        PrintBoltReport_TighteningTable(1, 2, 8, Font_Normal_11, 4, Text_String, Brushes.White, Colour_02, True, e)
        PrintBoltReport_TighteningTable(3, 3, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' After an empty cell at argument 3, one call covers 4 to 6 and passes the Boolean False.
        ' It is the only tightening-table call that passes False.
        PrintBoltReport_TighteningTable(4, 6, 8, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, False, e)


        '7. PRINT VALIDATION ################################################################################


        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        '1. PRINT TITLE 
        Text_String = "Assembly executed by"
        ' The first sign-off block is a single caption line, then three empty cells with first
        ' arguments 1, 2 and 3 and third argument 25. After those come the Company, Date and
        ' Signature captions with the same first arguments and 8.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        PrintText_STD(0, 0, 7, Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The empty cells are drawn before their captions, and both use the same first arguments.
        ' Reordering these two groups changes which is drawn first.
        PrintBoltReport_ValidateTable(1, 1, 25, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)


        ' Margin Setting
        PrintText_STD(0, 0, 5, Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        '1. PRINT TITLE 
        Text_String = "Assembly checked by"
        ' The second sign-off block is identical to the first except for the caption key
        ' AssemblyChecked. Its Company, Date and Signature captions reuse the same page-2 keys as
        ' the block above.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        PrintText_STD(0, 0, 7, Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintBoltReport_ValidateTable(1, 1, 25, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(2, 2, 25, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        PrintBoltReport_ValidateTable(3, 3, 25, Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)

        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8, Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

    End Sub

#End Region

#End Region

End Module
