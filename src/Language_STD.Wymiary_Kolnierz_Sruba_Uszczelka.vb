' Sets the captions of three forms for dimensions and properties (flange, bolt and gasket items)
' in the current language, with one sub per form. Each caption starts as a built-in English text.
' LanguageMain_Get_Word is then asked for it, using the sub's own name as the section and a
' "Me.<name>.Text" key, and a non-empty answer replaces the English text. Group box captions then
' get a fixed number prefix, and dimension and material labels get a fixed symbol and unit suffix,
' so only the descriptive words depend on the language. The subs share no state, each writes only
' to its own form, and they can run in any order.
Partial Module Language_STD
    ''' <summary>
    ''' Fills every caption of the flange form in three groups (item, dimensions, material), using
    ''' "Wymiary_Kolnierz_Language" as the lookup section for all keys. Each control is written
    ''' exactly once, so the order of the blocks below only matters for readability.
    ''' </summary>
    Public Sub Wymiary_Kolnierz_Language()
        ' tekst is scratch space reused by every block; each block assigns a fresh default before
        ' the lookup, so a previous caption can never leak into the next control.
        Dim tekst As String = ""
        With Wymiary_Kolnierz
            tekst = "Dimensions and properties of flange type item"
            ' The lookup runs twice, once to test and once to read. An answer of "" keeps the
            ' English default, and so does Nothing, because Visual Basic string comparison treats
            ' Nothing as equal to "". A language file that lacks a key therefore still shows
            ' readable English.
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.Text")
            .Text = tekst

            tekst = "Item"
            ' The key names a control as "ItemGB" while the control is GroupBox_Item. The keys are
            ' what language files must contain, so renaming a control needs no change to the key,
            ' but editing a key string cuts the link to every existing translation.
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ItemGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ItemGB.Text")
            ' The number is prefixed after the lookup, so translators supply only the word: a
            ' returned "Element" becomes "1. Element", and the numbering cannot be changed from a
            ' language file.
            tekst = "1. " + tekst
            .GroupBox_Item.Text = tekst
            tekst = "Flage"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ItemTextBox.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ItemTextBox.Text")
            ' A space is appended to the item word, so the default shows as "Flage " and reading
            ' TextBox_Item.Text back gives the word followed by that space.
            tekst += " "
            .TextBox_Item.Text = tekst

            tekst = "Dimensions"
            ' This key feeds GroupBox_Dimension here, while the bolt and gasket forms send the
            ' same key to GroupBox_Parameters.
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ParametersGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ParametersGB.Text")
            tekst = "2. " + tekst
            .GroupBox_Dimension.Text = tekst
            tekst = "Item standard"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ElementStandardLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = tekst
            tekst = "Flange type"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.FlangeTypeLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.FlangeTypeLabel.Text")
            .Label_FlangeType.Text = tekst
            tekst = "Diameter"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.DLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.DLabel.Text")
            ' The symbol and unit are added after the lookup, so a language file holds only the
            ' word. The default gives "Diameter D [mm]", and a returned "Outer diameter" gives
            ' "Outer diameter D [mm]". The same pattern applies to every suffixed label below.
            tekst += " D [mm]"
            .Label_D.Text = tekst
            tekst = "Diameter of bolt"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.KLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.KLabel.Text")
            tekst += " K [mm]"
            .Label_K.Text = tekst
            tekst = "Diameter of hole"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.LLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.LLabel.Text")
            tekst += " L [mm]"
            .Label_L.Text = tekst
            ' Here the symbol and unit are part of the default text and nothing is appended. A
            ' translation for this key must therefore carry "n [qty]" itself, or the label shows
            ' the word alone.
            tekst = "Bolt number n [qty]"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.BoltNumberLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.BoltNumberLabel.Text")
            .Label_BoltNumber.Text = tekst
            ' Bolt size, like flange type and face type, gets no suffix because it names a choice
            ' rather than a measured value.
            tekst = "Bolt size"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.BoltSizeLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.BoltSizeLabel.Text")
            .Label_BoltSize.Text = tekst
            tekst = "Diameter of neck"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ALabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ALabel.Text")
            tekst += " A [mm]"
            .Label_A.Text = tekst
            ' B1 uses the same default word as D but has its own key, so each translation can
            ' differ. In English the two labels are told apart only by their suffixes.
            tekst = "Diameter"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.B1Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.B1Label.Text")
            tekst += " B1 [mm]"
            .Label_B1.Text = tekst
            tekst = "Thickness"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.C1Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.C1Label.Text")
            tekst += " C1 [mm]"
            .Label_C1.Text = tekst
            ' C1, C2 and C4 all default to "Thickness"; the appended symbol is what distinguishes
            ' "Thickness C1 [mm]" from "Thickness C2 [mm]" and "Thickness C4 [mm]".
            tekst = "Thickness"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.C2Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.C2Label.Text")
            tekst += " C2 [mm]"
            .Label_C2.Text = tekst
            tekst = "Thickness"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.C4Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.C4Label.Text")
            tekst += " C4 [mm]"
            .Label_C4.Text = tekst
            ' H2 and H3 share the default "Length" and differ only in key and suffix, in the same
            ' way as the thickness labels above.
            tekst = "Length"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.H2Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.H2Label.Text")
            tekst += " H2 [mm]"
            .Label_H2.Text = tekst
            tekst = "Length"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.H3Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.H3Label.Text")
            tekst += " H3 [mm]"
            .Label_H3.Text = tekst
            tekst = "Diameter"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.N1Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.N1Label.Text")
            tekst += " N1 [mm]"
            .Label_N1.Text = tekst
            tekst = "Thickness"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.SLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.SLabel.Text")
            tekst += " S [mm]"
            .Label_S.Text = tekst
            tekst = "Face type"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.FaceTypeLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.FaceTypeLabel.Text")
            .Label_FaceType.Text = tekst
            tekst = "Face diameter"
            ' The key uses lower-case "d1Label", matching the symbol in the suffix rather than the
            ' control name Label_FaceD1.
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.d1Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.d1Label.Text")
            tekst += " d1 [mm]"
            .Label_FaceD1.Text = tekst
            tekst = "Face thickness"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.f1Label.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.f1Label.Text")
            tekst += " f1 [mm]"
            .Label_FaceF1.Text = tekst

            tekst = "Material"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialGB.Text")
            ' This form numbers its material group "4. ", while the bolt and gasket forms use "3.
            ' " for theirs.
            tekst = "4. " + tekst
            .GroupBox_Material.Text = tekst
            tekst = "Material standard"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialStandardLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialStandardLabel.Text")
            .Label_MaterialStandard.Text = tekst
            tekst = "Material name"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialNameLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = tekst
            ' The English default is kept exactly as written, and the suffix " Rp(T20) [MPa]" is
            ' appended whatever text comes back.
            tekst = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.RPPokojowaLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.RPPokojowaLabel.Text")
            tekst += " Rp(T20) [MPa]"
            .Label_RPPokojowa.Text = tekst
            ' The elevated-temperature value gets the suffix " Rp(TS) [MPa]" after the lookup, so
            ' translations never need to repeat the symbol.
            tekst = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.RPObliczeniowaLabel.Text")
            tekst += " Rp(TS) [MPa]"
            .Label_RPObliczeniowa.Text = tekst
            tekst = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.RmLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.RmLabel.Text")
            tekst += " Rm [MPa]"
            .Label_Rm.Text = tekst
            tekst = "Material type"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialTypeLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.MaterialTypeLabel.Text")
            .Label_MaterialType.Text = tekst
            ' The elongation label reuses the letter A with a percent unit, which keeps it apart
            ' from the flange dimension "A [mm]" only by its suffix.
            tekst = "Elongation"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.AElongationLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.AElongationLabel.Text")
            tekst += " A [%]"
            .Label_AElongation.Text = tekst
        End With
    End Sub

    ''' <summary>
    ''' Fills the captions of the bolt form in the same default-then-lookup manner, using
    ''' "Wymiary_Sruba_Language" as the section, and covers item, dimensions and material groups.
    ''' </summary>
    Public Sub Wymiary_Sruba_Language()
        Dim tekst As String = ""
        With Wymiary_Sruba
            tekst = "Dimensions and properties of bolt type item"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.Text")
            .Text = tekst

            tekst = "Item"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ItemGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ItemGB.Text")
            tekst = "1. " + tekst
            .GroupBox_Item.Text = tekst
            tekst = "Bolt"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ItemTextBox.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ItemTextBox.Text")
            ' The trailing space is added in the assignment itself, with the same result as in the
            ' flange form: "Bolt " by default.
            .TextBox_Item.Text = tekst + " "

            tekst = "Dimensions"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ParametersGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ParametersGB.Text")
            tekst = "2. " + tekst
            ' The same ParametersGB key as in the flange form; on this form it sets
            ' GroupBox_Parameters.
            .GroupBox_Parameters.Text = tekst
            tekst = "Item standard"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ElementStandardLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = tekst
            tekst = "Bolt size"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltSizeLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltSizeLabel.Text")
            .Label_BoltSize.Text = tekst
            tekst = "Basic minor diameter"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltdbLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltdbLabel.Text")
            tekst += " db [mm]"
            .Label_Boltdb.Text = tekst
            tekst = "Shaft cross section area"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltAsLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltAsLabel.Text")
            ' The suffix contains a superscript two, so the text shows "As [mm²]" and depends on
            ' the source file's character encoding being kept when it is edited.
            tekst += " As [mm²]"
            .Label_BoltAs.Text = tekst
            tekst = "Pitch of coarse thread"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltPtLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.BoltPtLabel.Text")
            ' This suffix adds only the symbol Pt, with no unit bracket, unlike the other
            ' dimension labels on this form.
            tekst += " Pt"
            .Label_BoltPt.Text = tekst

            tekst = "Material"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.MaterialGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.MaterialGB.Text")
            ' The material group is numbered "3. " because this form has only two earlier groups.
            tekst = "3. " + tekst
            .GroupBox_Material.Text = tekst
            tekst = "Material standard"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.MaterialStandardLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.MaterialStandardLabel.Text")
            .Label_MaterialStandard.Text = tekst
            tekst = "Material name"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.MaterialNameLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = tekst
            ' The material labels repeat the flange form's keys and defaults, but under their own
            ' section name, so each form can be translated separately.
            tekst = "Proof strength at room temperture"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.RPPokojowaLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.RPPokojowaLabel.Text")
            tekst += " Rp(T20) [MPa]"
            .Label_RPPokojowa.Text = tekst
            tekst = "Proof strength at elevated temperature"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.RPObliczeniowaLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.RPObliczeniowaLabel.Text")
            tekst += " Rp(TS) [MPa]"
            .Label_RPObliczeniowa.Text = tekst
            tekst = "Tensile strength at room temperature"
            If LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.RmLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.RmLabel.Text")
            tekst += " Rm [MPa]"
            .Label_Rm.Text = tekst
        End With
    End Sub

    ''' <summary>
    ''' Fills the captions of the gasket form under the section "Wymiary_Uszczelka_Language", using
    ''' the same fallback rule: an empty or Nothing answer keeps the English default.
    ''' </summary>
    Public Sub Wymiary_Uszczelka_Language()
        Dim tekst As String = ""
        With Wymiary_Uszczelka
            tekst = "Dimensions and properties of gasket type item"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.Text")
            .Text = tekst

            tekst = "Item"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ItemGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ItemGB.Text")
            tekst = "1. " + tekst
            .GroupBox_Item.Text = tekst
            tekst = "Gasket"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ItemTextBox.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ItemTextBox.Text")
            ' The trailing space is appended after the lookup, so the default shows as "Gasket ".
            .TextBox_Item.Text = tekst + " "

            tekst = "Dimensions"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ParametersGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ParametersGB.Text")
            tekst = "2. " + tekst
            .GroupBox_Parameters.Text = tekst
            tekst = "Item standard"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ElementStandardLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ElementStandardLabel.Text")
            .Label_ItemStandard.Text = tekst
            tekst = "Gasket type"
            ' Gasket type takes no suffix, since it names a kind of gasket rather than a size.
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.GasketTypeLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.GasketTypeLabel.Text")
            .Label_GasketType.Text = tekst
            tekst = "Outside diameter"
            ' The outside diameter label becomes "Outside diameter Uz [mm]" by default; the key is
            ' named after the symbol, as are the keys for the next two labels.
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UzLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UzLabel.Text")
            tekst += " Uz [mm]"
            .Label_Uz.Text = tekst
            tekst = "Inside diameter"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UwLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.UwLabel.Text")
            tekst += " Uw [mm]"
            .Label_Uw.Text = tekst
            tekst = "Thickness"
            ' The key uses lower-case "guLabel", matching the symbol gu in the suffix.
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.guLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.guLabel.Text")
            tekst += " gu [mm]"
            .Label_gu.Text = tekst

            tekst = "Material"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.MaterialGB.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.MaterialGB.Text")
            ' Numbered "3. ", as on the bolt form.
            tekst = "3. " + tekst
            .GroupBox_Material.Text = tekst
            tekst = "Material standard"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.MaterialStandardLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.MaterialStandardLabel.Text")
            .Label_MaterialStandard.Text = tekst
            tekst = "Material name"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.MaterialNameLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.MaterialNameLabel.Text")
            .Label_MaterialName.Text = tekst
            ' Both factor labels default to the same word "Factor" under separate keys. The suffix
            ' is what separates them: m has no unit, while y is shown in MPa.
            tekst = "Factor"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.mGasketLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.mGasketLabel.Text")
            tekst += " m"
            .Label_mGasket.Text = tekst
            tekst = "Factor"
            If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.yGasketLabel.Text") <> "" Then tekst = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.yGasketLabel.Text")
            ' The unit is fixed in code, so a translated word for y still ends with " y [MPa]".
            tekst += " y [MPa]"
            .Label_yGasket.Text = tekst
        End With
    End Sub

End Module
