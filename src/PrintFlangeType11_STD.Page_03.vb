' Prints page 3 of the flange report for this flange type: section 4 lists the flange material
' data and section 5 lists the test pressure data. Each row is built from successive PrintText_STD
' calls that share the module-level Text_String buffer, so each step assigns Text_String right
' before the call that prints it. Numeric values come mostly from precomputed Print_Form fields,
' and a few are read live from controls on Master_Form.Active_Form. Captions start as built-in
' English text and are replaced by LanguagePrint_Get_Word results when those are non-empty. The
' order of the calls is the printed order on the page, and every call draws onto the same
' PrintPageEventArgs.
Partial Module PrintFlangeType11_STD
#Region "Page 03"
    ''' <summary>
    ''' Called with the page event args of the print job; every drawing call below receives this
    ''' same e. Rows are written top to bottom in call order, and each row is built left to right: a
    ''' number in column 1, a caption in column 2, a separator in column 3 and a value in column 4,
    ''' or a single span from column 2 to column 4 for headings. Each row ends with a call whose
    ''' second argument is 4.
    ''' </summary>
    Sub PrintFlangeType11_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '4.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The section number is a fixed literal in bold and is never localized, unlike the caption
        ' that follows it.
        Text_String = "4."
        ' This call starts a section heading row. An empty-text call with columns 0 to 0 comes
        ' just before it, here and again before section 5.
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material data"
        ' Fallback pattern used throughout: keep the English default unless the lookup returns a
        ' non-empty string. The lookup is called a second time to fetch the word it just tested.
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")

        ' The heading is prefixed with the flange description, so for a description "Flange" the
        ' result is "Flange - Material data", or the translated caption in its place.
        Text_String = Print_Form.FLANGE_Description & " - " + Text_String
        ' The heading spans columns 2 to 4, so a long description plus caption has the whole value
        ' area to fit in.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Linia
        Call PrintLine_STD(0, 0, e)

        '4.1.
        Text_String = "4.1."
        ' Sub-item numbers use the normal font, and only the section numbers above are bold.
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.1 Material standard data 
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")

        ' The caption goes in column 2 on its own, so the separator and value line up in columns 3
        ' and 4 across all rows.
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The separator text comes from print setup, but it is drawn with SpecialChar's font
        ' rather than a Print_STD_SetUp font.
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Mat_Std
        ' The material standard is printed as stored, with no formatting or localization.
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.2.
        Text_String = "4.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '4.2 Material name 
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Mat_Name
        ' The material name is printed as stored, in the same way as the standard above.
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.3.
        Text_String = "4.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '"Proof strength at room temperture" 
        Text_String = "Proof strength at room temperture"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        ' The unit suffix is appended after localization, so a translated caption still ends with
        ' the same symbol and unit, e.g. "<translated caption> Rp(T20) [MPa]".
        Text_String += " Rp(T20) [MPa]"

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Every stress value on this page goes through Format with the shared Accuracy_02 pattern,
        ' so all these values keep the same number format and changing that pattern changes all of
        ' them.
        Text_String = Format(Print_Form.FLANGE_Rp20, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.4.
        Text_String = "4.4."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '"Proof strength at elevated temperature" 
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        ' Same suffix pattern as Rp(T20). TS in the label pairs with FLANGE_RpTS printed below.
        Text_String += " Rp(TS) [MPa]"

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_RpTS, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.5.
        Text_String = "4.5."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '"Tensile strength at room temperature" 
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        Text_String += " Rm [MPa]"

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rm is the only strength value here that is given only at room temperature, and it has no
        ' elevated-temperature counterpart row.
        Text_String = Format(Print_Form.FLANGE_Rm, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.6.
        Text_String = "4.6."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '"Design stress at room temperature" 
        Text_String = "Design stress at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")
        Text_String += " f20 [MPa]"

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_f20, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.7.
        Text_String = "4.7."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '"Design stress at elevated temperature" 
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        Text_String += " fTS [MPa]"

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_fTS, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '4.8.
        Text_String = "4.8."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '"Design stress at test conditions" 
        Text_String = "Design stress at test conditions"
        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        Text_String += " ftest [MPa]"

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The value comes from the FLANGE_fTEST field while the caption shows "ftest"; the two
        ' spellings are not linked.
        Text_String = Format(Print_Form.FLANGE_fTEST, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '5.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "5."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test pressure"
        ' The lookup key is TestPressureCondition, while the 5.3 row uses the key TestPressure for
        ' its own caption.
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")

        Text_String = Print_Form.FLANGE_Description & " - " + Text_String
        ' Same heading layout as section 4: description, " - ", then the caption across columns 2
        ' to 4.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Linia
        Call PrintLine_STD(0, 0, e)

        '5.1.
        Text_String = "5.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Test pressure standard
        Text_String = "Test pressure standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard is a fixed literal, not taken from the form or from localization, so it
        ' prints the same for every flange.
        Text_String = "EN 13480-5"
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '5.2.
        Text_String = "5.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Proof test type
        Text_String = "Proof test type"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Text_String is cleared first so the value cell prints empty if the selected index
        ' matches neither test type, for example -1 when nothing is selected. Without this line
        ' the cell would reprint the separator left in Text_String.
        Text_String = ""
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then 'Hydrostatic test
            ' The default caption is read from the combo box item at the position that matches the
            ' enum member. This relies on the combo order matching TestPressureType, with
            ' hydrostatic first.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)   'Hydrostatic test
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then 'Pneumatic test
            ' The pneumatic case reads item 1 and the key TestPressureType_01. If both conditions
            ' were ever true, the later block wins because it assigns last.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)   'Pneumatic test
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
        End If
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '5.3.
        Text_String = "5.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Test pressure
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        ' The unit here is bar, unlike the MPa used for the stresses in section 4.
        Text_String += " Ptest [bar]"

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The value is read live from the form's text box, not from Print_Form. CDbl must be able
        ' to parse the text under the current culture, or the conversion throws before this row is
        ' printed.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        ' The variant number is appended as a Roman numeral after the possibly translated word,
        ' e.g. "Variant I".
        Text_String += " I"
        ' The variant heading spans columns 2 to 4 without a number in column 1, so it sits under
        ' 5.3 as an unnumbered sub-heading.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Only the formula text is printed, with a decimal comma. The number shown is the
        ' precomputed FLANGE_P_W1, and this page does not evaluate the formula. For example, PS =
        ' 10 bar, f20 = 200 and fTS = 160 would give 1.25 × 10 × 200 / 160 = 15.625 bar.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Separator
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The value uses the same Accuracy_02 format as the stresses, even though it is a pressure
        ' in bar.
        Text_String = Format(Print_Form.FLANGE_P_W1, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '*************************************************************************
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String += " II"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Variant II depends on PS alone. For example, PS = 10 bar gives 1.43 × 10 = 14.3 bar,
        ' which is expected to be held in FLANGE_P_W2.
        Text_String = "Ptest=1,43*PS"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Separator
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' As with Variant I, the printed value is whatever FLANGE_P_W2 already holds.
        Text_String = Format(Print_Form.FLANGE_P_W2, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '***************************************************************************
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String += " III"
        ' Variant III has no formula row. Its caption row names the pipeline test pressure
        ' instead.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Test pressure for full pipeline 
        Text_String = "Pipeline test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")

        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This repeats the 5.3 value, read again from the same text box with the same conversion
        ' and format. The two rows always show the same number, and the same parse rule applies.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
    End Sub
#End Region
End Module
