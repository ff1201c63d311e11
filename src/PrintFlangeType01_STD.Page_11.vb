' Prints one page of the flange report: radial and tangential flange stresses for the assembly,
' test and design conditions, then the stress factor, the allowed stresses and the first
' acceptance check. Most rows follow one pattern. An English default label is replaced by the text
' from LanguagePrint_Get_Word when that text is non-empty, and then PrintText_STD draws the label,
' a separator and a value formatted with Print_Form.Accuracy_02. No stress is calculated here:
' results are read from Print_Form fields, and the only arithmetic is the k-times-stress and
' 1.5-times-limit products of condition 1. The page depends on the shared Text_String variable and
' on Print_Form holding its results before the print event reaches this routine.
Partial Module PrintFlangeType01_STD


#Region "Print class 01 - Flange stress calculation"

    ''' <summary>
    ''' Takes only the page event arguments and passes e to every drawing call. Fonts and the
    ''' separator come from Print_STD_SetUp and SpecialChar, and all numbers come from Print_Form,
    ''' so those must be set up before printing starts.
    ''' </summary>
    Sub PrintFlangeType01_Page_11(ByVal e As Printing.PrintPageEventArgs)



        'פונקצייה שלי - הדפסת שורה ריקה 
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' Text_String is not declared in this routine and is reused as scratch text. Each block
        ' assigns it before adding to it, so nothing carries over from one row to the next.
        Text_String = "14.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Radial flange stress"
        ' LanguagePrint_Get_Word is called twice, once to test and once to read, with the same
        ' page name and key. The English default above stays only when the lookup returns an empty
        ' string.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeRadial") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeRadial")
        End If
        ' The unit is appended after the lookup, so a translated label gets " [MPa]" too and the
        ' translation must not contain the unit itself.
        Text_String &= " [MPa]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' Condition labels use the "PrintGlobalString" group, shared with other pages, while the
        ' formulas use this page's own group.
        Text_String = "Assembly condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The formula is printed text only and is never evaluated. Its decimal comma in "1,333" is
        ' part of the literal, and a translation under key SigmaRassembly replaces the whole line.
        Text_String = "SigmaRassembly=((1,333*C1flange*BetaF+lo)*MAassembly)/(Lambda*C1flange^2*lo)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaRassembly") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaRassembly")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with SpecialChar's font, not Print_STD_SetUp's font, which the
        ' label and value use.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The assembly result comes from a VARIABLE_ field, while the test and design results
        ' below come from FLANGE_ fields. With a format such as "0.00", a value of 123.456 prints
        ' as 123.46.
        Text_String = Format(Print_Form.VARIABLE_SigmaR, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)



        ' The test block repeats the assembly block's structure: label, formula, separator, value.
        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The test formula mirrors the assembly one, with MAtest in place of MAassembly. Only the
        ' text differs; the number still comes precomputed from Print_Form.
        Text_String = "SigmaRtest=((1,333*C1flange*BetaF+lo)*MAtest)/(Lambda*C1flange^2*lo)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaRtest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaRtest")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' FLANGE_SigmaR_Test holds the radial stress for the test condition, rounded here for
        ' display only.
        Text_String = Format(Print_Form.FLANGE_SigmaR_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)



        ' The design condition uses the same global DesignCondition key as the tangential and
        ' condition-1 sections further down.
        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' A translation for key SigmaRdesign replaces the entire formula string, including its
        ' variable names.
        Text_String = "SigmaRdesign=((1,333*C1flange*BetaF+lo)*MAdesign)/(Lambda*C1flange^2*lo)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaRdesign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaRdesign")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' Design results are read from fields with the _TS suffix, both here and in the tangential
        ' and limit sections that follow.
        Text_String = Format(Print_Form.FLANGE_SigmaR_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The section number stays a fixed literal and is never translated; only the heading next
        ' to it is looked up.
        Text_String = "14.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tangential flange stress"
        ' The key is spelled "FlangeTangetial", and the language data must use that exact spelling
        ' or the English default prints.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeTangetial") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeTangetial")
        End If
        Text_String &= " [MPa]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Assembly condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The printed tangential formula refers to SigmaRassembly, the radial result shown earlier
        ' on this page. The value printed below is nevertheless read directly from Print_Form
        ' rather than derived from the radial value.
        Text_String = "SigmaTassembly=((BetaY*MAassembly)/C1flange^2)-SigmaRassembly*(K^2+1)/(K^2-1)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaTassembly") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaTassembly")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' VARIABLE_SigmaTeta is the assembly tangential result, following the VARIABLE_ prefix
        ' used for the assembly radial value.
        Text_String = Format(Print_Form.VARIABLE_SigmaTeta, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The test formula text keeps the (K^2+1)/(K^2-1) term as written; any change to it
        ' belongs in the literal or in the SigmaTtest translation.
        Text_String = "SigmaTtest=((BetaY*MAtest)/C1flange^2)-SigmaRtest*(K^2+1)/(K^2-1)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaTtest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaTtest")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' FLANGE_SigmaTeta_Test is formatted with the same Accuracy_02 format as every other value
        ' on this page.
        Text_String = Format(Print_Form.FLANGE_SigmaTeta_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The design formula follows the assembly and test pattern, with MAdesign and SigmaRdesign
        ' substituted.
        Text_String = "SigmaTdesign=((BetaY*MAdesign)/C1flange^2)-SigmaRdesign*(K^2+1)/(K^2-1)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaTdesign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "SigmaTdesign")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This is the last value of section 14; the blank row drawn next separates it from section
        ' 15.
        Text_String = Format(Print_Form.FLANGE_SigmaTeta_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'פונקצייה שלי - הדפסת שורה ריקה 
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '15.------------------------------------------------------------------------------------------------------------


        Text_String = "15."
        ' The section 15 number and heading use Font_Bold_11, unlike the numbered subsections,
        ' which use the normal font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Stress limits"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeStressLimits") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeStressLimits")
        End If
        ' The flange name from Print_Form is put in front of the heading, so an empty name still
        ' leaves the " - " prefix.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' PrintLine_STD is called only once on this page, right after the section 15 heading.
        PrintLine_STD(0, 0, e)

        Text_String = "Stress factor"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeStressFactor") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeStressFactor")
        End If
        ' The symbol " k" is appended after any translation, matching the k used in the
        ' condition-1 expressions below.
        Text_String &= " k"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' VARIABLE_kk is the same factor that multiplies SigmaH in both condition-1 checks further
        ' down.
        Text_String = Format(Print_Form.VARIABLE_kk, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'פונקצייה שלי - הדפסת שורה ריקה 
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '15.1.------------------------------------------------------------------------------------------------------------

        Text_String = "15.1."
        ' Section 15.1 lists the allowed stresses ftest and fdesign that condition 1 compares
        ' against.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum nominal stresses of items under internal pressure"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeMaxStress") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeMaxStress")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        ' This test label comes from the page's own key Flangeftest, not the global TestCondition
        ' key. The suffix ": ftest [MPa]" is then appended to whichever text is chosen.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "Flangeftest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "Flangeftest")
        End If
        Text_String &= ": ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Unlike the test row, the symbol fdesign is part of the default text. A translation under
        ' Flangefdesign must therefore include the symbol itself, and only " [MPa]" is appended.
        Text_String = "Design condition: fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "Flangefdesign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "Flangefdesign")
        End If
        Text_String &= " [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' FLANGE_fTS is the design allowed stress that the design check below multiplies by 1.5.
        Text_String = Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'פונקצייה שלי - הדפסת שורה ריקה 
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        '15.2.------------------------------------------------------------------------------------------------------------

        Text_String = "15.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The number " 1" is appended after the lookup, so the translated word for Condition01
        ' must not contain it.
        Text_String = "Condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition01") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition01")
        End If
        Text_String &= " 1"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This general inequality is printed as a fixed literal, with no language lookup.
        Text_String = "k*SigmaH<=1,5*MIN(f;fH)"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The test inequality is also fixed text, while the design inequality further down can be
        ' translated.
        Text_String = "k*SigmaHtest<=1,5*ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Builds "left<=right" from the same products that the check below compares, with Trim
        ' removing format padding. For example, with k=1.2, SigmaH_Test=100 and fTEST=90, the line
        ' prints 120.00<=135.00 when the format gives two decimals.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_Test, Print_Form.Accuracy_02).ToString) _
                    & "<=" & Trim(Format(1.5 * Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The comparison uses the unrounded products, not the printed text. If the limit factor
        ' 1.5 changes, this check and the expression above must change together. With the example
        ' values, 120<=135 holds and the approved text prints.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_Test <= 1.5 * Print_Form.FLANGE_fTEST Then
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
        ' The verdict goes in the value position, where other rows show numbers, and comes from
        ' the global CondAprove or CondNotAprove keys.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String &= ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Only the design inequality has a translation key (FlangeCond01Design); the test and
        ' general inequalities stay as literals.
        Text_String = "k*SigmaHdesign<=1,5*fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeCond01Design") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_11", "FlangeCond01Design")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Built the same way as the test expression, but from the _TS design stress and design
        ' limit.
        Text_String = Trim(Format(Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_TS, Print_Form.Accuracy_02).ToString) _
                    & "<=" & Trim(Format(1.5 * Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)


        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Rounded display values can look equal while this unrounded test fails. For example,
        ' 135.004 against 135.001 both print as 135.00, yet the result is not approved.
        If Print_Form.VARIABLE_kk * Print_Form.FLANGE_SigmaH_TS <= 1.5 * Print_Form.FLANGE_fTS Then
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
        ' The design verdict is the last row drawn on this page.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

#End Region

End Module
