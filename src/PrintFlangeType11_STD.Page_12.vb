' Prints one report page that lists three flange stress conditions, 15.3 to 15.5. Each condition
' is checked twice, once for the test case and once for the design case. Each check prints a
' caption, the formula, the formatted left and right sides, a separator and a verdict, all through
' PrintText_STD on the same PrintPageEventArgs. The stresses, the factor VARIABLE_kk, the
' allowables and the number format are read from Print_Form. The routine only reads and compares
' those values; it never changes them.
Imports System.Drawing.Printing
Partial Module PrintFlangeType11_STD

#Region "   Page   "

    ''' <summary>
    ''' Every line is printed in a fixed order, so moving a block moves it on the page. Text_String
    ''' is assigned here but not declared here, so it is a shared variable that each block
    ''' overwrites before its print call.
    ''' </summary>
    Sub PrintFlangeType11_Page_12(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Calls with arguments (0, 0, 5) and an empty string are spacer rows that separate the
        ' blocks; the same call is repeated before each caption below.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Section numbers use arguments (1, 1); captions and formulas use (2, 4); numeric results
        ' use (2, 2); separators use (3, 3); verdicts use (4, 4).
        Text_String = "15.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Condition"
        ' Localization pattern used throughout: keep the English default and replace it only when
        ' the lookup returns a non-empty string. The lookup is called a second time to fetch the
        ' value it just tested.
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition02")
        ' The condition number is appended after the lookup, so a translated word still ends in "
        ' 2".
        Text_String += " 2"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The generic formula is a literal and has no language lookup.
        Text_String = "k*SigmaR<=f"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        Text_String += ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This test-case formula is always printed in English; only the design formulas below have
        ' a per-page lookup.
        Text_String = "k*SigmaRtest<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Both sides are formatted with Accuracy_02 and trimmed, then joined with "<=". The
        ' printed numbers are rounded, but the verdict below compares the unrounded values. For
        ' example, if Accuracy_02 shows two decimals, a left side of 95.004 against fTEST of 95
        ' prints as "95.00<=95.00" and still gives NOT DONE.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_Test, Print_Form.Accuracy_02).ToString) + "<=" + Trim(Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The separator is drawn in SpecialChar's font rather than Print_STD_SetUp's, so the
        ' character is rendered in the font that SpecialChar provides.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The product is recomputed here rather than reused from the display string. Equality
        ' counts as passing: with kk = 1 and SigmaR_Test equal to fTEST, the result is DONE.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_Test <= Print_Form.FLANGE_fTEST Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        ' Only the wording differs between the two outcomes; the call arguments are the same
        ' either way.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        Text_String += ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "k*SigmaRdesign<=fdesign"
        ' Design formulas are looked up under the page's own section, "PrintFlangeType11_Page_12",
        ' with keys FlangeCond02Design to FlangeCond04Design. Captions use "PrintGlobalString".
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_12", "FlangeCond02Design") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_12", "FlangeCond02Design")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The design case uses the _TS stress and the _TS allowable fTS in place of the _Test
        ' values, with the same kk factor.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_TS, Print_Form.Accuracy_02).ToString) + "<=" + Trim(Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Same rule as the test check: pass when kk*SigmaR_TS is at most fTS, evaluated on
        ' unformatted values.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_TS <= Print_Form.FLANGE_fTS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Condition 3 repeats the pattern of condition 2 with the SigmaTeta stresses in place of
        ' SigmaR.
        Text_String = "15.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition03")
        Text_String += " 3"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula text says SigmaT while the fields read are FLANGE_SigmaTeta_Test and
        ' FLANGE_SigmaTeta_TS.
        Text_String = "k*SigmaT<=f"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        Text_String += ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "k*SigmaTtest<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The test allowable FLANGE_fTEST is shared by all three test checks on this page.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_Test, Print_Form.Accuracy_02).ToString) + "<=" + Trim(Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This condition reads the same fields as the line printed above, so the verdict matches
        ' the printed expression apart from rounding.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_Test <= Print_Form.FLANGE_fTEST Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        Text_String += ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "k*SigmaTdesign<=fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_12", "FlangeCond03Design") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_12", "FlangeCond03Design")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The design result for condition 3 pairs SigmaTeta_TS with the same design allowable fTS
        ' used for condition 2.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_TS, Print_Form.Accuracy_02).ToString) + "<=" + Trim(Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A negative stress product still passes, because only the upper bound is tested.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_TS <= Print_Form.FLANGE_fTS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Condition 4 combines two stresses: half of kk times the sum of SigmaH and SigmaR.
        Text_String = "15.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition04") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition04")
        Text_String += " 4"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The literal "0,5" uses a decimal comma and is display text only; the calculation below
        ' uses the numeric literal 0.5.
        Text_String = "0,5*k*(SigmaH+SigmaR)<=f"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        Text_String += ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "0,5*k*(SigmaHtest+SigmaRtest)<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Worked example: kk = 1.2, SigmaH_Test = 100 and SigmaR_Test = 50 give 0.5*1.2*150 = 90.
        ' With fTEST = 95 the line reads 90 <= 95, formatted per Accuracy_02.
        Text_String = Trim(Format(0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaR_Test), Print_Form.Accuracy_02).ToString) + "<=" + Trim(Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The expression is written out again in full, so any edit to the formula must be made
        ' both here and in the display line above, or the printed numbers and the verdict will
        ' disagree.
        If 0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaR_Test) <= Print_Form.FLANGE_fTEST Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        Text_String += ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "0,5*k*(SigmaHdesign+SigmaRdesign)<=fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_12", "FlangeCond04Design") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_12", "FlangeCond04Design")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The design counterpart sums SigmaH_TS and SigmaR_TS and compares the result against fTS.
        Text_String = Trim(Format(0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaR_TS), Print_Form.Accuracy_02).ToString) + "<=" + Trim(Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Example: kk = 1, SigmaH_TS = 120, SigmaR_TS = 80 and fTS = 99 give 100 > 99, so the else
        ' branch prints NOT DONE or its translation.
        If 0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaR_TS) <= Print_Form.FLANGE_fTS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        ' The last verdict closes the page's content. No trailing spacer row follows it, unlike
        ' the earlier blocks.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

#End Region


End Module
