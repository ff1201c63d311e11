' Draws one page of a flange report onto the page supplied by a PrintPageEventArgs, listing the
' coefficients used in the flange stress calculation. The single Sub writes a numbered section
' heading and a rule. It then prints one row per coefficient, each made of three PrintText_STD
' calls: the formula as plain text, a separator character in the special-character font, and the
' matching Print_Form value formatted with Accuracy_02. No number is computed here; every printed
' value is read from a Print_Form field. Text_String acts as a shared scratch buffer that each
' cell overwrites just before the call that draws it.
Partial Module PrintFlangeType11_STD

#Region "Print"
    ''' <summary>
    ''' Every draw call passes e on, so all output lands on the single page this event describes.
    ''' Rows run from A to C22 because each later formula refers to symbols printed above it.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_08(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

#Region " 13. "
        ' The section number and the title are drawn by separate calls with different leading
        ' arguments (1, 1 and 2, 4), so they can be moved independently.
        Text_String = "13."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Coefficients for flange stresses calculations"
        ' The lookup is called twice: once to test it and once to use it. An empty result keeps
        ' the English default, so a missing translation key still prints a heading instead of a
        ' blank.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_08", "FlangeCoefficients") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_08", "FlangeCoefficients")
        ' The flange name goes in front of the translated title. For example, a name "X" gives "X
        ' - Coefficients for flange stresses calculations".
        Text_String = Print_Form.FLANGE_Name + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
#End Region

        ' A rule separates the heading from the coefficient rows.
        PrintLine_STD(0, 0, e)

        ' Every row follows the same three-call pattern: formula text at (1, 2), separator at (3,
        ' 3) and value at (4, 4). Adding a coefficient means copying all three calls and setting
        ' Text_String before each one. As a worked example, g1 = 20 and S = 10 give A = 20/10 - 1
        ' = 1.
        Text_String = "A=(g1/S)-1"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only the separator cell uses SpecialChar.Font_Normal_11. The formula and value cells use
        ' the Print_STD_SetUp font.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The printed number is read from Print_Form.VARIABLE_A, not evaluated from the label
        ' above it. Editing a formula string changes only the text on the page, so label and field
        ' must be kept in step by hand.
        Text_String = Format(Print_Form.VARIABLE_A, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' lo depends on S, the same quantity used in A, and feeds into C on the next row.
        Text_String = "lo=SQRT(Aw*S)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_lo, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C combines v, h and lo from the previous row. From C4 through C15, every formula adds or
        ' subtracts a term divided by C.
        Text_String = "C=48*(1-v^2)*(h/lo)^4"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' With A = 1, C1 = 1/3 + 1/12, which is about 0.4167.
        Text_String = "C1=1/3+A/12"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' With A = 1, C2 = 5/42 + 18/336, roughly 0.1190 + 0.0536 = 0.1726.
        Text_String = "C2=5/42+(17+A)/336"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' With A = 1, C3 = 1/210 + 1/360, about 0.00476 + 0.00278 = 0.00754. C1, C2 and C3 appear
        ' again in the C16 determinant.
        Text_String = "C3=1/210+A/360"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C3, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C4 starts the group that also involves C, so its value shifts with lo and h as well as
        ' A. With A = 1, the last term is 4/C.
        Text_String = "C4=11/360+(59*A)/5040+(1+3*A)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C4, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C5=1/90+(5*A)/1008+((1+A)^3)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C5, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C6 is the simplest of this group. Its C term is just 1/C, with no dependence on A.
        Text_String = "C6=1/120+(17*A)/5040+1/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C6, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C7=215/2772+(51*A)/1232+((120+225*A+150*A^2+35*A^3)/14)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C7, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C8=31/6930+(128*A)/45045+((66+165*A+132*A^2+35*A^3)/77)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C8, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C9=533/30240+(653*A)/73920+((42+198*A+117*A^2+25*A^3)/84)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C9, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C10 and C14 are the only rows in this group that subtract their C term rather than add
        ' it. The minus sign is part of the label and has to match the sign used for the
        ' Print_Form value.
        Text_String = "C10=29/3780+(3*A)/704-((42+198*A+243*A^2+91*A^3)/84)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C10, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C11=31/6048+(1763*A)/665280+((42+72*A+45*A^2+10*A^3)/84)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C11, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C12=1/2925+(71*A)/300300+((88+198*A+156*A^2+42*A^3)/385)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C12, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C13, C14 and C15 share the denominator form (…)/70 or (…)/210 on their C term. They
        ' appear as right-hand entries in C17 through C22.
        Text_String = "C13=761/831600+(937*A)/1663200+((2+12*A+11*A^2+3*A^3)/70)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C13, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C14=197/415800+(103*A)/332640-((2+12*A+17*A^2+7*A^3)/70)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C14, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "C15=233/831600+(97*A)/554400+((6+18*A+15*A^2+4*A^3)/210)/C"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C15, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C16 is the Sarrus expansion of the determinant of the symmetric 3x3 matrix with rows
        ' (C1, C2, C3), (C2, C7, C8) and (C3, C8, C12). C17 through C22 all divide by it.
        Text_String = "C16=C1*C7*C12+C2*C8*C3+C3*C8*C2-(C3^2*C7+C8^2*C1+C2^2*C12)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C16, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' From this row on, the formula cell is called with 1, 4 instead of 1, 2, while the
        ' separator and value calls keep (3, 3) and (4, 4). C17 is the same determinant with its
        ' first column replaced by (C4, C9, C13), divided by C16. This is Cramer's rule for the
        ' first unknown of that system.
        Text_String = "C17=(C4*C7*C12+C2*C8*C13+C3*C8*C9-(C13*C7*C3+C8^2*C4+C12*C2*C9))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C17, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C18 repeats the C17 construction with the right-hand column (C5, C10, C14) in place of
        ' (C4, C9, C13).
        Text_String = "C18=(C5*C7*C12+C2*C8*C14+C3*C8*C10-(C14*C7*C3+C8^2*C5+C12*C2*C10))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C18, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C19 repeats it again with (C6, C11, C15), so C17 to C19 give the first unknown for three
        ' right-hand sides that share the C16 matrix.
        Text_String = "C19=(C6*C7*C12+C2*C8*C15+C3*C8*C11-(C15*C7*C3+C8^2*C6+C12*C2*C11))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C19, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C20 replaces the second column of the C16 matrix with (C4, C9, C13). It is therefore the
        ' second unknown for the same right-hand side as C17.
        Text_String = "C20=(C1*C9*C12+C4*C8*C3+C3*C13*C2-(C3^2*C9+C13*C8*C1+C12*C4*C2))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C20, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C21 pairs with C18, using (C5, C10, C14) in the second column.
        Text_String = "C21=(C1*C10*C12+C5*C8*C3+C3*C14*C2-(C3^2*C10+C14*C8*C1+C12*C5*C2))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C21, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C22 pairs with C19, using (C6, C11, C15) in the second column. It is the last row on
        ' this page.
        Text_String = "C22=(C1*C11*C12+C6*C8*C3+C3*C15*C2-(C3^2*C11+C15*C8*C1+C12*C6*C2))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C22, Print_Form.Accuracy_02)

        ' The final value call closes the C22 row. Nothing is drawn after it, and the Sub returns
        ' without touching e beyond the draw calls.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
#End Region

End Module
