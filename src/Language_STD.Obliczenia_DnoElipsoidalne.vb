' Fills every caption on the dished end calculation form Obliczenia_DnoElipsoidalne_01 and the
' three material type names in MaterialType_List with text for the current language. Each caption
' follows the same steps: start from an English default, replace it with the result of
' LanguageMain_Get_Word if that result is not empty, then add the fixed parts in code. The fixed
' parts are section numbers such as "2. " at the front, and symbols and units such as " D1 [mm]"
' at the end. Because these are added after the lookup, they look the same in every language, and
' translators only supply the words. The form instance and MaterialType_List must both exist
' before the routine runs, since every step writes into them.
Partial Module Language_STD

    ''' <summary>
    ''' Makes two lookups for each caption that has a translation: one to test whether the result is
    ''' empty, and one to fetch it. A missing key or an empty translation therefore leaves the
    ''' English default in place, not a blank label. The single variable MyText is reused
    ''' throughout, so each block must set its own default before the lookup runs.
    ''' </summary>
    Sub Obliczenia_DnoElipsoidalne_Language()

        '---------------------------------------------------------------------------------------------
        '---------------- CALCULATION FORM ---------------------------------------------------------
        '---------------------------------------------------------------------------------------------
        Dim MyText As String = ""

        With Obliczenia_DnoElipsoidalne_01

            'FORM_TEXT ---------------------------------------------------------------

            MyText = "Dished ends under internal pressure"
            ' The form title is looked up in the "ListaObliczen_Language" section under
            ' "DISHED_END", not in this form's own section. That way the title matches the wording
            ' used for the same calculation in the calculation list.
            If LanguageMain_Get_Word("ListaObliczen_Language", "DISHED_END") <> "" Then MyText = LanguageMain_Get_Word("ListaObliczen_Language", "DISHED_END")

            .Text = MyText

            ' Resetting MyText here matters because the next line keeps the old value when no
            ' translation exists. Without the reset, the form title would leak into this caption.
            MyText = "Item"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ItemGB.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ItemGB.Text")
            ' The number is added after the lookup. For example, a translated "Item" of "Pozycja"
            ' becomes "1. Pozycja", so the numbering stays the same across languages.
            MyText = "1. " & MyText
            .GroupBox_Item.Text = MyText

            MyText = "Dished end"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ItemTextBox.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ItemTextBox.Text")
            ' The text box receives the translated item name followed by one space, for example
            ' "Dished end " with the default text.
            .TextBox_Item.Text = MyText & " "

            MyText = "Dimensions"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ParametersGB.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ParametersGB.Text")
            ' Group numbers run 1 to 4 here, followed by 5.1 and 5.2 further down. The prefixes
            ' are hard-coded, so adding or moving a group means renumbering the later prefixes by
            ' hand.
            MyText = "2. " & MyText
            .GroupBox_Dimension.Text = MyText

            '---------------------------------------------------------------------------------------------------------------------------
            MyText = "Item standard"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ElementStandardLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = MyText

            '--------------------------------
            MyText = "Outside diameter"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.DoLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.DoLabel.Text")
            ' The symbol and unit are added after the lookup. A translated "Outside diameter"
            ' still ends in " D1 [mm]", which keeps the symbols used in the calculation the same
            ' in every language.
            MyText = MyText & " D1 [mm]"
            .Label_D1.Text = MyText

            '--------------------------------
            MyText = "Nominal thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.enLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.enLabel.Text")
            MyText = MyText & " En1 [mm]"
            .Label_En1.Text = MyText

            '--------------------------------
            MyText = "Radius"
            ' R1 and R2 share the default "Radius" but use separate keys, so each can be
            ' translated differently. Only the added symbol tells them apart in English.
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.R1Label.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.R1Label.Text")
            MyText = MyText & " R1 [mm]"
            .Label_R1.Text = MyText

            '--------------------------------
            MyText = "Radius"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.R2Label.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.R2Label.Text")
            MyText = MyText & " R2 [mm]"
            .Label_R2.Text = MyText

            '--------------------------------
            MyText = "Height"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.H1Label.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.H1Label.Text")
            MyText = MyText & " H1 [mm]"
            .Label_H1.Text = MyText

            '--------------------------------
            MyText = "Height"
            ' The H2 caption uses the same key as H1, "Me.H1Label.Text". Both labels therefore
            ' always show the same translated word and differ only by the " H1 [mm]" or " H2 [mm]"
            ' suffix.
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.H1Label.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.H1Label.Text")
            MyText = MyText & " H2 [mm]"
            .Label_H2.Text = MyText

            MyText = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.FactorGB.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.FactorGB.Text")
            MyText = "3. " & MyText
            .GroupBox_Factor.Text = MyText

            '--------------------------------
            MyText = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.C0Label.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.C0Label.Text")
            MyText = MyText & " C0 [mm]"
            .Label_C0.Text = MyText

            '--------------------------------
            MyText = "Negative tolerance"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.C1Label.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.C1Label.Text")
            MyText = MyText & " C1 [mm]"
            .Label_C1.Text = MyText

            '--------------------------------
            MyText = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.C2Label.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.C2Label.Text")
            MyText = MyText & " C2 [mm]"
            .Label_C2.Text = MyText

            '--------------------------------
            MyText = "Joint coefficient"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.zLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.zLabel.Text")
            ' Only the symbol " Z" is added, with no bracketed unit, unlike the thickness and
            ' allowance labels that end in "[mm]".
            MyText = MyText & " Z"
            .Label_Z.Text = MyText

            '-------------------------------
            MyText = "Material"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialGB.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialGB.Text")
            MyText = "4. " & MyText
            .GroupBox_Material.Text = MyText

            '--------------------------------
            MyText = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialStandardLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialStandardLabel.Text")
            .Label_MaterialStandard.Text = MyText

            '--------------------------------
            MyText = "Material name"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialNameLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = MyText

            '--------------------------------
            MyText = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.RPPokojowaLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.RPPokojowaLabel.Text")
            MyText = MyText & " Rp(T20) [MPa]"
            .Label_RPPokojowa.Text = MyText

            '--------------------------------
            MyText = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.RPObliczeniowaLabel.Text")
            MyText = MyText & " Rp(TS) [MPa]"
            .Label_RPObliczeniowa.Text = MyText

            '--------------------------------
            MyText = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.RmLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.RmLabel.Text")
            MyText = MyText & " Rm [MPa]"
            .Label_Rm.Text = MyText

            '--------------------------------
            MyText = "Material type"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialTypeLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.MaterialTypeLabel.Text")
            .Label_MaterialType.Text = MyText

            '--------------------------------
            MyText = "NoneAustenitic"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "MType00") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "MType00")
            ' MaterialType_List is not reached through the With block. Only column 0 of rows 0, 1
            ' and 2 is written here, and any other columns are left as they are. The array must
            ' have at least three rows, or these assignments throw an index-out-of-range error.
            MaterialType_List(0, 0) = MyText

            MyText = "Austenitic"
            ' The row order matters: row 0 holds the default "NoneAustenitic", row 1 "Austenitic"
            ' and row 2 "CastingSteel". Code that reads the list by index relies on the same
            ' positions, so reordering these assignments changes which name belongs to which row.
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "MType01") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "MType01")
            MaterialType_List(1, 0) = MyText

            MyText = "CastingSteel"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "MType02") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "MType02")
            MaterialType_List(2, 0) = MyText

            '--------------------------------
            MyText = "Elongation"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.AElongationLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.AElongationLabel.Text")
            MyText = MyText & " A [%]"
            .Label_AElongation.Text = MyText

            '-------------------------------------------------------------------------------------------------------------------------------------------------------
            MyText = "Wall thickness at design conditions"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.DesignCalcGB.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.DesignCalcGB.Text")
            ' The design group and the test group further down are both numbered under section 5,
            ' as "5.1. " and "5.2. ". Each takes its heading from its own key.
            MyText = "5.1. " & MyText
            .GroupBox_DesignCalc.Text = MyText

            '------------------
            MyText = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.DesignPressureLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.DesignPressureLabel.Text")
            ' Pressures are labelled in bar, while the strength labels in the material group use
            ' MPa. The suffix only names the unit shown next to the value.
            MyText = MyText & " PS [bar]"
            .Label_DesignPressure.Text = MyText

            '------------------
            MyText = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eminDesignLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eminDesignLabel.Text")
            MyText = MyText & " e [mm]"
            ' The design group and the test group use separate keys ("eminDesign" and "eminTest",
            ' "eordDesign" and "eordTest") for captions with identical defaults. A translation
            ' added for one group does not carry over to the other.
            .Label_EminDesign.Text = MyText

            '------------------
            MyText = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eordDesignLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eordDesignLabel.Text")
            MyText = MyText & " eord [mm]"
            .Label_EordDesign.Text = MyText

            '-------------------------------------------------------------------------------------------------------------------------------------------------------
            MyText = "Wall thickness at test conditions"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.TestCalcGB.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.TestCalcGB.Text")
            MyText = "5.2. " & MyText
            .GroupBox_TestCalc.Text = MyText

            '------------------
            MyText = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.TestPressureLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.TestPressureLabel.Text")
            ' The test pressure label follows the same pattern as the design pressure label, so in
            ' English the two differ only by the " PT [bar]" and " PS [bar]" suffixes.
            MyText = MyText & " PT [bar]"
            .Label_TestPressure.Text = MyText

            '------------------
            MyText = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eminTestLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eminTestLabel.Text")
            MyText = MyText & " e [mm]"
            .Label_EminTest.Text = MyText

            '------------------
            MyText = "Minimum ordered thickness"
            ' This is the last caption set on the form. Any new control added to the form needs
            ' its own block in this same pattern, or it will keep whatever text it already had,
            ' whatever the selected language.
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eordTestLabel.Text") <> "" Then MyText = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_Language", "Me.eordTestLabel.Text")
            MyText = MyText & " eord [mm]"
            .Label_EordTest.Text = MyText

        End With

    End Sub

End Module
