' Sets the captions of the tee standards form from translations in section Norma_Trojnik_Language,
' and fills the texts of the two manufacturing options in WeldingType_List. Every block follows
' one pattern: set an English default, query LanguageMain_Get_Word, and keep the result only if it
' is non-empty. Group boxes are numbered 1 to 3 after translation. Diameter, thickness and
' tolerance labels get a fixed symbol and unit suffix. The welding texts go into WeldingType_List
' rather than onto a form control, so anything that builds choices from that array shows
' translated text only after this sub has run.
Partial Module Language_STD

    Sub Norma_Trojnik_Language()

        Dim Txt As String = ""

        With Norma_Trojnik
            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Tee dimension standatrds"

            ' In this section the control keys carry the Me. prefix, unlike the elliptical-head
            ' section, so translation entries must use this spelling.
            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.Text")
            End If
            .Text = Txt


            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Standard"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.StandardGroupBox.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.StandardGroupBox.Text")
            End If

            ' Group boxes are numbered in this order: Standard 1, Dimension 2, Tolerances 3. The
            ' prefix is added after translation so it is always kept.
            Txt = "1. " & Txt

            .GroupBox_Standard.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Standard No."

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.StandardLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.StandardLabel.Text")
            End If

            .Label_Standard.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Dimension"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.DimensionGroupBox.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.DimensionGroupBox.Text")
            End If

            Txt = "2. " & Txt

            .GroupBox_Dimension.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Fitting type"

            ' Key and control names cross here. The text for FittingTypeLabel goes to
            ' Label_TeeType, and the text for TeeTypeLabel goes to Label_TeeModel, so match
            ' entries by key, not by control name.
            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.FittingTypeLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.FittingTypeLabel.Text")
            End If

            .Label_TeeType.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Tee type"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeTypeLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeTypeLabel.Text")
            End If

            .Label_TeeModel.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Outside diameter"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeDiameter1Label.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeDiameter1Label.Text")
            End If

            ' The first diameter and thickness pair gets the D1 and En1 suffixes.
            Txt = Txt & " D1 [mm]"

            .Label_D1.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Wall thickness"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeThickness1Label.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeThickness1Label.Text")
            End If

            Txt = Txt & " En1 [mm]"

            .Label_En1.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Outside diameter"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeDiameter2Label.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeDiameter2Label.Text")
            End If

            ' The second pair shares the default words of the first pair, so only the suffix tells
            ' them apart: "Outside diameter D1 [mm]" versus "Outside diameter D2 [mm]".
            Txt = Txt & " D2 [mm]"

            .Label_D2.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Wall thickness"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeThickness2Label.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeThickness2Label.Text")
            End If

            Txt = Txt & " En2 [mm]"

            .Label_En2.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Tolerances"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TolerancesGroupBox.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TolerancesGroupBox.Text")
            End If

            Txt = "3. " & Txt

            .GroupBox_Tolerances.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Manufacturing"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeWeldingLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TeeWeldingLabel.Text")
            End If

            .Label_WeldingType.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Smooth"

            ' These two keys have neither the Me. prefix nor a .Text suffix, and their text goes
            ' into WeldingType_List instead of onto a control of the form.
            If LanguageMain_Get_Word("Norma_Trojnik_Language", "TeeWelding00") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "TeeWelding00")
            End If

            ' Row 0 holds the smooth option and row 1 the welded one. Only column 0 is written
            ' here, so other columns of the array keep whatever they held before.
            WeldingType_List(0, 0) = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Welded"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "TeeWelding01") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "TeeWelding01")
            End If

            WeldingType_List(1, 0) = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Diameter"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TolerancesLabel1.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TolerancesLabel1.Text")
            End If

            ' Tolerance labels use the single-letter symbols D and T with no index, unlike the
            ' dimension labels above; the default gives "Diameter D [mm]".
            Txt = Txt & " D [mm]"

            .Label_D1_Tol.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Trojnik
            Txt = "Thickness"

            If LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TolerancesLabel2.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Trojnik_Language", "Me.TolerancesLabel2.Text")
            End If

            ' The thickness tolerance is labelled T, not En, so the default shows "Thickness T
            ' [mm]" on Label_En1_Tol.
            Txt = Txt & " T [mm]"

            .Label_En1_Tol.Text = Txt


            '------------------------------------------------------------------------------------------------------------------------------------------------------------
        End With

    End Sub

End Module
