' Prints one page of a flange calculation report: the radial and tangential flange stresses (14.5,
' 14.6) for the assembly, test and design conditions, then the stress limits (15), including the
' stress factor k and the condition 1 check that prints a pass or fail verdict. Each row follows
' one pattern. A default English text goes into the shared Text_String, LanguagePrint_Get_Word
' replaces it when it returns a non-empty translation, and PrintText_STD draws it. Numeric values
' are read precomputed from Print_Form and only formatted here. The calls run strictly in
' sequence, so each row's position on the page follows from the calls before it.
Imports System.Drawing.Printing

Partial Module PrintFlangeType11_STD

    ''' <summary>
    ''' Draws rows through consecutive PrintText_STD calls on the page event e. The first two
    ''' numeric arguments follow a fixed pattern: 1 for section numbers, 2 for labels and formulas,
    ''' 3 for the separator and 4 for values. Reordering or removing calls changes the layout of
    ''' everything after them.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_11(ByVal e As PrintPageEventArgs)

        ' A call with empty text and 5 as its third argument comes before each numbered section
        ' block.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "14.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Radial flange stress"
        ' The lookup runs twice, once to test and once to assign. An empty result keeps the
        ' English default, so a missing translation never leaves a blank row.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeRadial") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeRadial")
        End If
        ' The unit is appended after translation, so translated entries must not contain it or it
        ' would print twice.
        Text_String = Text_String & " [MPa]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Assembly condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula is printed as literal text, with a comma as the decimal mark, and is never
        ' evaluated. The number shown under it comes from Print_Form.
        Text_String = "SigmaRassembly=((1,333*C1flange*BetaF+lo)*MAassembly)/(Lambda*C1flange^2*lo)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaRassembly") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaRassembly")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The separator uses SpecialChar's font rather than the Print_STD_SetUp font used for the
        ' labels and values.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Format applies the shared Accuracy_02 pattern from Print_Form, so every stress value on
        ' the page has the same precision.
        Text_String = Format(Print_Form.VARIABLE_SigmaR, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "SigmaRtest=((1,333*C2flange*BetaF+lo)*MAtest)/(Lambda*C2flange^2*lo)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaRtest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaRtest")
        End If
        ' Unlike the assembly formula row, this row passes 2, 2 as its first two arguments.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_SigmaR_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "SigmaRdesign=((1,333*C2flange*BetaF+lo)*MAdesign)/(Lambda*C2flange^2*lo)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaRdesign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaRdesign")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_SigmaR_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '#####################################################################################

        Text_String = "14.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Tangential flange stress"
        ' The lookup key must match the entry in the language data character for character, or the
        ' English default prints.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeTangetial") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeTangetial")
        End If
        Text_String = Text_String & " [MPa]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Assembly condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The tangential formulas show the radial stress of the same condition as a term. The
        ' value printed below is still read ready-made from Print_Form and is not derived from the
        ' radial value printed above.
        Text_String = "SigmaTassembly=((BetaY*MAassembly)/C2flange^2)-SigmaRassembly*(K^2+1)/(K^2-1)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaTassembly") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaTassembly")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The assembly values come from VARIABLE_ fields, while the test and design values come
        ' from FLANGE_ fields with _Test and _TS suffixes.
        Text_String = Format(Print_Form.VARIABLE_SigmaTeta, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "SigmaTtest=((BetaY*MAtest)/C2flange^2)-SigmaRtest*(K^2+1)/(K^2-1)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaTtest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaTtest")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_SigmaTeta_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "SigmaTdesign=((BetaY*MAdesign)/C2flange^2)-SigmaRdesign*(K^2+1)/(K^2-1)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaTdesign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "SigmaTdesign")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_SigmaTeta_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ''''''''####################################################################################

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "15."
        ' The section 15 number and heading use the bold font. The subsections use the normal
        ' font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Stress limits"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeStressLimits") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeStressLimits")
        End If
        ' The flange name is prefixed outside the translation, so only the "Stress limits" part is
        ' language-dependent.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' PrintLine_STD is called between the bold heading and the first value row of section 15.
        PrintLine_STD(0, 0, e)

        Text_String = "Stress factor"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeStressFactor") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeStressFactor")
        End If
        ' The symbol k stays untranslated because it is appended after the lookup.
        Text_String = Text_String & " k"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' VARIABLE_kk is the same factor that multiplies SigmaH in both checks of 15.2, so the
        ' value printed here is the one those checks use.
        Text_String = Format(Print_Form.VARIABLE_kk, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "15.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Maximum nominal stresses of items under internal pressure"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeMaxStress") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeMaxStress")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "Flangeftest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "Flangeftest")
        End If
        ' For the test limit, both the symbol "ftest" and the unit are appended after translation.
        ' The Flangeftest entry therefore holds only the condition label.
        Text_String = Text_String & ": ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Here the symbol "fdesign" is part of the default text and only " [MPa]" is appended. A
        ' translation for Flangefdesign must therefore include the symbol itself.
        Text_String = "Design condition: fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "Flangefdesign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "Flangefdesign")
        End If
        Text_String = Text_String & " [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ''''''''####################################################################################

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "15.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition01") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition01")
        End If
        Text_String = Text_String & " 1"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The condition 1 rule and the test inequality below are printed without a language
        ' lookup. The design inequality is translatable.
        Text_String = "k*SigmaH<=1,5*MIN(f;fH)"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "k*SigmaHtest<=1,5*ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Builds "left<=right" from the same expressions the check below evaluates. Trim strips
        ' any padding the format pattern leaves. For example, kk = 1.2, SigmaH_Test = 100 and
        ' fTEST = 90 give a left side of 120 and a right side of 1.5 * 90 = 135.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_Test, Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(1.5 * Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The verdict compares the full-precision products, not the formatted strings. It can
        ' differ from what the printed figures suggest when both sides round to the same text.
        ' With the numbers above, 120 <= 135 holds, so the approval text prints. A kk of 1.4 gives
        ' 140 > 135 and prints the rejection text.
        If ((Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_Test) <= (1.5 * Print_Form.FLANGE_fTEST)) = True Then
            Text_String = "DONE"
            ' The keys CondAprove and CondNotAprove must stay spelled exactly as in the language
            ' data. A failed lookup falls back to "DONE" or "NOT DONE".
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If

        End If
        ' The verdict goes in the value position, 4, 4, on the same row pattern as the numeric
        ' results above.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "k*SigmaHdesign<=1,5*fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeCond01Design") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_11", "FlangeCond01Design")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Mirrors the test row, using the _TS fields for the design condition. The same example
        ' numbers would print the same verdict if they were stored in these fields.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_TS, Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format(1.5 * Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Must use the same expressions as the string above so that the printed inequality and the
        ' verdict agree. Changing one without the other would show one comparison while judging
        ' another.
        If ((Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_TS) <= (1.5 * Print_Form.FLANGE_fTS)) = True Then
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
        ' This is the last row drawn by this page routine. Nothing here checks for running past
        ' the page or sets e.HasMorePages.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)



    End Sub


End Module
