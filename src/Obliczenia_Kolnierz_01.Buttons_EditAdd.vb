' Edits one grouped item (flange rows with "Z" code "0" or "2", plus pipe, gasket and bolt rows)
' in DataGridView_ItemList and writes it back to Master_Form.Active_Form.DataGridView_PipeItems.
' Edit copies every main-grid row that has the chosen row's type and name into the local list. Add
' then writes the list back. In "Edit" mode it overwrites main rows that match on Item_Name and
' Dim_20; in "Add" mode it appends new rows. The Add button opens the dialog for the first missing
' component, and double-click reopens the dialog for the clicked row's kind. OK checks for
' duplicate names, commits, re-sorts and refreshes the main form. Form_Event, RowSelect and the
' component status flags are shared across these handlers.
Imports System.ComponentModel
Imports Pipe_Count_V7_DEMO.Module_STD

Partial Public Class Obliczenia_Kolnierz_01
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Replays each flange and bolt row through its dialog without showing it. The sequence is
    ''' Edit(i), Add_Material, Norma_Material.Add, then Add(i). The list variables are then reread
    ''' once at the end.
    ''' </summary>
    Sub Material_Update()
        Dim i As Integer = 0

        For i = 0 To DataGridView_ItemList.Rows.Count - 1
            ' The row is marked selected before the dialog calls run for index i, and selection is
            ' never cleared, so earlier rows stay selected as the loop advances.
            DataGridView_ItemList.Rows(i).Selected = True
            If DataGridView_ItemList.Item("Z", i).Value.ToString = "0" Or DataGridView_ItemList.Item("Z", i).Value.ToString = "2" Then
                Wymiary_Kolnierz.Form_Sender = MeToForm_Sender
                Wymiary_Kolnierz.Edit(i)
                Wymiary_Kolnierz.Add_Material()
                Norma_Material.Add()
                Wymiary_Kolnierz.Add(i)
            End If

            ' Bolt rows are recognised by comparing with Wymiary_Sruba.Item_Type rather than with
            ' a fixed code, unlike the flange test above.
            If DataGridView_ItemList.Item("Z", i).Value.ToString = Wymiary_Sruba.Item_Type Then
                Wymiary_Sruba.Form_Sender = MeToForm_Sender
                Wymiary_Sruba.Edit(i)
                Wymiary_Sruba.Add_Material()
                Norma_Material.Add()
                Wymiary_Sruba.Add(i)
            End If
        Next
        Czytaj_Zmienne_Z_Listy()
    End Sub

    ''' <summary>
    ''' Returns True when any visible main-grid row already has the name in TextBox_Item. Hidden
    ''' rows are never counted.
    ''' </summary>
    Function DuplicateChecker(ByVal FormStatus As String) As Boolean
        Dim i As Integer = 0

        For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
            If Master_Form.Active_Form.DataGridView_PipeItems.Rows(i).Visible = True Then

                If FormStatus = "Add" Then
                    If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", i).Value = TextBox_Item.Text Then Return True
                End If

                ' In "Edit" mode the first selected main-grid row is skipped so the item being
                ' edited does not collide with itself. GetFirstRow returns -1 when nothing is
                ' selected, so every visible row is then checked.
                If FormStatus = "Edit" And i <> Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected) Then
                    If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", i).Value = TextBox_Item.Text Then Return True
                End If
            End If
        Next
        Return False
    End Function

#Region "Buttons"

    ''' <summary>
    ''' Each click opens at most one dialog, always the first component still missing in this order:
    ''' flange, pipe, gasket, bolt. Clicking again after that dialog closes moves on to the next
    ''' one.
    ''' </summary>
    Private Sub AddItemButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_AddItem.Click
        Dim Flange_01_Row As Integer = 0
        Dim Flange_11_Row As Integer = 0
        Dim Pipe_Row As Integer = 0
        Dim Gasket_Row As Integer = 0
        Dim Bolt_Row As Integer = 0
        Dim FormStatus As String = "Add"

        If DataGridView_ItemList.RowCount > 0 Then
            ' The status flags are only ever set to True here, never cleared by this handler. When
            ' several rows share a code, the row index kept is the last one found.
            For i = 0 To DataGridView_ItemList.RowCount - 1
                If DataGridView_ItemList.Item("Z", i).Value.ToString = "0" Then
                    Flange_01_Status = True
                    Flange_01_Row = i
                End If

                If DataGridView_ItemList.Item("Z", i).Value.ToString = "2" Then
                    Flange_11_Status = True
                    Flange_01_Row = i
                End If


                If DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Rura.Item_Type Then
                    Pipe_Status = True
                    Pipe_Row = i
                End If

                If DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Uszczelka.Item_Type Then
                    Gasket_Status = True
                    Gasket_Row = i
                End If

                If DataGridView_ItemList.Item("Z", i).Value.ToString = Norma_Sruba.Item_Type Then
                    Bolt_Status = True
                    Bolt_Row = i
                End If
            Next
        End If

        ' Booleans add as -1 each in VB, so the sum is 0 only when all three flags are False. PN
        ' and DN are reset only while no flange or gasket has been chosen yet.
        If Flange_01_Status + Flange_11_Status + Gasket_Status = 0 Then
            Flange_PN = 0
            Flange_DN = 0
        End If

        If Flange_01_Status + Flange_11_Status = 0 Then
            With Wymiary_Kolnierz
                .Form_Sender = MeToForm_Sender
                .Form_Event = FormStatus
                Wymiary_Kolnierz_Language()
                .Start()
                .ShowDialog()
            End With
            Exit Sub
        End If

        ' The pipe dialog is offered only when a "0" flange exists. A list holding only a "2"
        ' flange goes straight on to the gasket check.
        If Flange_01_Status = True And Pipe_Status = False Then
            With Norma_Rura
                .Form_Sender = MeToForm_Sender
                .Form_Event = FormStatus
                Norma_Rura_Language()
                .Start()
                .Load_Pipe_NormName()
                .ShowDialog()
            End With
            Exit Sub
        End If

        If Gasket_Status = False Then
            With Wymiary_Uszczelka
                .Form_Sender = MeToForm_Sender
                .Form_Event = FormStatus
                .Start()
                Wymiary_Uszczelka_Language()
                .ShowDialog()
            End With
            Exit Sub
        End If

        If Bolt_Status = False Then
            With Wymiary_Sruba
                .Form_Sender = MeToForm_Sender
                .Form_Event = FormStatus
                .Start()
                Wymiary_Sruba_Language()
                .ShowDialog()
            End With
            Exit Sub
        Else

        End If
    End Sub

    ''' <summary>
    ''' Reopens the dialog matching the selected row's "Z" code. Flange, gasket and bolt dialogs are
    ''' loaded through Edit(RowSelect), while the pipe dialog is restarted with Form_Event set to
    ''' "Edit".
    ''' </summary>
    Private Sub ListaDataGridView_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView_ItemList.DoubleClick
        Dim FormStatus As String = "Edit"
        Dim RowSelect As Integer

        ' GetFirstRow gives -1 when no row is selected, which ends the handler before any cell is
        ' read.
        RowSelect = DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        If RowSelect < 0 Then Exit Sub

        If DataGridView_ItemList.Item("Z", RowSelect).Value.ToString = "0" Or DataGridView_ItemList.Item("Z", RowSelect).Value.ToString = "2" Then
            With Wymiary_Kolnierz
                .Form_Sender = MeToForm_Sender
                .Edit(RowSelect)
                .ShowDialog()
            End With
            Exit Sub
        End If

        If DataGridView_ItemList.Item("Z", RowSelect).Value.ToString = Norma_Rura.Item_Type Then
            With Norma_Rura
                .Form_Event = FormStatus
                .Form_Sender = Me.MeToForm_Sender
                .Start()
                Norma_Rura_Language()
                .Load_Pipe_NormName()
                .ShowDialog()
            End With
            Exit Sub
        End If

        If DataGridView_ItemList.Item("Z", RowSelect).Value.ToString = Wymiary_Uszczelka.Item_Type Then
            With Wymiary_Uszczelka
                .Form_Sender = MeToForm_Sender
                .Edit(RowSelect)
                .ShowDialog()
            End With
            Exit Sub
        End If

        If DataGridView_ItemList.Item("Z", RowSelect).Value.ToString = Wymiary_Sruba.Item_Type Then
            With Wymiary_Sruba
                .Form_Sender = MeToForm_Sender
                .Edit(RowSelect)
                .ShowDialog()
            End With
            Exit Sub
        Else

        End If
    End Sub

    ''' <summary>
    ''' Removes the first selected row and moves selection to the row above it. For example,
    ''' deleting row 3 selects row 2, and deleting row 0 selects the new row 0.
    ''' </summary>
    Private Sub DelItemButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_DelItem.Click
        Dim RowSelect As Integer = 0
        If DataGridView_ItemList.RowCount > 0 Then
            RowSelect = DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If RowSelect < 0 Then Exit Sub
            DataGridView_ItemList.Rows.RemoveAt(RowSelect)
        End If

        If DataGridView_ItemList.RowCount > 0 Then
            If RowSelect > 0 Then
                DataGridView_ItemList.Rows(RowSelect - 1).Selected = True
            Else
                DataGridView_ItemList.Rows(0).Selected = True
            End If
        End If

        ' Once the list is empty, PN and DN go back to 0 so the next flange choice starts without
        ' those values.
        If DataGridView_ItemList.Rows.Count = 0 Then
            Flange_PN = 0
            Flange_DN = 0
        End If

        Czytaj_Zmienne_Z_Listy()

        Klawisze()
    End Sub

#End Region

    ''' <summary>
    ''' Copies the name into every row's Item_Name so all rows of the item stay grouped under one
    ''' name. Edit and Add match rows in the main grid by that name.
    ''' </summary>
    Private Sub ItemTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Item.TextChanged
        Dim i As Integer = 0
        If DataGridView_ItemList.RowCount > 0 Then
            With DataGridView_ItemList
                For i = 0 To .RowCount - 1
                    .Item("Item_Name", i).Value = TextBox_Item.Text
                Next
            End With
        End If
        Klawisze()
    End Sub

    Private Sub BoltScrewMiComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_BoltScrewMi.SelectedIndexChanged
        ' Any runtime error in this handler is passed over, and execution continues with the next
        ' statement.
        On Error Resume Next
        Dim i As Integer
        ' Only index 0 sets ScrewMi, to 0.15. Other indices leave ScrewMi at its current value,
        ' although the index is still saved to the row.
        If ComboBox_BoltScrewMi.SelectedIndex = 0 Then ScrewMi = 0.15

        For i = 0 To DataGridView_ItemList.RowCount - 1
            If DataGridView_ItemList.Item("Z", i).Value.ToString = Wymiary_Sruba.Item_Type Then
                ' The chosen index is stored in Dim_07 of the first bolt row only, so it travels
                ' with that row into the main grid. The list is reread only when a bolt row
                ' exists.
                DataGridView_ItemList.Item("Dim_07", i).Value = ComboBox_BoltScrewMi.SelectedIndex
                Czytaj_Zmienne_Z_Listy()
                Exit For
            End If
        Next

        Obliczenia_Moment_Dokrecenia_Srub()
        Klawisze()
    End Sub

    Private Sub BoltScrewVComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_BoltScrewV.SelectedIndexChanged
        On Error Resume Next

        ' Index 0 gives ScrewV = 75 and index 1 gives 90. Any other index leaves ScrewV unchanged.
        If ComboBox_BoltScrewV.SelectedIndex = 0 Then ScrewV = 75
        If ComboBox_BoltScrewV.SelectedIndex = 1 Then ScrewV = 90

        Dim i As Integer
        For i = 0 To DataGridView_ItemList.RowCount - 1
            If DataGridView_ItemList.Item("Z", i).Value.ToString = Wymiary_Sruba.Item_Type Then
                ' The index is saved in Dim_08 of the first bolt row. Unlike the Mi handler, the
                ' list variables are reread even when no bolt row exists.
                DataGridView_ItemList.Item("Dim_08", i).Value = ComboBox_BoltScrewV.SelectedIndex
                Exit For
            End If
        Next

        Czytaj_Zmienne_Z_Listy()
        Obliczenia_Moment_Dokrecenia_Srub()
        Klawisze()
    End Sub

    ''' <summary>
    ''' Loads the item at main-grid row SelRow for editing by copying every main row whose Item_Type
    ''' and Item_Name match that row.
    ''' </summary>
    Sub Edit(ByVal SelRow As Integer)
        Dim j As Integer = 0
        Dim PoleText As String
        Dim PoleText_Name As String
        Dim i As Integer = 0
        Dim Item_Type As String

        Item_Type = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", SelRow).Value
        PoleText_Name = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", SelRow).Value

        ' Setting "Edit" here makes Add take its update branch when OK is pressed.
        Form_Event = "Edit"

        Tablica_Lista()
        Obliczenia_Kolnierz_01_Language()
        RowSelect = SelRow
        Start()

        TextBox_Item.Text = PoleText_Name

        With Master_Form.Active_Form
            For j = 0 To .DataGridView_PipeItems.RowCount - 1
                If .DataGridView_PipeItems.Item("Item_Type", j).Value = Item_Type And Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", j).Value = PoleText_Name Then

                    DataGridView_ItemList.Rows.Add()
                    i = DataGridView_ItemList.RowCount - 1

                    For PopCol = 0 To DataGridView_ItemList.ColumnCount - 1
                        ' Cells are copied by column index, so the first ColumnCount columns of
                        ' both grids must be in the same order.
                        DataGridView_ItemList.Item(PopCol, i).Value = .DataGridView_PipeItems.Item(PopCol, j).Value
                    Next
                    ' The working copy starts with these fields blank. Add recomputes
                    ' Test_Pressure and Item_Utilization when the rows are written back.
                    DataGridView_ItemList.Item("Test_Pressure", i).Value = ""
                    DataGridView_ItemList.Item("Item_Utilization", i).Value = ""
                    DataGridView_ItemList.Item("Item_Status", i).Value = ""
                End If
            Next
        End With

        ' Sorting on Dim_20 puts the component rows in a fixed order. Rows(0) relies on at least
        ' one copied row, and the row at SelRow matches its own type and name.
        DataGridView_ItemList.Sort(DataGridView_ItemList.Columns.Item("Dim_20"), ListSortDirection.Ascending)
        DataGridView_ItemList.Rows(0).Selected = True
        Czytaj_Zmienne_Z_Listy()

        Klawisze()
    End Sub

    ''' <summary>
    ''' Writes the local list back to the main grid. In "Edit" mode the target row is found through
    ''' the name of main row SelRow plus each list row's Dim_20. In "Add" mode one main row is
    ''' appended per list row.
    ''' </summary>
    Sub Add(ByVal SelRow As Integer)
        Dim i As Integer = 0
        Dim k As Integer = 0
        Dim PoleText_Dim20 As String
        Dim PoleText_Name As String
        Dim j As Integer = 0
        Dim FirstRow As Integer = 0
        Dim Item_Ut As String = ""

        If Form_Event = "Edit" Then
            PoleText_Name = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", SelRow).Value

            For i = 0 To DataGridView_ItemList.RowCount - 1
                PoleText_Dim20 = DataGridView_ItemList.Item("Dim_20", i).Value

                With Master_Form.Active_Form
                    For j = 0 To .DataGridView_PipeItems.RowCount - 1

                        If .DataGridView_PipeItems.Item("Item_Name", j).Value = PoleText_Name Then
                            If .DataGridView_PipeItems.Item("Dim_20", j).Value = PoleText_Dim20 Then
                                ' Column 0 is skipped in the update branch, so the main grid keeps
                                ' its existing value there. The "Add" branch copies from column 0.
                                For k = 1 To DataGridView_ItemList.ColumnCount - 1

                                    .DataGridView_PipeItems.Item(k, j).Value = DataGridView_ItemList.Item(k, i).Value
                                Next
                                ' Stores the larger of the two test pressures, for example 15 and
                                ' 22.5 give 22.5. Utilization is rounded with no decimals, so 87.6
                                ' becomes "88%".
                                .DataGridView_PipeItems.Item("Test_Pressure", j).Value = Math.Max(P_Test_W1, P_Test_W2)
                                .DataGridView_PipeItems.Item("Item_Utilization", j).Value = Format(ProcentAb, "###0").Trim & "%"
                            End If
                        End If
                    Next
                End With
            Next
        End If

        If Form_Event = "Add" Then

            For i = 0 To DataGridView_ItemList.RowCount - 1
                With Master_Form.Active_Form

                    Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
                    j = Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                    ' FirstRow records where the appended block begins. In "Edit" mode it stays 0,
                    ' so main-grid row 0 is selected afterwards.
                    If i = 0 Then FirstRow = j

                    For k = 0 To DataGridView_ItemList.ColumnCount - 1
                        .DataGridView_PipeItems.Item(k, j).Value = DataGridView_ItemList.Item(k, i).Value
                    Next
                    .DataGridView_PipeItems.Item("Test_Pressure", j).Value = Math.Max(P_Test_W1, P_Test_W2)
                    .DataGridView_PipeItems.Item("Item_Utilization", j).Value = Format(ProcentAb, "###0").Trim & "%"

                End With
            Next
        End If

        ' Selection in the main grid is changed only while this form is shown.
        If Me.Visible = True Then
            Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection()
            Master_Form.Active_Form.DataGridView_PipeItems.Rows(FirstRow).Selected = True
            Master_Form.Active_Form.Flange_Hide()
        End If
    End Sub

    ''' <summary>
    ''' The message text falls back to English when the language table returns an empty word.
    ''' </summary>
    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_OK.Click
        Dim DuplicateInfoText As String = ""
        Dim PoleText As String = ""
        Dim i As Integer = 0

        DuplicateInfoText = "Item exist. Change data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_OKButton_Click", "MsgBox") <> "" Then DuplicateInfoText = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_OKButton_Click", "MsgBox")

        If Form_Event = "Add" Then
            If DuplicateChecker("Add") = True Then
                MsgBox(DuplicateInfoText, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
        End If

        If Form_Event = "Edit" Then
            If DuplicateChecker("Edit") = True Then
                MsgBox(DuplicateInfoText, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If

            ' RowSelect is reread from the main grid's current selection, because Add takes the
            ' item's old name from this row.
            RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End If

        Add(RowSelect)

        With Master_Form.Active_Form.DataGridView_PipeItems
            PoleText = TextBox_Item.Text
            ' After sorting by name, the first visible row carrying the new name is selected and
            ' scrolled into view.
            .Sort(.Columns.Item("Item_Name"), ListSortDirection.Ascending)

            For i = 0 To .RowCount - 1
                If .Rows(i).Visible = True Then
                    If .Item("Item_Name", i).Value = PoleText Then
                        .Rows(i).Selected = True
                        Exit For
                    End If
                End If
            Next

            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End With

        ' The main form renumbers its list, recalculates DN, is marked as changed and refreshes
        ' its buttons.
        With Master_Form.Active_Form
            .Numbering_Lista()
            .DNCalculation()
            .Change_Status = True
            .Klawisze()
        End With

        ' Closing goes through the NO button handler, so every exit path ends in Me.Close.
        Button_NO.PerformClick()
    End Sub

    Private Sub NOButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The label next to a combo box is bold only while that combo box has focus.
    ''' </summary>
    Private Sub BoltScrewMiComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_BoltScrewMi.GotFocus
        Label_BoltScrewMi.Font = Form_STD_BoldFont
    End Sub

    Private Sub BoltScrewMiComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_BoltScrewMi.LostFocus
        Label_BoltScrewMi.Font = Form_STD_NormalFont
    End Sub

    Private Sub BoltScrewVComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_BoltScrewV.GotFocus
        Label_BoltScrewV.Font = Form_STD_BoldFont
    End Sub

    Private Sub BoltScrewVComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_BoltScrewV.LostFocus
        Label_BoltScrewV.Font = Form_STD_NormalFont
    End Sub
End Class
