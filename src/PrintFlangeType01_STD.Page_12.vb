' Prints one report page section for a flange, checking strength conditions 2, 3 and 4, each for a
' test case and a design case. Every case follows the same sequence of PrintText_STD calls: a
' blank call with 0,0,5 opens the block, then come a label, the formula, the computed left side
' compared with the allowable stress, a separator and a DONE/NOT DONE verdict. Each English
' default text is replaced by the LanguagePrint_Get_Word result when that lookup returns a
' non-empty string. All numbers are read from Print_Form fields, and Text_String is reassigned
' before every print call.
Partial Module PrintFlangeType01_STD
    ''' <summary>
    ''' Draws every row in a fixed order into the page given by e, so rows appear in call order. The
    ''' first two integer arguments of PrintText_STD follow one pattern throughout: 1,1 for section
    ''' numbers, 2,4 for labels and formulas, 2,2 for the numeric comparison, 3,3 for the separator
    ''' and 4,4 for the verdict.
    ''' </summary>
    Public Sub PrintFlangeType01_Page_12(ByVal e As Printing.PrintPageEventArgs)

        '15.3 k*SigmaR<=f Condiotion 2
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The section number is a fixed literal and is never passed through the translation
        ' lookup.
        Text_String = "15.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Condition"
        ' The lookup runs twice, once to test for an empty result and once to take it. An empty
        ' translation therefore keeps the English default instead of printing a blank label.
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition02") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition02")
        End If
        ' The condition number is appended after the lookup, so a translation supplies only the
        ' word and the digit stays fixed.
        Text_String = Text_String & " 2"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The condition formula is printed as a fixed string with no translation lookup.
        Text_String = "k*SigmaR<=f"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "k*SigmaRtest<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The left side is kk times SigmaR_Test, and both sides are formatted with the Accuracy_02
        ' pattern and trimmed. For example, kk = 1.2, SigmaR_Test = 100 and fTEST = 150 print as
        ' 120 and 150 in that pattern, joined by "<=".
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_Test, Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator uses the SpecialChar font instead of the Print_STD_SetUp font used for the
        ' surrounding text.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The verdict recomputes the product from the unrounded fields rather than from the
        ' formatted text. A product of 150.004 against 150 can therefore print as 150.00<=150.00
        ' and still give NOT DONE.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_Test <= Print_Form.FLANGE_fTEST Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        ' The verdict goes in the 4,4 position, after the formula, the comparison and the
        ' separator on the same block.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The design case repeats the test block but reads the _TS stress fields and compares them
        ' against fTS instead of fTEST.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "k*SigmaRdesign<=fdesign"
        ' Unlike the test formula, the design formula can be translated, through the page-specific
        ' section "PrintFlangeType01_Page_12" rather than "PrintGlobalString".
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_12", "FlangeCond02Design") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_12", "FlangeCond02Design")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Same layout as the test comparison. For example, kk = 1.2, SigmaR_TS = 90 and fTS = 120
        ' print as 108 and 120.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_TS, Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The pass test is inclusive, so a product exactly equal to fTS prints the approval text.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaR_TS <= Print_Form.FLANGE_fTS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '15.4 k*SigmaT<=f Condiotion 3
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Condition 3 repeats the condition 2 layout, with the SigmaTeta fields in place of
        ' SigmaR.
        Text_String = "15.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition03") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition03")
        End If
        Text_String = Text_String & " 3"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "k*SigmaT<=f"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' As in condition 2, the test formula stays untranslated.
        Text_String = "k*SigmaTtest<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The left side is kk times SigmaTeta_Test, compared with the same fTEST limit used in
        ' condition 2.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_Test, Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The comparison again uses raw values, so it matches the printed numbers only to the
        ' precision of Accuracy_02.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_Test <= Print_Form.FLANGE_fTEST Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The design block of condition 3 reads SigmaTeta_TS and fTS.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "k*SigmaTdesign<=fdesign"
        ' The key FlangeCond03Design is in the page-specific section, following the pattern used
        ' for condition 2.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_12", "FlangeCond03Design") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_12", "FlangeCond03Design")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' For example, kk = 1 and SigmaTeta_TS = 95 against fTS = 100 print 95 and 100 in the
        ' Accuracy_02 format, and the check passes.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_TS, Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaTeta_TS <= Print_Form.FLANGE_fTS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '15.5 0,5*k*(Sigma_h+SigmaR)<=f Condiotion 4
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Condition 4 checks half of kk times the sum of the hoop and radial stresses.
        Text_String = "15.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition04") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition04")
        End If
        Text_String = Text_String & " 4"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The comma in "0,5" exists only in the printed text. The arithmetic below uses the
        ' numeric literal 0.5, so the text does not affect the calculation.
        Text_String = "0,5*k*(SigmaH+SigmaR)<=f"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "0,5*k*(SigmaHtest+SigmaRtest)<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Worked case: kk = 1, SigmaH_Test = 80 and SigmaR_Test = 60 give 0.5 * 1 * 140 = 70. That
        ' value is printed against fTEST, and the sum is taken before halving.
        Text_String = Trim(Format(0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaR_Test), Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This expression must stay identical to the printed one above. Otherwise the verdict
        ' would not correspond to the displayed numbers.
        If 0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaR_Test) <= Print_Form.FLANGE_fTEST Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The design formula text is again replaceable through FlangeCond04Design in the
        ' page-specific section.
        Text_String = "0,5*k*(SigmaHdesign+SigmaRdesign)<=fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_12", "FlangeCond04Design") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_12", "FlangeCond04Design")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Uses the _TS pair against fTS. For example, kk = 1.1, SigmaH_TS = 100 and SigmaR_TS = 80
        ' give 0.5 * 1.1 * 180 = 99.
        Text_String = Trim(Format(0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaR_TS), Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With the inclusive comparison, 99 against an fTS of 99 prints the approval text.
        If 0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaR_TS) <= Print_Form.FLANGE_fTS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        ' The last verdict closes the page section. Nothing here ends the page or asks for more
        ' pages, so any such handling is left to the caller of this routine.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


    End Sub
End Module
