' Renders one page of a flange calculation report onto the print page carried by
' PrintPageEventArgs: load condition 5 is checked for the test and design states, then the bolt
' tightening section shows friction coefficient, proof load coefficient, initial stress, preload
' and tightening torque. Every number comes from fields on Print_Form and is formatted with
' Print_Form.Accuracy_02. Captions come from LanguagePrint_Get_Word, with the English text kept as
' a fallback. The module-level Text_String is reused for every printed item, so each block must
' assign it right before the PrintText_STD call that prints it.
Partial Module PrintFlangeType01_STD

    ''' <summary>
    ''' Lays out each item with a fixed argument pattern: section numbers use (1,1), captions and
    ''' formulas (2,4), value lines (2,2), the separator (3,3) in the SpecialChar font, and results
    ''' (4,4). All drawing goes through e, so the caller must pass the event args of the page being
    ''' printed.
    ''' </summary>
    Sub PrintFlangeType01_Page_13(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '15.6 Flange load condition 5
        '----------------------------------------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "15.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Condition" 'Language
        ' A translation replaces the English default only when the lookup returns a non-empty
        ' string; the lookup runs twice, once to test and once to use. The condition number " 5"
        ' is appended afterwards, so the translation supplies only the word.
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition05") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "Condition05"), String)
        Text_String = Text_String & " 5"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula text is fixed and never translated; it uses a comma as the decimal mark.
        Text_String = "0,5*k*(SigmaH+SigmaT)" & "<=f"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '----------------------------------------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition" 'Language
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "TestCondition"), String)
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "0,5*k*(SigmaHtest+SigmaTtest)" & "<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The left side is computed here from kk and the two test stresses rather than read from a
        ' stored field. For example, kk=1, SigmaH_Test=100 and SigmaTeta_Test=80 give
        ' 0.5*1*180=90, and with fTEST=120 the line reads "90<=120" in the Accuracy_02 format.
        ' Trim removes any padding the format adds.
        Text_String = Trim(Format(0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaTeta_Test), Print_Form.Accuracy_02).ToString) & _
                      "<=" & _
                      Trim(Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The verdict recomputes the same expression on unrounded values, and equality counts as a
        ' pass. If the format rounds, both printed sides can look equal while the verdict reads
        ' NOT DONE. Keep this expression in step with the printed one above.
        If 0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaTeta_Test) <= Print_Form.FLANGE_fTEST Then
            Text_String = "DONE" 'language
            ' The keys CondAprove and CondNotAprove are spelled as the language lookup stores
            ' them, so a corrected spelling would no longer find the translation.
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "CondAprove"), String)
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove"), String)
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '----------------------------------------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition" 'Language
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition"), String)
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "0,5*k*(SigmaHdesign+SigmaTdesign)" & "<=fdesign"
        ' Unlike the test formula, the design formula text can be replaced by a translation from
        ' this page's own group instead of PrintGlobalString.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "FlangeCond05Design") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "FlangeCond05Design"), String)
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' This mirrors the test check but uses the _TS stresses and fTS as the limit.
        Text_String = Trim(Format(0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaTeta_TS), Print_Form.Accuracy_02).ToString) & _
                      "<=" & _
                      Trim(Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The comparison is repeated on unrounded values, exactly as in the test check, and must
        ' stay identical to the printed expression.
        If 0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaTeta_TS) <= Print_Form.FLANGE_fTS Then
            Text_String = "DONE" 'language
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "CondAprove"), String)
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove"), String)
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '16. Bolt tightening according to EN 1591-1 / VDI 2230
        '----------------------------------------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "16." 'Language
        ' Only section 16 prints its number and caption in the bold font; the subsections use the
        ' normal font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Bolt tightening according to" 'Language
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "BoltTightening") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "BoltTightening"), String)
        ' The standard references are appended after any translation, so they always print as
        ' given.
        Text_String = Text_String & " EN 1591-1 / VDI 2230"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This is the only PrintLine_STD call on the page, placed directly under the section 16
        ' heading.
        PrintLine_STD(0, 0, e)

        Text_String = "Mi is friction coefficient under nut or bolt head" 'Language
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "ScrewMiType") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "ScrewMiType"), String)
        ' The caption ends with the ScrewMiType text from Print_Form. The numeric coefficient
        ' ScrewMi prints separately in the result column.
        Text_String = Text_String & ": " & Print_Form.ScrewMiType

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ScrewMi, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Proof load coefficient V [%] of bolt connection" 'Language
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "ScrewVType") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "ScrewVType"), String)
        ' As with the friction line, the caption carries ScrewVType and the number ScrewV prints
        ' in the result column.
        Text_String = Text_String & ": " & Print_Form.ScrewVType

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ScrewV, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '16.1. Initial tensile stress
        '----------------------------------------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "16.1." 'Language
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Initial tensile stress" 'Language
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "SigmaM") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "SigmaM"), String)
        Text_String = Text_String & " SigmaM [MPa]"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Only the formula text is printed here. The value shown is ScrewSigmaM read from
        ' Print_Form, not calculated in this method, so the text and the stored result have to be
        ' kept consistent by hand.
        Text_String = "SigmaM=(V*Rp20)/(Sqrt(1+3*(3/2*db2/db*(Pt/(Pi*db2)+1,155*Mi))^2))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.ScrewSigmaM, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '16.2. Minimum assembly preload
        '----------------------------------------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "16.2." 'Language
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum assembly preload" 'Language
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "FB0nom") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "FB0nom"), String)
        Text_String = Text_String & " FB0nom [N]"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The value printed below is the stored ScrewFB0nom, not a product formed here. By the
        ' shown formula, SigmaM=400 MPa and As=200 mm² would give 80000 N.
        Text_String = "FB0nom=SigmaM*As"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Accuracy_02 is applied to the force in newtons just as it is to the stresses.
        Text_String = Format(Print_Form.ScrewFB0nom, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '16.3. Tightening torque
        '-----------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "16.3." 'Language
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Tightening torque" 'Language
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "Mtnom") <> "" Then Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType01_Page_13", "Mtnom"), String)
        Text_String = Text_String & " Mtnom [Nm]"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula is printed as text only; the torque value below comes from ScrewMtnom on
        ' Print_Form.
        Text_String = "Mtnom=FB0nom*(0,159*Pt+0,577*db2*Mi+0,5*dn*Mi)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last item on the page; nothing after it signals whether more pages follow,
        ' so that must be decided outside this method.
        Text_String = Format(Print_Form.ScrewMtnom, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
