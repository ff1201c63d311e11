' Draws one printed page that lists the intermediate results C23 through C37 and then E1 through
' E6. Each result gets a row made of the formula as fixed text, a separator character and the
' stored value. Nothing here computes: each number is read from a Print_Form VARIABLE_ field and
' formatted with the shared Print_Form.Accuracy_02 pattern, so those fields must already hold
' their results when the page prints. The rows follow the order in which the formulas depend on
' one another, so every input this page lists appears above the results that use it.
Partial Module PrintFlangeType11_STD

    ''' <summary>
    ''' The e argument is handed unchanged to every PrintText_STD call, so all rows land on the page
    ''' this print event is producing. The method does not touch e.HasMorePages and keeps no state
    ''' except the shared Text_String, which each row overwrites before drawing.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_09(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty-text call opens the page ahead of the first formula row, and its leading
        ' arguments (0, 0, 5) differ from every later call.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each row is three calls in fixed order: formula text, separator, value. Their first
        ' arguments are 1, 3 and 4 in every row, so a new row must repeat all three calls with the
        ' same leading arguments.
        Text_String = "C23=(C1*C7*C13+C2*C9*C3+C4*C8*C2-(C3*C7*C4+C8*C9*C1+C2^2*C13))/C16"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The separator uses SpecialChar's font rather than Print_STD_SetUp's, unlike the formula
        ' and value, and this call is identical in every row.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Format applies the pattern held in Accuracy_02 to the stored value. Because every value
        ' on this page uses that same pattern, changing it reformats all of them at once.
        Text_String = Format(Print_Form.VARIABLE_C23, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Unlike most formula rows, this one and C25's pass 4 rather than 2 as the second
        ' argument. C23's row and every row from C26 on use 2.
        Text_String = "C24=(C1*C7*C14+C2*C10*C3+C5*C8*C2-(C3*C7*C5+C8*C10*C1+C2^2*C14))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C24, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C23, C24 and C25 share the divisor C16 and differ only in which of C13/C14/C15,
        ' C9/C10/C11 and C4/C5/C6 appear. E3 below combines all three.
        Text_String = "C25=(C1*C7*C15+C2*C11*C3+C6*C8*C2-(C3*C7*C6+C8*C11*C1+C2^2*C15))/C16"
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C25, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C26, C29 and C30 show the quarter, half and three-quarter powers of C/4, each negated.
        ' For example, with C=4, C/4 is 1 and all three read -1.
        Text_String = "C26=-(C/4)^(1/4)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C26, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C27 feeds C33 and C37, and C28 feeds C33 and C36, which is why both are listed here
        ' ahead of those rows.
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

        ' C29 appears as a factor in C33, C36 and C37 but in none of the rows before them.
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

        ' C31 is the first row to use C30 and also brings in A. Worked case: with A=2, C17=4 and
        ' C30=0.5, the text gives 3 minus 2, which is 1.
        Text_String = "C31=(3*A)/2-C17*C30"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C31, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Worked case for C32: with C19=2 and C30=0.25, the text gives 0.5 minus 0.5, which is 0.
        Text_String = "C32=1/2-C19*C30"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C32, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C33 is the divisor in both C36 and C37, so it is listed before them. The page only shows
        ' its value and performs no check on it.
        Text_String = "C33=(C26*C32)/2+C28*C31*C29-((C30*C28)/2+C32*C27*C29)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C33, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C34 and C35 both start from C18 and are the last inputs that C36 and C37 need.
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

        Text_String = "C36=(C28*C35*C29-C32*C34*C29)/C33"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C36, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C37, like C36, is divided by C33. Both are then used in each of E1, E2 and E3, and again
        ' in E4 and E6.
        Text_String = "C37=((C26*C35)/2+C34*C31*C29-(C30*C34)/2-C35*C27*C29)/C33"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_C37, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' E1, E2 and E3 share one shape, X*C36 + Y + Z*C37, taking X, Y and Z from C17–C19,
        ' C20–C22 and C23–C25 in turn.
        Text_String = "E1=C17*C36+C18+C19*C37"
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

        ' E4 weights E1, E2 and E3 by 10, 15 and 2 over 10. Worked case: with C36=C37=0 and
        ' E1=E2=E3=1, it gives 3/12 minus 27/10, that is 0.25 minus 2.7, or -2.45.
        Text_String = "E4=(3+C37+3*C36)/12-(2*E3+15*E2+10*E1)/10"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_E4, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' E5's weights depend on A. With A=0 they are 3/6, 21/84 and 3/210, that is 0.5, 0.25 and
        ' about 0.0143.
        Text_String = "E5=E1*((3+A)/6)+E2*((21+11*A)/84)+E3*((3+2*A)/210)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.VARIABLE_E5, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' E6 is the last row and the only one on this page that builds on E5. It also divides by C
        ' in two places, in 3*A/C and in 1/C.
        Text_String = "E6=E5-C36*(7/120+A/36+3*A/C)-1/40-A/72-C37(1/60+A/120+1/C)"
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The number printed comes from VARIABLE_E6, not from evaluating the text above, so
        ' editing any formula string on this page leaves its value unchanged. The strings and
        ' whatever fills the VARIABLE_ fields must be kept in step by hand.
        Text_String = Format(Print_Form.VARIABLE_E6, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
