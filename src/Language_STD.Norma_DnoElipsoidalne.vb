' Sets the captions of the elliptical-head standards form from translations, with English
' defaults. Each block first sets an English default. It then asks LanguageMain_Get_Word for a key
' in section Norma_DnoElipsoidalne_Language and keeps the result only when it is non-empty. An
' empty string, or Nothing (which VB compares equal to ""), leaves the default in place. Once the
' text is chosen, group box captions get a step number and dimension labels get a fixed symbol and
' unit that no translation replaces.
Partial Module Language_STD

    Sub Norma_DnoElipsoidalne_Language()

        Dim Txt As String = ""

        With Norma_DnoElipsoidalne
            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_DnoElipsoidalne
            Txt = "Elliptical head dimension standards"

            ' The lookup is called twice with the same section and key, once to test and once to
            ' assign, so both calls must be changed together.
            If LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "Me.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "Me.Text")
            End If
            .Text = Txt


            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_DnoElipsoidalne
            Txt = "Standard"

            ' From here on the keys omit the Me. prefix that the title key uses, so a translation
            ' entry has to match this exact spelling to be found.
            If LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "StandardGroupBox.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "StandardGroupBox.Text")
            End If

            ' The step number is added after translation, so it stays even when the caption is
            ' translated; the default gives "1. Standard".
            Txt = "1. " & Txt

            .GroupBox_Standard.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_DnoElipsoidalne
            Txt = "Standard No."

            If LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "StandardLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "StandardLabel.Text")
            End If

            .Label_Standard.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_DnoElipsoidalne
            Txt = "Dimension"

            If LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "DimensionGroupBox.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "DimensionGroupBox.Text")
            End If

            Txt = "2. " & Txt

            .GroupBox_Dimension.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_DnoElipsoidalne
            Txt = "Outside diameter"

            If LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "DoLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "DoLabel.Text")
            End If

            ' The symbol and unit are appended outside the lookup. The default yields "Outside
            ' diameter D1 [mm]", and a translation supplies only the words before " D1 [mm]".
            Txt = Txt & " D1 [mm]"
            .Label_D1.Text = Txt

            '------------------------------------------------------------------------------------------------------------------------------------------------------------
            'Norma_DnoElipsoidalne
            Txt = "Wall thickness"

            If LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "EnLabel.Text") <> "" Then
                Txt = LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "EnLabel.Text")
            End If

            Txt = Txt & " En1 [mm]"
            .Label_En1.Text = Txt



            '------------------------------------------------------------------------------------------------------------------------------------------------------------
        End With

    End Sub

End Module
