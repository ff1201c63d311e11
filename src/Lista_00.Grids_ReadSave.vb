' Lays out the two read-only grids on the form, one for pipe items and one for remarks, and writes
' the form's project data, pipe conditions and grid contents to a binary file. Loading goes
' through the separate ReadFile_01 dialog. After rows are filled, Flange_Hide hides some flange
' rows and Numbering_Lista numbers the visible rows and sets each row's status. Tablica_Lista and
' Remarks_Lista must run before anything that addresses columns by name or position. The column
' order they create is also the order in which Lista_Save writes cells, so it is part of the file
' format.
Imports System.IO

Partial Public Class Lista_00
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds the pipe-item grid from scratch with 37 columns, each given the same Name and
    ''' HeaderText. Calling it again wipes all loaded rows, so it belongs before filling the grid
    ''' and not after.
    ''' </summary>
    Sub Tablica_Lista()

        Dim I As Integer = 0
        Dim ColName As String = ""

        With DataGridView_PipeItems
            ' Columns and rows are both cleared first so a repeated call cannot add duplicate
            ' column names, which would break every later lookup by name.
            .Columns.Clear()
            .Rows.Clear()
            ' Users cannot add, delete or edit rows; all content comes from code, which keeps the
            ' saved cell count per row fixed.
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .ReadOnly = True
            ' Only vertical scrolling is offered and columns are not auto-sized, so the visible
            ' columns have to fit the grid width.
            .ScrollBars = ScrollBars.Vertical
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = Form_STD_BoldFont
            ' Header and minimum row height are both 50 pixels.
            .ColumnHeadersHeight = 50
            .RowTemplate.MinimumHeight = 50

            ' Order matters: Lista_Save writes each row's cells from index 1 (Item_Type) to the
            ' last column (Item_Status) in exactly this sequence. Inserting, removing or moving a
            ' column changes the saved layout.
            ColName = "No"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Item_Type"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Item_Name is left-aligned, unlike the centred columns. Flange_Hide also uses it to
            ' find the previously selected row again.
            ColName = "Item_Name"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Item_Description"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Item_Standard"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Dim_01 to Dim_20 are generic value slots. Of these, only Dim_20 is read here, by
            ' Flange_Hide, as a value compared with 1.
            ColName = "Dim_01"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_02"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_03"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_04"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_05"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_06"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_07"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_08"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_09"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_10"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_11"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_12"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_13"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_14"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_15"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_16"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_17"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_18"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_19"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Dim_20"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ' C1 and Z are kept hidden but are still saved with every row.
            ColName = "C1"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Z"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Material_Standard"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Material_Name"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "RPPokojowa"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "RPObliczeniowa"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Material_Rm"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Material_Type"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "AElongation"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Test_Pressure"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Numbering_Lista compares Item_Utilization with Utilization_Failed and writes the
            ' result text into Item_Status.
            ColName = "Item_Utilization"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Item_Status"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Applies the bold form font to cells in every column, matching the header font set
            ' above.
            For I = 0 To .Columns.Count - 1
                .Columns(I).DefaultCellStyle.Font = Form_STD_BoldFont
            Next

            ' Only No, Item_Name, Material_Standard, Material_Name, Item_Utilization and
            ' Item_Status stay visible. Hidden columns still hold data and are still written by
            ' Lista_Save.
            .Columns("Item_Type").Visible = False
            .Columns("Item_Name").Visible = True
            .Columns("Item_Description").Visible = False
            .Columns("Item_Standard").Visible = False
            .Columns("Dim_01").Visible = False
            .Columns("Dim_02").Visible = False
            .Columns("Dim_03").Visible = False
            .Columns("Dim_04").Visible = False
            .Columns("Dim_05").Visible = False
            .Columns("Dim_06").Visible = False
            .Columns("Dim_07").Visible = False
            .Columns("Dim_08").Visible = False
            .Columns("Dim_09").Visible = False
            .Columns("Dim_10").Visible = False
            .Columns("Dim_11").Visible = False
            .Columns("Dim_12").Visible = False
            .Columns("Dim_13").Visible = False
            .Columns("Dim_14").Visible = False
            .Columns("Dim_15").Visible = False
            .Columns("Dim_16").Visible = False
            .Columns("Dim_17").Visible = False
            .Columns("Dim_18").Visible = False
            .Columns("Dim_19").Visible = False
            .Columns("Dim_20").Visible = False
            .Columns("C1").Visible = False
            .Columns("Z").Visible = False
            .Columns("Material_Standard").Visible = True
            .Columns("Material_Name").Visible = True
            .Columns("RPPokojowa").Visible = False
            .Columns("RPObliczeniowa").Visible = False
            .Columns("Material_Rm").Visible = False
            .Columns("Material_Type").Visible = False
            .Columns("AElongation").Visible = False
            .Columns("Test_Pressure").Visible = False
            .Columns("Item_Utilization").Visible = True
            .Columns("Item_Status").Visible = True
        End With

    End Sub


    ''' <summary>
    ''' Builds the two-column remarks grid with the same read-only settings as the pipe-item grid.
    ''' Lista_Save writes only the cell at index 1, so Remark must remain the second column.
    ''' </summary>
    Sub Remarks_Lista()

        Dim I As Integer = 0
        Dim ColName As String = ""

        'STWORZENIE TABELI
        With DataGridView_Remarks
            .Columns.Clear()
            .Rows.Clear()
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .ReadOnly = True
            .ScrollBars = ScrollBars.Vertical
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = Form_STD_BoldFont
            .ColumnHeadersHeight = 50
            .RowTemplate.MinimumHeight = 50

            ColName = "No"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ColName = "Remark"
            .Columns.Add(ColName, ColName)
            .Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Same bold font for every cell as in the pipe-item grid.
            For I = 0 To .Columns.Count - 1
                .Columns(I).DefaultCellStyle.Font = Form_STD_BoldFont
            Next

        End With

    End Sub


    ''' <summary>
    ''' Delegates loading to the ReadFile_01 dialog: it gives the dialog the current file name and
    ''' version, sets it to read mode, applies the language, then shows it modally. Form_Event is
    ''' cleared only after the dialog has closed.
    ''' </summary>
    Sub Lista_Read()

        'OTWARCIE FORMY
        With ReadFile_01
            ' Form_Event is set from the dialog's own FormType_ReadFile value, which selects the
            ' read behaviour of the shared dialog.
            .Form_Event = .FormType_ReadFile
            .FileName = FileName
            .FileVer = FileVer

            'ODCZYT JEZYKA
            ReadFile_Language()

            ' ShowDialog blocks until the dialog closes, so the reset below happens after reading
            ' has finished.
            .ShowDialog()
        End With
        'BIEZACY STAN FORMULARZA
        Form_Event = ""

    End Sub


    ''' <summary>
    ''' Writes the whole document as a flat sequence of BinaryWriter strings: a header, then the
    ''' marker strings ProjectData, PipeConditions, PipeElements and PipeRemarks, each followed by
    ''' its fields. No row or field counts are stored, so reading must consume strings in exactly
    ''' this order and rely on the markers to find section ends.
    ''' </summary>
    Sub Lista_Save()

        Dim TempStr As String = ""
        ' FileMode.Create replaces any existing file at FileName, so the previous contents are
        ' lost as soon as the stream opens.
        Dim LoadStream As New System.IO.FileStream(FileName, FileMode.Create, FileAccess.Write)
        Dim WriteData As New System.IO.BinaryWriter(LoadStream)
        Dim RowId As Integer = 0
        Dim ColId As Integer = 0

        'ID PLIKU
        TempStr = File_ID + "V" + CStr(File_Ver)
        WriteData.Write(TempStr)

        '====================================================================================================
        'WLASCIWE DANE DO ZAPISANIA
        '====================================================================================================
        WriteData.Write("ProjectData")
        WriteData.Write(TextBox_InvestorName.Text)
        WriteData.Write(RichTextBox_InvestorAdress.Text)
        ' Only the logo's file name is stored, not its folder or the image bytes. An empty string
        ' is written when there is no logo so the field count stays the same.
        If Not PictureBox_Logo.ImageLocation = "" Then
            WriteData.Write(Path.GetFileName(PictureBox_Logo.ImageLocation))
        Else
            WriteData.Write("")
        End If
        WriteData.Write(TextBox_ProjectName.Text)
        WriteData.Write(RichTextBox_ProjectAdress.Text)
        WriteData.Write(TextBox_ProjectNo.Text)
        WriteData.Write(TextBox_DocumentNo.Text)
        WriteData.Write(TextBox_Revision.Text)
        WriteData.Write(TextBox_RevDescription.Text)
        WriteData.Write(TextBox_Create.Text)
        WriteData.Write(TextBox_Checked.Text)

        '================================DANE STATYCZNE=======================================================
        WriteData.Write("PipeConditions")
        ' Every value is written as a length-prefixed string, even numbers and flags, so the file
        ' holds no binary numeric fields.
        WriteData.Write(Convert.ToString(TextBox_PipeName.Text))
        WriteData.Write(Convert.ToString(TextBox_TAGNumber.Text))
        WriteData.Write(TextBox_FluidName.Text)
        WriteData.Write(TextBox_FluidDensity.Text)
        ' CInt of a Boolean in VB gives -1 for True and 0 for False. A checked radio button is
        ' therefore stored as "-1" and an unchecked one as "0".
        WriteData.Write(Convert.ToString(CInt(RadioButton_Gas.Checked)))
        WriteData.Write(Convert.ToString(CInt(RadioButton_Liquid.Checked)))
        WriteData.Write(Convert.ToString(CInt(RadioButton_Group01.Checked)))
        WriteData.Write(Convert.ToString(CInt(RadioButton_Group02.Checked)))
        WriteData.Write(Convert.ToString(TextBox_Pressure.Text))
        WriteData.Write(Convert.ToString(TextBox_C0.Text))
        WriteData.Write(Convert.ToString(TextBox_Temperature.Text))
        WriteData.Write(Convert.ToString(TextBox_C2.Text))
        WriteData.Write(Convert.ToString(TextBox_Insulation.Text))
        ' Combo box selections are stored as index text; "-1" means no item was selected.
        WriteData.Write(Convert.ToString(ComboBox_TestPressureType.SelectedIndex))
        WriteData.Write(Convert.ToString(ComboBox_PneumaticType.SelectedIndex))
        WriteData.Write(Convert.ToString(ComboBox_ModuleType.SelectedIndex))

        '================================DANE Z LISTY=========================================================
        WriteData.Write("PipeElements")
        ' Every row is written, including rows hidden by Flange_Hide, because Rows covers
        ' invisible rows too. The column loop starts at 1, so the No column is never saved;
        ' Numbering_Lista recomputes it. With 37 columns each row yields 36 strings, so 3 rows
        ' give 108.
        For RowId = 0 To DataGridView_PipeItems.Rows.Count - 1
            For ColId = 1 To DataGridView_PipeItems.Columns.Count - 1
                ' Convert.ToString turns an empty (Nothing) cell into an empty string, so every
                ' cell still takes exactly one string slot.
                WriteData.Write(Convert.ToString(DataGridView_PipeItems.Item(ColId, RowId).Value))
            Next
        Next

        '================================DANE Z LISTY UWAG====================================================
        WriteData.Write("PipeRemarks")
        For RowId = 0 To DataGridView_Remarks.Rows.Count - 1
            ' Only the Remark text at column index 1 is saved; the No column is skipped here as
            ' well.
            WriteData.Write(Convert.ToString(DataGridView_Remarks.Item(1, RowId).Value))
        Next

        'ZAMKNIECIE PLIKU
        WriteData.Close()
        LoadStream.Close()
        LoadStream.Dispose()

        'RESET STATUSU GDY ZAPIS WYKONANY
        Change_Status = False
        Klawisze()

    End Sub


    ''' <summary>
    ''' Hides rows of the two flange item types whose Dim_20 is not 1, then reselects the row that
    ''' was selected before, if it is still visible. Rows are only ever hidden here, never shown
    ''' again. Rebuilding the grid is the only way back.
    ''' </summary>
    Sub Flange_Hide()

        Dim I As Integer = 0            'POMOCNICZA
        Dim Tempstr As String           'NAZWA AKTYWNEGO ELEMENTU W TABELI


        If DataGridView_PipeItems.RowCount > 0 Then
            'SPRAWDZENIE KTORY ELEMENT JEST AKTUALNIE AKTYWNY
            Tempstr = DataGridView_PipeItems("Item_Name", DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value


            'UKRYCIE NIE POTRZEBNYCH FLANG
            For I = 0 To DataGridView_PipeItems.RowCount - 1
                ' Both checks compare the row's Item_Type with the Item_Type of one of the two
                ' Obliczenia_Kolnierz objects; a row matching either one is subject to hiding.
                If DataGridView_PipeItems("Item_Type", I).Value = Obliczenia_Kolnierz_01.Item_Type Then
                    ' Any Dim_20 value other than 1, for example 0, hides the row. A value of
                    ' exactly 1 keeps it visible.
                    If DataGridView_PipeItems("Dim_20", I).Value <> 1 Then
                        DataGridView_PipeItems.Rows(I).Visible = False
                    End If
                End If
                If DataGridView_PipeItems("Item_Type", I).Value = Obliczenia_Kolnierz_05.Item_Type Then
                    If DataGridView_PipeItems("Dim_20", I).Value <> 1 Then
                        DataGridView_PipeItems.Rows(I).Visible = False
                    End If
                End If
            Next


            'WSKAZANIE AKTYWNEGO WIERSZA
            For I = 0 To DataGridView_PipeItems.RowCount - 1
                ' Looks up the selection by name, not by index. If the previously selected row was
                ' hidden and no visible row has the same name, nothing is reselected. With
                ' MultiSelect off, selecting this row replaces the old selection, and Exit Sub
                ' stops at the first match.
                If (DataGridView_PipeItems("Item_Name", I).Value = Tempstr) And (DataGridView_PipeItems.Rows(I).Visible = True) Then
                    DataGridView_PipeItems.Rows(I).Selected = True
                    Exit Sub
                End If
            Next

        End If

    End Sub


    ''' <summary>
    ''' Runs in two passes: first it numbers the visible rows consecutively, then it sets the status
    ''' text and colours of every row from its utilization.
    ''' </summary>
    Sub Numbering_Lista()

        Dim I As Integer = 0
        Dim J As Integer = 1
        Dim ColName As String = "No"

        'PRZEPISANIE DANYCH POMIJAJAC WIERSZE UKRYTE
        With DataGridView_PipeItems
            'WYPELNIENIE NUMEROW
            If .Rows.Count > 0 Then
                ' J only advances on visible rows, so the numbering has no gaps. With rows 0 to 2
                ' and row 1 hidden, row 0 gets 1 and row 2 gets 2. Hidden rows keep whatever No
                ' value they had.
                For I = 0 To .Rows.Count - 1
                    If .Rows(I).Visible = True Then
                        .Item(ColName, I).Value = J
                        J = J + 1
                    End If
                Next
            End If
        End With

        With DataGridView_PipeItems
            For I = 0 To .Rows.Count - 1
                ' Hidden rows are evaluated too. A row is flagged as failed only when
                ' Item_Utilization equals Utilization_Failed; any other value counts as OK.
                If .Item("Item_Utilization", I).Value = Utilization_Failed Then
                    ' Failed rows get Error_Text as status and the NO_Color pair for background
                    ' and text.
                    .Item("Item_Status", I).Value = Error_Text
                    .Rows(I).DefaultCellStyle.BackColor = NO_Color_Back
                    .Rows(I).DefaultCellStyle.ForeColor = NO_Color_Fore

                Else
                    .Item("Item_Status", I).Value = "OK"
                    ' A row style keeps its colours between calls, so OK rows are reset to the
                    ' grid defaults. Otherwise a row that failed earlier would stay highlighted
                    ' after it passes.
                    .Rows(I).DefaultCellStyle.BackColor = .DefaultCellStyle.BackColor
                    .Rows(I).DefaultCellStyle.ForeColor = .DefaultCellStyle.ForeColor
                End If
            Next
        End With

    End Sub

End Class
