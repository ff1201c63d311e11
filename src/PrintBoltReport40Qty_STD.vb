''' <summary>
''' Draws a printed report for a flange-bolt connection with 40 bolts, one public sub per page, each
''' drawing through the PrintPageEventArgs it receives. Page 01 prints the heading, the basic-data
''' rows, three instructions and the first 12 rows of the tightening table. Page 02 repeats the
''' table header, prints rows 13 to 40 and ends with a Transition V row. Page 03 prints two sign-off
''' blocks. Every label starts as built-in English and is replaced by a localized word when
''' LanguagePrint_Get_Word returns a non-empty string. The module-level Text_String is the only
''' shared state, and each block reassigns it before use, so no value carries from one page sub to
''' the next.
''' </summary>
Module PrintBoltReport40Qty_STD
    '------------------------------------------------------------------------------
    '    Flange-bolt connection. Basic data, Tightening table
    '------------------------------------------------------------------------------
    Dim Text_String As String = ""
    ''' <summary>
    ''' Prints page 01 from top to bottom. No call here passes a vertical position, only indices,
    ''' fonts, text, brushes, a flag and e, so the order of the calls is what lays out the page.
    ''' Reordering or removing a block changes what follows it on the printed page.
    ''' </summary>
    Public Sub PrintBoltReport_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Flange-bolt connection. Basic data, Tightening table - Page 01

        '------------------------------------------------------------------------------
        '    Report No 
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Report No
        Text_String = "Report No"
        ' Every label uses this lookup pattern. The section name and key select a localized word,
        ' and an empty result keeps the English default, so the label is never blank. When the
        ' lookup succeeds it runs twice: once for the test and once for the value.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-casing comes after the lookup, so translated titles are also printed in capitals.
        Text_String = Text_String.ToUpper
        ' The label cell passes index 1 and the value cell index 2, the same pairing every
        ' basic-data row below uses. This title row differs in two ways: it uses the 16-point bold
        ' font, and it passes False for the last flag, which every later data row sets to True.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, Text_String, Brushes.Black, Brushes.White, False, e)
        ' An empty string is passed as the report number, so no number is filled in from any
        ' source here.
        Text_String = ""
        ' The value cell for the report number passes 4 where the other value cells pass 5, and
        ' passes True where its label passed False.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 4, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        '    Flange-bolt connection - 40 qty.
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The heading names the 40-bolt variant. The same count is hard-coded as "40" in the
        ' quantity row and as 40 table rows across two pages, so all three must change together.
        Text_String = "Flange-bolt connection - tightening of 40 qty. of bolts"
        ' The key Report40Qty belongs to this 40-bolt module, and it is looked up in the
        ' PrintBoltReport_Page_01 section.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report40Qty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report40Qty")
        ' The heading is upper-cased after the lookup, like the report-number title above.
        Text_String = Text_String.ToUpper
        ' The heading goes through PrintText_STD with first pair (0,0) rather than a table helper,
        ' so it is not printed as a table cell.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        '------------------------------------------------------------------------------
        '    Flange-bolt connection - Basic data
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Point 1
        Text_String = "1."
        ' Section number "1." and its title are two separate calls, with first pairs (1,1) and
        ' (2,4). The same split is used for point "2." further down.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Unlike the page heading, the section title is not upper-cased.
        Text_String = "Flange-bolt connection - Basic data"
        ' Key Point_1 supplies the localized title of section 1.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        ' The title is printed in bold 11-point, one size below the 12-point page heading.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD with two zeros follows each numbered section title, both here and under
        ' point 2.
        PrintLine_STD(0, 0, e)

        '------------------------------------------------------------------------------
        '    TAG Number 
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' TAG Number
        Text_String = "TAG Number"
        ' Key TAGNumber supplies the localized label for the first data row.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        ' The label and value cells of this and every following basic-data row pass True as the
        ' last flag.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The TAG number is the only basic-data value read from the running application. It is
        ' taken at print time from TextBox_TAGNumber on Master_Form.Active_Form, so that form must
        ' have a TAG text box when printing starts.
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        ' The value is printed in bold 11-point, while labels use normal 11-point. Every data row
        ' follows this split.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        '    Bolt-flange connection No. 
        '------------------------------------------------------------------------------
        ' Bolt-flange connection No.
        Text_String = "Bolt-flange connection No."
        ' Key FlangeNo supplies the localized label for the connection-number row.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        ' The label reuses the TAG row's arguments, so the basic-data labels line up under one
        ' another.
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' No connection number is supplied: the value cell gets an empty string, and so do the
        ' nominal diameter and torque rows below.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        '    Nominal diameter [ND]
        '------------------------------------------------------------------------------
        ' Nominal diameter [ND]
        Text_String = "Nominal diameter [ND]"
        ' Key NominalDiameter. The "[ND]" in the default text is part of the label itself, so a
        ' translation must include it if it is wanted.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The diameter is not read from the form here; an empty string is printed in its value
        ' cell.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        '    Bolt quantities - 40 qty
        '------------------------------------------------------------------------------
        ' Bolt quantities
        Text_String = "Bolt quantities [qty.]"
        ' Key BoltQty. Its default text carries the unit "[qty.]" inside the label rather than
        ' appending it after the lookup.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The value is fixed at "40" because this module only prints the 40-bolt table. It must
        ' match the number of sequence rows printed on pages 01 and 02.
        Text_String = "40"
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        '    Tightening torque Mtnom
        '------------------------------------------------------------------------------
        ' Tigtr. Mt
        Text_String = "Tightening torque Mtnom"
        ' Key TighteningTorque supplies the label only; the torque value itself is left empty
        ' below.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit is appended after the lookup, so a translated label still ends in " [Nm]". In
        ' English the result is "Tightening torque Mtnom [Nm]".
        Text_String += " [Nm]"
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Empty torque value, like the connection number and nominal diameter above.
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        '------------------------------------------------------------------------------
        '    Number the bolts clockwise / Oznacz kciki ruchem wskazówki zegara
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Each of the three instructions starts with SpecialChar.Character_04 printed in
        ' SpecialChar.Font_Normal_12 at first pair (1,1). The instruction text then follows at
        ' (2,4).
        Text_String = SpecialChar.Character_04
        ' This call uses SpecialChar's own font rather than one from Print_STD_SetUp, because
        ' Character_04 is printed in that font.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Number the bolts clockwise"
        ' Key Task_01 gives the instruction to number the bolts clockwise. The bolt numbers in the
        ' table below only make sense with that numbering.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        ' The instruction texts go through PrintText_MultiLine_STD, which takes no brushes or
        ' flag, unlike the short labels elsewhere.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------------------------
        '    Tightening order
        '------------------------------------------------------------------------------
        Text_String = SpecialChar.Character_04
        ' The marker for the second instruction is printed with the same arguments as the first.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Zakładamy "X" w tabeli dla kciuków, które znajdują się w danym przejściu
        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        ' Key Task_02 explains the X marks that are to be entered in the empty transition cells of
        ' the table rows below.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        ' The same multi-line call as the first instruction, at first pair (2,4).
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------------------------
        '    Tightening order
        '------------------------------------------------------------------------------
        Text_String = SpecialChar.Character_04
        ' The third instruction links the table's Transition IV column to the Transition V YES/NO
        ' row printed at the end of page 02.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'If at least one nut is turned in passage IV, complete passage V as follows: 
        'perochanie wszystkich kciuków ruchem wskazówek zegara z pełnym momentem tigtr. Mtnom
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        ' Key Task_03. The default text names the full torque Mtnom, the same symbol used in the
        ' torque label above.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        ' This is the last instruction before section 2 starts.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------------------------
        '    Flange-bolt tightening table
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Point 2
        Text_String = "2."
        ' Section "2." uses the same two-call layout as section "1.", with first pairs (1,1) and
        ' (2,4).
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange-bolt tightening table"
        ' Key Point_2 supplies the localized title of the tightening-table section.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This separator matches the one under section 1.
        PrintLine_STD(0, 0, e)

        '------------------------------------------------------------------------------
        '    Tightening order
        '------------------------------------------------------------------------------
        Dim RowsPosition_Minus As Integer
        ' The table header has six cells, indexed 1 to 6. They are printed in white text on
        ' Print_STD_SetUp.Colour_02 with third argument 10, while body rows use black on white
        ' with 8.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Header table 1. Tightening order
        Text_String = "Tightening order"
        ' Key TighteningOrder heads cell 1, which holds the sequence numbers 1 to 40 across both
        ' pages.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 2. Bolt number
        Text_String = "Bolt number"
        ' Key BoltNumber heads cell 2, which holds the bolt to tighten at each step.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 3. Transition I
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        ' The percentage is appended after the lookup, so a translation cannot change it. The
        ' suffixes are 30% for I, 60% for II, and 100% for both III and IV.
        Text_String += " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 4. Transition II
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        ' Transition II gets " (60%)", twice the 30% of transition I.
        Text_String += " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 5. Transition III
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        ' Transitions III and IV both get " (100%)". Per the third instruction, a nut turning
        ' during IV leads to Transition V.
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 6. Transition IV
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String += " (100%)"
        ' Cell 6 is the last header cell. The body loops below also stop at 6, so header and rows
        ' keep the same width.
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Line 1
        Text_String = "1"
        ' Each body row prints the sequence number in cell 1 in normal font and the bolt number in
        ' cell 2 in bold. The loop then prints empty cells 3 to 6, one per transition column,
        ' where the X marks go.
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "1"
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' RowsPosition_Minus is set to 0 here and is not read anywhere in this module.
        RowsPosition_Minus = 0
        ' The range 3 To 6 has to match the four transition headers. If the header count changes
        ' without this range, rows and header no longer line up.
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 2
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolt numbers come in pairs that are 20 apart, half of 40: 1 then 21, 11 then 31, and so
        ' on. Across both pages, each bolt from 1 to 40 appears exactly once.
        Text_String = "21"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 3
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The second pair, 11 and 31, starts 10 bolts (a quarter of 40) after the first pair.
        Text_String = "11"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 4
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "31"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 5
        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolts 16 and 36 lie midway between 11 and 21 and between 31 and 1.
        Text_String = "16"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 6
        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "36"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 7
        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' After this row and the next, the first eight steps have covered bolts 1, 6, 11, 16, 21,
        ' 26, 31 and 36, which is every fifth bolt.
        Text_String = "6"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 8
        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolt 26 is 20 after 6, which completes the every-fifth set.
        Text_String = "26"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 9
        Text_String = "9"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' From step 9 on, the order fills the gaps between the every-fifth bolts, starting with
        ' the pair 19 and 39.
        Text_String = "19"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 10
        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "39"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 11
        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolt 9 pairs with 29 on the next row, again 20 apart.
        Text_String = "9"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 12
        Text_String = "12"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Step 12 (bolt 29) is the last row on page 01. Page 02 continues at step 13, so the split
        ' between the pages is fixed by the row numbers in both subs.
        Text_String = "29"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
    End Sub
    ''' <summary>
    ''' Prints the continuation page: the same six-cell header as page 01, then steps 13 to 40, then
    ''' the Transition V row. It repeats the header code instead of sharing it with page 01, so a
    ''' header change must be made in both subs.
    ''' </summary>
    Public Sub PrintBoltReport_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '------------------------------------------------------------------------------
        '    Tightening order
        '------------------------------------------------------------------------------
        Dim RowsPosition_Minus As Integer
        ' The page opens with the same empty-text call that starts each section on page 01.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Header table 1. Tightening order
        Text_String = "Tightening order"
        ' The header words are read from the PrintBoltReport_Page_01 section, so both pages'
        ' headers translate identically.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 2. Bolt number
        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 3. Transition I
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        ' The suffixes are the same as on page 01, so the repeated header matches 30/60/100/100%.
        Text_String += " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 4. Transition II
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String += " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 5. Transition III
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Header table 6. Transition IV
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String += " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Line 13
        Text_String = "13"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Step 13 is bolt 14, which pairs with 34 on the next row.
        Text_String = "14"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' This mirrors page 01: the variable is set to 0 and not used afterwards.
        RowsPosition_Minus = 0
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 14
        Text_String = "14"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "34"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 15
        Text_String = "15"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolts 3 and 23 are another pair 20 apart, following the same rule as on page 01.
        Text_String = "3"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 16
        Text_String = "16"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "23"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 17
        Text_String = "17"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "12"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 18
        Text_String = "18"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "32"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 19
        Text_String = "19"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Step 19 is bolt 5, paired with 25 on step 20.
        Text_String = "5"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 20
        Text_String = "20"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "25"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 21
        Text_String = "21"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "17"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 22
        Text_String = "22"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "37"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 23
        Text_String = "23"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "8"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 24
        Text_String = "24"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "28"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 25
        Text_String = "25"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "20"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 26
        Text_String = "26"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Step 26 reaches bolt 40, the highest number; its partner, bolt 20, is printed on the row
        ' before.
        Text_String = "40"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 27
        Text_String = "27"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolt 4 pairs with 24 on step 28.
        Text_String = "4"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 28
        Text_String = "28"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "24"        ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 29
        Text_String = "29"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "15"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 30
        Text_String = "30"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "35"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 31
        Text_String = "31"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolt 7 pairs with 27 on step 32.
        Text_String = "7"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 32
        Text_String = "32"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "27"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 33
        Text_String = "33"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "18"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 34
        Text_String = "34"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "38"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 35
        Text_String = "35"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' Bolt 10 pairs with 30 on step 36.
        Text_String = "10"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 36
        Text_String = "36"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "30"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 37
        Text_String = "37"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "13"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 38
        Text_String = "38"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "33"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 39
        Text_String = "39"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' The final pair is 2 and 22. After step 40, every bolt from 1 to 40 has been listed
        ' exactly once.
        Text_String = "2"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Line 40
        Text_String = "40"
        PrintBoltReport_TighteningTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "22"              ' Bolt number
        PrintBoltReport_TighteningTable(2, 2, 8, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        ' This is the last body-row loop; the Transition V row below does not use it.
        For k As Integer = 3 To 6
            PrintBoltReport_TighteningTable(k, k, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        Next
        ' Transition V
        Text_String = "Transition V (YES / NO)"
        ' The default label has "(YES / NO)" inside the text, unlike the transition headers, whose
        ' percentages are appended after the lookup. A translation must therefore include its own
        ' YES/NO wording.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' This call passes 1 and 2 as its first pair, where every other table call repeats one
        ' index, and it passes 4 rather than 5 in the header colours. Only one empty cell, at
        ' index 3, follows it; cells 4 to 6 are not printed for this row.
        PrintBoltReport_TighteningTable(1, 2, 8, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' Transition 
        PrintBoltReport_TighteningTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
    End Sub
    ''' <summary>
    ''' Prints two identical sign-off blocks, one for who executed the assembly and one for who
    ''' checked it. Each block is a title followed by a three-row validation table with Company,
    ''' Date and Signature rows. All of its words come from the PrintBoltReport_Page_02 section of
    ''' the language data.
    ''' </summary>
    Public Sub PrintBoltReport_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The page opens with the same empty-text call used at the start of each section.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Assembly executed by
        Text_String = "Assembly executed by"
        ' Page 03 reads key AssemblyExec from the PrintBoltReport_Page_02 section, so translations
        ' for this page are stored under that section name.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        ' The block title is printed at first pair (0,0) with 7, the same as the page-01 heading
        ' but in normal 11-point.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Validate table
        ' Row_01 / First / Company row
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' Row_02 / Second / Date row
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' Row_03 / Third / Signature row
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' Each validation row is drawn twice with the same index. First come the calls with third
        ' argument 25 and empty text for rows 1 to 3, then these calls with 8 and the label.
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        ' Company goes in row 1, Date in row 2 and Signature in row 3, matching the empty calls
        ' made just before.
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date"
        ' Key Date is shared by both sign-off blocks, like Company and Signature.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        ' Signature is the last row of the first block; the second block follows directly.
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        '------------------------------------------------------------------------------
        '    Assembly checked by
        '------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Assembly checked by
        Text_String = "Assembly checked by"
        ' Key AssemblyChecked is the only word that differs between the two blocks.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        ' The title uses the same arguments as the executed-by title, so the two blocks look
        ' alike.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Validate table
        ' Row_01 / First / Company row
        PrintBoltReport_ValidateTable(1, 1, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' Row_02 / Second / Date row
        PrintBoltReport_ValidateTable(2, 2, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' Row_03 / Third / Signature row
        PrintBoltReport_ValidateTable(3, 3, 25, Print_STD_SetUp.Font_Normal_11, 5, "", Brushes.Black, Brushes.White, True, e)
        ' This repeats the first block's labelled rows exactly. A change to one block's rows must
        ' be copied to the other to keep both tables the same.
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Date"
        ' The same Date key and arguments as in the first block.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        ' The signature row of the checked-by block is the last thing printed in this module.
        PrintBoltReport_ValidateTable(3, 3, 8, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)
    End Sub
End Module
