''' <summary>
''' Shows one of four read-only reference lists in a single grid: norms with their PDF documents,
''' material groups, Z factor values with their testing descriptions, or TS formulas per item type
''' and heating case. Form_Type selects the list before Start is called. Start resets the grid, then
''' runs the matching Tablica_* method to create named columns, a language step, and a Load_* method
''' that fills cells by those column names; it also sets which action buttons show. Selection
''' changes run Klawisze, which enables the PDF button only when a PDF named after the selected norm
''' exists. OK, shown only for the Z list, writes the chosen Z into the ComboBox_Z of the
''' calculation form whose MeToForm_Sender equals Form_Sender. Escape, OK and NO all end in Close,
''' and the form disposes itself after closing.
''' </summary>
Public Class Lista_Norm

    '-----------------------------------------------------------------------------
    ' Zmienne Główne Formularza
    '-----------------------------------------------------------------------------
    Public Form_Sender As String
    Public FormMinSize As Size = New Size(800, 690)

    '-----------------------------------------------------------------------------
    ' Zmienne Formularza
    '-----------------------------------------------------------------------------
    Public Form_Type As String


    '-----------------------------------------------------------------------------
    ' Form Lista_Norm
    '-----------------------------------------------------------------------------
    Private Sub Lista_Norm_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Dispose is queued with BeginInvoke rather than called here, so it runs on the message
        ' loop after the close event has finished being handled. The form instance is therefore
        ' not reusable once closed.
        BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
    End Sub

    ''' <summary>
    ''' Focus goes to the grid so arrow keys move the row selection at once. Klawisze is called here
    ''' so the PDF button's enabled state matches the row that Start preselected, even if no later
    ''' selection change fires.
    ''' </summary>
    Private Sub Lista_Norm_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown
        DataGridView_List.Select()
        Call Klawisze()
    End Sub

    ''' <summary>
    ''' Escape goes through Button_NO rather than calling Close directly, so any behaviour added to
    ''' the NO button also applies to the keyboard exit.
    ''' </summary>
    Private Sub Lista_Norm_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Button_NO.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Sub Definuje właściwości dla formularza oraz kontrolek
    ''' </summary>
    Public Sub Form_Font_Set()
        ' Fonts come from the shared Form_STD_* values: the form and its children get the normal
        ' font, and only the group box caption is bold. Start later replaces the grid's font with
        ' a size-10 font of whatever family the grid has at that moment.
        With Me
            .Font = Form_STD_NormalFont
            .GroupBox_NormList.Font = Form_STD_BoldFont
        End With
    End Sub


    '-----------------------------------------------------------------------------
    ' Sub Start
    '-----------------------------------------------------------------------------
    ''' <summary>
    ''' Sub Start
    ''' </summary>
    Public Sub Start()

        '----------------------------------------------------------------------------------------------------------
        With DataGridView_List
            ' Mono clears a grid's selection when its handle is created, so the handle is made
            ' before the rows are added and selected.
            .Handle.ToString()
            .BindingContext = New BindingContext
            ' Columns and rows are cleared because every Tablica_* method appends with
            ' Columns.Add. Without this, a second Start on the same instance would add duplicate
            ' columns, and name lookups would no longer address the intended one.
            .Columns.Clear()
            .Rows.Clear()
            .Font = New Font(.Font.FontFamily, 10)
            ' The grid is view-only with whole-row selection and MultiSelect off. Because of that,
            ' later code can treat the first selected row, from GetFirstRow, as the single chosen
            ' item.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .ReadOnly = True
            .ScrollBars = ScrollBars.Vertical
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Fill is only the grid-wide default. Each Load_* method then sets every column to
            ' AllCells except one, so that one column alone absorbs the remaining width.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            ' Rows size to their cell contents, so wrapped description cells make a row taller.
            ' RowTemplate.MinimumHeight below still keeps every row at least 50 pixels high.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = New Font(.ColumnHeadersDefaultCellStyle.Font.FontFamily, 10)
            ' The header font is built in two steps: first a size-10 font of the current family,
            ' then a bold copy of that result.
            .ColumnHeadersDefaultCellStyle.Font = New Font(.ColumnHeadersDefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .ColumnHeadersHeight = 50
            .RowTemplate.MinimumHeight = 50
        End With

        '----------------------------------------------------------------------------------------------------------
        If Form_Type = "NormList" Then
            ' Each branch must run in this order. The Tablica_* step creates the columns, and the
            ' Load_* step writes cells by those column names, which fails if the columns do not
            ' exist yet. A Form_Type that matches no branch leaves the grid with no columns or
            ' rows.
            Tablica_ListaNorm()
            ListaNorm_Language()
            Load_Normy()
            ' The PDF button is only made visible here. Whether it is enabled is decided by
            ' Klawisze for each selected row.
            Button_PDF.Visible = True
            Button_OK.Visible = False
        End If

        If Form_Type = "MaterialList" Then
            ' The material list shows neither PDF nor OK, so a double-click on a row has no effect
            ' and only NO or Escape leaves the form.
            Tablica_ListaMaterial()
            ListaMaterialGroup_Language()
            Load_MaterialGroup()
            Button_PDF.Visible = False
            Button_OK.Visible = False
        End If

        If Form_Type = "ZFactorHelp" Then
            ' This is the only list with OK, because only it passes a value back. Form_Sender must
            ' be set before Start, since Load_ZFactor reads the caller's ComboBox_Z to choose the
            ' initial row.
            Tablica_ListaZFactor()
            ListaZFactor_Language()
            Load_ZFactor()
            Button_PDF.Visible = False
            Button_OK.Visible = True
        End If

        If Form_Type = "TSHelp" Then
            ' The TS list is view-only like the material list: no PDF button and no OK button.
            Tablica_TSHelp()
            TSHelp_Language()
            Load_TSHelp()
            Button_PDF.Visible = False
            Button_OK.Visible = False
        End If

        '----------------------------------------------------------------------------------------------------------

        GroupBox_NormList.Text = ""
        ' All three buttons are icon-only: their texts are cleared and images are loaded from the
        ' resources. The group box caption is blanked just above, so any caption must be set after
        ' Start returns.
        Button_PDF.Text = ""
        Button_PDF.Image = My.Resources.Resources.PdfFile_48x48
        Button_OK.Text = ""
        Button_OK.Image = My.Resources.Resources.Add_48x48

        Button_NO.Text = ""
        Button_NO.Image = My.Resources.Resources.Delete_48x48

    End Sub

    ''' <summary>
    ''' Creates eight columns with the same recipe each time: add by name, take the new index,
    ''' centre header and cells, make the cells bold, disable sorting. Load_Normy and the PDF
    ''' handlers refer to these columns by name, so renaming one here means changing it there too.
    ''' </summary>
    Public Sub Tablica_ListaNorm()

        '----------------------------------------------------------------------------------------------------------
        ' Adding Columns
        '----------------------------------------------------------------------------------------------------------
        Dim ColumnName As String = ""
        Dim ColumnIndex As Integer = 0

        With DataGridView_List
            '---------------------------------          
            ColumnName = "No"
            .Columns.Add(ColumnName, ColumnName)
            ' Columns.Add appends, so the column just added is always the last one and its index
            ' is Count - 1.
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------          
            ColumnName = "NormName"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "NormFile"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "NormDescription"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable
            ' Only the description column wraps. Together with the row auto-size mode set in
            ' Start, long descriptions make their row taller instead of being cut off.
            .Columns(ColumnIndex).DefaultCellStyle.WrapMode = DataGridViewTriState.True

            '---------------------------------
            ColumnName = "NormElementType"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "NormMaterial"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "NormDim"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "PDFFile"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            .Columns("NormName").Visible = True
            .Columns("NormFile").Visible = False
            .Columns("NormDescription").Visible = True
            .Columns("NormElementType").Visible = False
            .Columns("NormMaterial").Visible = False
            .Columns("NormDim").Visible = False
            .Columns("PDFFile").Visible = False

        End With

    End Sub

    ''' <summary>
    ''' Creates five columns, No followed by four material fields, and all of them stay visible.
    ''' MaterialStandard is added last, at index 4, and it is the column Load_MaterialGroup sets to
    ''' Fill.
    ''' </summary>
    Public Sub Tablica_ListaMaterial()

        '----------------------------------------------------------------------------------------------------------
        ' Adding Columns
        '----------------------------------------------------------------------------------------------------------
        Dim ColumnName As String = ""
        Dim ColumnIndex As Integer = 0

        With DataGridView_List
            '---------------------------------          
            ColumnName = "No"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------          
            ColumnName = "MaterialName"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "MaterialNo"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "MaterialGroup"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "MaterialStandard"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(ColumnIndex).DefaultCellStyle.WrapMode = DataGridViewTriState.True

            '---------------------------------
            .Columns("MaterialName").Visible = True
            .Columns("MaterialNo").Visible = True
            .Columns("MaterialGroup").Visible = True
            .Columns("MaterialStandard").Visible = True

        End With

    End Sub

    ''' <summary>
    ''' This list has no No column, so column 0 is Z itself. For that reason Load_ZFactor never
    ''' calls Lista_Numerowanie, which would overwrite the Z values with 1, 2, 3.
    ''' </summary>
    Public Sub Tablica_ListaZFactor()

        '----------------------------------------------------------------------------------------------------------
        ' Adding Columns
        '----------------------------------------------------------------------------------------------------------
        Dim ColumnName As String = ""
        Dim ColumnIndex As Integer = 0

        With DataGridView_List
            '---------------------------------          
            ColumnName = "Z"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------          
            ColumnName = "ZFactorDescription"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            ' The description column is left-aligned and wraps, unlike the centred Z column,
            ' because it holds sentences rather than short values.
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable
            .Columns(ColumnIndex).DefaultCellStyle.WrapMode = DataGridViewTriState.True

            '---------------------------------
            .Columns("ZFactorDescription").Visible = True

        End With

    End Sub

    ''' <summary>
    ''' Creates six columns: No, the item type, and four heating-case columns. ItemType, at index 1,
    ''' is left-aligned and wraps, and Load_TSHelp sets it to Fill.
    ''' </summary>
    Public Sub Tablica_TSHelp()


        '----------------------------------------------------------------------------------------------------------
        ' Adding Columns
        '----------------------------------------------------------------------------------------------------------
        Dim ColumnName As String = ""
        Dim ColumnIndex As Integer = 0

        With DataGridView_List
            '---------------------------------          
            ColumnName = "No"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------          
            ColumnName = "ItemType"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "NoHeating"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "WithInsulation"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "ConvectionHeating"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            ColumnName = "RadiationHeating"
            .Columns.Add(ColumnName, ColumnName)
            ColumnIndex = .Columns.Count - 1
            .Columns(ColumnIndex).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColumnIndex).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
            .Columns(ColumnIndex).SortMode = DataGridViewColumnSortMode.NotSortable

            '---------------------------------
            .Columns("No").Visible = True
            .Columns("ItemType").Visible = True
            .Columns("NoHeating").Visible = True
            .Columns("WithInsulation").Visible = True
            .Columns("ConvectionHeating").Visible = True
            .Columns("RadiationHeating").Visible = True

        End With

    End Sub

    '-----------------------------------------------------------------------------
    ' Sub Lista_Numerowanie
    '-----------------------------------------------------------------------------
    ''' <summary>
    ''' Sub, który pozwala numerować pozycję w Datagrid
    ''' </summary>
    Public Sub Lista_Numerowanie()
        ' Writes a running number into column 0 of each visible row, whatever that column is
        ' named. It should therefore only run when column 0 is a numbering column.
        Dim rowIndex As Integer
        Dim indeks_numerowania As Integer = 1

        If DataGridView_List.Rows.Count > 0 Then
            For rowIndex = 0 To DataGridView_List.Rows.Count - 1
                ' Hidden rows are skipped and their column 0 keeps whatever value it had. For
                ' example, rows visible, hidden, visible are numbered 1, blank, 2.
                If DataGridView_List.Rows(rowIndex).Visible = True Then
                    DataGridView_List.Item(0, rowIndex).Value = indeks_numerowania
                    indeks_numerowania += 1
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Builds the norm list from the shared Normy array. A row is added only when its file exists,
    ''' rows repeating an earlier NormName are hidden, the visible rows are numbered, and the first
    ''' row is selected.
    ''' </summary>
    Public Sub Load_Normy()
        Dim StrCol As String = ""
        Dim StrRow_B As String = ""

        ' Existence is tested in Master_Folder + Data_Dir using NormFile. The PDF button instead
        ' looks in Master_Folder + PDF_Dir using NormName + ".PDF", so the two checks do not use
        ' the same path.
        Dim PDF_Folder As String = Master_Folder + Data_Dir

        Dim rowIndexA As Integer = 0
        Dim rowIndexB As Integer = 0
        Dim columnIndex As Integer = 0

        '----------------------------------------------------------------------------------------------------------
        ' Sprawdzam czy jest plik PDF 
        '----------------------------------------------------------------------------------------------------------
        For rowIndexA = 0 To UBound(Normy) - 1 Step 1
            If My.Computer.FileSystem.FileExists(PDF_Folder + Normy(rowIndexA).NormFile) = True Then
                DataGridView_List.Rows.Add()
                ' Despite its name, columnIndex holds the index of the row just added, which is
                ' always the last row.
                columnIndex = DataGridView_List.RowCount - 1

                StrCol = "NormName"
                DataGridView_List.Item(StrCol, columnIndex).Value = Normy(rowIndexA).NormName

                StrCol = "NormFile"
                DataGridView_List.Item(StrCol, columnIndex).Value = Normy(rowIndexA).NormFile

                StrCol = "NormDescription"
                DataGridView_List.Item(StrCol, columnIndex).Value = Normy(rowIndexA).NormDescription

                StrCol = "NormElementType"
                ' The NormItem field of each Normy entry is stored in the NormElementType column.
                DataGridView_List.Item(StrCol, columnIndex).Value = Normy(rowIndexA).NormItem

                StrCol = "NormMaterial"
                DataGridView_List.Item(StrCol, columnIndex).Value = Normy(rowIndexA).NormMaterial

                StrCol = "NormDim"
                DataGridView_List.Item(StrCol, columnIndex).Value = Normy(rowIndexA).NormDim

                StrCol = "PDFFile"
                DataGridView_List.Item(StrCol, columnIndex).Value = Normy(rowIndexA).PDFFile
            End If
        Next

        '----------------------------------------------------------------------------------------------------------
        StrCol = "NormName"

        ' Each row is compared with every later row, and later rows carrying the same NormName are
        ' hidden, so the first occurrence wins. For example, names A, B, A, B leave rows 0 and 1
        ' visible, and numbering then gives them 1 and 2. Rows that are already hidden still take
        ' part as the earlier row, but they can only hide rows that are hidden anyway.
        For rowIndexA = 0 To DataGridView_List.Rows.Count - 1 Step 1
            StrRow_B = DataGridView_List.Item(StrCol, rowIndexA).Value
            For rowIndexB = 0 To DataGridView_List.Rows.Count - 1
                If rowIndexA < rowIndexB Then
                    If DataGridView_List.Item(StrCol, rowIndexB).Value = StrRow_B Then
                        DataGridView_List.Rows(rowIndexB).Visible = False
                    End If
                End If
            Next
        Next

        '----------------------------------------------------------------------------------------------------------
        Call Lista_Numerowanie()

        '----------------------------------------------------------------------------------------------------------
        For columnIndex = 0 To DataGridView_List.Columns.Count - 1
            ' Index 3 is NormDescription, the fourth column added by Tablica_ListaNorm, so it
            ' takes the spare width. This depends on the column order there.
            If Not columnIndex = 3 Then
                DataGridView_List.Columns(columnIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Else
                DataGridView_List.Columns(columnIndex).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
        Next

        '----------------------------------------------------------------------------------------------------------
        If DataGridView_List.Rows.Count > 0 Then
            ' Row 0 is never hidden by the duplicate pass, because only rows after an earlier
            ' match are hidden, so it can be scrolled to and selected.
            rowIndexA = 0
            DataGridView_List.FirstDisplayedScrollingRowIndex = rowIndexA
            DataGridView_List.Rows(rowIndexA).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Copies the shared MaterialGroup array into the grid one row per entry, with no file check
    ''' and no duplicate hiding. It then numbers the rows, sizes the columns and selects the first
    ''' row.
    ''' </summary>
    Public Sub Load_MaterialGroup()
        Dim StrRow As Integer = 0
        Dim StrRowIndex As Integer = 0
        Dim StrCol As String = ""


        ' Entries 0 through UBound(MaterialGroup) - 1 are copied.
        For StrRow = 0 To UBound(MaterialGroup) - 1

            DataGridView_List.Rows.Add()
            StrRowIndex = DataGridView_List.RowCount - 1

            StrCol = "MaterialName"
            DataGridView_List.Item(StrCol, StrRowIndex).Value = MaterialGroup(StrRow).MaterialName

            StrCol = "MaterialNo"
            DataGridView_List.Item(StrCol, StrRowIndex).Value = MaterialGroup(StrRow).MaterialNo

            StrCol = "MaterialGroup"
            DataGridView_List.Item(StrCol, StrRowIndex).Value = MaterialGroup(StrRow).MaterialGroup

            StrCol = "MaterialStandard"
            DataGridView_List.Item(StrCol, StrRowIndex).Value = MaterialGroup(StrRow).MaterialStandard

        Next

        '----------------------------------------------------------------------------------------------------------
        Call Lista_Numerowanie()

        '----------------------------------------------------------------------------------------------------------
        For StrRow = 0 To DataGridView_List.Columns.Count - 1
            ' Index 4 is MaterialStandard, the last column added by Tablica_ListaMaterial, so it
            ' takes the spare width.
            If Not StrRow = 4 Then
                DataGridView_List.Columns(StrRow).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Else
                DataGridView_List.Columns(StrRow).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
        Next

        '----------------------------------------------------------------------------------------------------------
        If DataGridView_List.Rows.Count > 0 Then
            StrRowIndex = 0
            DataGridView_List.FirstDisplayedScrollingRowIndex = StrRowIndex
            DataGridView_List.Rows(StrRowIndex).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Fills exactly three fixed rows with the values 1, 0,85 and 0,7, each with its description.
    ''' It then preselects the row matching the calling form's current ComboBox_Z choice.
    ''' </summary>
    Public Sub Load_ZFactor()
        Dim StrRow As Integer = 0
        Dim StrRowIndex As Integer = 0
        Dim StrCol As String = ""

        With DataGridView_List

            '----------------------------------------------------------------------------------------------------------
            DataGridView_List.Rows.Add()
            StrRowIndex = DataGridView_List.RowCount - 1

            ' Z values are stored as text with a comma as decimal separator. Button_OK_Click
            ' copies this text unchanged into the caller's ComboBox_Z.Text.
            StrCol = "1"
            .Item("Z", StrRowIndex).Value = StrCol

            StrCol = "For equipment subject to destructive and non-destructive testing which confirms that the whole series of joints show no significant imperfection"
            ' The English sentence is the fallback, replaced only when LanguageMain_Get_Word
            ' returns a non-empty word for the key. The lookup is called twice, once to test and
            ' once to assign.
            If Not LanguageMain_Get_Word("Lista_Norm", "ZFactor_1") = "" Then StrCol = LanguageMain_Get_Word("Lista_Norm", "ZFactor_1")
            .Item("ZFactorDescription", StrRowIndex).Value = StrCol

            '----------------------------------------------------------------------------------------------------------
            DataGridView_List.Rows.Add()
            StrRowIndex = DataGridView_List.RowCount - 1

            StrCol = "0,85"
            .Item("Z", StrRowIndex).Value = StrCol

            StrCol = "For equipment subject to random non-destructive testing"
            If Not LanguageMain_Get_Word("Lista_Norm", "ZFactor_0,85") = "" Then StrCol = LanguageMain_Get_Word("Lista_Norm", "ZFactor_0,85")
            .Item("ZFactorDescription", StrRowIndex).Value = StrCol

            '----------------------------------------------------------------------------------------------------------
            DataGridView_List.Rows.Add()
            StrRowIndex = DataGridView_List.RowCount - 1

            StrCol = "0,7"
            .Item("Z", StrRowIndex).Value = StrCol

            StrCol = "For equipment not subject to non-destructive testing other than visual inspection"
            If Not LanguageMain_Get_Word("Lista_Norm", "ZFactor_0,7") = "" Then StrCol = LanguageMain_Get_Word("Lista_Norm", "ZFactor_0,7")
            .Item("ZFactorDescription", StrRowIndex).Value = StrCol

        End With

        With DataGridView_List

            '----------------------------------------------------------------------------------------------------------
            .Columns("Z").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            ' With Z sized to its contents and the description set to Fill, the long sentences get
            ' all the remaining width and wrap.
            .Columns("ZFactorDescription").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            '----------------------------------------------------------------------------------------------------------
            If .Rows.Count > 0 Then
                ' Row 0 is the default when Form_Sender matches none of the four calculation
                ' forms.
                StrRowIndex = 0

                ' The caller's combo SelectedIndex is used directly as a row index here. This
                ' takes row i of this grid to correspond to item i of that form's ComboBox_Z.
                If Form_Sender = Obliczenia_Rura_01.MeToForm_Sender Then StrRowIndex = Obliczenia_Rura_01.ComboBox_Z.SelectedIndex
                If Form_Sender = Obliczenia_Luk_01.MeToForm_Sender Then StrRowIndex = Obliczenia_Luk_01.ComboBox_Z.SelectedIndex
                If Form_Sender = Obliczenia_Redukcja_01.MeToForm_Sender Then StrRowIndex = Obliczenia_Redukcja_01.ComboBox_Z.SelectedIndex
                If Form_Sender = Obliczenia_DnoElipsoidalne_01.MeToForm_Sender Then StrRowIndex = Obliczenia_DnoElipsoidalne_01.ComboBox_Z.SelectedIndex

                ' The chosen row is scrolled into view before it is selected.
                .FirstDisplayedScrollingRowIndex = StrRowIndex
                ' Under Mono the first row added is selected already and stays so beside this one.
                .ClearSelection()
                .Rows(StrRowIndex).Selected = True
            End If

        End With
    End Sub

    ''' <summary>
    ''' Fills exactly three fixed rows: one for pipes, one for bolted flange connections and one for
    ''' other elements. Each row gives the TS formula for the no-heating, insulation, convection and
    ''' radiation cases, then the rows are numbered and the first row is selected.
    ''' </summary>
    Public Sub Load_TSHelp()
        Dim StrRow As Integer = 0
        Dim StrRowIndex As Integer = 0
        Dim StrCol As String = ""

        With DataGridView_List

            '----------------------------------------------------------------------------------------------------------
            DataGridView_List.Rows.Add()
            StrRowIndex = DataGridView_List.RowCount - 1

            '------------------------------------------------------------------------------
            StrCol = "Pipe under internal pressure, containing water or steam"
            ' Only the item-type text is looked up through LanguageMain_Get_Word, with the English
            ' text kept when the lookup returns an empty string. The TS formula cells are the same
            ' in every language.
            If Not LanguageMain_Get_Word("Lista_Norm", "TSHelpDescription_01") = "" Then StrCol = LanguageMain_Get_Word("Lista_Norm", "TSHelpDescription_01")
            .Item("ItemType", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm"
            .Item("NoHeating", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm+20[°C]"
            .Item("WithInsulation", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm+25[°C]"
            .Item("ConvectionHeating", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm+50[°C]"
            .Item("RadiationHeating", StrRowIndex).Value = StrCol

            '----------------------------------------------------------------------------------------------------------
            DataGridView_List.Rows.Add()
            StrRowIndex = DataGridView_List.RowCount - 1

            '------------------------------------------------------------------------------
            StrCol = "Bolted flange connection"
            If Not LanguageMain_Get_Word("Lista_Norm", "TSHelpDescription_06") = "" Then StrCol = LanguageMain_Get_Word("Lista_Norm", "TSHelpDescription_06")
            .Item("ItemType", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm"
            ' For the flange connection row, all four cases use the same formula, TS=Tm, with no
            ' temperature added.
            .Item("NoHeating", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm"
            .Item("WithInsulation", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm"
            .Item("ConvectionHeating", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm"
            .Item("RadiationHeating", StrRowIndex).Value = StrCol

            '----------------------------------------------------------------------------------------------------------
            DataGridView_List.Rows.Add()
            StrRowIndex = DataGridView_List.RowCount - 1

            '------------------------------------------------------------------------------
            StrCol = "Other elements"
            If Not LanguageMain_Get_Word("Lista_Norm", "TSHelpDescription_07") = "" Then StrCol = LanguageMain_Get_Word("Lista_Norm", "TSHelpDescription_07")
            .Item("ItemType", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm"
            .Item("NoHeating", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm+20[°C]"
            .Item("WithInsulation", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm+50[°C]"
            .Item("ConvectionHeating", StrRowIndex).Value = StrCol

            '------------------------------------------------------------------------------
            StrCol = "TS=Tm+50[°C]"
            .Item("RadiationHeating", StrRowIndex).Value = StrCol

        End With

        '----------------------------------------------------------------------------------------------------------
        Call Lista_Numerowanie()

        '----------------------------------------------------------------------------------------------------------
        For StrRow = 0 To DataGridView_List.Columns.Count - 1
            ' Index 1 is ItemType, so the wrapping description column takes the spare width while
            ' the four formula columns fit their contents.
            If Not StrRow = 1 Then
                DataGridView_List.Columns(StrRow).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Else
                DataGridView_List.Columns(StrRow).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
        Next

        '----------------------------------------------------------------------------------------------------------
        If DataGridView_List.Rows.Count > 0 Then
            ' Rows were just added above, so the Count check only guards against an empty grid.
            StrRowIndex = 0
            DataGridView_List.FirstDisplayedScrollingRowIndex = StrRowIndex
            DataGridView_List.Rows(StrRowIndex).Selected = True
        End If


    End Sub

    ''' <summary>
    ''' Decides whether the PDF button can be used. The button is disabled first, and it is enabled
    ''' again only when, in NormList mode, a file named after the selected row's NormName plus
    ''' ".PDF" exists in Master_Folder + PDF_Dir.
    ''' </summary>
    Public Sub Klawisze()
        Dim PDF_Folder As String = Master_Folder + PDF_Dir
        Dim NazwaPlikuN As String = ""
        Dim rowIndex As Integer = 0
        Button_PDF.Enabled = False


        If DataGridView_List.SelectedRows.Count > 0 Then

            If Form_Type = "NormList" Then
                ' With MultiSelect off, the first selected row is the only selected row.
                rowIndex = DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                NazwaPlikuN = DataGridView_List.Item("NormName", rowIndex).Value + ".PDF"
            End If

        End If

        ' In the other list modes, or when nothing is selected, NazwaPlikuN stays empty and the
        ' check runs on the folder path alone.
        If My.Computer.FileSystem.FileExists(PDF_Folder + NazwaPlikuN) = True Then
            Button_PDF.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Recomputes the PDF button state on every selection change, including changes made while the
    ''' grid is being filled.
    ''' </summary>
    Private Sub DataGridView_List_SelectionChanged(sender As Object, e As System.EventArgs) Handles DataGridView_List.SelectionChanged
        Call Klawisze()
    End Sub

    Private Sub DataGridView_List_DoubleClick(sender As Object, e As System.EventArgs) Handles DataGridView_List.DoubleClick
        ' The double-click runs whichever action button is visible. PerformClick raises no Click
        ' on a disabled button, so double-clicking a norm without a PDF does nothing.
        If Button_PDF.Visible = True Then Button_PDF.PerformClick()
        If Button_OK.Visible = True Then Button_OK.PerformClick()
    End Sub

    Private Sub Button_PDF_Click(sender As Object, e As System.EventArgs) Handles Button_PDF.Click
        Dim PDF_Folder As String = Master_Folder + PDF_Dir
        Dim NazwaPlikuN As String = ""
        Dim rowIndex As Integer = 0

        ' The file name is rebuilt here in the same way Klawisze built it, so the file opened is
        ' the one whose existence enabled the button.
        rowIndex = DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        NazwaPlikuN = DataGridView_List.Item("NormName", rowIndex).Value + ".PDF"

        ' Opening the PDF is handed to Open_Document with the full path; the form stays open
        ' afterwards.
        Call Open_Document(PDF_Folder + NazwaPlikuN)

    End Sub

    Private Sub Button_OK_Click(sender As Object, e As System.EventArgs) Handles Button_OK.Click
        ' The selected row's index is read once and used for whichever caller matches Form_Sender
        ' below.
        Dim StrRowIndex As Integer = DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected)

        With Obliczenia_Rura_01
            ' Each of the four calculation forms is checked in turn, and the Z text is written
            ' only to the form whose MeToForm_Sender equals Form_Sender. If none matches, nothing
            ' is written and the form still closes.
            If Form_Sender = .MeToForm_Sender Then .ComboBox_Z.Text = DataGridView_List.Item("Z", StrRowIndex).Value
        End With

        With Obliczenia_Luk_01
            If Form_Sender = .MeToForm_Sender Then .ComboBox_Z.Text = DataGridView_List.Item("Z", StrRowIndex).Value
        End With

        With Obliczenia_Redukcja_01
            If Form_Sender = .MeToForm_Sender Then .ComboBox_Z.Text = DataGridView_List.Item("Z", StrRowIndex).Value
        End With

        With Obliczenia_DnoElipsoidalne_01
            ' After this last check the handler clicks Button_NO, so accepting a value always
            ' closes the form through the same path as cancelling.
            If Form_Sender = .MeToForm_Sender Then .ComboBox_Z.Text = DataGridView_List.Item("Z", StrRowIndex).Value
        End With

        '----------------------------------------------------------------------------------------------------------
        Button_NO.PerformClick()

    End Sub

    Private Sub Button_NO_Click(sender As Object, e As System.EventArgs) Handles Button_NO.Click
        ' Close raises FormClosed, and the handler there queues this form's Dispose.
        Me.Close()
    End Sub

End Class
