' Prints sections 4 and 5 of a flange report page: the material data and the test-pressure data,
' one row after another through the same PrintPage event arguments. Each row is built the same
' way. The number goes to PrintText_STD at 1,1, the label at 2,2, the separator at 3,3 and the
' value at 4,4. Each label starts as an English default and is replaced by the
' LanguagePrint_Get_Word result when that result is not empty. Most values come from Print_Form
' fields set before printing. The test-pressure rows also read controls on Master_Form.Active_Form
' directly, so that form must still be open and filled when the page prints.
Partial Module PrintFlangeType01_STD


    Sub PrintFlangeType01_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty string is printed as its own entry ahead of the section number. The same call
        ' appears again before section 5, so both sections start the same way.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data"
        ' The lookup is called twice, once in the test and once in the assignment. If a key
        ' changes, both calls must change together, or the label can come out as an empty
        ' translation.
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")

        End If
        ' The flange description is put in front of the translated heading. For example, a
        ' description "DN100" with the default text gives "DN100 - Material data". The 2,4 pair
        ' here differs from the 2,2 used by the row labels.
        Text_String = Print_Form.FLANGE_Description & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD is called only after the two bold section headings and never after a row.
        PrintLine_STD(0, 0, e)

        '4.1 -----------------------------------------------------------
        Text_String = "4.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")

        End If
        ' The label uses Print_STD_SetUp.Font_Normal_11.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with SpecialChar.Font_Normal_11, not the Print_STD_SetUp font
        ' used for the label and the value. Every row below repeats this font split.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Mat_Std
        ' The material standard is printed as stored in FLANGE_Mat_Std, with no formatting.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.2 -----------------------------------------------------------
        Text_String = "4.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")

        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Mat_Name
        ' The material name is printed unformatted, like the standard above it.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.3 -----------------------------------------------------------

        Text_String = "4.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at room temperture"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")

        End If
        ' The symbol and unit are added after the translation step, so they stay the same in every
        ' language. A translation should therefore hold only the descriptive words.
        Text_String = Text_String & " Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' VB Format applies the Accuracy_02 pattern to the number. For instance, a pattern such as
        ' "0.00" would print 235.5 as 235.50. Every numeric value on this page uses this same
        ' pattern.
        Text_String = Format(Print_Form.FLANGE_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.4 -----------------------------------------------------------

        Text_String = "4.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")

        End If
        ' The elevated-temperature row follows the room-temperature row exactly, except for its
        ' key, suffix and source field.
        Text_String = Text_String & " Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_RpTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.5 -----------------------------------------------------------

        Text_String = "4.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")

        End If
        ' The tensile-strength suffix "Rm [MPa]" is added whatever the translated label says.
        Text_String = Text_String & " Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.6 -----------------------------------------------------------

        Text_String = "4.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")

        End If
        ' The design-stress rows 4.6 to 4.8 print FLANGE_f20, FLANGE_fTS and FLANGE_fTEST as
        ' already held on Print_Form. Nothing is recalculated here.
        Text_String = Text_String & " f20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_f20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.7 -----------------------------------------------------------

        Text_String = "4.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")

        End If
        Text_String = Text_String & " fTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.8 -----------------------------------------------------------

        Text_String = "4.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at test conditions"
        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")

        End If
        Text_String = Text_String & " ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This empty entry separates the end of section 4 from the bold heading of section 5.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '5
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")

        End If
        ' The section 5 heading gets the same description prefix as section 4. Both headings
        ' therefore carry the flange description.
        Text_String = Print_Form.FLANGE_Description & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)


        '5.1 -----------------------------------------------------------
        Text_String = "5.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")

        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard name is a literal default. It is replaced only if the "TestStandard" key
        ' returns text, so a translation can name a different standard.
        Text_String = "EN 13480-5"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestStandard") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestStandard")

        End If
        ' The value column shows the standard text chosen just above.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '5.2

        Text_String = "5.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof test type"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")

        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' If SelectedIndex is neither 0 nor 1, as with -1 when nothing is selected, neither branch
        ' runs and Text_String stays empty, so no value is printed.
        Text_String = ""
        ' Items(0) is read, not SelectedItem. The printed text matches the selection only while
        ' Hydrostaticky_Test equals 0 and the combo box lists the test types in enum order.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then

            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)
            ' The combo box item text is only a fallback here. The key comes from the
            ' "Lista_00_Language" group, not "PrintGlobalString", so it is looked up in a
            ' different section of the language data.
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then

                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")

            End If

        End If

        ' This is a separate If, not ElseIf. Because SelectedIndex can equal only one enum value,
        ' at most one of the two branches assigns Text_String.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then

            ' Items(1) is read, so this branch needs Pneumaticky_Test to equal 1 and to match the
            ' second list position.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then

                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")

            End If

        End If

        ' The value printed is the translated or combo box text for the selected type, or empty
        ' when neither branch ran.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '5.3
        Text_String = "5.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure Ptest"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")

        End If
        ' The bar unit is added after translation, as the MPa units are in section 4.
        Text_String = Text_String & " [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test pressure comes from the live text box, not from Print_Form. CDbl parses it with
        ' the current culture. It raises InvalidCastException on empty or non-numeric text, which
        ' ends this page routine before the remaining rows are printed.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")

        End If
        ' The roman numeral is added after the translated word, so every language shows "… I", "…
        ' II" and "… III".
        Text_String = Text_String & " I"
        ' Each variant title goes at 2,4 like the section headings, but in the normal font. It is
        ' not followed by a line.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula is printed as plain text and is never evaluated. It uses a decimal comma
        ' whatever the culture setting. As written, PS 10, f20 150 and fTS 120 would give 1.25 ×
        ' 10 × 150 / 120 = 15.625.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_P_W1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")

        End If
        Text_String = Text_String & " II"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is also a text-only formula with a decimal comma. As written, PS 10 would give
        ' 14.3.
        Text_String = "Ptest=1,43*PS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' FLANGE_P_W2 is printed as it stands on Print_Form, formatted with the same Accuracy_02
        ' pattern as every other number.
        Text_String = Format(Print_Form.FLANGE_P_W2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")

        End If
        Text_String = Text_String & " III"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Variant III has a translatable description instead of a formula string, so its label
        ' goes through LanguagePrint_Get_Word like the ordinary rows.
        Text_String = "Pipeline test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then

            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")

        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The same text box is parsed again, so Variant III always shows the same number as row
        ' 5.3. The same exception applies if the text cannot be converted.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
