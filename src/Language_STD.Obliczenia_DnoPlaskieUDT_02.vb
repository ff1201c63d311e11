' Sets the captions of the flat-end calculation window and the material-type names in the current
' language. For each caption it starts with an English default and asks LanguageMain_Get_Word for
' a translation under a section and a key. It keeps the default when the lookup returns an empty
' string. Most keys come from the section named after this window, but the title and the two
' diameter labels use keys from other sections. Section numbers, symbols and units are added in
' code after the lookup, so a translation supplies only the descriptive words. Besides the
' window's controls, it fills the first column of rows 0 to 2 of MaterialType_List.
Partial Module Language_STD
    ''' <summary>
    ''' Takes no arguments and acts only through the window's controls and MaterialType_List, so the
    ''' captions change only when this sub runs again.
    ''' </summary>
    Public Sub Obliczenia_DnoPlaskieUDT_02_Language()
        ' temp_text is reused for every caption, and each block first reassigns its English
        ' default, so no earlier translation carries into the next control.
        Dim temp_text As String = ""
        ' Members with a leading dot belong to the Obliczenia_DnoPlaskieUDT_02 window, while
        ' MaterialType_List has no dot and lies outside the With target.
        With Obliczenia_DnoPlaskieUDT_02
            temp_text = "Flat end bolted between flanges"
            ' The title key is in "ListaObliczen_Language", not in this window's own section, so
            ' it shares one translation entry with that list. An empty return keeps the English
            ' default, and any non-empty one replaces it.
            If LanguageMain_Get_Word("ListaObliczen_Language", "FlatEnd_UDT_02") <> "" Then
                temp_text = LanguageMain_Get_Word("ListaObliczen_Language", "FlatEnd_UDT_02")
            End If
            .Text = temp_text

            '================================================================================
            '       Item 
            '================================================================================
            temp_text = "Item"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.ItemGB.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.ItemGB.Text")
            End If
            ' The section number is added after translation, so with no translation the caption
            ' reads "1. Item". The numbers 1 to 4, 5.1 and 5.2 are written into each caption, so
            ' reordering the groups means editing these strings.
            .GroupBox_Item.Text = "1. " & temp_text

            temp_text = "Flat end bolted"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.ItemTextBox.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.ItemTextBox.Text")
            End If
            ' A space is appended whether or not the text was translated, so the box holds for
            ' example "Flat end bolted " and code reading TextBox_Item.Text back gets that
            ' trailing space.
            .TextBox_Item.Text = temp_text & " "
            '================================================================================
            '       Dimension 
            '================================================================================
            temp_text = "Dimensions"
            ' Keys are fixed strings shaped like "Me.<name>.Text" and need not match the control
            ' they fill: "Me.ParametersGB.Text" feeds GroupBox_Dimension. Renaming a control
            ' leaves the language files untouched, but renaming a key does not.
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.ParametersGB.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.ParametersGB.Text")
            End If
            .GroupBox_Dimension.Text = "2. " & temp_text

            temp_text = "Outside diameter"
            ' These two diameter labels read keys from "Wymiary_Uszczelka_Language", so a change
            ' to that section's entries also changes the captions here.
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UzLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UzLabel.Text")
            End If
            ' The symbol and unit stay outside the lookup: with no translation the label reads
            ' "Outside diameter Uz [mm]", and a translation replaces only the words before " Uz
            ' [mm]".
            .Label_Uz.Text = temp_text & " Uz [mm]"
            temp_text = "Inside diameter"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UwLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UwLabel.Text")
            End If
            .Label_Uw.Text = temp_text & " Uw [mm]"

            temp_text = "Nominal thickness of flat end"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.En1Label.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.En1Label.Text")
            End If
            .Label_En1.Text = temp_text & " En1 [mm]"

            temp_text = "Outside diameter of opening"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.DmaxLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.DmaxLabel.Text")
            End If
            .Label_Dmax.Text = temp_text & " Dmax [mm]"
            '================================================================================
            '       Factor 
            '================================================================================
            temp_text = "Allowances and factors"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.FactorGB.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.FactorGB.Text")
            End If
            .GroupBox_Factor.Text = "3. " & temp_text

            temp_text = "Corrosion allowance"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.C0Label.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.C0Label.Text")
            End If
            .Label_C0.Text = temp_text & " C0 [mm]"

            temp_text = "Negative tolerance"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.C1Label.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.C1Label.Text")
            End If
            .Label_C1.Text = temp_text & " C1 [mm]"

            temp_text = "Extra force factory"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.C2Label.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.C2Label.Text")
            End If
            .Label_C2.Text = temp_text & " C2 [mm]"
            '================================================================================
            '       Material 
            '================================================================================
            temp_text = "Material"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialGB.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialGB.Text")
            End If
            .GroupBox_Material.Text = "4. " & temp_text

            temp_text = "Material standard"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialStandardLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialStandardLabel.Text")
            End If
            ' Unlike most labels, the material standard, name and type labels get no symbol
            ' suffix, so the translated words are the whole caption.
            .Label_MaterialStandard.Text = temp_text

            temp_text = "Material name"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialNameLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialNameLabel.Text")
            End If
            .Label_MaterialName.Text = temp_text

            temp_text = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.RPPokojowaLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.RPPokojowaLabel.Text")
            End If
            .Label_RPPokojowa.Text = temp_text & " Rp(T20) [MPa]"

            temp_text = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.RPObliczeniowaLabel.Text")
            End If
            .Label_RPObliczeniowa.Text = temp_text & " Rp(TS) [MPa]"

            temp_text = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.RmLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.RmLabel.Text")
            End If
            .Label_Rm.Text = temp_text & " Rm [MPa]"

            temp_text = "Material type"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialTypeLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.MaterialTypeLabel.Text")
            End If
            .Label_MaterialType.Text = temp_text

            ' The three material-type names go into column 0 of rows 0, 1 and 2 of
            ' MaterialType_List rather than onto a control. Only that column is written here, and
            ' anything reading these entries sees the language in effect when this sub last ran.
            temp_text = "NoneAustenitic"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "MType00") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "MType00")
            End If
            MaterialType_List(0, 0) = temp_text

            temp_text = "Austenitic"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "MType01") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "MType01")
            End If
            MaterialType_List(1, 0) = temp_text

            temp_text = "CastingSteel"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "MType02") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "MType02")
            End If
            MaterialType_List(2, 0) = temp_text

            temp_text = "Elongation"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.AElongationLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.AElongationLabel.Text")
            End If
            .Label_AElongation.Text = temp_text & " A [%]"

            temp_text = "Wall thickness at design conditions"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.DesignCalcGB.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.DesignCalcGB.Text")
            End If
            ' Design and test results are numbered "5.1." and "5.2.", and no "5." caption is set
            ' here. Both groups use the same layout of pressure, minimum thickness and ordered
            ' thickness labels.
            .GroupBox_DesignCalc.Text = "5.1. " & temp_text

            temp_text = "Design pressure"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.DesignPressureLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.DesignPressureLabel.Text")
            End If
            .Label_DesignPressure.Text = temp_text & " PS [bar]"

            ' This has the same English default as the test block below but a separate key
            ' ("e2minDesignLabel" against "e2minTestLabel"), so the design and test captions can
            ' be translated differently.
            temp_text = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2minDesignLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2minDesignLabel.Text")
            End If
            .Label_EminDesign.Text = temp_text & " e2 [mm]"

            temp_text = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2ordDesignLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2ordDesignLabel.Text")
            End If
            .Label_EordDesign.Text = temp_text & " e2ord [mm]"

            temp_text = "Wall thickness at test conditions"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.TestCalcGB.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.TestCalcGB.Text")
            End If
            .GroupBox_TestCalc.Text = "5.2. " & temp_text

            temp_text = "Test pressure"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.TestPressureLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.TestPressureLabel.Text")
            End If
            ' Pressures carry "[bar]", thicknesses "[mm]" and strengths "[MPa]". These units are
            ' fixed text and stay the same in every language.
            .Label_TestPressure.Text = temp_text & " PT [bar]"

            temp_text = "Minimum required wall thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2minTestLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2minTestLabel.Text")
            End If
            .Label_EminTest.Text = temp_text & " e2 [mm]"

            temp_text = "Minimum ordered thickness"
            If LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2ordTestLabel.Text") <> "" Then
                temp_text = LanguageMain_Get_Word("Obliczenia_DnoPlaskieUDT_02_Language", "Me.e2ordTestLabel.Text")
            End If
            ' With no translation this label reads "Minimum ordered thickness e2ord [mm]", the
            ' same text as Label_EordDesign, so the two are told apart only by the group caption
            ' above them.
            .Label_EordTest.Text = temp_text & " e2ord [mm]"

        End With
    End Sub
End Module
