' Applies localized captions to the controls of two calculation forms, one method per form, and
' falls back to English text. Every caption follows the same pattern. The local Text variable is
' reset to an English default, and LanguageMain_Get_Word is asked for a translation under a
' section name and a control key. The translation replaces the default only when it comes back
' non-empty. After the lookup, group-box captions get a fixed section-number prefix and field
' labels get a fixed symbol-and-unit suffix, so those parts stay the same whatever the translation
' holds. Neither method reads anything the other writes, so they can be called in either order.
Partial Module Language_STD

#Region "Obliczenia - Stożek"
    ''' <summary>
    ''' Sets every caption on Obliczenia_Redukcja_01. Most keys come from the
    ''' Obliczenia_Stozek_Language section. The window title is read from ListaObliczen_Language
    ''' under REDUCER, and the manufacturing label from Norma_Kolano_Language, so editing those
    ''' entries changes these captions too.
    ''' </summary>
    Public Sub Obliczenia_Stozek_Language()

        ' Reused for every caption. Each block assigns a fresh English default before the lookup,
        ' so a translation from the previous block can never leak into the next caption.
        Dim Text As String = ""

        With Obliczenia_Redukcja_01

            '----Naglowki
            Text = "Conical shells under internal pressure"
            ' LanguageMain_Get_Word is called twice per caption: once for the test and once for
            ' the value that is assigned. A non-empty result wins. An empty result, or Nothing
            ' (which Visual Basic compares equal to ""), keeps the English default.
            If LanguageMain_Get_Word("ListaObliczen_Language", "REDUCER") <> "" Then Text = LanguageMain_Get_Word("ListaObliczen_Language", "REDUCER")
            .Text = Text

            Text = "Item"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ItemGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ItemGB.Text")
            ' The number is prefixed after the lookup, so translators supply only the heading
            ' text. With no translation the caption becomes "1. Item".
            .GroupBox_Item.Text = "1. " & Text

            Text = "Conical shell"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ItemTextBox.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ItemTextBox.Text")
            ' One space is appended to the item name, so with no translation the text box holds
            ' "Conical shell" followed by a space.
            .TextBox_Item.Text = Text & " "


            '----Element
            Text = "Dimensions"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ParametersGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ParametersGB.Text")
            ' Group headings 2, 3, 4, 5.1 and 5.2 use the same prefix pattern. The numbers are
            ' literals here, so renumbering the groups means editing each prefix by hand.
            Text = "2. " & Text
            .GroupBox_Dimension.Text = Text


            Text = "Item standard"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ElementStandardLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = Text


            Text = "Outside diameter"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.D1Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.D1Label.Text")
            ' Symbol and unit are appended after the lookup and are never translated. A
            ' translation X yields "X D1 [mm]"; no translation yields "Outside diameter D1 [mm]".
            Text = Text & " D1 [mm]"
            .Label_D1.Text = Text

            Text = "Nominal thickness"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.en1Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.en1Label.Text")
            Text = Text & " En1 [mm]"
            .Label_En1.Text = Text


            ' Same English default as the D1 label but a separate key, so a translation can word
            ' the two diameters differently. When both fall back to English, only the D2 suffix
            ' tells them apart.
            Text = "Outside diameter"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.D2Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.D2Label.Text")
            Text = Text & " D2 [mm]"
            .Label_D2.Text = Text

            Text = "Nominal thickness"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.en2Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.en2Label.Text")
            Text = Text & " En2 [mm]"
            .Label_En2.Text = Text

            Text = "Angle of cone at apex"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.AlfaLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.AlfaLabel.Text")
            ' The suffix spells the symbol Alfa while the control is named Label_Alpha, so
            ' searching for either spelling alone misses half of this pair.
            Text = Text & " Alfa [°]"
            .Label_Alpha.Text = Text

            Text = "Length of cone"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.LengthLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.LengthLabel.Text")
            Text = Text & " L1 [mm]"
            .Label_L1.Text = Text

            ' Labels that name a choice rather than a measured value get no suffix. That covers
            ' model, manufacturing, item standard, material standard, material name and material
            ' type.
            Text = "Model"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ReducerModelLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.ReducerModelLabel.Text")
            .Label_Model.Text = Text

            Text = "Manufacturing"
            ' The key comes from Norma_Kolano_Language rather than this method's own section.
            ' Obliczenia_Trojnik_Language reads the same key, so one entry drives the
            ' manufacturing label on both forms.
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text")
            .Label_WeldingType.Text = Text

            '-----Wspolczynniki
            Text = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.FactorGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.FactorGB.Text")
            Text = "3. " & Text
            .GroupBox_Factor.Text = Text

            Text = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.C0Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.C0Label.Text")
            Text = Text & " C0 [mm]"
            ' The three allowance labels C0, C1 and C2 share the " [mm]" unit. Only the symbol in
            ' the suffix separates them if translations collide.
            .Label_C0.Text = Text

            Text = "Negative tolerance"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.C1Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.C1Label.Text")
            Text = Text & " C1 [mm]"
            .Label_C1.Text = Text

            Text = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.C2Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.C2Label.Text")
            Text = Text & " C2 [mm]"
            .Label_C2.Text = Text

            Text = "Joint coefficient"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.zLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.zLabel.Text")
            ' The joint coefficient gets the bare symbol Z with no unit. The tee method sets no
            ' such label.
            Text = Text & " Z"
            .Label_Z.Text = Text

            '----Materialy
            Text = "Material"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialGB.Text")
            Text = "4. " & Text
            .GroupBox_Material.Text = Text

            Text = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialStandardLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialStandardLabel.Text")
            .Label_MaterialStandard.Text = Text

            Text = "Material name"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialNameLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = Text


            Text = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.RPPokojowaLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.RPPokojowaLabel.Text")
            ' The Rp(T20) and Rp(TS) suffixes keep the two proof-strength labels distinct even if
            ' their translated texts came out identical.
            Text = Text & " Rp(T20) [MPa]"
            .Label_RPPokojowa.Text = Text

            Text = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.RPObliczeniowaLabel.Text")
            Text = Text & " Rp(TS) [MPa]"
            .Label_RPObliczeniowa.Text = Text

            Text = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.RmLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.RmLabel.Text")
            Text = Text & " Rm [MPa]"
            .Label_Rm.Text = Text


            Text = "Material type"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialTypeLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.MaterialTypeLabel.Text")
            .Label_MaterialType.Text = Text

            Text = "Elongation"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.AElongationLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.AElongationLabel.Text")
            Text = Text & " A [%]"
            ' Elongation is the only material label with a percent unit.
            .Label_AElongation.Text = Text

            '----Obliczenia projektowe
            Text = "Wall thickness at design conditions"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.DesignCalcGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.DesignCalcGB.Text")
            ' Design and test groups are numbered 5.1 and 5.2 as parts of a section 5. No caption
            ' for section 5 itself is set in this method.
            Text = "5.1. " & Text
            .GroupBox_DesignCalc.Text = Text

            Text = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.DesignPressureLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.DesignPressureLabel.Text")
            Text = Text & " PS [bar]"
            .Label_DesignPressure.Text = Text

            Text = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eminDesignLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eminDesignLabel.Text")
            ' The design and test groups share the same default texts and the e and eord symbols.
            ' Only their keys differ (eminDesign versus eminTest, eordDesign versus eordTest), so
            ' each pair can be translated separately.
            Text = Text & " e [mm]"
            .Label_EminDesign.Text = Text


            Text = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eordDesignLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eordDesignLabel.Text")
            Text = Text & " eord [mm]"
            .Label_EordDesign.Text = Text

            '----Obliczenia proby
            Text = "Wall thickness at test conditions"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.TestCalcGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.TestCalcGB.Text")
            Text = "5.2. " & Text
            .GroupBox_TestCalc.Text = Text

            Text = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.TestPressureLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.TestPressureLabel.Text")
            ' Pressure labels use the bar unit, while the thickness labels below use mm.
            Text = Text & " PT [bar]"
            .Label_TestPressure.Text = Text

            Text = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eminTestLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eminTestLabel.Text")
            Text = Text & " e [mm]"
            .Label_EminTest.Text = Text

            Text = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eordTestLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.eordTestLabel.Text")
            Text = Text & " eord [mm]"
            .Label_EordTest.Text = Text

        End With

    End Sub

