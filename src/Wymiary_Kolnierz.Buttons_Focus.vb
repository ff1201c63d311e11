' Partial form class that handles the focus, text-change and button events of a flange dimensions
' dialog. Focus events swap the preview picture according to the flange type and bold the caption
' of the focused field, and every text change re-runs Klawisze. OK writes the entered item into
' the item grid of whichever calculation form opened the dialog, either Obliczenia_Kolnierz_01 or
' Obliczenia_Kolnierz_05 as matched through Form_Sender, then re-sorts that grid, re-selects the
' written row and closes. The standard and material buttons prepare the shared Norma_Kolnierz and
' Norma_Material forms and show them modally. The material button first insists on a positive
' thickness or length, chosen by flange type. Form_Sender and Form_Event ("Edit" or anything else)
' are read here but set elsewhere, so they must be assigned before the dialog is used.
Partial Public Class Wymiary_Kolnierz
    Inherits System.Windows.Forms.Form

#Region "Focus GotFocus"
    '------------------------------------ 
    '         Dimension STD
    '------------------------------------ 
    'Get focus on Text Box
    Private Sub TextBox_D_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D.GotFocus, TextBox_K.GotFocus, TextBox_L.GotFocus, TextBox_BoltSize.GotFocus, TextBox_BoltNumber.GotFocus
        ' Any of the bolt-circle fields (D, K, L, bolt size, bolt count) switches the preview to
        ' the drilling picture. TextBox_D and the others also have their own GotFocus handlers
        ' further down, so both handlers run on one focus change.
        PictureBox_Flange.Image = My.Resources.FlangeDrill
    End Sub
    ''' <summary>
    ''' The profile fields and the flange-type combo show the picture for the current flange type.
    ''' This is why the preview follows the combo text only once one of these controls gains focus.
    ''' </summary>
    Private Sub TextBox_A_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_A.GotFocus, TextBox_B1.GotFocus, TextBox_C1.GotFocus, TextBox_C2.GotFocus, TextBox_C4.GotFocus, TextBox_H2.GotFocus, TextBox_H3.GotFocus, TextBox_N1.GotFocus, TextBox_S.GotFocus, TextBox_Item.GotFocus, TextBox_ItemStandard.GotFocus, ComboBox_FlangeType.GotFocus
        ' The type index is looked up again on each line. Index 0 gives FlangeType01, 1 gives
        ' FlangeType05 and 2 gives FlangeType11; any other index leaves the previous picture in
        ' place.
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 0 Then PictureBox_Flange.Image = My.Resources.FlangeType01
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 1 Then PictureBox_Flange.Image = My.Resources.FlangeType05
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 2 Then PictureBox_Flange.Image = My.Resources.FlangeType11
    End Sub

#End Region
#Region "Change text"
    '-------------------------
    '       Dimension
    '-------------------------
    Private Sub TextBox_Item_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.TextChanged,
        TextBox_D.TextChanged, TextBox_BoltSize.TextChanged, TextBox_K.TextChanged, TextBox_L.TextChanged, TextBox_BoltNumber.TextChanged, TextBox_A.TextChanged, TextBox_B1.TextChanged, TextBox_C1.TextChanged,
        TextBox_C2.TextChanged, TextBox_C4.TextChanged, TextBox_H2.TextChanged, TextBox_H3.TextChanged, TextBox_N1.TextChanged, TextBox_S.TextChanged, TextBox_Item.TextChanged, TextBox_FaceD1.TextChanged, TextBox_FaceF1.TextChanged,
        TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged, TextBox_RPPokojowa.TextChanged, TextBox_RPObliczeniowa.TextChanged, TextBox_Rm.TextChanged, TextBox_AElongation.TextChanged
        ' Every listed text box, including the material fields, funnels into Klawisze, so any
        ' keystroke in the dialog re-runs it. ComboBox_FlangeType and ComboBox_FaceType are not in
        ' this list, so changing them alone does not trigger Klawisze.
        Klawisze()
    End Sub
