''' <summary>
''' Shows a pick list of rows copied from the active Master_Form's DataGridView_PipeItems grid and
''' writes the chosen row's values back into the form that opened it. A caller sets Form_Sender and
''' FormStatus and then calls Start. Start rebuilds the 37 columns in Tablica and fills rows in
''' Lista_Show through AddRow, which hides repeated rows and numbers the visible ones. ItemShowAcces
''' runs row tests like Lista_Show's without touching the grid and reports in ItemCheck whether any
''' row qualifies. OK, by button or double-click, dispatches on FormStatus and Form_Sender to copy
''' cells into the sender's controls, then presses NO. NO focuses the sender and closes, after which
''' the form disposes itself.
''' </summary>
Public Class GetFromList

    ''' <summary>
    ''' Compared against each calling form's MeToForm_Sender in Lista_Show, ItemShowAcces,
    ''' OKButton_Click and NOButton_Click, so it must be set before Start. A value matching none of
    ''' them leaves the Material list empty and makes NO focus no form before closing.
    ''' </summary>
    Public Form_Sender As String = ""   'Nazwa Form-y która wywołała GetFromList
    ''' <summary>
    ''' Selects the mode of every routine here: "Material" lists material rows, while a value equal
    ''' to an item form's Item_Type lists items of that type. It must be set before Start. A value
    ''' matching no branch gives an empty grid and an OK click that only closes.
    ''' </summary>
    Public FormStatus As String = "" 'Ustawione na "Material","Type 01", itd...
    ''' <summary>
    ''' Written only by ItemShowAcces, as True when at least one PipeItems row passes its tests for
    ''' the current FormStatus and Form_Sender; nothing else in this class reads it.
    ''' </summary>
    Public ItemCheck As Boolean = False

    ''' <summary>
    ''' KeyPreview makes the form's KeyDown handler see Enter and Escape first, even while the grid
    ''' or a button has focus, so the shortcuts below work from anywhere on the form.
    ''' </summary>
    Private Sub GetFromList_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        KeyPreview = True
        Form_Font_Set()
    End Sub

    ''' <summary>
    ''' BeginInvoke posts Dispose to the message queue, so the form is disposed after the close
    ''' sequence has returned rather than in the middle of its own FormClosed event. Closing through
    ''' NO or Escape therefore always ends with a disposed instance.
    ''' </summary>
    Private Sub GetFromList_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
    End Sub

    ''' <summary>
    ''' Enter is translated into a Tab, not a confirmation, so choosing a row still needs the OK
    ''' button or a double-click on the grid. Escape behaves exactly like pressing NO.
    ''' </summary>
    Private Sub GetFromList_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' SendKeys injects a Tab keystroke, so focus moves to the next control in tab order
        ' instead of the grid handling Enter itself.
        If (e.KeyCode = Keys.Enter) Then SendKeys.Send("{tab}")
        ' PerformClick routes Escape through NOButton_Click, so the sending form is refocused
        ' before this form closes, the same ending that OK uses.
        If (e.KeyCode = Keys.Escape) Then Button_NO.PerformClick()
    End Sub

    ''' <summary>
    ''' Applies the program-wide normal font to the form and the bold one to the list's group box.
    ''' The grid's own fonts are set separately, at 10 points, in Tablica.
    ''' </summary>
    Public Sub Form_Font_Set()
        With Me
            ' Assigning the form's Font lets child controls without their own font inherit it; the
            ' grid gets an explicit font later, so it does not follow this value.
            .Font = Form_STD_NormalFont
            .GroupBox_List.Font = Form_STD_BoldFont
        End With
    End Sub

    ''' <summary>
    ''' Order matters: Tablica must run before Lista_Show because Lista_Show and AddRow address the
    ''' grid's cells by column name and fail if those columns do not exist yet. Form_Sender and
    ''' FormStatus must already be set, because Lista_Show reads them to decide which rows to copy.
    ''' </summary>
    Public Sub Start()
        ' Rebuilding the columns also clears all rows and resets every column's visibility, so
        ' values left from an earlier call to Start do not carry over.
        Tablica()
        ' Fills the grid from the active Master_Form according to FormStatus and Form_Sender,
        ' hides repeated rows, numbers the visible ones and selects row 0.
        Lista_Show()
        Me.Icon = My.Resources.Base
        ' The caption and button texts are emptied, so the buttons show only their images.
        GroupBox_List.Text = ""
        Button_OK.Text = ""
        ' OK and NO are told apart only by these resource images, because their text was just
        ' cleared.
        Button_OK.Image = My.Resources.Edit_48x48
        Button_NO.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
    End Sub

    ''' <summary>
    ''' Builds a fixed layout of 37 named columns. After it runs, only LP is visible, and Lista_Show
    ''' turns on the few columns each mode needs. Every name except LP must also exist in
    ''' DataGridView_PipeItems, because AddRow copies cell values by matching column names, and
    ''' OKButton_Click reads them back by the same names.
    ''' </summary>
    Public Sub Tablica()
        Dim Column_Name As String = ""
        '********************************************
        'Tablica
        '********************************************
        DataGridView_List.Columns.Clear()
        ' Rows are cleared as well, because columns are being recreated; a second call to Tablica
        ' leaves an empty grid with the same 37 columns.
        DataGridView_List.Rows.Clear()
        ' A new 10-point font of the same family replaces the grid font, which cells without their
        ' own style use for text.
        DataGridView_List.Font = New System.Drawing.Font(DataGridView_List.Font.FontFamily, 10)
        ' Besides blocking user edits to the list, turning off the add-row placeholder keeps
        ' RowCount equal to the number of real rows, which AddRow relies on when it takes RowCount
        ' - 1 as the index of the row just added.
        DataGridView_List.AllowUserToAddRows = False
        DataGridView_List.AllowUserToDeleteRows = False
        DataGridView_List.AllowUserToResizeColumns = False
        DataGridView_List.AllowUserToResizeRows = False
        ' Single full-row selection means at most one row is selected, so GetFirstRow(Selected) in
        ' OKButton_Click identifies the user's choice without ambiguity.
        DataGridView_List.MultiSelect = False
        DataGridView_List.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        ' The header font is first resized to 10 points; the next line derives a bold copy from
        ' that resized font, so the header ends up both 10 points and bold. Swapping the two lines
        ' would lose the size change.
        DataGridView_List.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.ColumnHeadersDefaultCellStyle.Font.FontFamily, 10)
        DataGridView_List.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
        ' Header height and minimum row height of 50 pixels make the single visible LP column
        ' large enough to pick with a pointer.
        DataGridView_List.ColumnHeadersHeight = 50
        DataGridView_List.RowTemplate.MinimumHeight = 50
        '******************************************** 
        'Sort 01
        '********************************************
        Column_Name = "LP"
        ' LP holds the 1-based sequence number of each visible row. It is filled by Lista_Show
        ' after duplicates are hidden, and it is the only column that Tablica leaves visible.
        DataGridView_List.Columns.Add(Column_Name, "No")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Each column's bold font is derived from the grid's default cell style font, so it
        ' follows the family and size set above.
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        ' AllCells sizes the column to the widest of its header and all its cells, so the width
        ' changes with the data Lista_Show loads.
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        ' Every column is NotSortable, so clicking a header cannot reorder rows. Row order
        ' therefore stays the order in which AddRow appended them, which the duplicate hiding
        ' (keep the first, hide later copies) and the LP numbering both follow.
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 02
        '********************************************
        Column_Name = "Item_Type"
        ' Item_Type is never made visible by Lista_Show and has no AutoSizeMode, so it keeps the
        ' default column width; it only carries data copied from PipeItems.
        DataGridView_List.Columns.Add(Column_Name, "Item type")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 03
        '********************************************
        Column_Name = "Item_Name"
        ' Left alignment suits free text. Lista_Show makes this column visible for the
        ' calculation-form senders in Material mode and for the Luk and Rura item modes.
        DataGridView_List.Columns.Add(Column_Name, "Item name")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 04
        '********************************************
        Column_Name = "Item_Description"
        ' Shown by Lista_Show when the sender is the flange, bolt or gasket form, whose rows are
        ' identified by Z rather than by Item_Type.
        DataGridView_List.Columns.Add(Column_Name, "Item description")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 05
        '********************************************
        Column_Name = "Item_Standard"
        ' Item_Standard is one of the two keys used to hide repeated rows in the item modes,
        ' together with Item_Name.
        DataGridView_List.Columns.Add(Column_Name, "Item standard")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 06
        '********************************************
        Column_Name = "Dim_01"
        ' Dim_01 through Dim_20 stay hidden and only carry dimensions from PipeItems.
        ' OKButton_Click reads Dim_01 to Dim_04 into the calculation forms, and Dim_20 is also
        ' written into the flange forms' item lists.
        DataGridView_List.Columns.Add(Column_Name, "Dim 01")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 07
        '********************************************
        Column_Name = "Dim_02"
        DataGridView_List.Columns.Add(Column_Name, "Dim 02")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 08
        '********************************************
        Column_Name = "Dim_03"
        DataGridView_List.Columns.Add(Column_Name, "Dim 03")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable

        '********************************************
        'Sort 09
        '********************************************
        Column_Name = "Dim_04"
        DataGridView_List.Columns.Add(Column_Name, "Dim 04")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 10
        '********************************************
        Column_Name = "Dim_05"
        DataGridView_List.Columns.Add(Column_Name, "Dim 05")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 11
        '********************************************
        DataGridView_List.Columns.Add("Dim_06", "Dim 06")
        ' This block uses literal names instead of Column_Name, so Column_Name still holds
        ' "Dim_05" here. Unlike its neighbours, this column gets no AutoSizeMode.
        DataGridView_List.Columns("Dim_06").HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns("Dim_06").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns("Dim_06").DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns("Dim_06").SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 12
        '********************************************
        Column_Name = "Dim_07"
        DataGridView_List.Columns.Add(Column_Name, "Dim 07")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 13
        '********************************************
        Column_Name = "Dim_08"
        DataGridView_List.Columns.Add(Column_Name, "Dim 08")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 14
        '********************************************
        Column_Name = "Dim_09"
        DataGridView_List.Columns.Add(Column_Name, "Dim 09")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 15
        '********************************************
        Column_Name = "Dim_10"
        DataGridView_List.Columns.Add(Column_Name, "Dim 10")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 16
        '********************************************
        Column_Name = "Dim_11"
        DataGridView_List.Columns.Add(Column_Name, "Dim 11")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 17
        '********************************************
        Column_Name = "Dim_12"
        DataGridView_List.Columns.Add(Column_Name, "Dim 12")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 18
        '********************************************
        Column_Name = "Dim_13"
        DataGridView_List.Columns.Add(Column_Name, "Dim 13")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 19
        '********************************************
        Column_Name = "Dim_14"
        DataGridView_List.Columns.Add(Column_Name, "Dim 14")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 20
        '********************************************
        Column_Name = "Dim_15"
        DataGridView_List.Columns.Add(Column_Name, "Dim 15")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 21
        '********************************************
        Column_Name = "Dim_16"
        DataGridView_List.Columns.Add(Column_Name, "Dim 16")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 22
        '********************************************
        Column_Name = "Dim_17"
        DataGridView_List.Columns.Add(Column_Name, "Dim 17")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 23
        '********************************************
        Column_Name = "Dim_18"
        DataGridView_List.Columns.Add(Column_Name, "Dim 18")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 24
        '********************************************
        Column_Name = "Dim_19"
        DataGridView_List.Columns.Add(Column_Name, "Dim 19")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 25
        '********************************************
        Column_Name = "Dim_20"
        DataGridView_List.Columns.Add(Column_Name, "Dim 20")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 26
        '********************************************
        Column_Name = "C1"
        ' C1 is copied unchanged to the pipe, bend and tee forms' TextBox_C1 and into the flange
        ' item lists when a row is chosen.
        DataGridView_List.Columns.Add(Column_Name, "C1")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 27
        '********************************************
        Column_Name = "Z"
        ' Z carries two kinds of data: text such as "Type 01" or "Typ 01" that Lista_Show and
        ' ItemShowAcces match for flange, bolt and gasket senders, and, for the bend mode, a value
        ' that OKButton_Click sets as ComboBox_Z.SelectedIndex.
        DataGridView_List.Columns.Add(Column_Name, "Z")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 28
        '********************************************
        Column_Name = "Material_Standard"
        ' Material_Standard and Material_Name are the keys for hiding repeated rows in Material
        ' mode, and they are the two columns made visible in that mode.
        DataGridView_List.Columns.Add(Column_Name, "Material_Standard")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 29
        '********************************************
        Column_Name = "Material_Name"
        DataGridView_List.Columns.Add(Column_Name, "Material_Name")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 30
        '********************************************
        Column_Name = "RPPokojowa"
        ' For most senders this value goes to TextBox_RPPokojowa, but for the gasket sender
        ' OKButton_Click writes it into TextBox_mGasket instead, so the column's meaning depends
        ' on the item kind of the source row.
        DataGridView_List.Columns.Add(Column_Name, "RPPokojowa")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 31
        '********************************************
        Column_Name = "RPObliczeniowa"
        ' Likewise copied to TextBox_RPObliczeniowa, or to TextBox_yGasket when the sender is the
        ' gasket form.
        DataGridView_List.Columns.Add(Column_Name, "RPObliczeniowa")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 32
        '********************************************
        Column_Name = "Material_Rm"
        DataGridView_List.Columns.Add(Column_Name, "Material_Rm")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 33
        '********************************************
        Column_Name = "Material_Type"
        ' OKButton_Click assigns this value to ComboBox_MaterialType.SelectedIndex, so the cell is
        ' expected to hold a number that is a valid index into the target combo box.
        DataGridView_List.Columns.Add(Column_Name, "Material_Type")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 34
        '********************************************
        Column_Name = "AElongation"
        DataGridView_List.Columns.Add(Column_Name, "AElongation")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 35
        '********************************************
        Column_Name = "Test_Pressure"
        DataGridView_List.Columns.Add(Column_Name, "Test_Pressure")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 36
        '********************************************
        Column_Name = "Item_Utilization"
        ' Item_Utilization and Test_Pressure are copied by AddRow but read nowhere else in this
        ' class.
        DataGridView_List.Columns.Add(Column_Name, "Item utilization [%]")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Sort 37
        '********************************************
        Column_Name = "Item_Status"
        DataGridView_List.Columns.Add(Column_Name, "Item status")
        DataGridView_List.Columns(Column_Name).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_List.Columns(Column_Name).DefaultCellStyle.Font = New System.Drawing.Font(DataGridView_List.DefaultCellStyle.Font, FontStyle.Bold)
        ' A minimum width of 20 pixels keeps the column from shrinking below that when its cells
        ' are empty and AllCells sizing would make it narrower.
        DataGridView_List.Columns(Column_Name).MinimumWidth = 20
        DataGridView_List.Columns(Column_Name).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_List.Columns(Column_Name).SortMode = DataGridViewColumnSortMode.NotSortable
        '********************************************
        'Ukrywanie Kolumn
        '********************************************
        DataGridView_List.Columns("Item_Type").Visible = False
        DataGridView_List.Columns("Item_Name").Visible = False
        DataGridView_List.Columns("Item_Description").Visible = False
        DataGridView_List.Columns("Item_Standard").Visible = False
        DataGridView_List.Columns("Dim_01").Visible = False
        DataGridView_List.Columns("Dim_02").Visible = False
        DataGridView_List.Columns("Dim_03").Visible = False
        DataGridView_List.Columns("Dim_04").Visible = False
        DataGridView_List.Columns("Dim_05").Visible = False
        DataGridView_List.Columns("Dim_06").Visible = False
        DataGridView_List.Columns("Dim_07").Visible = False
        DataGridView_List.Columns("Dim_08").Visible = False
        DataGridView_List.Columns("Dim_09").Visible = False
        DataGridView_List.Columns("Dim_10").Visible = False
        DataGridView_List.Columns("Dim_11").Visible = False
        DataGridView_List.Columns("Dim_12").Visible = False
        DataGridView_List.Columns("Dim_13").Visible = False
        DataGridView_List.Columns("Dim_14").Visible = False
        DataGridView_List.Columns("Dim_15").Visible = False
        DataGridView_List.Columns("Dim_16").Visible = False
        DataGridView_List.Columns("Dim_17").Visible = False
        DataGridView_List.Columns("Dim_18").Visible = False
        DataGridView_List.Columns("Dim_19").Visible = False
        DataGridView_List.Columns("Dim_20").Visible = False
        DataGridView_List.Columns("C1").Visible = False
        DataGridView_List.Columns("Z").Visible = False
        DataGridView_List.Columns("Material_Standard").Visible = False
        DataGridView_List.Columns("Material_Name").Visible = False
        DataGridView_List.Columns("RPPokojowa").Visible = False
        DataGridView_List.Columns("RPObliczeniowa").Visible = False
        DataGridView_List.Columns("Material_Rm").Visible = False
        DataGridView_List.Columns("Material_Type").Visible = False
        DataGridView_List.Columns("AElongation").Visible = False
        DataGridView_List.Columns("Test_Pressure").Visible = False
        DataGridView_List.Columns("Item_Utilization").Visible = False
        DataGridView_List.Columns("Item_Status").Visible = False
    End Sub

    ''' <summary>
    ''' Only computes ItemCheck and leaves the grid untouched. In Material mode it walks PipeItems
    ''' with the same sender-specific tests that Lista_Show uses to add rows; for the four item
    ''' statuses it looks for any row whose Item_Type equals that status. The first match ends the
    ''' loop. With no PipeItems rows, or a FormStatus matching no branch, ItemFound stays False, so
    ''' ItemCheck becomes False.
    ''' </summary>
    Public Sub ItemShowAcces()
        Dim i As Integer = 0
        Dim ItemFound As Boolean = False
        'Jeruję czy informacja wyslana do ListaForm pasuje do element z Master_Form 
        If (FormStatus = "Material") Then
            ' RowCount - 1 is -1 for an empty PipeItems grid, so the loop body does not run and
            ' ItemFound keeps its initial False.
            For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                ' Reset at the top of each row; since every match leaves the loop at once, a True
                ' value can only come from the row that ends it.
                ItemFound = False
                ' The six calculation senders share one rule. Even the two head forms
                ' (DnoElipsoidalne, DnoPlaskieUDT) are matched only against the bend, pipe,
                ' reducer and tee item types, never against a type of their own.
                If (Form_Sender = Obliczenia_Luk_01.MeToForm_Sender Or Form_Sender = Obliczenia_Rura_01.MeToForm_Sender Or Form_Sender = Obliczenia_Redukcja_01.MeToForm_Sender Or Form_Sender = Obliczenia_Trojnik_01.MeToForm_Sender Or Form_Sender = Obliczenia_DnoElipsoidalne_01.MeToForm_Sender Or Form_Sender = Obliczenia_DnoPlaskieUDT_01.MeToForm_Sender) Then
                    ' Item_Type values are compared as objects with =, so the cell and the form's
                    ' Item_Type string must be equal text for a match.
                    If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type) Then
                        ItemFound = True
                        Exit For
                    ElseIf (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type) Then
                        ItemFound = True
                        Exit For
                    ElseIf (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Redukcja_01.Item_Type) Then
                        ItemFound = True
                        Exit For
                    ElseIf (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Trojnik_01.Item_Type) Then
                        ItemFound = True
                        Exit For
                    End If
                End If
                ' Flange rows are found through the Z column, with each type accepted in both the
                ' "Type" and "Typ" spelling: 01, 11 and 05. Any other Z text, such as "Type 02",
                ' does not count.
                If (Form_Sender = Wymiary_Kolnierz.MeToForm_Sender) Then
                    ' ToString is called on the cell value, so every PipeItems row is expected to
                    ' have a Z value when the sender is the flange, bolt or gasket form.
                    If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Type 01" Or Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Typ 01") Then
                        ItemFound = True
                        Exit For
                    ElseIf (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Type 11" Or Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Typ 11") Then
                        ItemFound = True
                        Exit For
                    ElseIf (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Type 05" Or Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Typ 05") Then
                        ItemFound = True
                        Exit For
                    End If
                End If
                ' Bolt and gasket senders compare Z against their own form's Item_Type, so a match
                ' depends on that form's Item_Type matching the text stored in Z.
                If (Form_Sender = Wymiary_Sruba.MeToForm_Sender) Then
                    If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = Wymiary_Sruba.Item_Type) Then
                        ItemFound = True
                        Exit For
                    End If
                End If
                If (Form_Sender = Wymiary_Uszczelka.MeToForm_Sender) Then
                    If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = Wymiary_Uszczelka.Item_Type) Then
                        ItemFound = True
                        Exit For
                    End If
                End If
            Next
        End If
        ' Each item-status branch resets ItemFound and scans every row independently of the
        ' Material block above; only the branch whose type equals FormStatus can set it.
        If (FormStatus = Obliczenia_Luk_01.Item_Type) Then
            ItemFound = False
            For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type) Then
                    ItemFound = True
                    Exit For
                End If
            Next
        End If
        If (FormStatus = Obliczenia_Rura_01.Item_Type) Then
            ItemFound = False
            For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type) Then
                    ItemFound = True
                    Exit For
                End If
            Next
        End If
        If (FormStatus = Obliczenia_Redukcja_01.Item_Type) Then
            ItemFound = False
            For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Redukcja_01.Item_Type) Then
                    ItemFound = True
                    Exit For
                End If
            Next
        End If
        If (FormStatus = Obliczenia_Trojnik_01.Item_Type) Then
            ItemFound = False
            For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Trojnik_01.Item_Type) Then
                    ItemFound = True
                    Exit For
                End If
            Next
        End If
        ' Copies the scan result into the public flag; the method has no return value, so callers
        ' read ItemCheck afterwards.
        If (ItemFound = True) Then
            ItemCheck = True
        Else
            ItemCheck = False
        End If
    End Sub

    ''' <summary>
    ''' Refills the grid from the active Master_Form. It appends qualifying PipeItems rows through
    ''' AddRow, turns on the columns that mode needs, hides later rows that repeat an earlier row's
    ''' key pair, numbers the visible rows in LP and selects row 0. Hidden rows stay in the grid, so
    ''' indexes keep matching AddRow's order.
    ''' </summary>
    Public Sub Lista_Show()
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim Material_Standard As String = ""
        Dim Material_Name As String = ""
        Dim Item_name As String = ""
        Dim Item_Standard As String = ""
        '******************************************************
        'Przepisanie listy z Master_Form
        '******************************************************
        With Me.DataGridView_List
            ' Starts from an empty grid, so calling Lista_Show twice does not duplicate rows.
            .Rows.Clear()
            If (FormStatus = "Material") Then
                'Sprawdzam czy jest item Luk_01 z taką samą normą i tym samym materiałem jak w i-tej pozycji
                For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                    ' Set inside the loop, so the two material columns become visible only when
                    ' PipeItems has at least one row; on an empty source they stay hidden.
                    DataGridView_List.Columns("Material_Standard").Visible = True
                    DataGridView_List.Columns("Material_Name").Visible = True
                    ' For calculation-form senders, Item_Name is shown next to the material
                    ' columns and any bend, pipe, reducer or tee row is copied.
                    If (Form_Sender = Obliczenia_Luk_01.MeToForm_Sender Or Form_Sender = Obliczenia_Rura_01.MeToForm_Sender Or Form_Sender = Obliczenia_Redukcja_01.MeToForm_Sender Or Form_Sender = Obliczenia_Trojnik_01.MeToForm_Sender Or Form_Sender = Obliczenia_DnoElipsoidalne_01.MeToForm_Sender Or Form_Sender = Obliczenia_DnoPlaskieUDT_01.MeToForm_Sender) Then
                        DataGridView_List.Columns("Item_Name").Visible = True
                        ' Four separate If tests rather than ElseIf; a row is appended once for
                        ' each test it passes, which is once when the four Item_Type strings
                        ' differ.
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type) Then
                            AddRow(i)
                        End If
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type) Then
                            AddRow(i)
                        End If
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Redukcja_01.Item_Type) Then
                            AddRow(i)
                        End If
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Trojnik_01.Item_Type) Then
                            AddRow(i)
                        End If
                    End If
                    ' Flange rows are selected by Z text in both spellings, and their descriptions
                    ' are shown instead of names.
                    If (Form_Sender = Wymiary_Kolnierz.MeToForm_Sender) Then
                        DataGridView_List.Columns("Item_Description").Visible = True
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Type 01" Or Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Typ 01") Then
                            AddRow(i)
                        End If
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Type 11" Or Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Typ 11") Then
                            AddRow(i)
                        End If
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Type 05" Or Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = "Typ 05") Then
                            AddRow(i)
                        End If
                    End If
                    ' The bolt sender lists rows whose Z equals the bolt form's Item_Type, shown
                    ' with Item_Description.
                    If (Form_Sender = Wymiary_Sruba.MeToForm_Sender) Then
                        DataGridView_List.Columns("Item_Description").Visible = True
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = Wymiary_Sruba.Item_Type) Then
                            AddRow(i)
                        End If
                    End If
                    ' The gasket sender lists rows whose Z equals the gasket form's Item_Type,
                    ' again with Item_Description visible.
                    If (Form_Sender = Wymiary_Uszczelka.MeToForm_Sender) Then
                        DataGridView_List.Columns("Item_Description").Visible = True
                        If (Master_Form.Active_Form.DataGridView_PipeItems("Z", i).Value.ToString = Wymiary_Uszczelka.Item_Type) Then
                            AddRow(i)
                        End If
                    End If
                Next
            End If
            ' In bend mode, Item_Name and Item_Standard are shown only if some row matches. Rows
            ' are taken by Item_Type alone, with no check of Form_Sender.
            If (FormStatus = Obliczenia_Luk_01.Item_Type) Then
                For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                    If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type) Then
                        DataGridView_List.Columns("Item_Name").Visible = True
                        DataGridView_List.Columns("Item_Standard").Visible = True
                        AddRow(i)
                    End If
                Next
            End If
            ' Pipe mode works the same way as bend mode. No branch here adds rows for the reducer
            ' or tee statuses, so for them the grid stays empty.
            If (FormStatus = Obliczenia_Rura_01.Item_Type) Then
                For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                    If (Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type) Then
                        DataGridView_List.Columns("Item_Name").Visible = True
                        DataGridView_List.Columns("Item_Standard").Visible = True
                        AddRow(i)
                    End If
                Next
            End If
            ' Hides repeats in Material mode: the first visible row with a given Material_Standard
            ' and Material_Name pair stays, and every later row with the same pair is hidden.
            ' Example: rows 0 (S1, M1), 1 (S1, M2), 2 (S1, M1) leave rows 0 and 1 visible and hide
            ' row 2.
            If (FormStatus = "Material") Then
                For i = 0 To DataGridView_List.RowCount - 1
                    ' Already hidden rows are skipped as keys, because the visible row that hid
                    ' them has removed every later copy of the same pair already.
                    If (DataGridView_List.Rows(i).Visible = True) Then
                        Material_Standard = DataGridView_List("Material_Standard", i).Value
                        Material_Name = DataGridView_List("Material_Name", i).Value
                        ' The inner scan starts at i + 1, so only rows after the current one are
                        ' hidden. This makes the earliest copy the one kept and means row 0 is
                        ' never hidden.
                        For j = i + 1 To DataGridView_List.RowCount - 1
                            If (DataGridView_List.Rows(j).Visible = True) Then
                                ' The comparison is made with And rather than AndAlso, so both
                                ' cells are always compared; a row is hidden only when both its
                                ' standard and its name equal the current pair.
                                If (DataGridView_List("Material_Standard", j).Value = Material_Standard And DataGridView_List("Material_Name", j).Value = Material_Name) Then
                                    DataGridView_List.Rows(j).Visible = False
                                End If
                            End If
                        Next
                    End If
                Next
            End If
            ' The item modes use Item_Name and Item_Standard as the pair. The test also accepts
            ' the reducer and tee statuses, for which no rows were added above.
            If (FormStatus = Obliczenia_Luk_01.Item_Type Or FormStatus = Obliczenia_Rura_01.Item_Type Or FormStatus = Obliczenia_Redukcja_01.Item_Type Or FormStatus = Obliczenia_Trojnik_01.Item_Type) Then
                For i = 0 To DataGridView_List.RowCount - 1
                    If (DataGridView_List.Rows(i).Visible = True) Then
                        Item_name = DataGridView_List("Item_Name", i).Value
                        Item_Standard = DataGridView_List("Item_Standard", i).Value
                        For j = i + 1 To DataGridView_List.RowCount - 1
                            If (DataGridView_List.Rows(j).Visible = True) Then
                                ' Example: rows 0 (N1, ST), 1 (N1, ST), 2 (N2, ST) keep rows 0 and
                                ' 2 and hide row 1, because row 1's pair equals row 0's.
                                If (DataGridView_List("Item_Name", j).Value = Item_name And DataGridView_List("Item_Standard", j).Value = Item_Standard) Then
                                    DataGridView_List.Rows(j).Visible = False
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        End With
        'Numerowanie elemętów w kolumnie LP
        j = 0
        ' Numbers only the visible rows, in grid order. Example: row 0 visible, row 1 hidden, row
        ' 2 visible gives LP values 1, empty, 2, so LP never skips a number among the rows the
        ' user sees.
        With DataGridView_List
            For i = 0 To DataGridView_List.Rows.Count - 1
                If (DataGridView_List.Rows(i).Visible = True) Then
                    j = j + 1
                    ' Hidden rows keep an empty LP cell, which does not matter because they are
                    ' not shown.
                    DataGridView_List("LP", i).Value = j
                End If
            Next
        End With
        'Pozycjonuję na pierwszym elemęcie w Liście
        If (DataGridView_List.RowCount > 0) Then
            ' Row 0 is safe to select because duplicate hiding never hides it. This gives
            ' OKButton_Click a selected row whenever the list has data; with no rows nothing is
            ' selected.
            DataGridView_List.Rows(0).Selected = True
            ' Scrolls so the selected row is the first shown; GetFirstRow returns 0 here because
            ' row 0 was just selected.
            DataGridView_List.FirstDisplayedScrollingRowIndex = DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End If
    End Sub

    ''' <summary>
    ''' Appends one grid row and copies 36 named cells from PipeItems row Row into it; LP is left
    ''' for the numbering step. Row must be a valid PipeItems index, and each copied column name
    ''' must exist in both grids.
    ''' </summary>
    Public Sub AddRow(ByVal Row As Integer)
        Dim i As Integer = 0
        '******************************************************
        'Dodaję nowy element do tablicy
        '******************************************************
        DataGridView_List.Rows.Add()
        ' RowCount - 1 is the new row's index only because AllowUserToAddRows is False; with the
        ' placeholder row enabled this index would point at the placeholder instead.
        i = DataGridView_List.RowCount - 1
        ' Values are copied as the same object from cell to cell, with no conversion, so types
        ' stored in PipeItems reach OKButton_Click unchanged.
        DataGridView_List("Item_Type", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Item_Type", Row).Value
        DataGridView_List("Item_Name", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Item_Name", Row).Value
        DataGridView_List("Item_Description", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Item_Description", Row).Value
        DataGridView_List("Item_Standard", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Item_Standard", Row).Value
        DataGridView_List("Dim_01", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_01", Row).Value
        DataGridView_List("Dim_02", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_02", Row).Value
        DataGridView_List("Dim_03", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_03", Row).Value
        DataGridView_List("Dim_04", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_04", Row).Value
        DataGridView_List("Dim_05", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_05", Row).Value
        DataGridView_List("Dim_06", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_06", Row).Value
        DataGridView_List("Dim_07", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_07", Row).Value
        DataGridView_List("Dim_08", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_08", Row).Value
        DataGridView_List("Dim_09", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_09", Row).Value
        DataGridView_List("Dim_10", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_10", Row).Value
        DataGridView_List("Dim_11", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_11", Row).Value
        DataGridView_List("Dim_12", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_12", Row).Value
        DataGridView_List("Dim_13", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_13", Row).Value
        DataGridView_List("Dim_14", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_14", Row).Value
        DataGridView_List("Dim_15", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_15", Row).Value
        DataGridView_List("Dim_16", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_16", Row).Value
        DataGridView_List("Dim_17", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_17", Row).Value
        DataGridView_List("Dim_18", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_18", Row).Value
        DataGridView_List("Dim_19", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_19", Row).Value
        DataGridView_List("Dim_20", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Dim_20", Row).Value
        DataGridView_List("C1", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("C1", Row).Value
        ' Z is carried over like every other cell, because both Lista_Show's flange and bolt tests
        ' and the bend mode's ComboBox_Z assignment read it.
        DataGridView_List("Z", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Z", Row).Value
        DataGridView_List("Material_Standard", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Material_Standard", Row).Value
        DataGridView_List("Material_Name", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Material_Name", Row).Value
        DataGridView_List("RPPokojowa", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("RPPokojowa", Row).Value
        DataGridView_List("RPObliczeniowa", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("RPObliczeniowa", Row).Value
        DataGridView_List("Material_Rm", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Material_Rm", Row).Value
        DataGridView_List("Material_Type", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Material_Type", Row).Value
        DataGridView_List("AElongation", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("AElongation", Row).Value
        DataGridView_List("Test_Pressure", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Test_Pressure", Row).Value
        DataGridView_List("Item_Utilization", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Item_Utilization", Row).Value
        ' Item_Status is the last of the 36 columns; LP is the only column not filled from
        ' PipeItems.
        DataGridView_List("Item_Status", i).Value = Master_Form.Active_Form.DataGridView_PipeItems("Item_Status", Row).Value

    End Sub

#Region " Klawisz OK "

    ''' <summary>
    ''' Handles both the OK button and a double-click anywhere on the grid. The branches are chosen
    ''' by FormStatus and then by Form_Sender, each copying selected cells into the chosen form's
    ''' controls, and all paths finish by pressing NO.
    ''' </summary>
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click, DataGridView_List.DoubleClick
        Dim index As Integer = 0
        ' MultiSelect is off, so this is the only selected row; its index counts hidden rows too,
        ' matching the cell indexing below. With nothing selected, GetFirstRow returns -1.
        Dim index_Choose As Integer = DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        ' Lang_String holds the translated "Pipe" prefix used in the flange item descriptions
        ' below.
        Dim Lang_String As String = ""
        '******************************************************
        'Przepisanie wybranego elementu do formy wysyłającej informację
        '******************************************************
        If (FormStatus = Norma_Material.Item_Type) Then
            ' The sender name is forwarded before copying, so Norma_Material holds the same
            ' Form_Sender as this dialog.
            Norma_Material.Form_Sender = Form_Sender
            ' Each sender check is a separate If, so a sender whose MeToForm_Sender equals
            ' Form_Sender receives the copy; the seven material fields go into matching text
            ' boxes.
            If (Form_Sender = Obliczenia_Rura_01.MeToForm_Sender) Then
                With Obliczenia_Rura_01
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    ' SelectedIndex receives the Material_Type cell through late-bound conversion,
                    ' so the cell must hold an integer that is valid for that combo box; an
                    ' out-of-range value makes the assignment fail.
                    .ComboBox_MaterialType.SelectedIndex = DataGridView_List("Material_Type", index_Choose).Value
                    .TextBox_AElongation.Text = DataGridView_List("AElongation", index_Choose).Value
                End With
            End If
            If (Form_Sender = Obliczenia_Luk_01.MeToForm_Sender) Then
                With Obliczenia_Luk_01
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    .ComboBox_MaterialType.SelectedIndex = DataGridView_List("Material_Type", index_Choose).Value
                    .TextBox_AElongation.Text = DataGridView_List("AElongation", index_Choose).Value
                End With
            End If
            If (Form_Sender = Obliczenia_Trojnik_01.MeToForm_Sender) Then
                With Obliczenia_Trojnik_01
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    .ComboBox_MaterialType.SelectedIndex = DataGridView_List("Material_Type", index_Choose).Value
                    .TextBox_AElongation.Text = DataGridView_List("AElongation", index_Choose).Value
                End With
            End If
            If (Form_Sender = Obliczenia_Redukcja_01.MeToForm_Sender) Then
                With Obliczenia_Redukcja_01
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    .ComboBox_MaterialType.SelectedIndex = DataGridView_List("Material_Type", index_Choose).Value
                    .TextBox_AElongation.Text = DataGridView_List("AElongation", index_Choose).Value
                End With
            End If
            ' The flange form receives the same seven material values as the calculation forms.
            If (Form_Sender = Wymiary_Kolnierz.MeToForm_Sender) Then
                With Wymiary_Kolnierz
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    .ComboBox_MaterialType.SelectedIndex = DataGridView_List("Material_Type", index_Choose).Value
                    .TextBox_AElongation.Text = DataGridView_List("AElongation", index_Choose).Value
                End With
            End If
            ' The gasket form receives only standard, name and two values, and the RPPokojowa and
            ' RPObliczeniowa columns go to TextBox_mGasket and TextBox_yGasket. This shows that
            ' these two columns hold gasket constants for gasket rows.
            If (Form_Sender = Wymiary_Uszczelka.MeToForm_Sender) Then
                With Wymiary_Uszczelka
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_mGasket.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_yGasket.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                End With
            End If
            ' The bolt form receives standard, name, Rm and the two RP values, but no material
            ' type or elongation.
            If (Form_Sender = Wymiary_Sruba.MeToForm_Sender) Then
                With Wymiary_Sruba
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                End With
            End If
            ' The elliptical-head form receives the same seven fields as the pipe form.
            If (Form_Sender = Obliczenia_DnoElipsoidalne_01.MeToForm_Sender) Then
                With Obliczenia_DnoElipsoidalne_01
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    .ComboBox_MaterialType.SelectedIndex = DataGridView_List("Material_Type", index_Choose).Value
                    .TextBox_AElongation.Text = DataGridView_List("AElongation", index_Choose).Value
                End With
            End If
            ' The flat-head form is handled the same way as the elliptical head.
            If (Form_Sender = Obliczenia_DnoPlaskieUDT_01.MeToForm_Sender) Then
                With Obliczenia_DnoPlaskieUDT_01
                    .TextBox_MaterialStandard.Text = DataGridView_List("Material_Standard", index_Choose).Value
                    .TextBox_MaterialName.Text = DataGridView_List("Material_Name", index_Choose).Value
                    .TextBox_RPPokojowa.Text = DataGridView_List("RPPokojowa", index_Choose).Value
                    .TextBox_RPObliczeniowa.Text = DataGridView_List("RPObliczeniowa", index_Choose).Value
                    .TextBox_Rm.Text = DataGridView_List("Material_Rm", index_Choose).Value
                    .ComboBox_MaterialType.SelectedIndex = DataGridView_List("Material_Type", index_Choose).Value
                    .TextBox_AElongation.Text = DataGridView_List("AElongation", index_Choose).Value
                End With
            End If
            ' Ends Norma_Material's dialog with Cancel. Its NO button cannot be pressed while this
            ' dialog is above it; it closes once this dialog has closed below.
            Norma_Material.DialogResult = DialogResult.Cancel
        End If
        '******************************************************
        'Przepisanie wybranego elementu do formy wysyłającej informację
        '******************************************************
        If (FormStatus = Norma_Rura.Item_Type) Then
            ' Forwards the sender to Norma_Rura, then fills either the pipe calculation form or
            ' one of the two flange item lists.
            Norma_Rura.Form_Sender = Form_Sender
            ' For the pipe form, D1 and En1 come from Dim_01 and Dim_02 of the chosen row,
            ' together with its standard and C1.
            If (Form_Sender = Obliczenia_Rura_01.MeToForm_Sender) Then
                Obliczenia_Rura_01.TextBox_ItemStandard.Text = DataGridView_List("Item_Standard", index_Choose).Value
                Obliczenia_Rura_01.TextBox_D1.Text = DataGridView_List("Dim_01", index_Choose).Value
                Obliczenia_Rura_01.TextBox_En1.Text = DataGridView_List("Dim_02", index_Choose).Value
                Obliczenia_Rura_01.TextBox_C1.Text = DataGridView_List("C1", index_Choose).Value
            End If
            ' For flange form 01, the chosen pipe becomes a row in that form's
            ' DataGridView_ItemList. Norma_Rura.Form_Event decides whether a new row is added or
            ' the selected one is overwritten.
            If (Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender) Then
                ' "Add" appends a row, and index is the last row; this holds when the item list
                ' has no add-row placeholder.
                If (Norma_Rura.Form_Event = "Add") Then
                    Obliczenia_Kolnierz_01.DataGridView_ItemList.Rows.Add()
                    index = Obliczenia_Kolnierz_01.DataGridView_ItemList.RowCount - 1
                End If
                ' "Edit" targets the row currently selected in the flange list. For any other
                ' Form_Event, index keeps its initial 0, so the first row is written.
                If (Norma_Rura.Form_Event = "Edit") Then
                    index = Obliczenia_Kolnierz_01.DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                End If
                With Obliczenia_Kolnierz_01
                    ' Item_Name comes from the flange form's own TextBox_Item, not from the chosen
                    ' pipe row.
                    .DataGridView_ItemList("Item_Name", index).Value = .TextBox_Item.Text
                    Lang_String = "Pipe "
                    ' The English "Pipe " is kept when the language lookup returns an empty
                    ' string; otherwise the translation plus a space replaces it.
                    If (LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Pipe") <> "") Then Lang_String = LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Pipe") + " "
                    ' Example: Dim_01 "114.3" and Dim_02 "3.6" with no translation give "Pipe
                    ' 114.3x3.6". The parts are joined with +, which concatenates when the
                    ' dimension cells hold text.
                    .DataGridView_ItemList("Item_Description", index).Value = Lang_String + DataGridView_List("Dim_01", index_Choose).Value + "x" + DataGridView_List("Dim_02", index_Choose).Value
                    .DataGridView_ItemList("Item_Standard", index).Value = DataGridView_List("Item_Standard", index_Choose).Value
                    .DataGridView_ItemList("Dim_01", index).Value = DataGridView_List("Dim_01", index_Choose).Value
                    .DataGridView_ItemList("Dim_02", index).Value = DataGridView_List("Dim_02", index_Choose).Value
                    ' Dim_20 is set to "2" and then used as the sort key, so pipe rows order by
                    ' this value among the list's other rows.
                    .DataGridView_ItemList("Dim_20", index).Value = "2"
                    .DataGridView_ItemList("C1", index).Value = DataGridView_List("C1", index_Choose).Value
                    ' Z is set to "PIPE" and Material_Name to "----", so the row carries fixed
                    ' values for these two cells.
                    .DataGridView_ItemList("Z", index).Value = "PIPE"
                    .DataGridView_ItemList("Material_Name", index).Value = "----"
                    ' The row is selected before sorting so the selection moves with it, which
                    ' lets the scroll step find its new position after the sort.
                    .DataGridView_ItemList.Rows(index).Selected = True
                    ' Sorting ascending on Dim_20 compares the cell values; with text values, "2"
                    ' sorts after "1" and before "3".
                    .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)
                    ' Scrolls to the row that stays selected after the sort, so the new or edited
                    ' pipe is in view.
                    .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    ' Both calls run after the list is updated and sorted, so they work with the
                    ' new row in place.
                    .Czytaj_Zmienne_Z_Listy()
                    .Klawisze()
                End With
            End If
            ' Flange form 05 gets exactly the same treatment as form 01, applied to its own item
            ' list.
            If (Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender) Then
                If (Norma_Rura.Form_Event = "Add") Then
                    Obliczenia_Kolnierz_05.DataGridView_ItemList.Rows.Add()
                    index = Obliczenia_Kolnierz_05.DataGridView_ItemList.RowCount - 1
                End If
                If (Norma_Rura.Form_Event = "Edit") Then
                    index = Obliczenia_Kolnierz_05.DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                End If
                With Obliczenia_Kolnierz_05
                    .DataGridView_ItemList("Item_Name", index).Value = .TextBox_Item.Text
                    Lang_String = "Pipe "
                    If (LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Pipe") <> "") Then Lang_String = LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Pipe") + " "
                    .DataGridView_ItemList("Item_Description", index).Value = Lang_String + DataGridView_List("Dim_01", index_Choose).Value + "x" + DataGridView_List("Dim_02", index_Choose).Value
                    .DataGridView_ItemList("Item_Standard", index).Value = DataGridView_List("Item_Standard", index_Choose).Value
                    .DataGridView_ItemList("Dim_01", index).Value = DataGridView_List("Dim_01", index_Choose).Value
                    .DataGridView_ItemList("Dim_02", index).Value = DataGridView_List("Dim_02", index_Choose).Value
                    .DataGridView_ItemList("Dim_20", index).Value = "2"
                    .DataGridView_ItemList("C1", index).Value = DataGridView_List("C1", index_Choose).Value
                    .DataGridView_ItemList("Z", index).Value = "PIPE"
                    .DataGridView_ItemList("Material_Name", index).Value = "----"

                    .DataGridView_ItemList.Rows(index).Selected = True
                    .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)
                    .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                    .Czytaj_Zmienne_Z_Listy()
                    .Klawisze()
                End With
            End If
            ' Ends Norma_Rura's dialog with Cancel; it closes once this dialog has closed.
            Norma_Rura.DialogResult = DialogResult.Cancel
        End If
        '******************************************************
        'Przepisanie wybranego elementu do formy wysyłającej informację
        '******************************************************
        If (FormStatus = Norma_Luk.Item_Type) Then
            ' Bend mode forwards the sender but does not check it: the chosen row always goes to
            ' Obliczenia_Luk_01.
            Norma_Luk.Form_Sender = Form_Sender
            With Obliczenia_Luk_01
                .TextBox_ItemStandard.Text = DataGridView_List("Item_Standard", index_Choose).Value
                .TextBox_D1.Text = DataGridView_List("Dim_01", index_Choose).Value
                .TextBox_En1.Text = DataGridView_List("Dim_02", index_Choose).Value
                .TextBox_R1.Text = DataGridView_List("Dim_03", index_Choose).Value
                ' Dim_04 is used as the welding-type combo index and Z as the ComboBox_Z index, so
                ' in bend rows these cells hold integers rather than dimensions or type text.
                .ComboBox_WeldingType.SelectedIndex = DataGridView_List("Dim_04", index_Choose).Value
                .TextBox_C1.Text = DataGridView_List("C1", index_Choose).Value
                .ComboBox_Z.SelectedIndex = DataGridView_List("Z", index_Choose).Value
            End With
            ' Ends Norma_Luk's dialog with Cancel; it closes once this dialog has closed.
            Norma_Luk.DialogResult = DialogResult.Cancel
        End If
        '******************************************************
        'Przepisanie wybranego elementu do formy wysyłającej informację
        '******************************************************
        If (FormStatus = Norma_Redukcja.Item_Type) Then
        End If
        '******************************************************
        'Przepisanie wybranego elementu do formy wysyłającej informację
        '******************************************************
        If (FormStatus = Norma_Trojnik.Item_Type) Then
            ' Tee mode always fills Obliczenia_Trojnik_01: D1 and En1 come from Dim_01 and Dim_02,
            ' and D2 and En2 from Dim_03 and Dim_04.
            Norma_Trojnik.Form_Sender = Form_Sender
            With Obliczenia_Trojnik_01
                .TextBox_ItemStandard.Text = DataGridView_List("Item_Standard", index_Choose).Value
                .TextBox_D1.Text = DataGridView_List("Dim_01", index_Choose).Value
                .TextBox_En1.Text = DataGridView_List("Dim_02", index_Choose).Value
                .TextBox_D2.Text = DataGridView_List("Dim_03", index_Choose).Value
                .TextBox_En2.Text = DataGridView_List("Dim_04", index_Choose).Value
                .TextBox_C1.Text = DataGridView_List("C1", index_Choose).Value
            End With
            ' Unlike the other modes, which set DialogResult, the tee branch ends Norma_Trojnik by
            ' pressing its NO button directly.
            Norma_Trojnik.Button_NO.PerformClick()
        End If
        '******************************************************
        'Przepisanie wybranego elementu do formy wysyłającej informację
        '******************************************************
        If (FormStatus = "Type 01" Or FormStatus = "Type 11") Then
        End If
        ' Runs after any branch, including the empty reducer and flange-type ones, so every OK or
        ' double-click ends by refocusing the sender and closing this form.
        Me.Button_NO.PerformClick()
    End Sub

#End Region

#Region " Klawisz NO "

    ''' <summary>
    ''' Gives focus back to the form named by Form_Sender and closes. It is reached from the NO
    ''' button, from Escape, and at the end of OKButton_Click. The two flange calculation forms are
    ''' not in this list, so for them only the close happens.
    ''' </summary>
    Private Sub NOButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        '******************************************************
        'Gdy kliknie sie na NO, to focus pójdzie do formy wysyłającej
        '******************************************************
        If (Form_Sender = Obliczenia_Rura_01.MeToForm_Sender) Then Obliczenia_Rura_01.Focus()
        ' Separate If tests; each form whose MeToForm_Sender equals Form_Sender receives Focus.
        If (Form_Sender = Obliczenia_Luk_01.MeToForm_Sender) Then Obliczenia_Luk_01.Focus()
        If (Form_Sender = Obliczenia_Trojnik_01.MeToForm_Sender) Then Obliczenia_Trojnik_01.Focus()
        If (Form_Sender = Obliczenia_Redukcja_01.MeToForm_Sender) Then Obliczenia_Redukcja_01.Focus()
        If (Form_Sender = Wymiary_Kolnierz.MeToForm_Sender) Then Wymiary_Kolnierz.Focus()
        If (Form_Sender = Wymiary_Uszczelka.MeToForm_Sender) Then Wymiary_Uszczelka.Focus()
        If (Form_Sender = Wymiary_Sruba.MeToForm_Sender) Then Wymiary_Sruba.Focus()
        If (Form_Sender = Obliczenia_DnoElipsoidalne_01.MeToForm_Sender) Then Obliczenia_DnoElipsoidalne_01.Focus()
        If (Form_Sender = Obliczenia_DnoPlaskieUDT_01.MeToForm_Sender) Then Obliczenia_DnoPlaskieUDT_01.Focus()
        ' Closing raises FormClosed, which schedules Dispose, so this instance is not reused after
        ' the dialog ends.
        Me.Close()
    End Sub

#End Region

End Class
