' Draws page eight of the type-01 flange report: a numbered heading that names the flange, then a
' table of the coefficients used in its stress calculations. Each table row pairs a fixed formula
' label with the value already stored in the matching Print_Form.VARIABLE_ field. The label and
' value are joined by Print_STD_SetUp.SeparatorChar, and the value is formatted with
' Print_Form.Accuracy_02. Nothing is calculated here: all output goes through PrintText_STD and
' PrintLine_STD with the page's PrintPageEventArgs, and the module-level Text_String is
' overwritten before each drawing call. The rows run A, lo, C, then C1 to C22, so each formula is
' printed below the coefficients it refers to.
Partial Module PrintFlangeType01_STD

    ''' <summary>
    ''' Receives the PrintPageEventArgs of the page being printed and passes it unchanged to every
    ''' drawing call. The only variable it writes is Text_String, which holds just the text of the
    ''' call that follows.
    ''' </summary>
    Sub PrintFlangeType01_Page_08(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '######################################################
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)    ' BLANK LINE
        '######################################################

        '######################################################
        Text_String = "13."
        ' The section number is drawn as its own item ahead of the title, so it stays "13."
        ' whatever language the title is shown in; renumbering the report means editing this
        ' literal.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English title is the default and survives only when the language lookup below
        ' returns an empty string.
        Text_String = "Coefficients for flange stresses calculations"
        ' If other language, overwrite with the foreign language text
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_08", "FlangeCoefficients") <> "" Then
            ' The lookup is repeated here instead of being stored, so both calls must use the same
            ' pair of keys; otherwise the nonempty test and the text it copies would come from
            ' different entries.
            Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_08", "FlangeCoefficients")
        End If
        ' The flange name goes in front of the possibly translated title, for example "Flange 1 -
        ' Coefficients for flange stresses calculations" when the name is "Flange 1" and no
        ' translation exists.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        ' Bold like the section number. The second argument here is 4, where the short formula
        ' rows use 2; the long formulas C17 to C22 also use 4.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '######################################################

        PrintLine_STD(0, 0, e)

        '############################
        ' A=(g1/S)-1
        Text_String = "A=(g1/S)-1"
        ' Formula labels are fixed strings and are never translated. Worked example: g1 = 15 and S
        ' = 10 give A = 15/10 - 1 = 0.5, and A then feeds C1 to C15.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Every row takes its separator from Print_STD_SetUp, so the whole report uses the same
        ' character between label and value.
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with SpecialChar's font, while the label and value use
        ' Print_STD_SetUp's font; every row in this table follows that split.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Format applies the shared Accuracy_02 pattern, so every coefficient on this page shows
        ' with the same precision; changing that pattern changes all rows together.
        Text_String = Format(Print_Form.VARIABLE_A, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' lo=SQRT(Aw*S)
        Text_String = "lo=SQRT(Aw*S)"
        ' lo is the square root of Aw times S. For example, Aw = 40 and S = 10 give lo = 20, which
        ' becomes the denominator of h/lo in the next row.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only the stored value is printed. The label next to it is not evaluated, so label and
        ' value stay consistent only while both follow the same formula.
        Text_String = Format(Print_Form.VARIABLE_lo, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C=48*(1-v^2)*(h/lo)^4
        Text_String = "C=48*(1-v^2)*(h/lo)^4"
        ' C grows with the fourth power of h/lo. With v = 0.3 and h/lo = 0.5, C = 48 × 0.91 ×
        ' 0.0625 = 2.73. C4 to C15 divide their last term by C, so a small C makes those
        ' coefficients large.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C1=1/3+A/12
        Text_String = "C1=1/3+A/12"
        ' C1, C2 and C3 depend on A alone. With A = 0.5, C1 = 0.3333 + 0.0417 = 0.375.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C2=5/42+(17+A)/336
        Text_String = "C2=5/42+(17+A)/336"
        ' Same example: C2 = 5/42 + 17.5/336 = 0.11905 + 0.05208 = 0.17113.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C3=1/210+A/360
        Text_String = "C3=1/210+A/360"
        ' Same example: C3 = 1/210 + 0.5/360 = 0.00476 + 0.00139 = 0.00615, much smaller than C1
        ' and C2.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C3, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        'C4=11/360+(59*A)/5040+(1+3*A)/C
        Text_String = "C4=11/360+(59*A)/5040+(1+3*A)/C"
        ' From C4 onward each coefficient adds a term divided by C. With A = 0.5 and C = 2.73: C4
        ' = 0.03056 + 0.00585 + 2.5/2.73 = 0.95216, so the C term dominates.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C4, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C5=1/90+(5*A)/1008+((1+A)^3)/C
        Text_String = "C5=1/90+(5*A)/1008+((1+A)^3)/C"
        ' Same example: (1 + A)^3 = 3.375, so C5 = 0.01111 + 0.00248 + 3.375/2.73 = 1.24985.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C5, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C6=1/120+(17*A)/5040+1/C
        Text_String = "C6=1/120+(17*A)/5040+1/C"
        ' Same example: C6 = 0.00833 + 0.00169 + 1/2.73 = 0.37632.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C6, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C7=215/2772+(51*A)/1232+((120+225*A+150*A^2+35*A^3)/14)/C
        Text_String = "C7=215/2772+(51*A)/1232+((120+225*A+150*A^2+35*A^3)/14)/C"
        ' C7 to C15 share one pattern: two constant-over-constant terms, then a cubic in A divided
        ' by a fixed number and by C. With A = 0.5 the cubic here is 274.375, and 274.375/14/2.73
        ' = 7.1788, giving C7 = 7.277.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C7, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C8=31/6930+(128*A)/45045+((66+165*A+132*A^2+35*A^3)/77)/C
        Text_String = "C8=31/6930+(128*A)/45045+((66+165*A+132*A^2+35*A^3)/77)/C"
        ' Same pattern as C7, with its own cubic and divisor 77. C7, C8 and C12 are the entries of
        ' the matrix whose determinant C16 prints.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C8, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C9=533/30240+(653*A)/73920+((42+198*A+117*A^2+25*A^3)/84)/C
        Text_String = "C9=533/30240+(653*A)/73920+((42+198*A+117*A^2+25*A^3)/84)/C"
        ' C9 adds its C term, while C10 below subtracts one built from the same leading
        ' coefficients 42 and 198.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C9, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C10=29/3780+(3*A)/704-((42+198*A+243*A^2+91*A^3)/84)/C
        Text_String = "C10=29/3780+(3*A)/704-((42+198*A+243*A^2+91*A^3)/84)/C"
        ' The minus before the C term lets C10 go negative. With A = 0.5 and C = 2.73: 0.00767 +
        ' 0.00213 - 213.125/84/2.73 = -0.9196, which Format prints with its sign.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C10, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C11=31/6048+(1763*A)/665280+((42+72*A+45*A^2+10*A^3)/84)/C
        Text_String = "C11=31/6048+(1763*A)/665280+((42+72*A+45*A^2+10*A^3)/84)/C"
        ' C11 belongs to the third right-hand column of the system solved for C17 to C22, together
        ' with C6 and C15.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C11, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C12=1/2925+(71*A)/300300+((88+198*A+156*A^2+42*A^3)/385)/C
        Text_String = "C12=1/2925+(71*A)/300300+((88+198*A+156*A^2+42*A^3)/385)/C"
        ' C12 is the last diagonal entry of the matrix used for C16.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C12, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C13=761/831600+(937*A)/1663200+((2+12*A+11*A^2+3*A^3)/70)/C
        Text_String = "C13=761/831600+(937*A)/1663200+((2+12*A+11*A^2+3*A^3)/70)/C"
        ' C13 is the third entry of the right-hand column (C4, C9, C13) that C17 and C20 use.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C13, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C14=197/415800+(103*A)/332640-((2+12*A+17*A^2+7*A^3)/70)/C
        Text_String = "C14=197/415800+(103*A)/332640-((2+12*A+17*A^2+7*A^3)/70)/C"
        ' Like C10, C14 subtracts its C term. With A = 0.5 and C = 2.73: 0.00047 + 0.00015 -
        ' 13.125/70/2.73 = -0.0681.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C14, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C15=233/831600+(97*A)/554400+((6+18*A+15*A^2+4*A^3)/210)/C
        Text_String = "C15=233/831600+(97*A)/554400+((6+18*A+15*A^2+4*A^3)/210)/C"
        ' C15 closes the third right-hand column (C6, C11, C15) that C19 and C22 use.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C15, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C16=C1*C7*C12+C2*C8*C3+C3*C8*C2-(C3^2*C7+C8^2*C1+C2^2*C12)
        Text_String = "C16=C1*C7*C12+C2*C8*C3+C3*C8*C2-(C3^2*C7+C8^2*C1+C2^2*C12)"
        ' The expression is the determinant of the symmetric matrix with rows (C1, C2, C3), (C2,
        ' C7, C8) and (C3, C8, C12). Its two middle terms are the same product, giving 2·C2·C3·C8,
        ' and C16 is the shared divisor of C17 to C22.
        PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C16, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C17=(C4*C7*C12+C2*C8*C13+C3*C8*C9-(C13*C7*C3+C8^2*C4+C12*C2*C9))/C16
        Text_String = "C17=(C4*C7*C12+C2*C8*C13+C3*C8*C9-(C13*C7*C3+C8^2*C4+C12*C2*C9))/C16"
        ' Cramer's rule: the first column of the C16 matrix is replaced by (C4, C9, C13). The long
        ' label uses 4 as its second argument, like the title row, instead of the 2 used by
        ' shorter labels.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C17, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C18=(C5*C7*C12+C2*C8*C14+C3*C8*C10-(C14*C7*C3+C8^2*C5+C12*C2*C10))/C16
        Text_String = "C18=(C5*C7*C12+C2*C8*C14+C3*C8*C10-(C14*C7*C3+C8^2*C5+C12*C2*C10))/C16"
        ' The same first-unknown determinant as C17, with the right-hand column (C5, C10, C14).
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C18, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C19=(C6*C7*C12+C2*C8*C15+C3*C8*C11-(C15*C7*C3+C8^2*C6+C12*C2*C11))/C16
        Text_String = "C19=(C6*C7*C12+C2*C8*C15+C3*C8*C11-(C15*C7*C3+C8^2*C6+C12*C2*C11))/C16"
        ' The same again, with the right-hand column (C6, C11, C15).
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C19, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C20=(C1*C9*C12+C4*C8*C3+C3*C13*C2-(C3^2*C9+C13*C8*C1+C12*C4*C2))/C16
        Text_String = "C20=(C1*C9*C12+C4*C8*C3+C3*C13*C2-(C3^2*C9+C13*C8*C1+C12*C4*C2))/C16"
        ' C20 to C22 replace the second column of the C16 matrix instead. Here it becomes (C4, C9,
        ' C13), so C17 and C20 solve the same system.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C21=(C1*C10*C12+C5*C8*C3+C3*C14*C2-(C3^2*C10+C14*C8*C1+C12*C5*C2))/C16
        Text_String = "C21=(C1*C10*C12+C5*C8*C3+C3*C14*C2-(C3^2*C10+C14*C8*C1+C12*C5*C2))/C16"
        ' Second unknown for the right-hand column (C5, C10, C14), which pairs with C18.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C21, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

        '############################
        ' C22=(C1*C11*C12+C6*C8*C3+C3*C15*C2-(C3^2*C11+C15*C8*C1+C12*C6*C2))/C16
        Text_String = "C22=(C1*C11*C12+C6*C8*C3+C3*C15*C2-(C3^2*C11+C15*C8*C1+C12*C6*C2))/C16"
        ' The last row of the page pairs with C19 through the right-hand column (C6, C11, C15); a
        ' new row added after it is printed below it, since rows appear in call order.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_C22, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '############################

    End Sub

End Module