#End Region
#Region "Buttons Click"
    ''' <summary>
    ''' Runs in a fixed order: an optional pipe-row deletion, then adding or updating the item in
    ''' the calling form's grid, then re-sorting and re-selecting that row, and finally closing the
    ''' dialog. Cancelling the deletion prompt abandons the whole save.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        'Variable
        Dim NoInsulationDim As String = ""
        ' In Add mode SelectRow is never assigned before Add(SelectRow), so Add receives 0; only
        ' Edit mode reads the selected row into it.
        Dim SelectRow As Integer
        Dim RowIndex As Integer = 0
        Dim i As Integer = 0
        ' Set when a pipe row has to go before the flange can be saved; RowIndex then holds the
        ' first matching grid row.
        Dim SupportReRecord As Boolean = False

        'Check pipes to delete pipe connections with dimensions
        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            ' Get_Face_Type_Index is applied to the flange-type combo text here. The pipe check
            ' only runs when that lookup gives 2.
            If Norma_Kolnierz.Get_Face_Type_Index(ComboBox_FlangeType.Text) = 2 Then
                For i = 0 To Obliczenia_Kolnierz_01.DataGridView_ItemList.RowCount - 1
                    ' The "Z" column holds each row's item type, and only the first row equal to
                    ' Norma_Rura.Item_Type is recorded. With two pipe rows, only the lower index
                    ' is removed.
                    If Obliczenia_Kolnierz_01.DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Rura.Item_Type Then
                        SupportReRecord = True
                        RowIndex = i
                        Exit For
                    End If
                Next i
            End If
        End If
        ' Mirrors the block above for the second calculation form. Form_Sender matches at most one
        ' of the two senders in practice, so only one search runs.
        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            If Norma_Kolnierz.Get_Face_Type_Index(ComboBox_FlangeType.Text) = 2 Then
                For i = 0 To Obliczenia_Kolnierz_05.DataGridView_ItemList.RowCount - 1
                    If Obliczenia_Kolnierz_05.DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Rura.Item_Type Then
                        SupportReRecord = True
                        RowIndex = i
                        Exit For
                    End If
                Next i
            End If
        End If
        If SupportReRecord = True Then
            ' The English text is the fallback when the language table returns an empty string for
            ' this key.
            NoInsulationDim = "Pipe on flange connection set need to be deleted"
            If LanguageMain_Get_Word("Wymiary_Kolnierz_OKButton_Click", "PipeToDelete") <> "" Then _
                NoInsulationDim = LanguageMain_Get_Word("Wymiary_Kolnierz_OKButton_Click", "PipeToDelete")
            ' OK deletes the pipe row. Cancel leaves the grid untouched and exits before anything
            ' is added, so the dialog stays open.
            If MsgBox(NoInsulationDim, MsgBoxStyle.OkCancel + MsgBoxStyle.Critical) = MsgBoxResult.Ok Then
                ' The deletion happens before the Edit branch reads the selected row. The row
                ' index used for Add therefore comes from the grid after the removal.
                If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then Obliczenia_Kolnierz_01.DataGridView_ItemList.Rows.RemoveAt(RowIndex)
                If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then Obliczenia_Kolnierz_05.DataGridView_ItemList.Rows.RemoveAt(RowIndex)
            Else
                Exit Sub
            End If
        End If

        'Add item from STD
        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            ' The first list form gets the item; the block below repeats the same steps for
            ' Obliczenia_Kolnierz_05.
            With Obliczenia_Kolnierz_01
                'Dodaie wartosci do siatki
                'Add to DataGrid
                If Form_Event = "Edit" Then SelectRow = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' In Edit mode SelectRow is first set to the first selected grid row, and Add
                ' writes the dialog values at that position.
                Add(SelectRow)
                If Form_Event = "Edit" Then
                    ' The Dim_20 value of the written row is kept as a key, because sorting below
                    ' moves rows and the index alone would no longer point at the item.
                    NoInsulationDim = .DataGridView_ItemList.Item("Dim_20", SelectRow).Value      'Znajduje wiersz z dodanym/zaktualizowanym elementem
                Else
                    ' Outside Edit mode the key is taken from the last grid row, which is where
                    ' the freshly added item is looked for.
                    NoInsulationDim = .DataGridView_ItemList.Item("Dim_20", .DataGridView_ItemList.Rows.Count - 1).Value   'Find row where added/updated element is, by checking what was write to fild before departuruing, last press on "OK" or "UPDATE" Button gets you the row number 
                End If

                'Sort and select changed row
                .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)   'Sortowanie
                ' After the ascending Dim_20 sort, the grid is scanned top-down for the first row
                ' whose Dim_20 equals the saved key. With duplicate Dim_20 values, the earliest
                ' matching row in sort order gets selected. The comparison is a late-bound Object
                ' comparison, so values are matched by VB's equality rules, not by reference.
                For SelectRow = 0 To .DataGridView_ItemList.Rows.Count - 1
                    If .DataGridView_ItemList.Item("Dim_20", SelectRow).Value = NoInsulationDim Then
                        .DataGridView_ItemList.Rows(SelectRow).Selected = True
                        Exit For
                    End If
                Next SelectRow
                ' Scrolls the grid so that the selected row is the first one visible.
                .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                ' Runs the list form's own Klawisze once the grid content has changed.
                .Klawisze()
            End With
        End If
        ' Same sequence as for Obliczenia_Kolnierz_01: take the key from the edited or last row,
        ' sort by Dim_20, find and select the row, scroll to it, and call Klawisze.
        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            With Obliczenia_Kolnierz_05
                'Dodaie wartosci do siatki
                'Add to DataGrid
                If Form_Event = "Edit" Then SelectRow = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                ' As above, Add gets 0 outside Edit mode and the selected row index in Edit mode.
                Add(SelectRow)
                If Form_Event = "Edit" Then
                    NoInsulationDim = .DataGridView_ItemList.Item("Dim_20", SelectRow).Value      'Znajduje wiersz z dodanym/zaktualizowanym elementem
                Else
                    NoInsulationDim = .DataGridView_ItemList.Item("Dim_20", .DataGridView_ItemList.Rows.Count - 1).Value   'Find row where added/updated element is, by checking what was write to fild before departuruing, last press on "OK" or "UPDATE" Button gets you the row number 
                End If

                'Sort and select changed row
                .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)   'Sortowanie
                For SelectRow = 0 To .DataGridView_ItemList.Rows.Count - 1
                    If .DataGridView_ItemList.Item("Dim_20", SelectRow).Value = NoInsulationDim Then
                        .DataGridView_ItemList.Rows(SelectRow).Selected = True
                        Exit For
                    End If
                Next SelectRow
                .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                .Klawisze()
            End With
        End If

        ' Closes the dialog by running Button_NO_Click, so OK and Cancel share one exit path.
        Button_NO.PerformClick()

    End Sub
    '----------------------
    '       Item Std
    '----------------------
    Private Sub Button_ItemStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ItemStandard.Click
        ' The standard picker is configured first and then shown modally, so control only returns
        ' here after Norma_Kolnierz closes.
        Call Add_Flange()
        Norma_Kolnierz.ShowDialog()
    End Sub
    ''' <summary>
    ''' Public so that other code can prepare the flange standard picker without showing it.
    ''' </summary>
    Public Sub Add_Flange()
        With Norma_Kolnierz
            ' The language is applied before the sender is handed over and the norm names are
            ' loaded; Start runs last, once all of these are in place.
            Norma_Kolnierz_Language()
            ' Passes on this dialog's own Form_Sender, not its MeToForm_Sender, so the picker sees
            ' the calculation form that opened this dialog.
            .Form_Sender = Form_Sender
            .Load_Flange_NormName()
            .Start()
        End With
    End Sub

    '-------------------------
    '       Material
    '-------------------------
    Public Sub Add_Material()
        ' The current standard and name are copied from the text boxes so that the picker starts
        ' from them. The Choose call maps flange-type index 0, 1 and 2 to C1, C4 and H3 (Choose is
        ' 1-based, hence the +1). Any other index makes Choose return Nothing.
        With Norma_Material
            .Standard_Set = TextBox_MaterialStandard.Text
            .Name_Set = TextBox_MaterialName.Text
            ' The thickness C1, C4 or H3 of the flange type picks the band, as the material button
            ' sets it; Material_Update of the joints reaches the picker only through here.
            .en = Choose(Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) + 1, TextBox_C1.Text, TextBox_C4.Text, TextBox_H3.Text)

            ' Unlike Add_Flange, this passes MeToForm_Sender, so the material picker is told that
            ' this dialog is its caller.
            Norma_Material_Language()
            .Form_Sender = MeToForm_Sender
            .Start()
        End With
    End Sub
    ''' <summary>
    ''' Checks the thickness or length for the flange type before opening the material picker. A
    ''' missing, non-numeric or non-positive value jumps to NoValue and shows a message instead.
    ''' </summary>
    Private Sub Button_MaterialStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MaterialStandard.Click
        Dim NoInsulationDim As String = ""
        Dim UpdateThickness As New Label

        ' Index 0 needs C1, 1 needs C4 and 2 needs H3. For any other index none of the checks run
        ' and the picker opens directly.
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 0 Then
            ' AndAlso keeps the numeric comparison from running on non-numeric text. For example
            ' "0" fails the > 0 test and "abc" fails IsNumeric, and both go to NoValue.
            If IsNumeric(TextBox_C1.Text) AndAlso TextBox_C1.Text > 0 Then
                ' Add_Material assigns en again through Choose, which yields the same box text for
                ' indexes 0 to 2.
                Norma_Material.en = TextBox_C1.Text
            Else
                GoTo NoValue
            End If
        End If
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 1 Then
            If IsNumeric(TextBox_C4.Text) AndAlso TextBox_C4.Text > 0 Then
                Norma_Material.en = TextBox_C4.Text
            Else
                GoTo NoValue
            End If
        End If
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 2 Then
            If IsNumeric(TextBox_H3.Text) AndAlso TextBox_H3.Text > 0 Then
                Norma_Material.en = TextBox_H3.Text
            Else
                GoTo NoValue
            End If
        End If
        ' The picker is set up after the check passes and shown modally. The handler resumes only
        ' when Norma_Material closes.
        Call Add_Material()
        Norma_Material.ShowDialog()

        ' Ends the success path so that the NoValue messages below run only after a GoTo.
        Exit Sub
' Reached only from a failed check, so exactly one of the three index tests below matches.
NoValue:
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 0 Then
            ' The English text is the fallback when the language table has no entry, and the field
            ' name " C1" is appended in either case, giving for example "Update thickness C1".
            NoInsulationDim = "Update thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_MaterialButton_Click", "UpdateC1") <> "" Then _
                NoInsulationDim = LanguageMain_Get_Word("Obliczenia_Kolnierz_MaterialButton_Click", "UpdateC1")
            NoInsulationDim += " C1"
            MsgBox(NoInsulationDim, MsgBoxStyle.Critical, "Information")
        End If
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 1 Then
            NoInsulationDim = "Update thickness"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_MaterialButton_Click", "UpdateC4") <> "" Then _
                NoInsulationDim = LanguageMain_Get_Word("Obliczenia_Kolnierz_MaterialButton_Click", "UpdateC4")
            NoInsulationDim += " C4"
            MsgBox(NoInsulationDim, MsgBoxStyle.Critical, "Information")
        End If
        If Norma_Kolnierz.Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 2 Then
            ' For flange type 2 the message asks for a length rather than a thickness, because H3
            ' is the value being checked.
            NoInsulationDim = "Update length"
            If LanguageMain_Get_Word("Obliczenia_Kolnierz_MaterialButton_Click", "UpdateH3") <> "" Then _
                NoInsulationDim = LanguageMain_Get_Word("Obliczenia_Kolnierz_MaterialButton_Click", "UpdateH3")
            NoInsulationDim += " H3"
            MsgBox(NoInsulationDim, MsgBoxStyle.Critical, "Information")
        End If
    End Sub

#End Region

#Region "Buttons Cancel"

    Private Sub Button_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        ' Closing is the only action, and OK also ends here through PerformClick.
        Me.Close()
    End Sub


#End Region

#Region "Focus LostFocus"

    Private Sub ElementStandardTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.GotFocus
        ' Each field pairs a GotFocus and a LostFocus handler that switch its caption between
        ' Form_STD_BoldFont and Form_STD_NormalFont, so the caption of the active field is bold.
        Label_ItemStandard.Font = Form_STD_BoldFont
    End Sub
    Private Sub ElementStandardTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.LostFocus
        Label_ItemStandard.Font = Form_STD_NormalFont
    End Sub

    '------------------------------------ 
    '         Dimension STD
    '------------------------------------ 
    'Get focus on Text Box
    Private Sub FlangeTypeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FlangeType.GotFocus
        Label_FlangeType.Font = Form_STD_BoldFont
    End Sub
    Private Sub FlangeTypeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FlangeType.LostFocus
        Label_FlangeType.Font = Form_STD_NormalFont
    End Sub
    ''' <summary>
    ''' This runs together with the picture-switching handler above, because both handle
    ''' TextBox_D.GotFocus.
    ''' </summary>
    Private Sub DTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D.GotFocus
        Label_D.Font = Form_STD_BoldFont
    End Sub
    Private Sub DTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D.LostFocus
        Label_D.Font = Form_STD_NormalFont
    End Sub
    Private Sub KTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_K.GotFocus
        Label_K.Font = Form_STD_BoldFont
    End Sub

    Private Sub KTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_K.LostFocus
        Label_K.Font = Form_STD_NormalFont
    End Sub
    Private Sub LTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_L.GotFocus
        Label_L.Font = Form_STD_BoldFont
    End Sub

    Private Sub LTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_L.LostFocus
        Label_L.Font = Form_STD_NormalFont
    End Sub
    Private Sub BoltNumberTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_BoltNumber.GotFocus
        Label_BoltNumber.Font = Form_STD_BoldFont
    End Sub

    Private Sub BoltNumberTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_BoltNumber.LostFocus
        Label_BoltNumber.Font = Form_STD_NormalFont
    End Sub
    Private Sub BoltSizeTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_BoltSize.GotFocus
        Label_BoltSize.Font = Form_STD_BoldFont
    End Sub

    Private Sub BoltSizeTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_BoltSize.LostFocus
        Label_BoltSize.Font = Form_STD_NormalFont
    End Sub

    Private Sub ATextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_A.GotFocus
        Label_A.Font = Form_STD_BoldFont
    End Sub
    Private Sub ATextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_A.LostFocus
        Label_A.Font = Form_STD_NormalFont
    End Sub

    Private Sub B1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_B1.GotFocus
        Label_B1.Font = Form_STD_BoldFont
    End Sub

    Private Sub B1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_B1.LostFocus
        Label_B1.Font = Form_STD_NormalFont
    End Sub

    Private Sub C1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C1.GotFocus
        Label_C1.Font = Form_STD_BoldFont
    End Sub

    Private Sub C1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C1.LostFocus
        Label_C1.Font = Form_STD_NormalFont
    End Sub
    Private Sub C2TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C2.GotFocus
        Label_C2.Font = Form_STD_BoldFont
    End Sub

    Private Sub C2TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C2.LostFocus
        Label_C2.Font = Form_STD_NormalFont
    End Sub
    Private Sub C4TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C4.GotFocus
        Label_C4.Font = Form_STD_BoldFont
    End Sub

    Private Sub C4TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C4.LostFocus
        Label_C4.Font = Form_STD_NormalFont
    End Sub

    Private Sub H2TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H2.GotFocus
        Label_H2.Font = Form_STD_BoldFont
    End Sub

    Private Sub H2TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H2.LostFocus
        Label_H2.Font = Form_STD_NormalFont
    End Sub

    Private Sub H3TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H3.GotFocus
        Label_H3.Font = Form_STD_BoldFont
    End Sub
    Private Sub H3TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H3.LostFocus
        Label_H3.Font = Form_STD_NormalFont
    End Sub
    Private Sub N1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_N1.GotFocus
        Label_N1.Font = Form_STD_BoldFont
    End Sub

    Private Sub N1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_N1.LostFocus
        Label_N1.Font = Form_STD_NormalFont
    End Sub

    Private Sub STextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_S.GotFocus
        Label_S.Font = Form_STD_BoldFont
    End Sub

    Private Sub STextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_S.LostFocus
        Label_S.Font = Form_STD_NormalFont
    End Sub
    '------------------------------------ 
    '           Operation
    '------------------------------------
    Private Sub FaceTypeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FaceType.GotFocus
        ' The face-type fields follow the same bold and normal caption pattern as the dimension
        ' fields.
        Label_FaceType.Font = Form_STD_BoldFont
    End Sub
    Private Sub FaceTypeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FaceType.LostFocus
        Label_FaceType.Font = Form_STD_NormalFont
    End Sub

    Private Sub d1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_FaceD1.GotFocus
        Label_FaceD1.Font = Form_STD_BoldFont
    End Sub

    Private Sub d1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_FaceD1.LostFocus
        Label_FaceD1.Font = Form_STD_NormalFont
    End Sub
    Private Sub f1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_FaceF1.GotFocus
        Label_FaceF1.Font = Form_STD_BoldFont
    End Sub

    Private Sub f1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_FaceF1.LostFocus
        Label_FaceF1.Font = Form_STD_NormalFont
    End Sub

    '-------------------------
    '       Material
    '-------------------------
    Private Sub MaterialStandardTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.GotFocus
        ' The material captions use the same pattern; these boxes also feed Klawisze through the
        ' shared TextChanged handler.
        Label_MaterialStandard.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialStandardTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.LostFocus
        Label_MaterialStandard.Font = Form_STD_NormalFont
    End Sub
    Private Sub MaterialNameTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.GotFocus
        Label_MaterialName.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialNameTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.LostFocus
        Label_MaterialName.Font = Form_STD_NormalFont
    End Sub

    Private Sub RPPokojowaTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPPokojowa.GotFocus
        Label_RPPokojowa.Font = Form_STD_BoldFont
    End Sub

    Private Sub RPPokojowaTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPPokojowa.LostFocus
        Label_RPPokojowa.Font = Form_STD_NormalFont
    End Sub
    Private Sub RPObliczeniowaTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPObliczeniowa.GotFocus
        Label_RPObliczeniowa.Font = Form_STD_BoldFont
    End Sub

    Private Sub RPObliczeniowaTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPObliczeniowa.LostFocus
        Label_RPObliczeniowa.Font = Form_STD_NormalFont
    End Sub
    Private Sub RmTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Rm.GotFocus
        Label_Rm.Font = Form_STD_BoldFont
    End Sub

    Private Sub RmTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Rm.LostFocus
        Label_Rm.Font = Form_STD_NormalFont
    End Sub

    ''' <summary>
    ''' ComboBox_MaterialType only gets the caption highlight; it is not among the controls that
    ''' trigger Klawisze on change.
    ''' </summary>
    Private Sub MaterialTypeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_MaterialType.GotFocus
        Label_MaterialType.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialTypeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_MaterialType.LostFocus
        Label_MaterialType.Font = Form_STD_NormalFont
    End Sub

    Private Sub AElongationTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AElongation.GotFocus
        Label_AElongation.Font = Form_STD_BoldFont
    End Sub

    Private Sub AElongationTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AElongation.LostFocus
        ' Restores the normal caption font when the elongation box loses focus, completing the
        ' last of the bold and normal pairs.
        Label_AElongation.Font = Form_STD_NormalFont
    End Sub


#End Region

End Class