#End Region

#Region "Obliczenia - Trojnik"
    ''' <summary>
    ''' Sets the captions of Obliczenia_Trojnik_01 with the same default-then-translate pattern,
    ''' reading its keys from Obliczenia_Trojnik_Language. It sets fewer labels than the cone
    ''' method: no angle, length, model, joint coefficient or wall-thickness result labels. Any
    ''' control on this form that is not assigned here keeps the caption it already had.
    ''' </summary>
    Public Sub Obliczenia_Trojnik_Language()

        Dim Text As String = ""

        With Obliczenia_Trojnik_01

            ' The default title is two literals joined with a line continuation into one caption
            ' with a space between the sentences. A non-empty TEE entry from
            ' ListaObliczen_Language replaces all of it.
            Text = "Tee branch connection set in/set through under internal pressure. " & _
                   "Reinforcement by increase in wall thickness of the branch"
            If LanguageMain_Get_Word("ListaObliczen_Language", "TEE") <> "" Then Text = LanguageMain_Get_Word("ListaObliczen_Language", "TEE")
            .Text = Text

            Text = "Item"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ItemGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ItemGB.Text")
            .GroupBox_Item.Text = "1. " & Text

            Text = "Tee"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ItemTextBox.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ItemTextBox.Text")
            ' As on the cone form, one space follows the item name.
            .TextBox_Item.Text = Text & " "

            '----Element
            Text = "Dimensions"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ParametersGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ParametersGB.Text")
            Text = "2. " & Text
            .GroupBox_Dimension.Text = Text


            Text = "Item standard"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ElementStandardLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = Text


            ' The keys have the same names as in the cone method (Me.D1Label.Text and so on) but
            ' sit in a different section, so the two forms are translated independently. The
            ' defaults here say shell and branch explicitly.
            Text = "Outside diameter of shell"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.D1Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.D1Label.Text")
            Text = Text & " D1 [mm]"
            .Label_D1.Text = Text

            Text = "Nominal thickness of shell"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.en1Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.en1Label.Text")
            Text = Text & " En1 [mm]"
            .Label_En1.Text = Text


            Text = "Outside diameter of branch"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.D2Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.D2Label.Text")
            Text = Text & " D2 [mm]"
            .Label_D2.Text = Text

            Text = "Nominal thickness of branch"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.en2Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.en2Label.Text")
            Text = Text & " En2 [mm]"
            .Label_En2.Text = Text


            Text = "Manufacturing"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text")
            ' The key is shared with the cone form's manufacturing label, so one translation entry
            ' changes both forms.
            .Label_WeldingType.Text = Text


            '-----Wspolczynniki
            Text = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.FactorGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.FactorGB.Text")
            ' Section numbers match the cone form's scheme, so the printed structure lines up
            ' between the two calculations.
            Text = "3. " & Text
            .GroupBox_Factor.Text = Text

            Text = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.C0Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.C0Label.Text")
            Text = Text & " C0 [mm]"
            .Label_C0.Text = Text

            Text = "Negative tolerance"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.C1Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.C1Label.Text")
            Text = Text & " C1 [mm]"
            .Label_C1.Text = Text

            Text = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.C2Label.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.C2Label.Text")
            Text = Text & " C2 [mm]"
            ' The tee form's factor group ends with C2; no joint-coefficient label is set here.
            .Label_C2.Text = Text

            '----Materialy
            Text = "Material"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialGB.Text")
            Text = "4. " & Text
            .GroupBox_Material.Text = Text

            Text = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialStandardLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialStandardLabel.Text")
            .Label_MaterialStandard.Text = Text

            Text = "Material name"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialNameLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = Text


            Text = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.RPPokojowaLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.RPPokojowaLabel.Text")
            ' Suffixes match the cone method exactly, so symbols and units read the same on both
            ' forms whatever the translations are.
            Text = Text & " Rp(T20) [MPa]"
            .Label_RPPokojowa.Text = Text

            Text = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.RPObliczeniowaLabel.Text")
            Text = Text & " Rp(TS) [MPa]"
            .Label_RPObliczeniowa.Text = Text

            Text = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.RmLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.RmLabel.Text")
            Text = Text & " Rm [MPa]"
            .Label_Rm.Text = Text


            Text = "Material type"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialTypeLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.MaterialTypeLabel.Text")
            .Label_MaterialType.Text = Text

            Text = "Elongation"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.AElongationLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.AElongationLabel.Text")
            Text = Text & " A [%]"
            .Label_AElongation.Text = Text

            '----Obliczenia projektowe
            Text = "Requirements at design conditions"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.DesignCalcGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.DesignCalcGB.Text")
            ' The design and test groups here carry only a pressure label each. Their default
            ' headings speak of requirements rather than wall thickness.
            Text = "5.1. " & Text
            .GroupBox_DesignCalc.Text = Text

            Text = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.DesignPressureLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.DesignPressureLabel.Text")
            Text = Text & " PS [bar]"
            .Label_DesignPressure.Text = Text


            '----Obliczenia proby
            Text = "Requirements at test conditions"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.TestCalcGB.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.TestCalcGB.Text")
            Text = "5.2. " & Text
            .GroupBox_TestCalc.Text = Text

            Text = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.TestPressureLabel.Text") <> "" Then Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.TestPressureLabel.Text")
            ' Test pressure is the last caption set on this form. A label added to the tee form
            ' later needs its own default-and-lookup block here, or it shows only its designer
            ' text.
            Text = Text & " PT [bar]"
            .Label_TestPressure.Text = Text

        End With

    End Sub
#End Region

End Module
