Imports System.Drawing.Printing

Partial Module PrintFlangeType11_STD


    ''' <summary>
    ''' Prints page 13: the condition 5 check for the test and design cases, then the bolt
    ''' tightening values. All numbers come from Print_Form. This page only formats and compares
    ''' them, so changing the formula text shown here never changes a printed value.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_13(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Standard, Rev 12, (16.3.2016)


        'LINE 00
        '-------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'LINE 01
        '-------------------------------------------------------------------------------------------
        Text_String = "15.6."
        ' Each numbered heading on this page takes two calls: first the number with the position
        ' arguments 1,1, then the title with 2,4.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Text_String is not declared in this sub, so it is shared state. Each block sets it
        ' before calling PrintText_STD, because otherwise the previous row's text would print
        ' again. The blank rows pass "" directly and leave it unchanged.
        Text_String = "Condition"
        ' The English text stays only when the lookup returns an empty string. Otherwise the
        ' translated word is used, and the lookup runs a second time to fetch it.
        If LanguagePrint_Get_Word("PrintGlobalString", "Condition05") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Condition05")
        End If
        ' The condition number is appended after translation, so translations must not contain it.
        Text_String = Text_String & " 5"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Formula text is fixed and uses a comma as the decimal mark whatever the print language
        ' is.
        Text_String = "0,5*k*(SigmaH+SigmaT)<=f"
        ' The condition title and its formula go out as two calls with the same arguments. Only
        ' the text differs.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'LINE 03
        '-------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'LINE 02
        '-------------------------------------------------------------------------------------------
        Text_String = "Test condition"
        ' General words such as this one are looked up in the PrintGlobalString section. Texts
        ' that belong only to this page use the section named PrintFlangeType11_Page_13, so a key
        ' has to exist in the section the call names.
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        End If
        ' The colon is added after translation, so a translated TestCondition word that already
        ' ends in a colon would print two of them.
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Unlike the design formula further down, this test formula has no lookup, so it prints
        ' the same in every language.
        Text_String = "0,5*k*(SigmaHtest+SigmaTtest)<=ftest"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Worked example: k=1, SigmaH_Test=200 and SigmaTeta_Test=100 give 0.5*1*(200+100)=150,
        ' compared with FLANGE_fTEST.
        Text_String = Trim(Format(((0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaTeta_Test))), Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format((Print_Form.FLANGE_fTEST), Print_Form.Accuracy_02).ToString)
        ' The result row uses the position pair 2,2, while the title and formula rows above it use
        ' 2,4.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 05
        '------------------------------------------------------------------------------------------
        Text_String = Print_STD_SetUp.SeparatorChar
        ' Separator rows are drawn with SpecialChar's font, not the Print_STD_SetUp font used for
        ' the text around them.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This expression repeats the one in the printed text above, so an edit to one must be
        ' made in both, or the numbers and the verdict can disagree. The test compares unrounded
        ' values, but the row above shows them through Accuracy_02, so two printed numbers that
        ' look equal after rounding can still give NOT DONE. With VARIABLE_kk at 0 the left side
        ' is 0, so DONE prints whenever FLANGE_fTEST is zero or more.
        If (0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_Test + Print_Form.FLANGE_SigmaTeta_Test)) <= Print_Form.FLANGE_fTEST Then
            'APROVE
            Text_String = "DONE"
            ' Both verdict words come from PrintGlobalString, so one translation serves the test
            ' check and the design check.
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            'NOT APROVE
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        ' The verdict is drawn with the position pair 4,4. Every result value on this page uses
        ' the same pair, and each one follows a separator row drawn with 3,3.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 06
        '-------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'LINE 07
        '-------------------------------------------------------------------------------------------
        Text_String = "Design condition"
        ' This block matches the test block above, key for key, except that it uses
        ' DesignCondition.
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        End If
        Text_String = Text_String & ":"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Unlike the test formula, this text can be replaced by a translation from this page's
        ' section. Only the wording changes; the check below always uses the _TS fields.
        Text_String = "0,5*k*(SigmaHdesign+SigmaTdesign)<=fdesign"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "FlangeCond05Design") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "FlangeCond05Design")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The design case reads FLANGE_SigmaH_TS, FLANGE_SigmaTeta_TS and FLANGE_fTS, not the
        ' _Test fields.
        Text_String = Trim(Format(((0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaTeta_TS))), Print_Form.Accuracy_02).ToString) & "<=" & Trim(Format((Print_Form.FLANGE_fTS), Print_Form.Accuracy_02).ToString)
        ' This row uses the same position pair, 2,2, as the test result row, so both condition
        ' cases are laid out alike.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 08
        '------------------------------------------------------------------------------------------
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This must stay in step with the expression in the text above. The same points about
        ' rounding and a zero VARIABLE_kk apply as in the test check, here against FLANGE_fTS.
        If (0.5 * Print_Form.VARIABLE_kk * (Print_Form.FLANGE_SigmaH_TS + Print_Form.FLANGE_SigmaTeta_TS)) <= Print_Form.FLANGE_fTS Then
            'APROVE
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            'NOT APROVE
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 09
        '----------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'LINE 10
        '----------------------------------------------------------------------------------------------
        Text_String = "16."
        ' Section 16 uses the bold font for its number and title. Its subsections 16.1 to 16.3 use
        ' the normal font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The section 16 title comes from the BoltTightening key in this page's section. It is
        ' printed in the bold font, like its number.
        Text_String = "Bolt tightening according to"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "BoltTightening") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "BoltTightening")
        End If
        ' The standard names are appended after the localized label and are never translated.
        Text_String = Text_String & " EN 1591-1 / VDI 2230"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 11
        '----------------------------------------------------------------------------------------------
        PrintLine_STD(0, 0, e)


        'LINE 12
        '----------------------------------------------------------------------------------------------
        Text_String = "Mi is friction coefficient under nut or bolt head"
        ' The Mi label and the coefficient type stored in Print_Form go out as one string in a
        ' single call, separated by a colon and a space.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "ScrewMiType") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "ScrewMiType")
        End If
        ' ScrewMiType is appended as stored in Print_Form, without translation.
        Text_String = Text_String & ": " & Print_Form.ScrewMiType
        ' Here the position pair is 2,2, unlike the section titles, which use 2,4.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 05
        '------------------------------------------------------------------------------------------
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 13
        '----------------------------------------------------------------------------------------------
        Text_String = Format((Print_Form.ScrewMi), Print_Form.Accuracy_02)
        ' Unlike the condition rows, this value is not passed through Trim, so any leading or
        ' trailing spaces that the Accuracy_02 format produces are printed as well.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 14
        '----------------------------------------------------------------------------------------------
        Text_String = "Proof load coefficient V [%] of bolt connection"
        ' This block follows the same pattern as the Mi rows: a label with the stored type, a
        ' separator, then the formatted value.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "ScrewVType") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "ScrewVType")
        End If
        ' ScrewVType is appended as stored in Print_Form, without translation.
        Text_String = Text_String & ": " & Print_Form.ScrewVType
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 5
        '-------------------------------------------------------------------------------------------
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 15
        '----------------------------------------------------------------------------------------------
        Text_String = Format((Print_Form.ScrewV), Print_Form.Accuracy_02)
        ' ScrewV is formatted with Accuracy_02 like every other number on this page. The label
        ' gives the unit as a percent, but no percent sign is added to the value.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 16
        '----------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'LINE 17
        '----------------------------------------------------------------------------------------------
        Text_String = "16.1."
        ' Subsection numbers 16.1 to 16.3 use the normal font. Only the section 16 heading is
        ' bold.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Initial tensile stress"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "SigmaM") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "SigmaM")
        End If
        ' The symbol and unit are appended after translation and are never translated, so a
        ' translation for SigmaM should hold only the descriptive words.
        Text_String = Text_String & " SigmaM [MPa]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The formula is display text only. The printed value is Print_Form.ScrewSigmaM.
        Text_String = "SigmaM=(V*Rp20)/(Sqrt(1+3*(3/2*db2/db*(Pt/(Pi*db2)+1,155*Mi))^2))"
        ' The square root, Pi and the comma decimal mark here are plain text. Nothing in this
        ' string is evaluated.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 5
        '-------------------------------------------------------------------------------------------
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 19
        '----------------------------------------------------------------------------------------------
        Text_String = Format((Print_Form.ScrewSigmaM), Print_Form.Accuracy_02)
        ' ScrewSigmaM is printed as Print_Form holds it. This page does not check it against the
        ' formula shown above.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 20
        '----------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        'LINE 21
        '----------------------------------------------------------------------------------------------
        Text_String = "16.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This follows the same pattern as 16.1: the key FB0nom, then the untranslated symbol and
        ' unit [N] appended after the label.
        Text_String = "Minimum assembly preload"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "FB0nom") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "FB0nom")
        End If
        ' The unit is added after the lookup, so the same text follows any translation.
        Text_String = Text_String & " FB0nom [N]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Worked example: SigmaM=400 MPa and As=157 mm² give FB0nom=400*157=62800 N, because MPa
        ' times mm² is N.
        Text_String = "FB0nom=SigmaM*As"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 5
        '-------------------------------------------------------------------------------------------
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 24
        '----------------------------------------------------------------------------------------------
        Text_String = Format((Print_Form.ScrewFB0nom), Print_Form.Accuracy_02)
        ' ScrewFB0nom is read directly and is not recomputed from ScrewSigmaM. The printed preload
        ' and stress match only if Print_Form computed them from the same inputs.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 25
        '----------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'LINE 26
        '----------------------------------------------------------------------------------------------
        Text_String = "16.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "Tightening torque"
        ' The Mtnom label follows the same lookup pattern, and the symbol and unit [Nm] are
        ' appended in the next step.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "Mtnom") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_13", "Mtnom")
        End If
        Text_String = Text_String & " Mtnom [Nm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Display text only. The printed value is Print_Form.ScrewMtnom.
        Text_String = "Mtnom=FB0nom*(0,159*Pt+0,577*db2*Mi+0,5*dn*Mi)"
        ' This formula text names FB0nom, Pt, db2, dn and Mi. Of these, only FB0nom and Mi appear
        ' with a printed value on this page.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 5
        '-------------------------------------------------------------------------------------------
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'LINE 28
        '----------------------------------------------------------------------------------------------
        Text_String = Format((Print_Form.ScrewMtnom), Print_Form.Accuracy_02)
        ' This is the last row of the page. The sub never sets e.HasMorePages, so whether another
        ' page follows is decided by the code that calls it.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub


End Module
