''' <summary>
''' Prints the two-page sixteen-bolt tightening form. PrintBoltReport_Page_01 draws the basic data,
''' the instructions and order rows 1 to 12. PrintBoltReport_Page_02 draws order rows 13 to 16, the
''' Transition V row and the two signature blocks. Each draws on the page given by its
''' PrintPageEventArgs.
''' </summary>
Module PrintBoltReport16Qty_STD
    ''' <summary>
    ''' Scratch text for the next cell. Every block assigns it before use, so no text carries over
    ''' from one cell to the next. Being module-level, it is shared by both page methods.
    ''' </summary>
    Dim Text_String As String = ""
    '========================================================================================================================
    '   PRINT REPORT TO CHECK PAGE
    '========================================================================================================================
    Public Sub PrintBoltReport_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Page 1 begins with the empty-text PrintText_STD call, border flag False, that also opens
        ' every later section on both pages. The report number cells are drawn after it.
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------------------------------------------------------------------
        '   REPORT NUMBER
        '------------------------------------------------------------------------------------------------------------------------
        Text_String = "Report No"
        ' This pattern is used for every label. A non-empty lookup result replaces the English
        ' default, and an empty result keeps the default. The lookup runs twice, once to test and
        ' once to assign.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "ReportNo")
        ' Upper-casing happens after the lookup, so translated text also prints in capitals, using
        ' the rules of the current culture.
        Text_String = Text_String.ToUpper
        ' The report number label goes through PrintBoltReport_BasicDataTable in column 1, in
        ' Font_Bold_16 with the border flag False. Its value cell in column 2 has the flag set.
        ' Both pass 8 as the third argument, the same value the basic data rows use further down.
        PrintBoltReport_BasicDataTable(1, 1, 8,
                                       Print_STD_SetUp.Font_Bold_16, 6, Text_String,
                                       Brushes.Black, Brushes.White, False, e)
        '
        Text_String = ""
        ' The value cell is blank, so the report number is left to be written on the paper form.
        PrintBoltReport_BasicDataTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_16, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '------------------------------------------------------------------------------------------------------------------------
        '   REPORT TITLE
        '------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        ' The English default is used whenever the "Report16Qty" lookup returns an empty string.
        Text_String = "Flange-bolt connection - tightening of 16 qty. of bolts"
        ' The title names 16 bolts, matching the fixed count and the sixteen order rows.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report16Qty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Report16Qty")
        ' Only this title and the report number label are upper-cased. Section headings, basic
        ' data labels and table headers print exactly as the lookup or the default gives them.
        Text_String = Text_String.ToUpper
        ' The title is drawn with PrintText_STD over columns 0 to 0, the same span as the empty
        ' section openers. It uses Font_Bold_12 and passes 7 as the third argument, like the
        ' section headings and bullets.
        PrintText_STD(0, 0, 7,
                      Print_STD_SetUp.Font_Bold_12, 5, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------------------------------------------------------------------
        '   BASIC DATA TABLE
        '------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        ' The section number "1." is not looked up, so it stays the same in every language.
        Text_String = "1."
        ' The section number sits alone in column 1, and the heading after it spans columns 2 to
        ' 4. The bullets and instruction texts use the same split of column 1 and columns 2 to 4,
        ' so marks and text share their columns with the headings.
        PrintText_STD(1, 1, 7,
                      Print_STD_SetUp.Font_Bold_11, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Flange-bolt connection - Basic data"
        ' Point_1 is the heading key. If it has no entry, the English heading is kept and printed
        ' in its own case, since only the title and report number are upper-cased.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_1")
        ' The heading spans columns 2 to 4 with Font_Bold_11, next to the "1." in column 1. The
        ' line drawn after it separates the heading from the data rows.
        PrintText_STD(2, 4, 7,
                      Print_STD_SetUp.Font_Bold_11, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        PrintLine_STD(0, 0, e)

        '
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        ' Each basic data row is a label cell in column 1 followed by a value cell in column 2.
        ' Both must be printed for every row to keep the two columns paired.
        Text_String = "TAG Number"
        ' This is the first basic data row. Every label in this table uses Font_Normal_11 with 4
        ' as the fifth argument, and every value cell uses Font_Bold_11 with 5.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TAGNumber")
        PrintBoltReport_BasicDataTable(1, 1, 8,
                                       Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        ' The TAG number is the only basic data value read from the form. It is taken from the
        ' text box when this page prints, so Master_Form.Active_Form must refer to a form by then,
        ' or the member access throws a NullReferenceException.
        PrintBoltReport_BasicDataTable(2, 2, 8,
                                       Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = "Bolt-flange connection No."
        ' The flange number has no source in this method, so its value cell below is passed an
        ' empty string with the same font, fifth argument and border flag as a filled value.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "FlangeNo")
        PrintBoltReport_BasicDataTable(1, 1, 8,
                                       Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = ""
        ' This cell differs from the TAG value cell only in its text, so a filled and an empty
        ' value cell share one layout.
        PrintBoltReport_BasicDataTable(2, 2, 8,
                                       Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = "Nominal diameter [ND]"
        ' Nominal diameter follows the same pattern: a looked-up label, then an empty bold value
        ' cell.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "NominalDiameter")
        PrintBoltReport_BasicDataTable(1, 1, 8,
                                       Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = ""
        PrintBoltReport_BasicDataTable(2, 2, 8,
                                       Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = "Bolt quantities [qty.]"
        ' The bolt quantity label is paired with the one fixed figure in this table.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltQty")
        PrintBoltReport_BasicDataTable(1, 1, 8,
                                       Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = "16"
        ' The count is the literal "16", not counted from the rows. Changing the bolt count means
        ' changing this string, the title text and the row blocks on both pages together.
        PrintBoltReport_BasicDataTable(2, 2, 8,
                                       Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = "Tightening torque Mtnom"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningTorque")
        ' The unit is appended after the lookup, so a translated label that already ends in its
        ' own unit would show it twice.
        Text_String &= " [Nm]"
        ' With the default label this cell reads "Tightening torque Mtnom [Nm]". A translated
        ' label such as "Moment" would give "Moment [Nm]", since the unit is added in code and not
        ' taken from the language file.
        PrintBoltReport_BasicDataTable(1, 1, 8,
                                       Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '
        Text_String = ""
        ' The torque value is left empty, like the flange number and nominal diameter. Of the five
        ' values, only the TAG number and the fixed 16 are filled in.
        PrintBoltReport_BasicDataTable(2, 2, 8,
                                       Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                       Brushes.Black, Brushes.White, True, e)
        '------------------------------------------------------------------------------------------------------------------------
        '   TASK POINTS
        '------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        '
        Text_String = CStr(SpecialChar.Character_04)
        ' Character_04 is drawn with SpecialChar.Font_Normal_12. The character and that font are
        ' used together at every bullet, so changing only one of them changes the mark.
        PrintText_STD(1, 1, 7,
                      SpecialChar.Font_Normal_12, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Number the bolts clockwise"
        ' Clockwise numbering is what gives the bolt numbers in the tightening table their
        ' positions. The opposite-pair order depends on it.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_01")
        ' The instruction texts go through the multi-line printer. Task_03 in particular is longer
        ' than the other labels.
        PrintText_MultiLine_STD(2, 4,
                                Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '
        Text_String = CStr(SpecialChar.Character_04)
        ' This is the second bullet. Each bullet is its own PrintText_STD call in column 1, made
        ' just before the instruction text it marks.
        PrintText_STD(1, 1, 7,
                      SpecialChar.Font_Normal_12, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "In the tightening table, we put an X for each bolt in a given passage"
        ' Task_02 describes the X marks that go into the empty pass columns 3 to 6 of every
        ' tightening row.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_02")
        ' PrintText_MultiLine_STD gets only the column span, the font, 4 and the text. Unlike the
        ' single-line PrintText_STD calls, it takes no third size argument, no brushes and no
        ' border flag.
        PrintText_MultiLine_STD(2, 4,
                                Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '
        Text_String = CStr(SpecialChar.Character_04)
        ' This third bullet marks the passage V rule.
        PrintText_STD(1, 1, 7,
                      SpecialChar.Font_Normal_12, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "If at least one nut is turned in passage IV, perform the passage V by tightening all bolts clockwise with the full torque Mtnom"
        ' This rule is what the "Transition V (YES / NO)" row on page 2 records.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Task_03")
        ' The passage V rule text comes from the Task_03 key, while the row that records it on
        ' page 2 reads its own key, Transition_V. A language file needs both entries for the two
        ' texts to match.
        PrintText_MultiLine_STD(2, 4,
                                Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '------------------------------------------------------------------------------------------------------------------------
        '   TIGHTENING TABLE
        '------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        ' The section number "2." is likewise not translated.
        Text_String = "2."
        ' The second section number prints in column 1 with the same font and arguments as "1.".
        PrintText_STD(1, 1, 7,
                      Print_STD_SetUp.Font_Bold_11, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        Text_String = "Flange-bolt tightening table"
        ' Point_2 is the tightening table heading. It spans columns 2 to 4 like Point_1 and is
        ' followed by a line, the same layout as the basic data section.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Point_2")
        PrintText_STD(2, 4, 7,
                      Print_STD_SetUp.Font_Bold_11, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        PrintLine_STD(0, 0, e)
        '
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        Text_String = "Tightening order"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        ' Header cells use white text on Colour_02, while the body rows use black on white.
        PrintBoltReport_TighteningTable(1, 1, 10,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' This is the column 2 header. Each body row later puts its bolt number in this column in
        ' Font_Bold_11.
        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' The percentage is appended after the lookup, so it stays in every language. A translated
        ' "Transition I" still ends in " (30%)".
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        Text_String &= " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        ' Pass II sits in column 4, between the 30% column and the two 100% columns.
        Text_String &= " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        ' Passes III and IV both run at 100%. Pass IV is the check pass that Task_03 refers to.
        Text_String &= " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        ' The pass IV header is the last of the four columns, 3 to 6, that every body row leaves
        ' empty.
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String &= " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "1"
        ' Order 1 to 16 tightens bolts 1, 9, 5, 13, 3, 11, 7, 15, 2, 10, 6, 14, 4, 12, 8, 16. Each
        ' pair of rows names two bolts 8 apart, and with 16 bolts numbered clockwise, 8 positions
        ' is half the circle, so each pair sits opposite (1 and 9, 5 and 13). Every bolt appears
        ' exactly once across both pages. An edit to any row must keep both rules.
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "1"
        ' Bolt numbers print in Font_Bold_11, while order numbers in column 1 use Font_Normal_11.
        ' Both columns pass 5 as the fifth argument.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        Dim COLUMx As Integer = 0
        For COLUMx = 3 To 6
            ' COLUMx is passed as both first and second argument, so each pass column is drawn as
            ' its own cell and not as one span.
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "2"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "9"
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            ' The COLUMx declared above is reused here. After the previous loop it holds 7, but
            ' each For sets it back to 3, so the leftover value has no effect.
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "3"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "5"
        ' Bolt 5 is 4 positions clockwise from bolt 1, a quarter of the 16-bolt circle. After the
        ' first opposite pair, the next pair therefore sits at right angles to it.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "4"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "13"
        ' Bolt 13 is 5 + 8 and completes a cross: bolts 1, 5, 9 and 13 are each 4 positions apart.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "5"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "3"
        ' Bolt 3 lies halfway between bolts 1 and 5. The pairs (3, 11) and (7, 15) fill the gaps
        ' left by the cross of 1, 5, 9 and 13.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "6"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "11"
        ' Bolt 11 is 3 + 8.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "7"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "7"
        ' Order and bolt number are both 7 here, but the two columns are set separately. Bolt 7
        ' pairs with bolt 15 on the next row.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "8"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "15"
        ' Bolt 15 closes the first eight rows. Together those rows hold every odd bolt from 1 to
        ' 15 exactly once.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "9"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "2"
        ' Row 9 starts the even bolts with bolt 2. Rows 9 to 16 repeat the odd-bolt pattern
        ' shifted by one position: 1, 9, 5, 13, 3, 11, 7, 15 becomes 2, 10, 6, 14, 4, 12, 8, 16.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "10"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "10"
        ' Both columns read 10 here. Bolt 10 is 2 + 8, opposite bolt 2.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "11"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "6"
        ' Bolt 6 is bolt 5 shifted by one position, following row 3 of the odd pattern.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "12"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "14"
        ' Bolt 14 is 6 + 8, on the last row of this page. The pattern continues at order 13 in
        ' PrintBoltReport_Page_02.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx = 3 To 6
            ' The method ends with this loop. Page 2 continues the table, starting from a repeated
            ' header row.
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
    End Sub
    '
    Public Sub PrintBoltReport_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '------------------------------------------------------------------------------------------------------------------------
        '   TIGHTENING TABLE
        '------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        ' The header is printed again so the rows continued on this page have column titles. The
        ' lookups use the "PrintBoltReport_Page_01" section, the same keys as page 1, so both
        ' pages always show the same header text.
        Text_String = "Tightening order"
        ' Page 2 uses the same section and key as page 1, but the English default is written here
        ' a second time. Any edit to a default must be made in both places for the two headers to
        ' match.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "TighteningOrder")
        PrintBoltReport_TighteningTable(1, 1, 10,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Bolt number"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "BoltNumber")
        PrintBoltReport_TighteningTable(2, 2, 10,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition I"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_I")
        ' The percentages are also repeated as literals. A change to any pass value must be made
        ' on both pages.
        Text_String &= " (30%)"
        PrintBoltReport_TighteningTable(3, 3, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition II"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_II")
        Text_String &= " (60%)"
        PrintBoltReport_TighteningTable(4, 4, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition III"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_III")
        Text_String &= " (100%)"
        PrintBoltReport_TighteningTable(5, 5, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        Text_String = "Transition IV"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_IV")
        Text_String &= " (100%)"
        PrintBoltReport_TighteningTable(6, 6, 10,
                                         Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "13"
        ' These rows continue the order from page 1. The order numbers carry on from 12, and the
        ' bolt numbers are the four not used on page 1 (4, 12, 8, 16). If rows move between pages,
        ' both lists must stay continuous and without repeats.
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "4"
        ' Bolt 4 is bolt 3 shifted by one position, continuing the even half of the order.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx As Integer = 3 To 6
            ' This For declares its own COLUMx, scoped to the loop. Page 1 instead uses one
            ' method-level variable for all twelve rows.
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "14"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "12"
        ' Bolt 12 is 4 + 8, opposite bolt 4.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx As Integer = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "15"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "8"
        ' Bolt 8 is bolt 7 shifted by one position.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx As Integer = 3 To 6
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   BOLT NUMBER - ORDER - MAIN PASSAGE
        '----------------------------------------------------------------------------
        '   Order
        Text_String = "16"
        PrintBoltReport_TighteningTable(1, 1, 8,
                                        Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '   Bolt number
        Text_String = "16"
        ' Bolt 16 is 8 + 8. Clockwise, it is the position just before bolt 1, and with it all
        ' sixteen bolts have been listed once.
        PrintBoltReport_TighteningTable(2, 2, 8,
                                        Print_STD_SetUp.Font_Bold_11, 5, Text_String,
                                        Brushes.Black, Brushes.White, True, e)
        '
        For COLUMx As Integer = 3 To 6
            ' This is the last pass-column loop. The Transition V row is drawn next, in the same
            ' six columns.
            PrintBoltReport_TighteningTable(COLUMx, COLUMx, 8,
                                            Print_STD_SetUp.Font_Normal_11, 5, "",
                                            Brushes.Black, Brushes.White, True, e)
        Next
        '----------------------------------------------------------------------------
        '   TRANSITION V
        '----------------------------------------------------------------------------
        '   Transition V
        Text_String = "Transition V (YES / NO)"
        ' This key is also read from the "PrintBoltReport_Page_01" section, not from
        ' "PrintBoltReport_Page_02".
        If LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_01", "Transition_V")
        ' For single cells the first two arguments are the same column. Here they span 1 to 2, so
        ' the label covers both the order and bolt-number columns.
        PrintBoltReport_TighteningTable(1, 2, 8,
                                         Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                                         Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        ' A single empty cell under the first pass column, for the YES / NO entry.
        PrintBoltReport_TighteningTable(3, 3, 8,
                                         Print_STD_SetUp.Font_Normal_11, 5, "",
                                         Brushes.Black, Brushes.White, True, e)

        ' Columns 4 to 6 form one empty span that closes the row.
        PrintBoltReport_TighteningTable(4, 6, 8,
                                         Print_STD_SetUp.Font_Normal_11, 5, "",
                                         Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------------------------------------------------------------------
        '   IF ASSEMBLY EXECUTED
        '------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        ' The executed-by block has three parts: a label, then three empty cells, then a caption
        ' for each of those cells in the same columns.
        Text_String = "Assembly executed by"
        ' AssemblyExec is read from the PrintBoltReport_Page_02 section, unlike the table keys on
        ' this page, which use the Page_01 section.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyExec")
        ' The label uses PrintText_STD over columns 0 to 0 with 7 as the third argument, the same
        ' call shape as the title on page 1.
        PrintText_STD(0, 0, 7,
                      Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        PrintBoltReport_ValidateTable(1, 1, 25,
                                      Print_STD_SetUp.Font_Normal_11, 5, "",
                                      Brushes.Black, Brushes.White, True, e)
        ' The empty cells pass 25 as the third argument. The captions that follow in the same
        ' columns, 1, 2 and 3, pass 8.
        PrintBoltReport_ValidateTable(2, 2, 25,
                                      Print_STD_SetUp.Font_Normal_11, 5, "",
                                      Brushes.Black, Brushes.White, True, e)
        ' Column 3 is the last empty cell. The caption calls then go through columns 1 to 3 in the
        ' same order, so each caption matches one empty cell.
        PrintBoltReport_ValidateTable(3, 3, 25,
                                      Print_STD_SetUp.Font_Normal_11, 5, "",
                                      Brushes.Black, Brushes.White, True, e)
        ' These keys come from the "PrintBoltReport_Page_02" section. The same three keys are
        ' reused in the checked-by block, so one translation covers both.
        Text_String = "Company"
        ' The Company caption goes in column 1, matching the first empty cell.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8,
                                      Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                      Brushes.Black, Brushes.White, True, e)
        ' The Date caption goes in column 2.
        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8,
                                      Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                      Brushes.Black, Brushes.White, True, e)
        ' Default captions apply when the lookup returns an empty string. The same rule holds for
        ' Company and Date.
        Text_String = "Signature"
        ' The Signature caption goes in column 3, the last of the three.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        PrintBoltReport_ValidateTable(3, 3, 8,
                                      Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                      Brushes.Black, Brushes.White, True, e)
        '------------------------------------------------------------------------------------------------------------------------
        '   IF ASSEMBLY CHECKED
        '------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5,
                      Print_STD_SetUp.Font_Normal_11, 4, "",
                      Brushes.Black, Brushes.White, False, e)
        ' This block repeats the executed-by layout for the inspector, with the same cell sizes
        ' and captions.
        Text_String = "Assembly checked by"
        ' Only the label key differs from the executed-by block. The empty cells and caption calls
        ' that follow are the same as above.
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "AssemblyChecked")
        ' The same PrintText_STD arguments as the executed-by label are used, so both blocks start
        ' alike.
        PrintText_STD(0, 0, 7,
                      Print_STD_SetUp.Font_Normal_11, 4, Text_String,
                      Brushes.Black, Brushes.White, False, e)
        '
        PrintBoltReport_ValidateTable(1, 1, 25,
                                      Print_STD_SetUp.Font_Normal_11, 5, "",
                                      Brushes.Black, Brushes.White, True, e)
        ' This is the second of the three empty cells. It also passes 25, like the first.
        PrintBoltReport_ValidateTable(2, 2, 25,
                                      Print_STD_SetUp.Font_Normal_11, 5, "",
                                      Brushes.Black, Brushes.White, True, e)
        ' The third empty cell closes the row of spaces in this block.
        PrintBoltReport_ValidateTable(3, 3, 25,
                                      Print_STD_SetUp.Font_Normal_11, 5, "",
                                      Brushes.Black, Brushes.White, True, e)
        ' Company, Date and Signature are looked up again rather than reused from the block above,
        ' because Text_String has since been overwritten by the checked-by label.
        Text_String = "Company"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Company")
        PrintBoltReport_ValidateTable(1, 1, 8,
                                      Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                      Brushes.Black, Brushes.White, True, e)
        ' The Date caption again goes in column 2, under the same key as in the executed-by block.
        Text_String = "Date"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Date")
        PrintBoltReport_ValidateTable(2, 2, 8,
                                      Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                      Brushes.Black, Brushes.White, True, e)
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintBoltReport_Page_02", "Signature")
        ' This is the last call on the form. Nothing is drawn after the checked-by captions.
        PrintBoltReport_ValidateTable(3, 3, 8,
                                      Print_STD_SetUp.Font_Normal_11, 5, Text_String,
                                      Brushes.Black, Brushes.White, True, e)
    End Sub
End Module
