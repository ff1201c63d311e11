' Applies localized captions to two forms: the item-list picker and the print dialog. Each routine
' works through its form's controls in a fixed sequence. For every caption it starts from a
' hard-coded English default, asks LanguageMain_Get_Word for a translation under a section and
' key, and keeps the default whenever the lookup returns an empty string. Some captions get extra
' text attached after that choice, either a unit suffix on grid headers or a step number on print
' group boxes, so those parts are never translated. The only shared state is the forms' controls,
' and each call overwrites every caption it touches, so the routines can be called again.
Partial Module Language_STD

#Region "DATABASE"

#Region "GetFromList_Language"
    ' ********************************************************************************
    ' DATABASE - GetFromList_Language - Start
    ' ********************************************************************************
    Public Sub GetFromList_Language()
        '
        Dim DefaultText As String = ""
        '
        With GetFromList
            '
            ' GetFromList Form:
            '
            DefaultText = "List of items"
            ' The section is read as "GetFormList_Language" exactly as spelled here, so a
            ' translation file must use that spelling for the title to change. The lookup is
            ' evaluated once for this test and again on the next line to fetch the value, so both
            ' calls are expected to return the same text.
            If (LanguageMain_Get_Word("GetFormList_Language", "Me.Text") <> "") Then
                ' An empty string is the only signal for a missing translation. A translation made
                ' only of spaces is not empty and would replace the default, leaving a
                ' blank-looking title.
                DefaultText = LanguageMain_Get_Word("GetFormList_Language", "Me.Text")
            End If
            ' With refers to GetFromList by its form name, so the caption lands on the form's
            ' default instance. A separately created instance of that form would keep its designer
            ' title.
            .Text = DefaultText
            '
            ' -----------------------------------------------------------------------------------------
            '
            ' DataGridView_List Colums:
            '
            ' LP
            DefaultText = "No"
            ' Every grid header below reads from the Lista_00_Language section with keys written
            ' as ListaDataGridView.Columns(name).HeaderText, while the value is written to
            ' DataGridView_List. The name inside each key matches the column name used in the
            ' indexer, which keeps the mapping one-to-one.
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(LP).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(LP).HeaderText")
            End If
            ' The column is looked up by its Name. If no column named LP exists, the string
            ' indexer returns Nothing and setting HeaderText throws. Renaming a column in the
            ' designer therefore means updating both this name and the key.
            .DataGridView_List.Columns("LP").HeaderText = DefaultText
            '
            ' Item_Type
            DefaultText = "Item type"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Type).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Type).HeaderText")
            End If
            .DataGridView_List.Columns("Item_Type").HeaderText = DefaultText
            '
            ' Item_Name
            DefaultText = "Item name"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Name).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Name).HeaderText")
            End If
            .DataGridView_List.Columns("Item_Name").HeaderText = DefaultText
            '
            ' Item_Description
            DefaultText = "Item description"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Description).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Description).HeaderText")
            End If
            .DataGridView_List.Columns("Item_Description").HeaderText = DefaultText
            '
            ' Item_Standard
            DefaultText = "Item standard"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Standard).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Standard).HeaderText")
            End If
            .DataGridView_List.Columns("Item_Standard").HeaderText = DefaultText
            '
            ' Dim_01
            DefaultText = "Dim_01"
            ' Dim_01 through Dim_20 use their own column names as defaults, so with no translation
            ' the user sees raw names such as Dim_07. Twenty blocks follow, one per column, and
            ' all twenty columns must exist in the grid for the method to finish.
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_01).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_01).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_01").HeaderText = DefaultText
            '
            ' Dim_02
            DefaultText = "Dim_02"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_02).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_02).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_02").HeaderText = DefaultText
            '
            ' Dim_03
            DefaultText = "Dim_03"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_03).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_03).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_03").HeaderText = DefaultText
            '
            ' Dim_04
            DefaultText = "Dim_04"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_04).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_04).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_04").HeaderText = DefaultText
            '
            ' Dim_05
            DefaultText = "Dim_05"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_05).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_05).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_05").HeaderText = DefaultText
            '
            ' Dim_06
            DefaultText = "Dim_06"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_06).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_06).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_06").HeaderText = DefaultText
            '
            ' Dim_07
            DefaultText = "Dim_07"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_07).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_07).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_07").HeaderText = DefaultText
            '
            ' Dim_08
            DefaultText = "Dim_08"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_08).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_08).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_08").HeaderText = DefaultText
            '
            ' Dim_09
            DefaultText = "Dim_09"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_09).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_09).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_09").HeaderText = DefaultText
            '
            ' Dim_10
            DefaultText = "Dim_10"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_10).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_10).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_10").HeaderText = DefaultText
            '
            ' Dim_11
            DefaultText = "Dim_11"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_11).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_11).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_11").HeaderText = DefaultText
            '
            ' Dim_12
            DefaultText = "Dim_12"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_12).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_12).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_12").HeaderText = DefaultText
            '
            ' Dim_13
            DefaultText = "Dim_13"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_13).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_13).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_13").HeaderText = DefaultText
            '
            ' Dim_14
            DefaultText = "Dim_14"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_14).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_14).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_14").HeaderText = DefaultText
            '
            ' Dim_15
            DefaultText = "Dim_15"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_15).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_15).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_15").HeaderText = DefaultText
            '
            ' Dim_16
            DefaultText = "Dim_16"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_16).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_16).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_16").HeaderText = DefaultText
            '
            ' Dim_17
            DefaultText = "Dim_17"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_17).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_17).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_17").HeaderText = DefaultText
            '
            ' Dim_18
            DefaultText = "Dim_18"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_18).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_18).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_18").HeaderText = DefaultText
            '
            ' Dim_19
            DefaultText = "Dim_19"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_19).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_19).HeaderText")
            End If
            .DataGridView_List.Columns("Dim_19").HeaderText = DefaultText
            '
            ' Dim_20
            DefaultText = "Dim_20"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_20).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Dim_20).HeaderText")
            End If
            ' This is the last of the dimension headers. The tolerance and material headers after
            ' it are the ones that get fixed unit suffixes.
            .DataGridView_List.Columns("Dim_20").HeaderText = DefaultText
            '
            ' C1
            DefaultText = "Negative tol. C1"
            ' If the translation returns, say, "Tolerance C1", the header becomes "Tolerance C1
            ' [mm]". With an empty lookup it becomes "Negative tol. C1 [mm]".
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(C1).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(C1).HeaderText")
            End If
            ' The unit is appended after the choice between default and translation. Translators
            ' must therefore leave it out of their text, or it would appear twice.
            DefaultText += " [mm]"
            .DataGridView_List.Columns("C1").HeaderText = DefaultText
            '
            ' Z
            DefaultText = "Joint coefficient Z"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Z).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Z).HeaderText")
            End If
            ' Z gets no unit suffix, unlike C1 above, so its header is exactly the default or the
            ' translation.
            .DataGridView_List.Columns("Z").HeaderText = DefaultText
            '
            ' ----------------------------------------------------------------------------------------
            '
            ' Material_Standard
            DefaultText = "Material standard"
            ' The material columns follow and use the same section and key scheme as the item
            ' columns.
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Standard).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Standard).HeaderText")
            End If
            .DataGridView_List.Columns("Material_Standard").HeaderText = DefaultText
            '
            ' Material_Name
            DefaultText = "Material name"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Name).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Name).HeaderText")
            End If
            .DataGridView_List.Columns("Material_Name").HeaderText = DefaultText
            '
            ' RPPokojowa
            DefaultText = "Proof strength Rp(T20)"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(RPPokojowa).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(RPPokojowa).HeaderText")
            End If
            ' Rp(T20) and Rp(TS) both get " [MPa]" added after the lookup. With no translation the
            ' header reads "Proof strength Rp(T20) [MPa]".
            DefaultText += " [MPa]"
            .DataGridView_List.Columns("RPPokojowa").HeaderText = DefaultText
            '
            ' RPObliczeniowa
            DefaultText = "Proof strength Rp(TS)"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(RPObliczeniowa).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(RPObliczeniowa).HeaderText")
            End If
            DefaultText += " [MPa]"
            .DataGridView_List.Columns("RPObliczeniowa").HeaderText = DefaultText
            '
            ' Material_Rm
            DefaultText = "Tensile strength Rm[MPa]"
            ' Unlike the other unit-bearing headers, Rm has its unit inside the default string
            ' with no space, and nothing is appended. A translation replaces the whole text, so it
            ' has to carry its own unit if one should show.
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Rm).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Rm).HeaderText")
            End If
            .DataGridView_List.Columns("Material_Rm").HeaderText = DefaultText
            '
            ' Material_Type
            DefaultText = "Material type"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Type).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Material_Type).HeaderText")
            End If
            .DataGridView_List.Columns("Material_Type").HeaderText = DefaultText
            '
            ' AElongation
            DefaultText = "Elongation A"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(AElongation).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(AElongation).HeaderText")
            End If
            ' A translated "Elongation" gives "Elongation [%]", and an empty lookup gives
            ' "Elongation A [%]".
            DefaultText += " [%]"
            .DataGridView_List.Columns("AElongation").HeaderText = DefaultText
            '
            ' Test_Pressure
            DefaultText = "Test pressure Ptest"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Test_Pressure).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Test_Pressure).HeaderText")
            End If
            ' Pressure is labeled in bar, while the strengths above are in MPa. Each suffix is
            ' fixed text that does not depend on the chosen language.
            DefaultText += " [bar]"
            .DataGridView_List.Columns("Test_Pressure").HeaderText = DefaultText
            '
            ' Item_Utilization
            DefaultText = "Item utilization"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Utilization).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Utilization).HeaderText")
            End If
            ' Utilization also gets " [%]". Like the other suffixes it is not looked up, so it
            ' reads the same in every language.
            DefaultText += " [%]"
            .DataGridView_List.Columns("Item_Utilization").HeaderText = DefaultText
            '
            ' Item_Status
            DefaultText = "Item status"
            If (LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Status).HeaderText") <> "") Then
                DefaultText = LanguageMain_Get_Word("Lista_00_Language", "ListaDataGridView.Columns(Item_Status).HeaderText")
            End If
            ' This is the last header. Any grid column not listed in this method keeps whatever
            ' header the designer gave it.
            .DataGridView_List.Columns("Item_Status").HeaderText = DefaultText
            '
            ' -----------------------------------------------------------------------------------------
            '
        End With
        ' ********************************************************************************
        ' DATABASE - GetFromList_Language - Stop
        ' ********************************************************************************
    End Sub
