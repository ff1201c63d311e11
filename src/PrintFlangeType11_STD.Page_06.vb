' Prints one page of a flange report: the gasket-load block numbered 10 and the bolt-load and
' bolt-area block numbered 11, drawn through the PrintPageEventArgs handed in by the print event.
' Every number shown is read from Print_Form fields that already hold results, formatted with
' Accuracy_02 or Accuracy_00, and passed to PrintText_STD. The bolt-area pass/fail verdict is the
' only result decided here. Labels start as English defaults and are replaced by the
' LanguagePrint_Get_Word entry whenever that lookup returns non-empty text. The module-level
' Text_String is a scratch buffer that each piece overwrites just before the call that prints it.
Partial Module PrintFlangeType11_STD


    ''' <summary>
    ''' Builds each item as a fixed run of calls: item number, label with unit, formula text,
    ''' separator and formatted value. The first two numeric arguments tell these pieces apart:
    ''' (1,1), (2,4), (2,2), (3,3) and (4,4). Apart from the text, nothing in these arguments
    ''' changes from row to row, so the sequence of calls is what separates one row from the next.
    ''' When adding an item, keep its calls together and in this order.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_06(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '![0]=X, ![1]=Y, ![2]=Width, ![3]=Font, ![4]=Leading, ![5]=Value, ![6]=ForeColor, ![7]=BackColor, ![8]=Sel, ![9]=e

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "10."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum gasket load"
        ' Localisation pattern used throughout: the lookup is called once to test for text and
        ' again to fetch it. An empty result keeps the English default, so a missing dictionary
        ' entry never leaves a label blank.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketMinimumLoad") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketMinimumLoad")
        ' The flange name and " - " are put in front after the lookup, so translated headings must
        ' not contain the name themselves. If FLANGE_Name is empty, the heading still starts with
        ' " - ".
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE
        PrintLine_STD(0, 0, e)

        Text_String = "10.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Contact width of gasket, as limited by gasket width and flange facing"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketW") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketW")
        ' The unit is appended after the translated label, so dictionary entries for these keys
        ' should hold the label text only, otherwise the unit would print twice.
        Text_String = Text_String & " w [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Formula lines for 10.1 to 10.4 and 10.7 are fixed text with no lookup, so they print the
        ' same in every language. The value beside each one comes from a Print_Form field and is
        ' not computed from this string, so editing one never changes the other.
        Text_String = "w=(MIN(d1;Uz)-MAX(Aw;Uw))/2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is the only piece printed in SpecialChar.Font_Normal_11; every other piece
        ' uses a Print_STD_SetUp font, while the separator text itself comes from
        ' Print_STD_SetUp.SeparatorChar.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Every value on the page except the utilization percentage uses the shared Accuracy_02
        ' format from Print_Form, so changing that field changes the precision of all of them at
        ' once.
        Text_String = Format(Print_Form.VARIABLE_ww, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Basic gasket or joint seating width"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketBo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketBo")
        Text_String = Text_String & " bo [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "bo=w/2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_bo, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Effective gasket or joint seating width"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketB") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketB")
        Text_String = Text_String & " b [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The constant is written with a comma as decimal mark and printed verbatim. It is label
        ' text that nothing parses, so the current culture does not affect it.
        Text_String = "b=2,52*SQRT(bo)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_b, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of gasket load reaction"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketG") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketG")
        Text_String = Text_String & " G [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The printed formulas chain: G uses b from 10.3, b uses bo from 10.2, and bo uses w from
        ' 10.1. Each printed value, however, is a separate Print_Form field, and this page does
        ' not check that they agree.
        Text_String = "G=MIN(d1;Uz)-2*b"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_G, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Total hydrostatic end force"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketH") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketH")
        Text_String = Text_String & " H [N]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' From 10.5 on, each condition line is itself looked up, so a translation replaces the
        ' whole line, condition name and formula together, with the English default used when the
        ' entry is empty.
        Text_String = "Test condition: Htest=PI/4*(G^2*Ptest)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Test-condition rows read the _Test fields and design-condition rows read the _TS fields;
        ' this pairing is repeated for H, HG, WOP and ABMin.
        Text_String = Format(Print_Form.FLANGE_H_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' A second formula, separator and value triple prints under the same label without a new
        ' item number or label call, so one item can carry several result lines.
        Text_String = "Design condition: Hdesign=PI/4*(G^2*PS)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_H_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Compression load on gasket to ensure tight joint"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHG") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHG")
        Text_String = Text_String & " HG [N]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test condition: HGtest=2*PI*G*b*m*Ptest"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHGtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHGtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_HG_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design condition: HGdesign=2*PI*G*b*m*PS"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHGdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHGdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_HG_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Radial distance from gasket load reaction HG to bolt circle"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHg") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "GasketHg")
        Text_String = Text_String & " hG [mm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "hG=(K-G)/2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_hG, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' Empty entry again, separating the two major sections like the call at the top of the
        ' page.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "11."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Bolt loads and areas"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltLoads") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltLoads")
        ' Heading built like section 10: the translated text comes first, then the flange name and
        ' " - " are put in front.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE
        PrintLine_STD(0, 0, e)

        Text_String = "11.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required bolt load"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltMinimumLoads") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltMinimumLoads")
        ' Only the unit is appended here. The load symbols appear in the three condition lines
        ' that follow, covering assembly (VARIABLE_WA), test and design.
        Text_String = Text_String & " [N]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Assembly condition: Wa=PI*b*G*y"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltWa") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltWa")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_WA, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test condition: WOPtest=Hdtest+HGtest"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltWOPtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltWOPtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_WOP_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design condition: WOPdesign=Hdesign+HGdesign"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltWOPdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltWOPdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_WOP_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "11.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Total required cross-sectional area of bolts"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltABMin") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltABMin")
        Text_String = Text_String & " ABMin [mm²]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test condition"
        ' These sub-headings come from the shared PrintGlobalString section rather than this
        ' page's own section, which the other labels use.
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        ' The colon is added after the lookup, so the translated word should not end in one; the
        ' same applies to the design sub-heading and the necessary-condition label.
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This test formula has no lookup and always prints in its English default form, while the
        ' design formula below can be translated.
        Text_String = "ABMintest=MAX(Wa/fb20;WOPtest/fbTS)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_ABMin_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The design formula's translation key is BoltABMinProj; the test formula above has no
        ' key.
        Text_String = "ABMindesign=MAX(Wa/fb20;WOPdesign/fbTS)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltABMinProj") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltABMinProj")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_ABMin_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Necessary condition As*n>=MAX(ABMintest;ABMindesign)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltNecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_06", "BoltNecessaryCond")
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Shows both sides of the check as text. The left side is BOLT_As times FLANGE_Bn and the
        ' right side is VARIABLE_ABMin, each formatted with Accuracy_02 and trimmed so no padding
        ' surrounds ">=". For example, As = 84.3 and Bn = 8 give a left side of 674.4 before
        ' formatting.
        Text_String = Trim(Format(Print_Form.BOLT_As * Print_Form.FLANGE_Bn, Print_Form.Accuracy_02).ToString) & ">=" & Trim(Format(Print_Form.VARIABLE_ABMin, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The verdict compares the unformatted product with VARIABLE_ABMin, so it can disagree
        ' with how the rounded numbers above look, and equality counts as a pass. With As*Bn =
        ' 674.4 and ABMin = 650 the row says DONE; with ABMin = 700 it says NOT DONE.
        If Print_Form.BOLT_As * Print_Form.FLANGE_Bn >= Print_Form.VARIABLE_ABMin Then
            Text_String = "DONE"
            ' Pass and fail words come from the shared PrintGlobalString section, with English
            ' fallbacks like the other labels.
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Utilization has no item number and is printed with the formula-position arguments (2,2),
        ' not the (2,4) used by other labels.
        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String = Text_String & " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The percentage arrives ready-made in VARIABLE_ProcentAb and is not recomputed from the
        ' areas shown above. It uses Accuracy_00, unlike every other value on the page.
        Text_String = Format(Print_Form.VARIABLE_ProcentAb, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


    End Sub


End Module
