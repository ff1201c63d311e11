' Fills the captions of the elbow calculation form (Obliczenia_Luk_01) and the straight-pipe
' calculation form (Obliczenia_Rura_01) with text in the current language. For each caption the
' code starts from a built-in English default and replaces it with the result of
' LanguageMain_Get_Word(section, key) only when that result is non-empty. It then adds a
' section-number prefix to group boxes, or a symbol and unit suffix to most labels. Both subs
' follow the same pattern, and each control gets its text once per call, so calling a sub again
' simply overwrites the previous captions.
Partial Module Language_STD

    ''' <summary>
    ''' Sets every caption of the elbow form. Each caption calls LanguageMain_Get_Word twice with
    ''' the same section and key, once to test for an empty result and once to read it, so the
    ''' lookup must return the same text on both calls for the test to be meaningful.
    ''' </summary>
    Public Sub Obliczenia_Luk_Language()

        Dim TempVar As String = "" : Dim TempInt As Integer = 0

        ' Inside this block every member reference that starts with a dot targets
        ' Obliczenia_Luk_01, so moving a line into the pipe sub changes which form it writes to.
        With Obliczenia_Luk_01

            TempVar = "Pipe bends and elbows under internal pressure"
            ' The window title is read from the ListaObliczen_Language section under key ELBOW,
            ' not from the Obliczenia_Luk_Language section that supplies the other captions of
            ' this form.
            If LanguageMain_Get_Word("ListaObliczen_Language", "ELBOW") <> "" Then TempVar = LanguageMain_Get_Word("ListaObliczen_Language", "ELBOW")
            .Text = TempVar

            TempVar = "Item"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ItemGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ItemGB.Text")
            ' The number is added after the lookup, so the translated text must not contain it. If
            ' the lookup returns "Element", the caption becomes "1. Element", and if it returns an
            ' empty string it becomes "1. Item".
            TempVar = "1. " & TempVar
            .GroupBox_Item.Text = TempVar

            TempVar = "Elbow"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ItemTextBox.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ItemTextBox.Text")
            ' The item text box gets the word followed by a single space and no number prefix.
            ' With no translation this gives "Elbow ".
            .TextBox_Item.Text = TempVar & " "

            TempVar = "Dimensions"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ParametersGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ParametersGB.Text")
            TempVar = "2. " & TempVar
            .GroupBox_Dimension.Text = TempVar

            TempVar = "Item standard"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ElementStandardLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = TempVar

            TempVar = "Outside diameter"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.DoLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.DoLabel.Text")
            ' Symbol and unit are appended outside the translation, so they stay the same in every
            ' language. With no translation the label reads "Outside diameter D1 [mm]".
            TempVar = TempVar & " D1 [mm]"
            .Label_D1.Text = TempVar

            TempVar = "Nominal thickness"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.enLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.enLabel.Text")
            TempVar = TempVar & " En1 [mm]"
            .Label_En1.Text = TempVar

            TempVar = "Bend radius"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RLabel.Text")
            TempVar = TempVar & " R1 [mm]"
            ' The bend radius label exists only on the elbow form; the pipe sub has no R1 caption.
            .Label_R1.Text = TempVar

            TempVar = "Manufacturing"
            ' This caption is borrowed from the Norma_Kolano_Language section under key
            ' Me.ElbowWeldingLabel.Text, so editing that entry also changes this label. It gets no
            ' symbol or unit suffix.
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text")
            .Label_WeldingType.Text = TempVar

            TempVar = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.FactorGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.FactorGB.Text")
            ' Group numbering runs 1 to 4 here and then continues with 5.1 and 5.2. No plain "5."
            ' caption is set in this sub.
            TempVar = "3. " & TempVar
            .GroupBox_Factor.Text = TempVar

            TempVar = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.C0Label.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.C0Label.Text")
            TempVar = TempVar & " C0 [mm]"
            ' The allowances C0, C1 and C2 are all labelled in millimetres, the same unit as the
            ' dimensions D1, En1 and R1 above.
            .Label_C0.Text = TempVar

            TempVar = "Negative tolerance"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.C1Label.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.C1Label.Text")
            TempVar = TempVar & " C1 [mm]"
            .Label_C1.Text = TempVar

            TempVar = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.C2Label.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.C2Label.Text")
            TempVar = TempVar & " C2 [mm]"
            .Label_C2.Text = TempVar

            TempVar = "Joint coefficient"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.zLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.zLabel.Text")
            ' The joint coefficient gets only the symbol Z and no unit in brackets, unlike the
            ' other factor labels.
            TempVar = TempVar & " Z"
            .Label_Z.Text = TempVar

            TempVar = "Material"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialGB.Text")
            TempVar = "4. " & TempVar
            .GroupBox_Material.Text = TempVar

            TempVar = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialStandardLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialStandardLabel.Text")
            ' The material standard, material name and material type labels take the looked-up
            ' text unchanged, with no symbol or unit.
            .Label_MaterialStandard.Text = TempVar

            TempVar = "Material name"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialNameLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = TempVar

            TempVar = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RPPokojowaLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RPPokojowaLabel.Text")
            ' The elbow form labels room-temperature proof strength as Rp(20), while the pipe sub
            ' uses Rp(T20) for the same key name.
            TempVar = TempVar & " Rp(20) [MPa]"
            ' The control here is Label_RPPokojowaLabel, whereas the pipe form's matching control
            ' is Label_RPPokojowa. A shared rename across both forms would have to account for the
            ' different names.
            .Label_RPPokojowaLabel.Text = TempVar

            TempVar = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RPObliczeniowaLabel.Text")
            TempVar = TempVar & " Rp(TS) [MPa]"
            .Label_RPObliczeniowa.Text = TempVar

            TempVar = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RmLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.RmLabel.Text")
            TempVar = TempVar & " Rm [MPa]"
            .Label_Rm.Text = TempVar

            TempVar = "Material type"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialTypeLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.MaterialTypeLabel.Text")
            .Label_MaterialType.Text = TempVar

            TempVar = "Elongation"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.AElongationLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.AElongationLabel.Text")
            TempVar = TempVar & " A [%]"
            ' Elongation is the only material value shown as a percentage; the strength values use
            ' MPa.
            .Label_AElongation.Text = TempVar

            TempVar = "Wall thickness at design conditions"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.DesignCalcGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.DesignCalcGB.Text")
            TempVar = "5.1. " & TempVar
            ' Design and test results sit in separate group boxes numbered 5.1 and 5.2. The group
            ' captions are what tell apart the identically worded thickness labels below them.
            .GroupBox_DesignCalc.Text = TempVar

            TempVar = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.DesignPressureLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.DesignPressureLabel.Text")
            TempVar = TempVar & " PS [bar]"
            ' Pressures are labelled in bar, while the strengths above are labelled in MPa.
            .Label_DesignPressure.Text = TempVar

            TempVar = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eminDesignLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eminDesignLabel.Text")
            TempVar = TempVar & " e [mm]"
            ' Both the design group and the test group use e for minimum required thickness and
            ' eord for minimum ordered thickness. Only the enclosing group box separates the two.
            .Label_EminDesign.Text = TempVar

            TempVar = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eordDesignLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eordDesignLabel.Text")
            TempVar = TempVar & " eord [mm]"
            .Label_EordDesign.Text = TempVar

            TempVar = "Wall thickness at test conditions"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.TestCalcGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.TestCalcGB.Text")
            TempVar = "5.2. " & TempVar
            .GroupBox_TestCalc.Text = TempVar

            TempVar = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.TestPressureLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.TestPressureLabel.Text")
            TempVar = TempVar & " PT [bar]"
            ' The test pressure uses the symbol PT, against PS for design pressure, with the same
            ' bar unit.
            .Label_TestPressure.Text = TempVar

            TempVar = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eminTestLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eminTestLabel.Text")
            TempVar = TempVar & " e [mm]"
            ' This label repeats the default text and suffix of Label_EminDesign but reads its own
            ' key, eminTestLabel, so the two can be translated differently.
            .Label_EminTest.Text = TempVar

            TempVar = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eordTestLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.eordTestLabel.Text")
            TempVar = TempVar & " eord [mm]"
            ' This is the last caption set on the elbow form, and Label_EordTest mirrors
            ' Label_EordDesign. When the With block ends, the form's remaining controls keep
            ' whatever text they already had.
            .Label_EordTest.Text = TempVar


        End With

    End Sub

    ''' <summary>
    ''' Sets the captions of the straight-pipe form with the same default-then-override pattern as
    ''' the elbow sub. All keys come from the Obliczenia_Rura_Language section, so the two forms can
    ''' be translated independently even where the key names match. It omits the bend radius and
    ''' manufacturing captions that the elbow form has.
    ''' </summary>
    Public Sub Obliczenia_Rura_Language()

        Dim TempVar As String = ""

        ' Every dotted member in this block refers to Obliczenia_Rura_01. The control names match
        ' the elbow form's, so copied lines compile against either form.
        With Obliczenia_Rura_01

            TempVar = "Straight pipes under internal pressure"
            ' The title comes from the ListaObliczen_Language section under key PIPE, the
            ' counterpart of ELBOW in the elbow sub.
            If LanguageMain_Get_Word("ListaObliczen_Language", "PIPE") <> "" Then TempVar = LanguageMain_Get_Word("ListaObliczen_Language", "PIPE")
            .Text = TempVar

            TempVar = "Item"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ItemGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ItemGB.Text")
            TempVar = "1. " & TempVar
            .GroupBox_Item.Text = TempVar

            TempVar = "Pipe"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ItemTextBox.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ItemTextBox.Text")
            ' With no translation the text box receives "Pipe " with a trailing space and no
            ' number prefix, the same as the elbow form's "Elbow ".
            .TextBox_Item.Text = TempVar & " "

            TempVar = "Dimensions"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ParametersGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ParametersGB.Text")
            TempVar = "2. " & TempVar
            .GroupBox_Dimension.Text = TempVar

            TempVar = "Item standard"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ElementStandardLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = TempVar

            TempVar = "Outside diameter"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.DoLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.DoLabel.Text")
            TempVar = TempVar & " D1 [mm]"
            .Label_D1.Text = TempVar

            TempVar = "Nominal thickness"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.enLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.enLabel.Text")
            TempVar = TempVar & " En1 [mm]"
            .Label_En1.Text = TempVar

            ' Section 3 follows directly after D1 and En1 because this form has no bend radius or
            ' manufacturing rows. The numbers are fixed strings, though, so the group numbering
            ' still matches the elbow form.
            TempVar = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.FactorGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.FactorGB.Text")
            TempVar = "3. " & TempVar
            .GroupBox_Factor.Text = TempVar

            TempVar = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.C0Label.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.C0Label.Text")
            TempVar = TempVar & " C0 [mm]"
            .Label_C0.Text = TempVar

            TempVar = "Negative tolerance"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.C1Label.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.C1Label.Text")
            TempVar = TempVar & " C1 [mm]"
            .Label_C1.Text = TempVar

            TempVar = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.C2Label.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.C2Label.Text")
            TempVar = TempVar & " C2 [mm]"
            .Label_C2.Text = TempVar

            TempVar = "Joint coefficient"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.zLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.zLabel.Text")
            TempVar = TempVar & " Z"
            ' As on the elbow form, Z carries no unit. The factor captions C0, C1 and C2 keep
            ' their millimetre suffixes regardless of the translated text.
            .Label_Z.Text = TempVar

            TempVar = "Material"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialGB.Text")
            TempVar = "4. " & TempVar
            .GroupBox_Material.Text = TempVar

            TempVar = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialStandardLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialStandardLabel.Text")
            .Label_MaterialStandard.Text = TempVar

            TempVar = "Material name"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialNameLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = TempVar

            TempVar = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.RPPokojowaLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.RPPokojowaLabel.Text")
            ' The room-temperature proof strength suffix here is Rp(T20), which differs from the
            ' Rp(20) used on the elbow form for the same key name.
            TempVar = TempVar & " Rp(T20) [MPa]"
            .Label_RPPokojowa.Text = TempVar

            TempVar = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.RPObliczeniowaLabel.Text")
            TempVar = TempVar & " Rp(TS) [MPa]"
            ' The elevated-temperature proof strength uses Rp(TS) on both forms, and tensile
            ' strength uses Rm, both in MPa.
            .Label_RPObliczeniowa.Text = TempVar

            TempVar = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.RmLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.RmLabel.Text")
            TempVar = TempVar & " Rm [MPa]"
            .Label_Rm.Text = TempVar

            TempVar = "Material type"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialTypeLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.MaterialTypeLabel.Text")
            .Label_MaterialType.Text = TempVar

            TempVar = "Elongation"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.AElongationLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.AElongationLabel.Text")
            TempVar = TempVar & " A [%]"
            ' Elongation is suffixed A [%] on both forms, so only the translated part can differ
            ' between them.
            .Label_AElongation.Text = TempVar

            TempVar = "Wall thickness at design conditions"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.DesignCalcGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.DesignCalcGB.Text")
            TempVar = "5.1. " & TempVar
            ' The pipe form uses the same 5.1 and 5.2 numbering as the elbow form. Because the
            ' prefix comes before the translated text, an empty lookup gives "5.1. Wall thickness
            ' at design conditions".
            .GroupBox_DesignCalc.Text = TempVar

            TempVar = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.DesignPressureLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.DesignPressureLabel.Text")
            TempVar = TempVar & " PS [bar]"
            .Label_DesignPressure.Text = TempVar

            TempVar = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eminDesignLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eminDesignLabel.Text")
            TempVar = TempVar & " e [mm]"
            ' Design-group thickness labels use the keys eminDesignLabel and eordDesignLabel,
            ' which are distinct from the test-group keys below even though the defaults are
            ' identical.
            .Label_EminDesign.Text = TempVar

            TempVar = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eordDesignLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eordDesignLabel.Text")
            TempVar = TempVar & " eord [mm]"
            .Label_EordDesign.Text = TempVar

            TempVar = "Wall thickness at test conditions"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.TestCalcGB.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.TestCalcGB.Text")
            TempVar = "5.2. " & TempVar
            .GroupBox_TestCalc.Text = TempVar

            TempVar = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.TestPressureLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.TestPressureLabel.Text")
            TempVar = TempVar & " PT [bar]"
            ' Test pressure is suffixed PT [bar], matching the elbow form's test group.
            .Label_TestPressure.Text = TempVar

            TempVar = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eminTestLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eminTestLabel.Text")
            TempVar = TempVar & " e [mm]"
            .Label_EminTest.Text = TempVar

            TempVar = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eordTestLabel.Text") <> "" Then TempVar = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.eordTestLabel.Text")
            TempVar = TempVar & " eord [mm]"
            ' This is the last caption on the pipe form. Any control not assigned in this sub
            ' keeps its existing text.
            .Label_EordTest.Text = TempVar


        End With

    End Sub

End Module
