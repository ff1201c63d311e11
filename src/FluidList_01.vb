''' <summary>
''' Shows a read-only list of fluids in a grid, lets the user filter it by fluid type through a
''' combo box, and copies the chosen row's name, density and type into Master_Form.Active_Form.
''' Start builds the grid columns with Tablica_Fluid, then fills the rows from the flat Fluid array
''' with Load_FluidList. Load_FluidType needs those rows to decide which types the combo offers.
''' Filtering hides rows rather than removing them, and ListaNumbering then renumbers the LP column
''' over visible rows only.
''' </summary>
Public Class FluidList_01
    Public Form_Sender As String = ""
    ''' <summary>
    ''' Pairs each type name with a number; Get_FluidIndex subtracts one to get the code kept in the
    ''' grid's FluidType column, so Gas is 0 and Liquid is 1, while Any, at row 0, maps to -1 and
    ''' serves as the no-filter entry.
    ''' </summary>
    Public FluidType_Combo_List = {{"Any", 0}, {"Gas", 1}, {"Liquid", 2}, _
                                   {"Solid", 3}, {"Metal", 4}, {"Plastic", 5}}

#Region " Form events "
    ' Events
    Private Sub FluidList_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' With key preview on, FluidList_KeyDown sees Enter and Escape before the focused control
        ' does.
        Me.KeyPreview = True ' This affects e.KeyCode
        Form_Font_Set()
    End Sub
    Private Sub FluidList_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Dispose is queued with BeginInvoke so it runs after the FormClosed handling has returned
        ' rather than inside it.
        BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
    End Sub
    Private Sub FluidList_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ComboBox_FluidType.Select() 'Move focus 
        ' Selecting the combo's text lets the first keystroke replace the current choice.
        ComboBox_FluidType.SelectAll()
    End Sub
    Private Sub FluidList_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus to the next control as Tab would; Escape closes the form through the
        ' cancel button without copying anything.
        If (e.KeyCode = Keys.Enter) Then SendKeys.Send("{tab}")
        If (e.KeyCode = Keys.Escape) Then Button_NO.PerformClick()
    End Sub
#End Region


#Region " Form sub "
    ''' <summary>
    ''' Applies the shared normal and bold fonts; the filter label starts normal and turns bold only
    ''' while the combo box has focus.
    ''' </summary>
    Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont
            .GroupBox_Fluid.Font = Form_STD_BoldFont
            .Label_FluidFilter.Font = Form_STD_NormalFont
            .ComboBox_FluidType.Font = Form_STD_BoldFont
        End With
    End Sub
    ''' <summary>
    ''' Looks up Name in column 0 of the type table and returns its number minus one, e.g. "Liquid"
    ''' gives 2 - 1 = 1 and "Any" gives -1. A name not in the table leaves the result at its
    ''' starting value of 0.
    ''' </summary>
    Function Get_FluidIndex(ByVal Name As String) As Integer
        Dim Counter As Integer = 0
        Dim xnumber As Integer = 0
        For Counter = 0 To UBound(FluidType_Combo_List)
            If FluidType_Combo_List(Counter, 0) = Name Then
                xnumber = FluidType_Combo_List(Counter, 1)
                xnumber -= 1
                Exit For
            End If
        Next
        Return xnumber
    End Function
#End Region

