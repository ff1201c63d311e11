''' <summary>
''' Runs a timed batch recalculation of the visible items in the active list's pipe item grid,
''' handling one grid row per timer tick. Form_Event is set before the form is shown and picks the
''' pass. Update_Step_01 handles the pressure, C0, C2 and test pressure passes by loading each row
''' into its type's calculation form and writing it back. Update_Step_02 does the same for the
''' temperature pass, with a material refresh in between. A pressure or temperature pass ends by
''' recomputing the list's test pressure and running a test pressure pass over the rows; the other
''' passes close the form, which re-sorts the grid and reselects the item that was selected at
''' opening.
''' </summary>
Public Class Updating_01

    ''' <summary>
    ''' Multiplied by the visible row count in Start to give Timer.Interval in milliseconds; for
    ''' example, 40 visible rows give a 20 ms tick.
    ''' </summary>
    Dim TimerInterval_Sec As Double = 0.5

    ''' <summary>
    ''' Grid index of the next row to visit, hidden rows included; it wraps to 0 at the end of each
    ''' pass.
    ''' </summary>
    Dim Item_CurrentRow As Integer = 0
    ''' <summary>
    ''' Count of visible rows processed in the current pass; it drives the progress bar and the
    ''' number shown in Label_Item.
    ''' </summary>
    Dim Item_DisplayRow As Integer = 0

    ''' <summary>
    ''' Raised by either update step when a calculation form leaves Button_OK disabled; the tick
    ''' handler reads it and clears it after each row.
    ''' </summary>
    Dim ErrorItem As Boolean = False
    Dim FlangeSort As Boolean = False

    ''' <summary>
    ''' Pass selector read by Start, both update steps and the tick handler; the tick handler
    ''' changes it to "TestPressureUpdate" after a pressure or temperature pass.
    ''' </summary>
    Public Form_Event As String = ""

    Public Task_PressureName As String = "Pressure PS Updating"
    Public Task_TeperatureName As String = "Temperature TS Updating"
    Public Task_C0Name As String = "C0 Factor Updating"
    Public Task_C2Name As String = "C2 Factor Updating"
    Public Task_TestPressureName As String = "Test Pressure Updating"

    Public Item_Label As String = "Buffering"

    ''' <summary>
    ''' Name of the item selected when the form opened, kept by name because the row index changes
    ''' when the grid is re-sorted on close.
    ''' </summary>
    Dim Sel_Item As String = ""

    Private Sub Updating_01_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call Form_Font_Set()
    End Sub

    Private Sub Updating_01_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim RowsCount As Integer = 0

        ' The timer is stopped first so no tick runs against the grid while it is re-sorted and
        ' renumbered.
        Timer.Stop()
        Timer.Enabled = False

        With Master_Form.Active_Form
            ' After sorting, the saved selection is found by name, not by index; only the first
            ' visible row with a matching name is selected and scrolled into view.
            .DataGridView_PipeItems.Sort(.DataGridView_PipeItems.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)
            .Numbering_Lista()
            For RowsCount = 0 To .DataGridView_PipeItems.RowCount - 1
                If (.DataGridView_PipeItems.Rows(RowsCount).Visible And .DataGridView_PipeItems("Item_Name", RowsCount).Value = Sel_Item) Then
                    .DataGridView_PipeItems.Rows(RowsCount).Selected = True
                    .DataGridView_PipeItems.FirstDisplayedScrollingRowIndex() = .DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    Exit For
                End If
            Next RowsCount
        End With
        ' The form disposes itself on close, so a later run needs a new instance.
        Me.Dispose()
    End Sub

    Private Sub Updating_01_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Dim RowNoSel As Integer = 0

        ' Relies on a row being selected in the grid when the form is shown.
        RowNoSel = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        Me.Sel_Item = Master_Form.Active_Form.DataGridView_PipeItems("Item_Name", RowNoSel).Value
        ' The selection is cleared for the run and restored by name in FormClosed.
        Master_Form.Active_Form.DataGridView_PipeItems.Rows(RowNoSel).Selected = False

        Call Start()
    End Sub

    Public Sub Form_Font_Set()

        With Me
            .Font = Form_STD_NormalFont
            .Label_Task.Font = Form_STD_NormalFont
            .Label_Item.Font = Form_STD_NormalFont
        End With

    End Sub

    Public Sub Start()
        Me.Text = ""
        Me.PictureBox_UpdateLogo.Image = My.Resources.Document_Refresh_64x64
        ' The maximum counts only visible rows, matching the rows the tick handler actually
        ' processes.
        Me.ProgressBar.Maximum = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetRowCount(DataGridViewElementStates.Visible)
        Me.ProgressBar.Minimum = 0
        Me.ProgressBar.Step = 1

        ' Only the five known event values set a task caption; any other value leaves the designer
        ' text in place.
        If Form_Event = "PressureUpdate" Then Me.Label_Task.Text = Task_PressureName
        If Form_Event = "TemperatureUpdate" Then Me.Label_Task.Text = Task_TeperatureName
        If Form_Event = "C0Update" Then Me.Label_Task.Text = Task_C0Name
        If Form_Event = "C2Update" Then Me.Label_Task.Text = Task_C2Name
        If Form_Event = "TestPressureUpdate" Then Me.Label_Task.Text = Task_TestPressureName
        Me.Label_Item.Text = Item_Label

        ' CInt rounds half to even, so one visible row gives 0.5, which rounds to 0 and is raised
        ' to the 1 ms minimum; five rows give 2.5, which rounds to 2 ms.
        If (CInt(Me.ProgressBar.Maximum * TimerInterval_Sec) = 0) Then
            Me.Timer.Interval = 1
        Else
            Me.Timer.Interval = CInt(Me.ProgressBar.Maximum * TimerInterval_Sec)
        End If

        Me.ProgressBar.Value = 0
        Me.Timer.Start()
    End Sub


    Public Sub Update_Step_01(ByVal Row As Integer)
        Dim Lista As Lista_00

        ' TemperatureUpdate is absent here because Update_Step_02 handles it; for any event value
        ' outside this list the method does nothing.
        If Form_Event = "PressureUpdate" Or Form_Event = "C0Update" Or Form_Event = "C2Update" Or Form_Event = "TestPressureUpdate" Then

            Lista = Master_Form.Active_Form

            If Form_Event = "PressureUpdate" Then Me.Label_Task.Text = Task_PressureName
            If Form_Event = "C0Update" Then Me.Label_Task.Text = Task_C0Name
            If Form_Event = "C2Update" Then Me.Label_Task.Text = Task_C2Name
            If Form_Event = "TestPressureUpdate" Then Me.Label_Task.Text = Task_TestPressureName

            ' Counts only processed visible rows, so the label numbers run 1, 2, 3 even when
            ' hidden rows lie between them.
            Item_DisplayRow = Item_DisplayRow + 1
            Me.Label_Item.Text = CStr(Item_DisplayRow) & " - " & Lista.DataGridView_PipeItems("Item_Name", Row).Value

            With Lista.DataGridView_PipeItems
                ' Each block compares the row's Item_Type with one calculation form's type and
                ' loads the row into that form with Edit. It writes the result back with Add only
                ' when the form leaves Button_OK enabled; otherwise it raises ErrorItem for the
                ' tick handler.
                If (.Item("Item_Type", Row).Value = Obliczenia_Rura_01.Item_Type) Then
                    With Obliczenia_Rura_01
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then Me.ErrorItem = True Else .Add(Row)
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_Luk_01.Item_Type) Then
                    With Obliczenia_Luk_01
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then Me.ErrorItem = True Else .Add(Row)
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_Redukcja_01.Item_Type) Then
                    With Obliczenia_Redukcja_01
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then Me.ErrorItem = True Else .Add(Row)
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_Trojnik_01.Item_Type) Then
                    With Obliczenia_Trojnik_01
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then Me.ErrorItem = True Else .Add(Row)
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_Kolnierz_01.Item_Type) Then
                    With Obliczenia_Kolnierz_01
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then
                            Me.ErrorItem = True
                        Else
                            .Add(Row)
                            ' FlangeSort is set only for the two flange types and only after a
                            ' successful write.
                            Me.FlangeSort = True
                        End If
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_Kolnierz_05.Item_Type) Then
                    With Obliczenia_Kolnierz_05
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then
                            Me.ErrorItem = True
                        Else
                            .Add(Row)
                            Me.FlangeSort = True
                        End If
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_DnoElipsoidalne_01.Item_Type) Then
                    With Obliczenia_DnoElipsoidalne_01
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then Me.ErrorItem = True Else .Add(Row)
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_DnoPlaskieUDT_01.Item_Type) Then
                    With Obliczenia_DnoPlaskieUDT_01
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then Me.ErrorItem = True Else .Add(Row)
                    End With
                End If

                If (.Item("Item_Type", Row).Value = Obliczenia_DnoPlaskieUDT_02.Item_Type) Then
                    With Obliczenia_DnoPlaskieUDT_02
                        .Edit(Row)
                        If .Button_OK.Enabled = False Then Me.ErrorItem = True Else .Add(Row)
                    End With
                End If

            End With

        End If
    End Sub

    ''' <summary>
    ''' Temperature pass. For most types the material data is refreshed between Edit and the OK
    ''' check, so the OK state is read after that refresh. Flanges use Material_Update in its place.
    ''' Rows other than flanges are written even when OK is off, so a failed
    ''' row keeps the new material values for the test pressure pass that follows.
    ''' </summary>
    Public Sub Update_Step_02(ByVal Row As Integer)

        ' Acts only on the temperature pass, so when both update steps run on the same row, at
        ' most one of them does work.
        If Form_Event = "TemperatureUpdate" Then

            With Master_Form.Active_Form

                Me.Label_Task.Text = Task_TeperatureName

                Item_DisplayRow = Item_DisplayRow + 1
                Me.Label_Item.Text = CStr(Item_DisplayRow) & " - " & .DataGridView_PipeItems("Item_Name", Row).Value

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_Rura_01.Item_Type) Then
                    With Obliczenia_Rura_01
                        .Edit(Row)
                        .Add_Material()
                        Norma_Material.Add()
                        .Add(Row) : If .Button_OK.Enabled = False Then Me.ErrorItem = True
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_Luk_01.Item_Type) Then
                    With Obliczenia_Luk_01
                        .Edit(Row)
                        .Add_Material()
                        Norma_Material.Add()
                        .Add(Row) : If .Button_OK.Enabled = False Then Me.ErrorItem = True
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_Redukcja_01.Item_Type) Then
                    With Obliczenia_Redukcja_01
                        .Edit(Row)
                        .Add_Material()
                        Norma_Material.Add()
                        .Add(Row) : If .Button_OK.Enabled = False Then Me.ErrorItem = True
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_Trojnik_01.Item_Type) Then
                    With Obliczenia_Trojnik_01
                        .Edit(Row)
                        .Add_Material()
                        Norma_Material.Add()
                        .Add(Row) : If .Button_OK.Enabled = False Then Me.ErrorItem = True
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_Kolnierz_01.Item_Type) Then
                    With Obliczenia_Kolnierz_01
                        .Edit(Row)
                        .Material_Update()
                        If .Button_OK.Enabled = False Then
                            Me.ErrorItem = True
                        Else
                            .Add(Row)
                            Me.FlangeSort = True
                        End If
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_Kolnierz_05.Item_Type) Then
                    With Obliczenia_Kolnierz_05
                        .Edit(Row)
                        .Material_Update()
                        If .Button_OK.Enabled = False Then
                            Me.ErrorItem = True
                        Else
                            .Add(Row)
                            Me.FlangeSort = True
                        End If
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_DnoElipsoidalne_01.Item_Type) Then
                    With Obliczenia_DnoElipsoidalne_01
                        .Edit(Row)
                        .Add_Material()
                        Norma_Material.Add()
                        .Add(Row) : If .Button_OK.Enabled = False Then Me.ErrorItem = True
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_DnoPlaskieUDT_01.Item_Type) Then
                    With Obliczenia_DnoPlaskieUDT_01
                        .Edit(Row)
                        .Add_Material()
                        Norma_Material.Add()
                        .Add(Row) : If .Button_OK.Enabled = False Then Me.ErrorItem = True
                    End With
                End If

                If (.DataGridView_PipeItems("Item_Type", Row).Value = Obliczenia_DnoPlaskieUDT_02.Item_Type) Then
                    With Obliczenia_DnoPlaskieUDT_02
                        .Edit(Row)
                        .Add_Material()
                        Norma_Material.Add()
                        .Add(Row) : If .Button_OK.Enabled = False Then Me.ErrorItem = True
                    End With
                End If

            End With

        End If

    End Sub

    Private Sub UpdatingTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Dim U As New Label
        Dim Lista As Lista_00

        ' The loop normally ends after one row through Exit Do. It repeats only when a pressure or
        ' temperature pass wraps into the test pressure pass, so row 0 of that new pass is handled
        ' in the same tick.
        Do

            Lista = Master_Form.Active_Form

            ' Hidden rows are skipped but still advance Item_CurrentRow, so each one uses up a
            ' tick without moving the progress bar.
            If Lista.DataGridView_PipeItems.Rows(Item_CurrentRow).Visible Then

                ' Set before the update step increments Item_DisplayRow, so the bar shows the
                ' number of rows already finished; the first row shows 0.
                Me.ProgressBar.Value = Me.Item_DisplayRow

                ' Both steps are called for every row; the current Form_Event decides which one
                ' acts.
                Call Update_Step_01(Item_CurrentRow)
                Call Update_Step_02(Item_CurrentRow)

                If ErrorItem Then
                    ' A failed row is marked in the grid's utilization column, and the flag is
                    ' reset so the next row starts clean.
                    Lista.DataGridView_PipeItems("Item_Utilization", Item_CurrentRow).Value = Utilization_Failed
                    ErrorItem = False
                End If

            End If

            Item_CurrentRow = Item_CurrentRow + 1

            ' The end of a pass is reached after the last grid index, hidden or not; the counters
            ' are reset so the following pass starts again at row 0.
            If Item_CurrentRow > (Lista.DataGridView_PipeItems.Rows.Count - 1) Then
                Me.ProgressBar.Value = 0
                Item_CurrentRow = 0
                Item_DisplayRow = 0

                ' Each pass clears only its own update-status flag on the list.
                If Form_Event = "TestPressureUpdate" Then Master_Form.Active_Form.TestPressureListUpdate_Status = False
                If Form_Event = "C0Update" Then Master_Form.Active_Form.C0ListUpdate_Status = False
                If Form_Event = "C2Update" Then Lista.C2ListUpdate_Status = False

                If (Form_Event = "PressureUpdate" Or Form_Event = "TemperatureUpdate") Then
                    If Form_Event = "PressureUpdate" Then Lista.PressureListUpdate_Status = False
                    If Form_Event = "TemperatureUpdate" Then Lista.TemperatureListUpdate_Status = False
                    ' Get_PT is evaluated after the pressure or temperature pass has updated every
                    ' row, and its formatted result goes into the test pressure box. Switching
                    ' Form_Event then makes the following pass recalculate every row through
                    ' Update_Step_01 against this new test pressure.
                    Lista.TextBox_TestPressure.Text = Trim(Format(Lista.Get_PT(), Print_Form.Accuracy_02))
                    Form_Event = "TestPressureUpdate"

                Else
                    ' The C0, C2 and test pressure passes are final: the timer stops and closing
                    ' the form triggers the sort and reselection in FormClosed.
                    Timer.Stop()
                    Timer.Enabled = False
                    Me.Close()
                    Exit Do
                End If
            Else
                Exit Do
            End If

        Loop

    End Sub


End Class
