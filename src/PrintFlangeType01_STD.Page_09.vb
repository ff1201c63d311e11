' Prints one page of the flange calculation report: the intermediate quantities C23 to C37, then
' E1 to E6, each as a formula line followed by its numeric result. The single routine receives the
' PrintPageEventArgs of the current page and passes it on to every PrintText_STD call. Each row
' uses the same three calls: the literal formula text, the separator from
' Print_STD_SetUp.SeparatorChar, and the value read from the matching Print_Form.VARIABLE_ field.
' Nothing is calculated here. The formula strings are fixed display text, and the results must
' already be stored in Print_Form before the page prints, so editing a formula string changes only
' what is shown, not the number beside it. The shared Text_String is overwritten before each call
' and carries nothing from one row to the next.
Partial Module PrintFlangeType01_STD

    ''' <summary>
    ''' Takes the event args of the page being printed and returns nothing; it never sets
    ''' e.HasMorePages, so moving to the next page is left to whoever raised the print event.
    ''' </summary>
    Public Sub PrintFlangeType01_Page_09(e As System.Drawing.Printing.PrintPageEventArgs)

        '---------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' C23, C24 and C25 share one shape: a six-term difference of triple products divided by
        ' C16. From row to row only the C9/C10/C11, C13/C14/C15 and C4/C5/C6 terms change.
        Text_String = "C23=(C1*C7*C13+C2*C9*C3+C4*C8*C2-(C3*C7*C4+C8*C9*C1+C2^2*C13))/C16"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with SpecialChar.Font_Normal_11, while the formula and value use
        ' Print_STD_SetUp.Font_Normal_11. Every row keeps this split, so changing one of the two
        ' fonts affects only its own calls.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Format applies the format string held in Print_Form.Accuracy_02. Every value on this
        ' page uses that same setting, so changing it changes the shown precision of all rows at
        ' once.
        Text_String = Format(Print_Form.VARIABLE_C23, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C24=(C1*C7*C14+C2*C10*C3+C5*C8*C2-(C3*C7*C5+C8*C10*C1+C2^2*C14))/C16"
        ' This formula call passes 4 as its second argument, as does the C25 row, where the other
        ' formula rows pass 2. Layout values are given per call, so changing one row leaves the
        ' rest as they are.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C24, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "C25=(C1*C7*C15+C2*C11*C3+C6*C8*C2-(C3*C7*C6+C8*C11*C1+C2^2*C15))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C25, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C26, C29 and C30 are minus the 1/4, 1/2 and 3/4 powers of C/4, so they read as -x, -x²,
        ' -x³ for the same x. For example, with C = 64, C/4 is 16 and the three formulas give -2,
        ' -4 and -8.
        Text_String = "C26=-(C/4)^(1/4)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C26, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C27 and C28 mirror each other. C27 combines C20, C17 and the constant 5/12, C28 combines
        ' C22, C19 and 1/12, and both add that same C17 or C19 multiplied by C26.
        Text_String = "C27=C20-C17-5/12+C17*C26"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C27, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C28=C22-C19-1/12+C19*C26"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C28, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C29=-(C/4)^(1/2)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C29, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C30=-(C/4)^(3/4)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C30, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C31 and C32 both subtract a multiple of C30, with C17 and C19 in the same roles as in
        ' C27 and C28. For example, with A = 2, C17 = 1 and C30 = -8, the text gives 3*2/2 -
        ' 1*(-8) = 11.
        Text_String = "C31=(3*A)/2-C17*C30"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C31, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "C32=1/2-C19*C30"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C32, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' C33 is the divisor printed in both C36 and C37. The values shown for those two rows are
        ' therefore only meaningful when the stored C33 is non-zero.
        Text_String = "C33=(C26*C32)/2+C28*C31*C29-((C30*C28)/2+C32*C27*C29)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C33, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' C34 and C35 bring in C18, paired with C21 and C26 in C34 and with C30 in C35. Both feed
        ' the numerators of C36 and C37 just below.
        Text_String = "C34=1/12+C18-C21-C18*C26"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C34, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "C35=C18*C30"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C35, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C36 and C37 each divide by C33 and are the two coefficients reused by all three E1 to E3
        ' rows.
        Text_String = "C36=(C28*C35*C29-C32*C34*C29)/C33"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C36, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The C37 numerator has the same layout as C33, with C35 and C34 in place of C32 and C28.
        Text_String = "C37=((C26*C35)/2+C34*C31*C29-(C30*C34)/2-C35*C27*C29)/C33"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C37, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------------------------------------------------------------------------------------------------


        Text_String = "E1=C17*C36+C18+C19*C37"
        ' E1, E2 and E3 each take one triple of C values (C17 to C19, C20 to C22, C23 to C25) and
        ' combine them as first*C36 + second + third*C37.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_E1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "E2=C20*C36+C21+C22*C37"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_E2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "E3=C23*C36+C24+C25*C37"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_E3, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' E4 weights E3, E2 and E1 by 2, 15 and 10 over 10, and subtracts that from a term built
        ' only from C36 and C37.
        Text_String = "E4=(3+C37+3*C36)/12-(2*E3+15*E2+10*E1)/10"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_E4, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' E5 weights E1, E2 and E3 by factors that depend only on A. For example, with A = 0 the
        ' weights are 3/6 = 0.5, 21/84 = 0.25 and 3/210 = 1/70.
        Text_String = "E5=E1*((3+A)/6)+E2*((21+11*A)/84)+E3*((3+2*A)/210)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_E5, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' E6 is the last row on the page. It starts from E5 and subtracts terms in C36, A, C and
        ' C37; the C-dependent parts divide by C, so they are only meaningful for non-zero C.
        Text_String = "E6=E5-C36*(7/120+A/36+3*A/C)-1/40-A/72-C37(1/60+A/120+1/C)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_E6, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


    End Sub
End Module