#End Region

#End Region

#Region "PRINTING"

#Region "PrintForm_Language"
    ' ********************************************************************************
    ' DATABASE - PrintForm_Language - Start
    ' ********************************************************************************
    Public Sub PrintForm_Language()
        '
        Dim DefaultText As String = ""
        '
        With Print_Form
            '
            ' PrintForm Form:
            '
            DefaultText = "Print"
            ' The print dialog reads every caption from the PrintForm_Language section. The keys
            ' name controls as PrinterGroupBox, PrinterLabel and so on, which differ from the
            ' actual control names such as GroupBox_Printer. Translation files must match the key,
            ' not the control name.
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.Text")
            End If
            ' Print_Form is reached through its default instance, the same way GetFromList is
            ' above.
            .Text = DefaultText
            '
            ' GroupBox_Printer
            DefaultText = "Printers"
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.PrinterGroupBox.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.PrinterGroupBox.Text")
            End If
            ' The step number is prepended after the translation is chosen. An empty lookup yields
            ' "1. Printers", and a translation "Printer" yields "1. Printer". The three group
            ' boxes are numbered 1, 2 and 3 in the order this method labels them.
            DefaultText = "1. " & DefaultText
            .GroupBox_Printer.Text = DefaultText
            '
            ' Label_Printer
            DefaultText = "Printer name"
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.PrinterLabel.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.PrinterLabel.Text")
            End If
            ' Labels inside the dialog get no number prefix, so they show the default or the
            ' translation unchanged.
            .Label_Printer.Text = DefaultText
            '
            ' Label_Numeric
            DefaultText = "Number of copies"
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.NumericLabel.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.NumericLabel.Text")
            End If
            .Label_Numeric.Text = DefaultText
            '
            ' GroupBox_Section
            DefaultText = "Chapters"
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.SectionGroupBox.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.SectionGroupBox.Text")
            End If
            ' This is the second numbered group, and an empty lookup gives "2. Chapters".
            DefaultText = "2. " & DefaultText
            .GroupBox_Section.Text = DefaultText
            '
            ' GroupBox_PrintPage
            DefaultText = "Options"
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.PrintPageGroupBox.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.PrintPageGroupBox.Text")
            End If
            ' This is the third and last numbered group. A translation must not include its own
            ' number, or it would appear as, for example, "3. 3. Options".
            DefaultText = "3. " & DefaultText
            .GroupBox_PrintPage.Text = DefaultText
            '
            ' Label_PrintTemplate
            DefaultText = "Template"
            ' The template and language labels, like the printer labels, are set without a prefix.
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.PrintTemplateLabel.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.PrintTemplateLabel.Text")
            End If
            .Label_PrintTemplate.Text = DefaultText
            '
            ' Label_PrintLanguage
            DefaultText = "Language"
            If (LanguageMain_Get_Word("PrintForm_Language", "Me.PrintLanguageLabel.Text") <> "") Then
                DefaultText = LanguageMain_Get_Word("PrintForm_Language", "Me.PrintLanguageLabel.Text")
            End If
            ' This is the last caption set. Controls not named in this method keep their designer
            ' text in every language.
            .Label_PrintLanguage.Text = DefaultText
            '
        End With
        ' *************************************************************************
        ' DATABASE - PrintForm_Language - Stop
        ' *************************************************************************
    End Sub
#End Region

#End Region

End Module
