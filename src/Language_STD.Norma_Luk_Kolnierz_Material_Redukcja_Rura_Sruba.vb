' Sets the visible captions on six forms: elbow, flange, material, reducer, pipe and bolt
' standards. Each public Sub works on one form. For the window title and for each group box, label
' or radio button, it starts from an English default and asks LanguageMain_Get_Word for a
' translation under a section name and a control key. It keeps the default whenever that lookup
' returns an empty string. After the lookup it adds fixed text that translators never supply:
' ordinal prefixes such as "1. " on group boxes, and symbol and unit suffixes such as " D1 [mm]"
' on dimension labels. The Subs share no state except WeldingType_List, written by the reducer
' Sub, so they can run in any order, and a caption changes only when its Sub runs again.
Partial Module Language_STD

    ''' <summary>
    ''' Captions the Norma_Luk form. Translations are looked up under the section string
    ''' "Norma_Kolano_Language", not the form's own name, so language entries for this form must use
    ''' that section string.
    ''' </summary>
    Public Sub Norma_Kolano_Language()

        ' The variable word is reused for every control, and its empty starting value is always
        ' overwritten before it is read.
        Dim word As String = ""
        With Norma_Luk

            word = "Elbow dimension standards"
            ' The same steps repeat for every control below. The English default is assigned
            ' first, so a missing or empty translation leaves it in place. The lookup then runs
            ' twice with identical arguments, once for the test and once to fetch the value.
            ' "Me.Text" is the key for the window title.
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.Text")
            .Text = word

            word = "Standard"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.StandardGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.StandardGroupBox.Text")
            ' The ordinal is prepended after the lookup, so a translation must not contain it
            ' itself. With no translation the caption reads "1. Standard", and a translated word
            ' gets the same "1. " in front.
            word = "1. " & word
            .GroupBox_Standard.Text = word

            word = "Standard No."
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.StandardLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.StandardLabel.Text")
            .Label_Standard.Text = word

            word = "Dimension"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.DimensionGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.DimensionGroupBox.Text")
            word = "2. " & word
            .GroupBox_Dimension.Text = word

            word = "Fitting type"
            ' Key names do not have to match control names. "Me.FittingTypeLabel.Text" feeds
            ' Label_ElbowType, so renaming a control does not affect which translation it
            ' receives.
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.FittingTypeLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.FittingTypeLabel.Text")
            .Label_ElbowType.Text = word

            word = "Elbow model"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowModelLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowModelLabel.Text")
            .Label_ElbowModel.Text = word

            word = "Outside diameter"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowDiameterLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowDiameterLabel.Text")
            ' The symbol and unit come after the translated word and are identical in every
            ' language. With the default the label reads "Outside diameter D1 [mm]".
            word &= " D1 [mm]"
            .Label_D1.Text = word

            word = "Wall thickness"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowThicknessLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowThicknessLabel.Text")
            word &= " En1 [mm]"
            .Label_En1.Text = word

            word = "Bending radius"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowRadiusLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowRadiusLabel.Text")
            word &= " R1 [mm]"
            .Label_R1.Text = word

            word = "Tolerances"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.TolerancesGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.TolerancesGroupBox.Text")
            word = "3. " & word
            .GroupBox_Tolerances.Text = word

            word = "Manufacturing"
            ' The manufacturing caption uses the key "Me.ElbowWeldingLabel.Text" and gets no
            ' prefix or suffix, so it shows the translated word exactly as returned.
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.ElbowWeldingLabel.Text")
            .Label_WeldingType.Text = word

            word = "deviation"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.TolerancesDiameterLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.TolerancesDiameterLabel.Text")
            ' Here the symbol goes before the translated word and the unit after it, so the
            ' default gives "D1 deviation [mm]". The two tolerance labels share the default
            ' "deviation" but use separate keys, so each can be translated on its own.
            word = "D1 " & word & " [mm]"
            .Label_D1_Tol.Text = word

            word = "deviation"
            If LanguageMain_Get_Word("Norma_Kolano_Language", "Me.TolerancesThicknessLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolano_Language", "Me.TolerancesThicknessLabel.Text")
            word = "En1 " & word & " [mm]"
            .Label_En1_Tol.Text = word

        End With

    End Sub
    ''' <summary>
    ''' Captions the Norma_Kolnierz form using the section "Norma_Kolnierz_Language". This form has
    ''' no tolerances group, so its group numbering stops at "2. ".
    ''' </summary>
    Public Sub Norma_Kolnierz_Language()

        Dim word As String = ""
        With Norma_Kolnierz

            word = "Flange dimension standards"
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.Text")
            .Text = word

            word = "Standard"
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.StandardGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.StandardGroupBox.Text")
            word = "1. " & word
            .GroupBox_Standard.Text = word

            word = "Standard No."
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.StandardLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.StandardLabel.Text")
            .Label_Standard.Text = word

            word = "dimension"
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.DimensionGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.DimensionGroupBox.Text")
            word = "2. " & word
            .GroupBox_Dimension.Text = word

            word = "Nominal pressure"
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.PNLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.PNLabel.Text")
            ' In this Sub only the pressure label gets a suffix appended, so the default becomes
            ' "Nominal pressure PN [bar]".
            word &= " PN [bar]"
            .Label_PN.Text = word

            word = "Flange type"
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.FlangeTypeLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.FlangeTypeLabel.Text")
            .Label_FlangeType.Text = word

            ' The "ND" symbol is part of the default text itself rather than appended later, so a
            ' translation for this key replaces the symbol too.
            word = "Nominal diameter ND"
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.FlangeDNLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.FlangeDNLabel.Text")
            .Label_DN.Text = word

            word = "Face type"
            If LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.FaceTypeLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Kolnierz_Language", "Me.FaceTypeLabel.Text")
            .Label_FaceType.Text = word

        End With

    End Sub
    ''' <summary>
    ''' Captions the Norma_Material form. The two sort radio buttons only get their captions here;
    ''' which one is checked is not touched.
    ''' </summary>
    Public Sub Norma_Material_Language()

        Dim word As String = ""
        With Norma_Material

            word = "Material standards"
            If LanguageMain_Get_Word("Norma_Material_Language", "Me.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Material_Language", "Me.Text")
            .Text = word

            word = "Standard"
            If LanguageMain_Get_Word("Norma_Material_Language", "Me.StandardGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Material_Language", "Me.StandardGroupBox.Text")
            word = "1. " & word
            .GroupBox_Standard.Text = word

            word = "Standard No."
            If LanguageMain_Get_Word("Norma_Material_Language", "Me.StandardLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Material_Language", "Me.StandardLabel.Text")
            .Label_Standard.Text = word

            ' The radio button keys end in "RB" but follow the same lookup-then-default rule as
            ' the labels.
            word = "Sort by number"
            If LanguageMain_Get_Word("Norma_Material_Language", "Me.MaterialNumberRB.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Material_Language", "Me.MaterialNumberRB.Text")
            .RadioButton_ByNumber.Text = word

            word = "Sort by name"
            If LanguageMain_Get_Word("Norma_Material_Language", "Me.MaterialNameRB.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Material_Language", "Me.MaterialNameRB.Text")
            .RadioButton_ByName.Text = word

            word = "Material"
            If LanguageMain_Get_Word("Norma_Material_Language", "Me.MaterialGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Material_Language", "Me.MaterialGroupBox.Text")
            word = "2. " & word
            .GroupBox_Material.Text = word

        End With

    End Sub
    ''' <summary>
    ''' Captions the Norma_Redukcja form and also fills the display text of the two manufacturing
    ''' options in WeldingType_List. The reducer has two ends. Each diameter and each thickness
    ''' label shares its English default with its counterpart but has its own key, so D1/En1 and
    ''' D2/En2 stay distinguishable even when the translations match.
    ''' </summary>
    Public Sub Norma_Redukcja_Language()

        Dim word As String = ""
        With Norma_Redukcja

            word = "Reducer dimension standards"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.Text")
            .Text = word

            word = "Standard"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.StandardGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.StandardGroupBox.Text")
            word = "1. " & word
            .GroupBox_Standard.Text = word

            word = "Standard No."
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.StandardLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.StandardLabel.Text")
            .Label_Standard.Text = word

            word = "Dimension"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.DimensionGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.DimensionGroupBox.Text")
            word = "2. " & word
            .GroupBox_Dimension.Text = word

            word = "Fitting type"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.FittingTypeLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.FittingTypeLabel.Text")
            ' This key is the same string the elbow Sub uses, but it sits under a different
            ' section, so the two forms can carry different translations.
            .Label_ReducerType.Text = word

            word = "Reducer model"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerModelLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerModelLabel.Text")
            .Label_ReducerModel.Text = word

            word = "Outside diameter"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerDiameter1Label.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerDiameter1Label.Text")
            word &= " D1 [mm]"
            .Label_D1.Text = word

            word = "Wall thickness"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerThickness1Label.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerThickness1Label.Text")
            word &= " En1 [mm]"
            .Label_En1.Text = word

            word = "Outside diameter"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerDiameter2Label.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerDiameter2Label.Text")
            ' The second diameter label differs from the first only by its key and by the " D2
            ' [mm]" suffix. With the default it reads "Outside diameter D2 [mm]".
            word &= " D2 [mm]"
            .Label_D2.Text = word

            word = "Wall thickness"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerThickness2Label.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerThickness2Label.Text")
            word &= " En2 [mm]"
            .Label_En2.Text = word

            word = "Tolerances"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.TolerancesGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.TolerancesGroupBox.Text")
            word = "3. " & word
            .GroupBox_Tolerances.Text = word

            word = "Manufacturing"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerWeldingLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.ReducerWeldingLabel.Text")
            .Label_WeldingType.Text = word

            ' The option keys "ReducerWelding00" and "ReducerWelding01" do not follow the
            ' "Me.…Text" pattern, because they name list entries rather than controls.
            word = "Smooth"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "ReducerWelding00") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "ReducerWelding00")
            ' WeldingType_List is written without a leading dot, so it is resolved outside the
            ' With target rather than as a member of Norma_Redukcja. Only column 0 of rows 0 and 1
            ' is set here: row 0 gets "Smooth" and row 1 gets "Welded", or their translations.
            WeldingType_List(0, 0) = word
            word = "Welded"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "ReducerWelding01") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "ReducerWelding01")
            WeldingType_List(1, 0) = word

            ' These tolerance labels append the symbol and unit after the word, unlike the elbow
            ' and pipe forms, which put the symbol first. The defaults give "Diameter D [mm]" and
            ' "Thickness T [mm]", even though the labels are named D1 and En1.
            word = "Diameter"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.TolerancesLabel1.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.TolerancesLabel1.Text")
            word &= " D [mm]"
            .Label_D1_Tol.Text = word

            word = "Thickness"
            If LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.TolerancesLabel2.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Redukcja_Language", "Me.TolerancesLabel2.Text")
            word &= " T [mm]"
            .Label_En1_Tol.Text = word

        End With

    End Sub
    ''' <summary>
    ''' Captions the Norma_Rura form. Its tolerances group has a class label and a deviation label
    ''' for each of D1 and En1, four tolerance captions in all.
    ''' </summary>
    Public Sub Norma_Rura_Language()

        Dim word As String = ""
        With Norma_Rura

            word = "Pipe dimension standatrds"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.Text")
            .Text = word

            word = "Standard"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.StandardGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.StandardGroupBox.Text")
            word = "1. " & word
            .GroupBox_Standard.Text = word

            word = "Standard No."
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.StandardLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.StandardLabel.Text")
            .Label_Standard.Text = word

            word = "Dimension"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.DimensionGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.DimensionGroupBox.Text")
            word = "2. " & word
            .GroupBox_Dimension.Text = word

            word = "Outside diameter"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.DiameterLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.DiameterLabel.Text")
            word &= " D1 [mm]"
            .Label_D1.Text = word

            word = "Wall thickness"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.ThicknessLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.ThicknessLabel.Text")
            word &= " En1 [mm]"
            .Label_En1.Text = word

            word = "Tolerance"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.TolerancesGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.TolerancesGroupBox.Text")
            ' The default here is the singular "Tolerance", while the elbow and reducer forms use
            ' "Tolerances". The "3. " prefix is added the same way.
            word = "3. " & word
            .GroupBox_Tolerances.Text = word

            word = "Class tolerance on"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.DiameterTolClassLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.DiameterTolClassLabel.Text")
            ' The class labels get only the symbol and no unit, so the default reads "Class
            ' tolerance on D1".
            word &= " D1"
            .Label_D1_TolClass.Text = word

            word = "deviation"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.DiameterTolLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.DiameterTolLabel.Text")
            ' As on the elbow form, the symbol goes before the word and the unit after it, so the
            ' default gives "D1 deviation [mm]".
            word = "D1 " & word & " [mm]"
            .Label_D1_Tol.Text = word

            word = "Class tolerance on"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.ThicknessTolClassLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.ThicknessTolClassLabel.Text")
            word &= " En1"
            .Label_En1_TolClass.Text = word

            word = "deviation"
            If LanguageMain_Get_Word("Norma_Rura_Language", "Me.ThicknessTolLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Rura_Language", "Me.ThicknessTolLabel.Text")
            word = "En1 " & word & " [mm]"
            .Label_En1_Tol.Text = word

        End With

    End Sub
    ''' <summary>
    ''' Captions the Norma_Sruba form. Besides the standard and dimension captions shared with the
    ''' other forms, only a grade label and a size label are set.
    ''' </summary>
    Public Sub Norma_Sruba_Language()

        Dim word As String = ""
        With Norma_Sruba

            word = "Bolt dimension standards"
            If LanguageMain_Get_Word("Norma_Sruba_Language", "Me.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Sruba_Language", "Me.Text")
            .Text = word

            word = "Standard"
            If LanguageMain_Get_Word("Norma_Sruba_Language", "Me.StandardGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Sruba_Language", "Me.StandardGroupBox.Text")
            word = "1. " & word
            .GroupBox_Standard.Text = word

            word = "Standard No."
            If LanguageMain_Get_Word("Norma_Sruba_Language", "Me.StandardLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Sruba_Language", "Me.StandardLabel.Text")
            .Label_Standard.Text = word

            word = "Dimension"
            If LanguageMain_Get_Word("Norma_Sruba_Language", "Me.DimensionGroupBox.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Sruba_Language", "Me.DimensionGroupBox.Text")
            word = "2. " & word
            .GroupBox_Dimension.Text = word

            word = "Bolt grade"
            If LanguageMain_Get_Word("Norma_Sruba_Language", "Me.BoltGradeLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Sruba_Language", "Me.BoltGradeLabel.Text")
            .Label_BoltGrade.Text = word

            word = "Bolt size"
            If LanguageMain_Get_Word("Norma_Sruba_Language", "Me.BoltSizeLabel.Text") <> "" Then word = LanguageMain_Get_Word("Norma_Sruba_Language", "Me.BoltSizeLabel.Text")
            ' The size label ends in " M" with no bracketed unit, so the default reads "Bolt size
            ' M", and a translation gets the same ending.
            word &= " M"
            .Label_BoltSize.Text = word

        End With

    End Sub

End Module
