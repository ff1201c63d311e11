' Draws section 14 of a flange type 11 report on one printed page: the flange stress heading, the
' CF, K and Beta factors, the flange moments, the integral-method factors and the longitudinal hub
' stress for the assembly, test and design conditions. Each row of text goes through PrintText_STD
' with the page's PrintPageEventArgs. Captions are looked up through LanguagePrint_Get_Word, and
' the English literal is kept when the lookup returns an empty string. Every number comes from a
' Print_Form field and is formatted with Print_Form.Accuracy_02. All text passes through the
' shared Text_String variable, so it is overwritten on each step.
Imports System.Drawing
Imports System.Drawing.Printing

Partial Module PrintFlangeType11_STD

#Region "Flange Type 11"


    ''' <summary>
    ''' Keeps no position or counter of its own, so the layout follows only the order of the calls
    ''' below. To add a row, insert its calls at the matching point in the sequence. The only
    ''' parameter is the print event, which is passed through to every PrintText_STD and
    ''' PrintLine_STD call.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_10(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each subsection number is printed with the first pair 1, 1 and is followed by its
        ' caption at 2, 4.
        Text_String = "14."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange stresses"
        ' The translated word is fetched twice, once for the test and once for the value. If the
        ' lookup returns "", the English default set on the line above stays in place.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeStress") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeStress")

        ' The flange name goes in front of the caption only after translation, so the name is
        ' never looked up or replaced by the language table.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Rule printed under the section 14 heading, before the first subsection.
        PrintLine_STD(0, 0, e)

        Text_String = "14.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange stresses calculation"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeStressCal") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeStressCal")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Each result row follows the same pattern: a formula string at 2, 2, the separator at 3,
        ' 3 in the SpecialChar font, then the formatted value at 4, 4. The decimal commas inside
        ' these formula literals are only displayed text and are never parsed.
        Text_String = "CF=MAX(SQRT(DeltaB/(2*db+6*C2/(m+0,5)));1)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Reads the separator from Print_STD_SetUp at print time, so changing that setting changes
        ' every row on this page.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The Format call with Accuracy_02 decides how many decimals appear for every value on the
        ' page, so the shown values are rounded text and not the stored figures.
        Text_String = Format(Print_Form.VARIABLE_CF, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "K=D/Aw"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_K, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The BetaT, BetaU and BetaY rows print only precomputed fields. Nothing here evaluates
        ' the formula text, so the printed formula and the printed value can differ if either one
        ' is edited alone.
        Text_String = "BetaT=(K^2*(1+8,55246*log(K))-1)/((1,0472+1,9448*K^2)*(K-1))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_BetaT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "BetaU=(K^2*(1+8,55246*log(K))-1)/(1,36136*(K^2-1)*(K-1))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_BetaU, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "BetaY=(0,66845+5,7169*K^2*log(K)/(K^2-1))/(K-1)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_BetaY, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "14.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Flange stresses shall be determined from the moment M exerted on the flange per unit of length"
        ' Translation keys are pairs of a page name and a word; the page name
        ' "PrintFlangeType11_Page_10" must match the language table for these captions to be
        ' replaced.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeM") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeM")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Here the formula is part of a translatable caption, so a translation replaces the whole
        ' line, formula included.
        Text_String = "Assembly condition: MAassembly=MA*CF/Aw"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeMAassembly") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeMAassembly")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The assembly moment comes from VARIABLE_MFlangeA, while the test and design moments
        ' below come from FLANGE_ fields, so the assembly row and the other two rows read
        ' different groups of fields.
        Text_String = Format(Print_Form.VARIABLE_MFlangeA, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition: MAtest=MOPtest*CF/Aw"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeMAtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeMAtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The test moment is read from FLANGE_MFlange_Test.
        Text_String = Format(Print_Form.FLANGE_MFlange_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition: MAdesign=MOPdesign*CF/Aw"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeMAdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeMAdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_MFlange_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "14.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Integral method"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeIntegralMethod") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeIntegralMethod")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The integral-method block prints BetaF, BetaV, FI and Lambda, the factors that the hub
        ' stress formulas below refer to.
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

        Text_String = "FI=C36/(1+A)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_Fi, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Lambda is the last factor printed before the hub stress block, and its value comes from
        ' VARIABLE_Lambda.
        Text_String = "Lambda=((C2*BetaF+lo)/(BetaT*lo)+(C2^3*BetaV)/(BetaU*lo*S^2))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_Lambda, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "14.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Longitudinal hub stress"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeLongitudinal") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "FlangeLongitudinal")
        ' The unit is added after translation, so a translated caption should not include "[MPa]"
        ' or it would appear twice.
        Text_String = Text_String + " [MPa]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Assembly condition"
        ' Condition labels use the shared "PrintGlobalString" page key instead of this page's key,
        ' and the colon is added after translation.
        If LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "AssemblyCondition")
        Text_String = Text_String + ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The assembly stress formula can be replaced by a translation through the key
        ' "SigmaHassembly".
        Text_String = "SigmaHassembly=FI*MAassembly/(Lambda*g1^2)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "SigmaHassembly") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "SigmaHassembly")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_SigmaH, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        Text_String = Text_String + ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The test formula is printed as the literal here, with no language lookup.
        Text_String = "SigmaHtest=FI*MAtest/(Lambda*g1^2)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.FLANGE_SigmaH_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        Text_String = Text_String + ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "SigmaHdesign=FI*MAdesign/(Lambda*g1^2)"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "SigmaHdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_10", "SigmaHdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Last row on the page; the design hub stress is read from FLANGE_SigmaH_TS. The method
        ' ends without any closing spacer or rule.
        Text_String = Format(Print_Form.FLANGE_SigmaH_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub


#End Region

End Module