#Region " Form's procedure "
    ''' <summary>
    ''' Rebuilds the combo list with "Any" first, then each other type in table order only if at
    ''' least one grid row carries its code, so it must run after Load_FluidList has filled the
    ''' rows. Setting index 0 raises SelectedIndexChanged, which shows every row.
    ''' </summary>
    Public Sub Load_FluidType()
        Dim Counter As Integer = 0
        Dim Counter2 As Integer = 0
        With ComboBox_FluidType
            .Items.Clear()
            .Items.Add(FluidType_Combo_List(0, 0))
            For Counter = 1 To UBound(FluidType_Combo_List)
                For Counter2 = 0 To DataGridView_Lista.RowCount - 1
                    ' Compares the type's code with the row's hidden FluidType value, e.g. Solid
                    ' is looked for as 2; Exit For stops at the first match so each type is added
                    ' once.
                    If Get_FluidIndex(FluidType_Combo_List(Counter, 0)) = DataGridView_Lista.Item("FluidType", Counter2).Value Then
                        .Items.Add(FluidType_Combo_List(Counter, 0))
                        Exit For
                    End If
                Next Counter2
            Next Counter
            .SelectedIndex = 0
        End With
    End Sub
    Public Sub Start()
        ' Columns must exist before the row fill, because Load_FluidList writes values by column
        ' position.
        Call Tablica_Fluid()
        Call Load_FluidList()
        '================================================================================================================================
        ' ICONS
        '================================================================================================================================
        Me.Icon = My.Resources.Base
        ' The group box and buttons show images only, so their texts are cleared.
        GroupBox_Fluid.Text = ""
        Button_OK.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
        Button_NO.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
    End Sub
    ''' <summary>
    ''' Clears and rebuilds the grid as a read-only, single-row-select list with six columns in
    ''' fixed order: LP, FluidName, FluidDensity, FluidViscosity, FluidType, FluidGroup.
    ''' Load_FluidList depends on this order.
    ''' </summary>
    Public Sub Tablica_Fluid()
        Dim Counter As Integer = 0
        Dim xname As String = ""
        With DataGridView_Lista
            'DataGrid Properties
            .Columns.Clear()
            .Rows.Clear()
            .Font = New Font(.Font.FontFamily, 10)
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .ReadOnly = True
            .ScrollBars = ScrollBars.Vertical
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = New Font(.ColumnHeadersDefaultCellStyle.Font.FontFamily, 10)
            ' Builds the bold header font from the 10-point font made on the line before, so the
            ' size change is kept.
            .ColumnHeadersDefaultCellStyle.Font = New Font(.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
            .ColumnHeadersHeight = 50
            .RowTemplate.MinimumHeight = 50
            'DataGrid Columns
            xname = "LP"
            .Columns.Add(xname, xname)
            Counter = .Columns.Count - 1
            .Columns(Counter).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Counter).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(Counter).SortMode = DataGridViewColumnSortMode.NotSortable
            xname = "FluidName"
            .Columns.Add(xname, xname)
            Counter = .Columns.Count - 1
            .Columns(Counter).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Counter).SortMode = DataGridViewColumnSortMode.NotSortable
            xname = "FluidDensity"
            .Columns.Add(xname, xname)
            Counter = .Columns.Count - 1
            .Columns(Counter).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Counter).SortMode = DataGridViewColumnSortMode.NotSortable
            xname = "FluidViscosity"
            .Columns.Add(xname, xname)
            Counter = .Columns.Count - 1
            .Columns(Counter).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Counter).SortMode = DataGridViewColumnSortMode.NotSortable
            xname = "FluidType"
            .Columns.Add(xname, xname)
            Counter = .Columns.Count - 1
            .Columns(Counter).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Counter).SortMode = DataGridViewColumnSortMode.NotSortable
            xname = "FluidGroup"
            .Columns.Add(xname, xname)
            Counter = .Columns.Count - 1
            .Columns(Counter).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Counter).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Counter).SortMode = DataGridViewColumnSortMode.NotSortable
            ' Hide
            .Columns("FluidViscosity").Visible = False
            .Columns("FluidType").Visible = False
            .Columns("FluidGroup").Visible = False
        End With
    End Sub
    ''' <summary>
    ''' Unpacks the flat Fluid array into rows, five values per row into columns 1 to 5, leaving
    ''' column 0 (LP) to ListaNumbering. Nothing loads unless Fluid(1) holds the "Fluid" marker;
    ''' data then runs from index 2 up to UBound(Fluid) - 1.
    ''' </summary>
    Public Sub Load_FluidList()
        Dim xindex As Integer = 0
        Dim k As Integer = 0
        Dim xcolumns As Integer
        ' Starting at the column count, 6, forces a new row on the first value.
        xcolumns = DataGridView_Lista.Columns.Count
        '
        With DataGridView_Lista
            .Rows.Clear()
            xindex = 1
            If Fluid(xindex) = "Fluid" Then
                k = xindex
                For xindex = k + 1 To UBound(Fluid) - 1
                    ' When a row is full xcolumns is back at 6, so a new row is opened and writing
                    ' resumes at column 1. Trace: Fluid(2) to Fluid(6) fill row 0, Fluid(7) opens
                    ' row 1. No row is opened at the last index, so a value that would start one
                    ' there is not written.
                    If (xindex < (UBound(Fluid) - 1)) And (xcolumns = .Columns.Count) Then
                        .Rows.Add()
                        xcolumns = 1
                    End If
                    ' The bound check skips the write when no new row was opened and xcolumns is
                    ' still 6.
                    If xcolumns < .Columns.Count Then .Item(xcolumns, .Rows.Count - 1).Value = Fluid(xindex)
                    xcolumns += 1
                    k = xindex
                Next
            End If
        End With
    End Sub
    ''' <summary>
    ''' Writes 1, 2, 3 and so on into LP for visible rows only, so numbering has no gaps after
    ''' filtering; hidden rows keep their old numbers.
    ''' </summary>
    Public Sub ListaNumbering()
        Dim n As Integer = 0
        Dim xpozycja As Integer = 1
        With DataGridView_Lista
            If .RowCount > 0 Then
                For n = 0 To .RowCount - 1
                    If .Rows(n).Visible = True Then
                        .Item("LP", n).Value = xpozycja
                        xpozycja += 1
                    End If
                Next n
            End If
        End With
    End Sub
    ''' <summary>
    ''' Runs on selection change. Index 0 ("Any") shows every row; any other index shows only rows
    ''' whose FluidType equals the code for the selected name.
    ''' </summary>
    Private Sub ComboBox_FluidType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_FluidType.SelectedIndexChanged
        Dim n As Integer = 0
        Dim xlabel As New Label
        '==============================================================================================================
        ' Home-made error handling
        '==============================================================================================================  
        On Error GoTo ErrorHandler
        '------------------------------------------------------------------------------------------------------------

        ' Show all fluids
        If ComboBox_FluidType.SelectedIndex = 0 Then
            For n = 0 To DataGridView_Lista.RowCount - 1
                DataGridView_Lista.Rows(n).Visible = True
            Next
        End If
        ' Filter by fluid type
        If ComboBox_FluidType.SelectedIndex <> 0 Then
            For n = 0 To DataGridView_Lista.RowCount - 1
                ' Choosing "Liquid" gives Get_FluidIndex 1, so only rows with FluidType 1 stay
                ' visible.
                If DataGridView_Lista.Item("FluidType", n).Value = Get_FluidIndex(ComboBox_FluidType.Text) Then
                    DataGridView_Lista.Rows(n).Visible = True
                Else
                    DataGridView_Lista.Rows(n).Visible = False
                End If
            Next
        End If

        With DataGridView_Lista
            If .RowCount > 0 Then
                ' Selects the first visible row and scrolls to it, because Button_OK_Click reads
                ' the first selected row. Mono keeps a hidden row selected, so the old choice is
                ' cleared first.
                .ClearSelection()
                .Rows(DataGridView_Lista.Rows.GetFirstRow(DataGridViewElementStates.Visible)).Selected = True
                ' Scrolls so the newly selected row is the first one displayed.
                .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Call ListaNumbering()
            End If
        End With
        ' ENDING
        Exit Sub
' If no row is visible, GetFirstRow returns -1, indexing Rows with it raises, and execution lands
' here and leaves silently, with nothing selected and LP numbers not refreshed.
ErrorHandler:
    End Sub
    Private Sub DataGridView_Lista_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView_Lista.DoubleClick
        ' Double-clicking a row accepts it the same way as the OK button.
        Button_OK.PerformClick()
    End Sub
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        ' Uses the first selected row; with nothing selected GetFirstRow returns -1 and nothing is
        ' copied.
        Dim xrow As Integer = DataGridView_Lista.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        If xrow < 0 Then Exit Sub
        With Master_Form.Active_Form
            .TextBox_FluidName.Text = DataGridView_Lista.Item("FluidName", xrow).Value
            ' Density is converted to Double and shown with the accuracy format from Print_Form.
            .TextBox_FluidDensity.Text = Format(CDbl(DataGridView_Lista.Item("FluidDensity", xrow).Value), Print_Form.Accuracy_01)
            ' Only codes 0 and 1 set a radio button; a row of any other type leaves the target's
            ' radio buttons as they were.
            If DataGridView_Lista.Item("FluidType", xrow).Value = 0 Then .RadioButton_Gas.Checked = True
            If DataGridView_Lista.Item("FluidType", xrow).Value = 1 Then .RadioButton_Liquid.Checked = True
            ' Marks the target form as changed and calls its Klawisze before this form closes.
            .Change_Status = True
            .Klawisze()
        End With

        ' Closing through the cancel button makes both paths end in the same Close.
        Button_NO.PerformClick()
    End Sub
    Private Sub Button_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub
    Private Sub FluidTypeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FluidType.GotFocus
        ' The filter label is bold while the combo box has focus and returns to normal when focus
        ' leaves.
        Label_FluidFilter.Font = Form_STD_BoldFont
    End Sub
    Private Sub FluidTypeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_FluidType.LostFocus
        Label_FluidFilter.Font = Form_STD_NormalFont
    End Sub
#End Region

End Class
