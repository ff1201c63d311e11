' Sets the captions of the gasket standards form from translation lookups in section
' Norma_Uszczelka_Language, with English defaults for any key whose lookup comes back empty. It
' follows the same pattern as the tee and elliptical-head blocks: default text, two identical
' LanguageMain_Get_Word calls, then an optional step number or unit suffix added outside the
' lookup. Two group boxes are numbered 1 and 2. The dimension labels cover pressure, gasket type,
' nominal diameter and thickness, each with its own suffix or none.
Partial Module Language_STD

    Sub Norma_Uszczelka_Language()

        Dim Txt As String = ""

        With Norma_Uszczelka
            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Gasket dimension standards"

            ' A non-empty result replaces the default. An empty string, or Nothing (which VB
            ' compares equal to ""), keeps "Gasket dimension standards".
            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.Text")
            End If
            .Text = Txt


            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Standard"

            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.StandardGroupBox.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.StandardGroupBox.Text")
            End If

            ' The number goes in front after translation, so the default caption reads "1.
            ' Standard" and a translated caption keeps the same "1. " prefix.
            Txt = "1. " & Txt

            .GroupBox_Standard.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Standard No."

            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.StandardLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.StandardLabel.Text")
            End If

            .Label_Standard.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Dimension"

            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.DimensionGroupBox.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.DimensionGroupBox.Text")
            End If

            ' This prefix is "2. ", so the Dimension group box always sorts after the Standard
            ' group box, whichever language is loaded.
            Txt = "2. " & Txt

            .GroupBox_Dimension.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Nominal pressure"

            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.PNLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.PNLabel.Text")
            End If

            ' Pressure is in bar, so the default reads "Nominal pressure PN [bar]", and a
            ' translated word keeps the " PN [bar]" part unchanged.
            Txt = Txt & " PN [bar]"

            .Label_PN.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Gasket type"

            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.GasketTypeLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.GasketTypeLabel.Text")
            End If

            ' Gasket type is the one dimension label in this form with no symbol or unit appended,
            ' so its caption is exactly the looked-up or default text.
            .Label_GasketType.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Nominal diameter"

            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.GasketDNLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.GasketDNLabel.Text")
            End If

            ' DN is appended without a unit, giving "Nominal diameter DN" by default. The
            ' thickness below is in millimetres and reads "Gasket thickness gu [mm]".
            Txt = Txt & " DN"

            .Label_GasketDN.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_Uszczelka
            Txt = "Gasket thickness"

            If LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.GasketThicknessLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_Uszczelka_Language", "Me.GasketThicknessLabel.Text")
            End If

            Txt = Txt & " gu [mm]"

            .Label_GasketThickness.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------


        End With

    End Sub

End Module
