Partial Module PrintFlangeType01_STD

    ''' <summary>
    ''' Prints section 14 (flange stresses) of the report. Nothing is calculated here: every number
    ''' is read from Print_Form, so the calculation must have run before the page is printed. The
    ''' same e is passed to every call.
    ''' </summary>
    Public Sub PrintFlangeType01_Page_10(ByVal e As Printing.PrintPageEventArgs)
        ' An empty string is printed before each numbered subsection, as 14.2, 14.3 and 14.4 also
        ' do.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        Text_String = "14."
        ' Only this top heading prints its number in bold. The subsection numbers 14.1 to 14.4 use
        ' the same position pair (1, 1) but the normal font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Text_String is overwritten before each print call, so each row sets its own text and
        ' nothing from an earlier row carries into the next.
        Text_String = "Flange stresses"
        ' Translation pattern used on this page: look up the page name plus a key, and keep the
        ' English default when the lookup returns "". Renaming a key does not raise an error. The
        ' report just falls back to English.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeStress") <> "" Then
            ' The second call repeats the same lookup to fetch the text that passed the empty
            ' check. When the key has no entry, this line is skipped and the English default set
            ' just above stays.
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeStress"), String)
        End If
        ' The flange name is added after translation, so translated headings must not include it.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        ' With FLANGE_Name "Main" and no translation, this row prints "Main - Flange stresses".
        ' Heading text uses the position pair (2, 4), while formula rows further down use (2, 2).
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD follows only this top heading. The subsection headings 14.1 to 14.4 get no
        ' line under them.
        PrintLine_STD(0, 0, e)
        '----------------------------------------------------
        Text_String = "14.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange stresses calculation"
        ' This uses the same check-then-fetch lookup as the section title, under the key
        ' "FlangeStressCal" in this page's section.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeStressCal") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeStressCal"), String)
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        Text_String = "CF=MAX(SQRT(DeltaB/(2*db+6*C1kol/(m+0,5)));1)"
        ' The formula rows in 14.1 and 14.3 are plain literals with no lookup, so they print the
        ' same text whatever the language. They write decimals with commas, as in "0,5". The text
        ' states that CF is not below 1 through MAX(...;1), but the printed number is whatever
        ' VARIABLE_CF holds.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each result row takes three calls: the formula, the separator, then the value. The
        ' separator alone uses the SpecialChar font. Keep that font paired with SeparatorChar.
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator sits at (3, 3), between the formula at (2, 2) and the value at (4, 4). The
        ' three calls of a result row must stay in this order.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Formatted with the shared Accuracy_02 pattern. With a pattern such as "0.00", 1.23456
        ' prints as 1.23, so every value on this page has the same precision.
        Text_String = Format(Print_Form.VARIABLE_CF, Print_Form.Accuracy_02)
        ' Format follows the current culture. Under a culture with a comma decimal mark, a CF of
        ' 1.5 with the pattern "0.00" prints "1,50", which matches the commas in the formula text.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        Text_String = "K=D/Aw"
        ' K is printed before BetaT, BetaU and BetaY because each of their formula texts is
        ' written in terms of K.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_K, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        Text_String = "BetaT=(K^2*(1+8,55246*log(K))-1)/((1,0472+1,9448*K^2)*(K-1))"
        ' BetaT and BetaU share the numerator K^2*(1+8,55246*log(K))-1 and differ only in the
        ' denominator text. Both values are taken ready-made from Print_Form and are not derived
        ' here.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_BetaT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        Text_String = "BetaU=(K^2*(1+8,55246*log(K))-1)/(1,36136*(K^2-1)*(K-1))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_BetaU, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        Text_String = "BetaY=(0,66845+5,7169*K^2*log(K)/(K^2-1))/(K-1)"
        ' BetaY is printed in 14.1, but unlike BetaT and BetaU it does not appear in the Lambda
        ' formula text of 14.3.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_BetaY, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Subsection 14.2 opens with the same blank spacer row at (0, 0) as the top of the page,
        ' followed by its number in the normal font.
        Text_String = "14.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This sentence is printed as a heading at (2, 4) with no value after it. The three
        ' condition rows that follow each carry their own formula inside their translatable text.
        Text_String = "Flange stresses shall be determined from the moment M exerted on the flange per unit of length"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeM") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeM"), String)
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Unlike the 14.1 formulas, this whole row comes from the lookup, including
        ' "MAassembly=MA*CF/Aw". A translation under "FlangeMAassembly" must therefore contain the
        ' formula itself, or the row prints without it.
        Text_String = "Assembly condition: MAassembly=MA*CF/Aw"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeMAassembly") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeMAassembly"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Assembly reads VARIABLE_MFlangeA. Test and design read FLANGE_MFlange_Test and
        ' FLANGE_MFlange_TS, so the design row maps to the _TS field.
        Text_String = Format(Print_Form.VARIABLE_MFlangeA, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The key "FlangeMAtest" replaces both the label and the formula MAtest=MOPtest*CF/Aw, so
        ' a translation has to repeat the formula.
        Text_String = "Test condition: MAtest=MOPtest*CF/Aw"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeMAtest") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeMAtest"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_MFlange_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The key "FlangeMAdesign" likewise replaces both label and formula. This is the MAdesign
        ' that the SigmaHdesign formula text in 14.4 refers to.
        Text_String = "Design condition: MAdesign=MOPdesign*CF/Aw"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeMAdesign") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeMAdesign"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_MFlange_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "14.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The heading for 14.3 uses the key "FlangeIntegralMethod". The four rows under it are
        ' untranslated formula literals like those in 14.1.
        Text_String = "Integral method"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeIntegralMethod") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeIntegralMethod"), String)
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' BetaF, BetaV and FI are printed before Lambda. Lambda's formula text combines BetaF and
        ' BetaV with BetaT and BetaU from 14.1, so each input appears on the page before the
        ' result that uses it.
        Text_String = "BetaF=-E6/((C/(3*(1-v^2)))^(1/4)*((1+A)^3)/C)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_BetaF, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "BetaV=E4/((3*(1-v^2)/C)^(1/4)*(1+A)^3)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_BetaV, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The label reads "FI" while the value comes from VARIABLE_Fi. Anyone renaming either one
        ' has to keep the pair in step by hand, since nothing links the text to the field.
        Text_String = "FI=C36/(1+A)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_Fi, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Lambda appears in the denominator of all three SigmaH formula texts in 14.4. This row
        ' shows the reader the figure those stresses are divided by.
        Text_String = "Lambda=((C1kol*BetaF+lo)/(BetaT*lo)+(C1kol^3*BetaV)/(BetaU*lo*S^2))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_Lambda, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Each condition in 14.4 prints as two lines: a heading at (2, 4) ending in a colon, then
        ' a row of formula, separator and value.
        Text_String = "14.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Longitudinal hub stress"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeLongitudinal") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "FlangeLongitudinal"), String)
        End If
        ' The unit is appended after translation, so translated text must leave out "[MPa]" or it
        ' will appear twice.
        Text_String = Text_String & " [MPa]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Assembly condition"
        ' Condition headings come from the shared "PrintGlobalString" section, not from this
        ' page's keys. Editing them affects every page that uses them.
        If LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition"), String)
        End If
        ' The colon is added after translation, so translations should not end with one.
        Text_String = Text_String & ":"
        ' With no translation this prints "Assembly condition:". With a translated heading "X", it
        ' prints "X:".
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' As with the 14.2 condition rows, the text under "SigmaHassembly" replaces the formula
        ' along with the label, so a translator must keep the formula in it.
        Text_String = "SigmaHassembly=FI*MAassembly/(Lambda*g1^2)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "SigmaHassembly") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "SigmaHassembly"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Assembly stress comes from VARIABLE_SigmaH, while test and design use the
        ' FLANGE_SigmaH_Test and FLANGE_SigmaH_TS fields.
        Text_String = Format(Print_Form.VARIABLE_SigmaH, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The heading comes from the "TestCondition" key in PrintGlobalString and gets the same
        ' trailing colon as the assembly heading.
        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "TestCondition"), String)
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This formula line has no lookup, so it prints in English in every language.
        Text_String = "SigmaHtest=FI*MAtest/(Lambda*g1^2)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_SigmaH_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition"), String)
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This design formula is looked up under "SigmaHdesign". Of the three SigmaH rows, the
        ' assembly and design rows can be translated and the test row cannot.
        Text_String = "SigmaHdesign=FI*MAdesign/(Lambda*g1^2)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "SigmaHdesign") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_10", "SigmaHdesign"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Design stress is the _TS field, matching the design moment printed in 14.2.
        Text_String = Format(Print_Form.FLANGE_SigmaH_TS, Print_Form.Accuracy_02)
        ' Section 14 ends with this value row. Unlike the top heading, no PrintLine_STD call
        ' closes it.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
    End Sub

End Module
