''' <summary>
''' Dialog for entering or editing one gasket item: a description, a standard and type, three
''' dimension values (Uz, Uw, gu), a material standard and name, and two material values (mGasket,
''' yGasket). The caller sets Form_Sender and Form_Event, then calls Start for a new item or Edit
''' for an existing grid row, and shows the form. Form_Sender must match the MeToForm_Sender of
''' Obliczenia_Kolnierz_01 or Obliczenia_Kolnierz_05, and that match decides whose
''' DataGridView_ItemList is read and written. While the form is open, changes to the checked text
''' boxes rerun Klawisze, which enables OK only when every required field is valid. OK writes the
''' row through Add, re-sorts and scrolls the caller's grid, then closes the form.
''' </summary>
Public Class Wymiary_Uszczelka
    ''' <summary>
    ''' Holds "Add" or "Edit". Add appends a new row only for "Add" and overwrites the row it is
    ''' given for any other value; OKButton_Click reads the selected row only for "Edit".
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Name this form passes as Form_Sender to Norma_Material, so that dialog can tell which form
    ''' opened it.
    ''' </summary>
    Public MeToForm_Sender As String = "Wymiary_Uszczelka"
    '----------------------------------------------------------------------------
    Const TextMax As Integer = 25
    ''' <summary>
    ''' Written to the grid's "Z" column by Add. After sorting, OKButton_Click selects the first row
    ''' whose "Z" equals this value.
    ''' </summary>
    Public Item_Type As String = "GASKET"
    ''' <summary>
    ''' Set by the caller to its own MeToForm_Sender. If it matches neither Obliczenia_Kolnierz_01
    ''' nor Obliczenia_Kolnierz_05, Add, Edit and OK leave all grids untouched, and OK still closes
    ''' the form.
    ''' </summary>
    Public Form_Sender As String = ""
    '-------------------------------------------------------------------------
    Public Sub Form_Font_Set()
        ' Input boxes and group captions get the bold font and labels the normal one; the
        ' GotFocus/LostFocus handlers at the end switch a label between these two fonts.
        With Me
            .Font = Form_STD_NormalFont
            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont
            '-----------------------------------------
            .GroupBox_Parameters.Font = Form_STD_BoldFont
            .Label_ItemStandard.Font = Form_STD_NormalFont
            .TextBox_ItemStandard.Font = Form_STD_BoldFont
            .Label_GasketType.Font = Form_STD_NormalFont
            .TextBox_GasketType.Font = Form_STD_BoldFont
            .Label_Uz.Font = Form_STD_NormalFont
            .TextBox_Uz.Font = Form_STD_BoldFont
            .Label_Uw.Font = Form_STD_NormalFont
            .TextBox_Uw.Font = Form_STD_BoldFont
            .Label_gu.Font = Form_STD_NormalFont
            .TextBox_gu.Font = Form_STD_BoldFont
            '-----------------------------------------
            .GroupBox_Material.Font = Form_STD_BoldFont
            .Label_MaterialStandard.Font = Form_STD_NormalFont
            .TextBox_MaterialStandard.Font = Form_STD_BoldFont
            .Label_MaterialName.Font = Form_STD_NormalFont
            .TextBox_MaterialName.Font = Form_STD_BoldFont
            .Label_mGasket.Font = Form_STD_NormalFont
            .TextBox_mGasket.Font = Form_STD_BoldFont
            .Label_yGasket.Font = Form_STD_NormalFont
            .TextBox_yGasket.Font = Form_STD_BoldFont
            .GroupBox_Picture.Font = Form_STD_BoldFont
        End With
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub Start()
        ' Resets the form for a fresh entry and fixes the input limits: 25 characters for the text
        ' fields, 10 for numeric fields, 50 for the description. Clearing a box that held text
        ' raises TextChanged and so runs Klawisze, which leaves OK disabled until the fields are
        ' filled again.
        Dim Sender As String = ""
        '.............................
        Me.Icon = My.Resources.Base
        '.............................
        Me.TextBox_Item.MaxLength = 50
        '...........................................
        Me.TextBox_ItemStandard.Text = ""
        Me.TextBox_ItemStandard.MaxLength = TextMax
        Me.TextBox_GasketType.Text = ""
        Me.TextBox_GasketType.MaxLength = TextMax
        Me.TextBox_Uz.Text = ""
        Me.TextBox_Uz.MaxLength = 10
        Me.TextBox_Uw.Text = ""
        Me.TextBox_Uw.MaxLength = 10
        Me.TextBox_gu.Text = ""
        Me.TextBox_gu.MaxLength = 10
        ' Both standard buttons show only an image, with no caption.
        Me.Button_ItemStandard.Text = ""
        Me.Button_ItemStandard.Image = My.Resources.Base_48x48
        '...........................................
        Me.GroupBox_Picture.Text = ""
        ' Static gasket picture shown on a white background; the group caption is blanked so only
        ' the image appears.
        Me.PictureBox.Image = My.Resources.Picture_Gasket
        Me.PictureBox.BackColor = Color.White
        '...........................................
        Me.TextBox_MaterialStandard.Text = ""
        Me.TextBox_MaterialStandard.MaxLength = TextMax
        Me.TextBox_MaterialName.Text = ""
        Me.TextBox_MaterialName.MaxLength = TextMax
        Me.TextBox_mGasket.Text = ""
        Me.TextBox_mGasket.MaxLength = 10
        Me.TextBox_yGasket.Text = ""
        Me.TextBox_yGasket.MaxLength = 10
        Me.Button_MaterialStandard.Text = ""
        Me.Button_MaterialStandard.Image = My.Resources.Base_48x48
        '..............................
        Me.Button_OK.Text = ""
        Me.Button_NO.Image = My.Resources.Delete_48x48
        Me.Button_NO.Text = ""
        Me.Button_OK.Image = My.Resources.Edit_48x48
    End Sub
    '-----------------------------------------------------------------------------
    Public Errors As New Label
    ''' <summary>
    ''' Enables Button_OK only when every required field is valid. OK is disabled first, and each
    ''' failed check exits early, so any early exit leaves it disabled.
    ''' </summary>
    Public Sub Klawisze()
        ' TextBox_GasketType is not checked here and may stay empty. CDbl parses with the current
        ' culture. "0" or "-2" fails the "<= 0" test and exits. Empty or non-numeric text such as
        ' "abc" raises a conversion error, and On Error then jumps to Error_Handler with OK still
        ' disabled.
        Dim Errors_Label As New Label
        '-----------------------------------------------------------------------
        On Error GoTo Error_Handler
        '-----------------------------------------------------------------------
        Button_OK.Enabled = False
        '...................
        If Me.TextBox_Item.Text = "" Then Exit Sub
        '...................
        If Me.TextBox_ItemStandard.Text = "" Then Exit Sub
        '...................
        If CDbl(Me.TextBox_Uz.Text) <= 0 Then Exit Sub
        ' All three dimensions must parse and be strictly positive; for example, Uz = "12.5", Uw =
        ' "8" and gu = "0" stops at gu.
        If CDbl(Me.TextBox_Uw.Text) <= 0 Then Exit Sub
        If CDbl(Me.TextBox_gu.Text) <= 0 Then Exit Sub
        '...................
        If Me.TextBox_MaterialStandard.Text = "" Then Exit Sub
        If Me.TextBox_MaterialName.Text = "" Then Exit Sub
        If CDbl(Me.TextBox_mGasket.Text) <= 0 Then Exit Sub
        If CDbl(Me.TextBox_yGasket.Text) <= 0 Then Exit Sub
        '-----------------------------------------------------------------------
        Button_OK.Enabled = True
        '--------------------------------------------------------------------------
Error_Handler:
        ' Also reached by falling through after OK is enabled, not only on an error. Text is
        ' appended to Errors only when Errors_Label has text.
        If Errors_Label.Text <> "" Then
            With System.Globalization.CultureInfo.CurrentUICulture
                Errors.Text = Errors.Text & vbNewLine & Errors_Label.Text
            End With
        End If
        Exit Sub
        '-----------------------------------------------------------------------------
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub Gasket_Norm_Check()
        ' Enables Button_ItemStandard only if Normy holds an entry with NormItem 6 and NormDim 0
        ' whose file exists on disk. The first such entry enables the button and leaves the method
        ' at once. No match, Normy_Event False, or any runtime error falls through to
        ' Error_Handler, which disables the button.
        Dim Errors_Label As New Label
        '-----------------------------------------------------------------------
        On Error GoTo Error_Handler
        '-----------------------------------------------------------------------
        If Normy_Event = True Then
            Dim i As Integer
            Dim Plik As String
            ' The loop runs to UBound(Normy) - 1, so the entry at index UBound(Normy) is not
            ' examined.
            For i = 0 To UBound(Normy) - 1
                '-------------------------------
                If Normy(i).NormItem = 6 And Normy(i).NormDim = 0 Then
                    ' The path is plain string concatenation, so any directory separators must
                    ' already be in Master_Folder, Data_Dir or NormFile.
                    Plik = Master_Folder
                    Plik = Plik + Data_Dir + Normy(i).NormFile
                    If My.Computer.FileSystem.FileExists(Plik) Then
                        Button_ItemStandard.Enabled = True
                        Exit Sub
                    End If
                End If
            Next i
        End If
        '-----------------------------------------------------------------------
Error_Handler:
        ' Reached on every path except the successful early exit, so it ends with the button
        ' disabled.
        If Errors_Label.Text <> "" Then
            With System.Globalization.CultureInfo.CurrentUICulture
                Errors.Text = Errors.Text & vbNewLine & Errors_Label.Text
            End With
        End If
        '.............................
        Button_ItemStandard.Enabled = False
        Exit Sub
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub Material_Norm_Check()
        ' Same search as Gasket_Norm_Check, but it matches NormMaterial = 0 instead of NormDim = 0
        ' and controls Button_MaterialStandard. The button is disabled unless a matching file
        ' exists.
        Dim Errors_Label As New Label
        '-----------------------------------------------------------------------
        On Error GoTo Error_Handler
        '-----------------------------------------------------------------------
        If Normy_Event = True Then
            Dim i As Integer
            Dim Plik As String
            For i = 0 To UBound(Normy) - 1
                '-------------------------------
                If Normy(i).NormItem = 6 And Normy(i).NormMaterial = 0 Then
                    ' The path is built the same way, so the separator rules of Gasket_Norm_Check
                    ' apply here too.
                    Plik = Master_Folder
                    Plik = Plik + Data_Dir + Normy(i).NormFile
                    If My.Computer.FileSystem.FileExists(Plik) Then
                        Button_MaterialStandard.Enabled = True
                        Exit Sub
                    End If
                End If
            Next i
        End If
        '-----------------------------------------------------------------------
Error_Handler:
        If Errors_Label.Text <> "" Then
            With System.Globalization.CultureInfo.CurrentUICulture
                Errors.Text = Errors.Text & vbNewLine & Errors_Label.Text
            End With
        End If
        '.............................
        Button_MaterialStandard.Enabled = False
        Exit Sub
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub Add(ByVal SelRow As Integer)
        '-------------------------------------------------
        Dim Sel_Row_In_DataGridView As Integer = 0
        ' Copies the dialog's values into one row of the calling form's grid. SelRow is used only
        ' when Form_Event is not "Add". The numeric CDbl conversions assume Klawisze has already
        ' accepted these fields.
        Dim DataGridViewCollumn As Integer = 0
        '-------------------------------------------------
        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            ' Runs only when this dialog was opened from Obliczenia_Kolnierz_01.
            With Obliczenia_Kolnierz_01
                ' In "Add" mode a row is appended and the last index is used; for example, a grid
                ' with 4 rows gets a fifth row, and index 4 is written.
                If Form_Event = "Add" Then
                    .DataGridView_ItemList.Rows.Add()
                    Sel_Row_In_DataGridView = .DataGridView_ItemList.Rows.Count - 1
                Else
                    Sel_Row_In_DataGridView = SelRow
                End If
                '-----------------------------------------------------
                For DataGridViewCollumn = 1 To .DataGridView_ItemList.ColumnCount - 1
                    ' Every column from index 1 onward is reset to "0" first, so columns this form
                    ' does not fill never keep values from an earlier item. Column 0 is left
                    ' unchanged.
                    .DataGridView_ItemList.Item(DataGridViewCollumn, Sel_Row_In_DataGridView).Value = "0"
                Next DataGridViewCollumn
                '-----------------------------------------------------
                .DataGridView_ItemList("Item_Type", Sel_Row_In_DataGridView).Value = .Item_Type
                ' Item_Type (above) and Item_Name come from the calling form's own members, while
                ' Item_Description and the fields below come from this dialog.
                .DataGridView_ItemList("Item_Name", Sel_Row_In_DataGridView).Value = .TextBox_Item.Text
                .DataGridView_ItemList("Item_Description", Sel_Row_In_DataGridView).Value = Me.TextBox_Item.Text
                .DataGridView_ItemList("Item_Standard", Sel_Row_In_DataGridView).Value = Me.TextBox_ItemStandard.Text
                .DataGridView_ItemList("Dim_01", Sel_Row_In_DataGridView).Value = Me.TextBox_GasketType.Text
                ' The dimensions are stored as Double, not as text; Edit later turns them back
                ' into text for the boxes.
                .DataGridView_ItemList("Dim_02", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_Uz.Text)
                .DataGridView_ItemList("Dim_03", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_Uw.Text)
                .DataGridView_ItemList("Dim_04", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_gu.Text)
                ' Constant "3" that OKButton_Click uses as the sort key when it sorts the grid by
                ' Dim_20.
                .DataGridView_ItemList("Dim_20", Sel_Row_In_DataGridView).Value = "3"
                ' "GASKET" in "Z" is the marker OKButton_Click searches for after sorting.
                .DataGridView_ItemList("Z", Sel_Row_In_DataGridView).Value = Me.Item_Type
                .DataGridView_ItemList("Material_Standard", Sel_Row_In_DataGridView).Value = Me.TextBox_MaterialStandard.Text
                .DataGridView_ItemList("Material_Name", Sel_Row_In_DataGridView).Value = Me.TextBox_MaterialName.Text
                ' mGasket goes to "RPPokojowa" and yGasket to "RPObliczeniowa"; Edit reads them
                ' back from these same columns.
                .DataGridView_ItemList("RPPokojowa", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_mGasket.Text)
                .DataGridView_ItemList("RPObliczeniowa", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_yGasket.Text)
                ' Called only after every cell of the row is written, so the caller reads a
                ' complete row.
                .Czytaj_Zmienne_Z_Listy()
            End With
        End If
        '--------------------------------------------------------------------------------
        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            ' Same write path for Obliczenia_Kolnierz_05, with the same column mapping as the
            ' block above.
            With Obliczenia_Kolnierz_05
                If Form_Event = "Add" Then
                    .DataGridView_ItemList.Rows.Add()
                    Sel_Row_In_DataGridView = .DataGridView_ItemList.Rows.Count - 1
                Else
                    Sel_Row_In_DataGridView = SelRow
                End If
                '-------------------------------------------------------------------------
                For DataGridViewCollumn = 1 To .DataGridView_ItemList.ColumnCount - 1
                    .DataGridView_ItemList.Item(DataGridViewCollumn, Sel_Row_In_DataGridView).Value = "0"
                Next DataGridViewCollumn
                '.................
                .DataGridView_ItemList("Item_Type", Sel_Row_In_DataGridView).Value = .Item_Type
                .DataGridView_ItemList("Item_Name", Sel_Row_In_DataGridView).Value = .TextBox_Item.Text
                .DataGridView_ItemList("Item_Description", Sel_Row_In_DataGridView).Value = Me.TextBox_Item.Text
                .DataGridView_ItemList("Item_Standard", Sel_Row_In_DataGridView).Value = Me.TextBox_ItemStandard.Text
                .DataGridView_ItemList("Dim_01", Sel_Row_In_DataGridView).Value = Me.TextBox_GasketType.Text
                .DataGridView_ItemList("Dim_02", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_Uz.Text)
                .DataGridView_ItemList("Dim_03", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_Uw.Text)
                .DataGridView_ItemList("Dim_04", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_gu.Text)
                .DataGridView_ItemList("Dim_20", Sel_Row_In_DataGridView).Value = "3"
                .DataGridView_ItemList("Z", Sel_Row_In_DataGridView).Value = Me.Item_Type
                .DataGridView_ItemList("Material_Standard", Sel_Row_In_DataGridView).Value = Me.TextBox_MaterialStandard.Text
                .DataGridView_ItemList("Material_Name", Sel_Row_In_DataGridView).Value = Me.TextBox_MaterialName.Text
                .DataGridView_ItemList("RPPokojowa", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_mGasket.Text)
                .DataGridView_ItemList("RPObliczeniowa", Sel_Row_In_DataGridView).Value = CDbl(Me.TextBox_yGasket.Text)
                .Czytaj_Zmienne_Z_Listy()
            End With
        End If
        '................................
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub ItemTextBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.TextChanged, TextBox_Item.TextChanged, TextBox_Uz.TextChanged, TextBox_Uw.TextChanged, TextBox_gu.TextChanged, TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged, TextBox_mGasket.TextChanged, TextBox_yGasket.TextChanged
        Klawisze()
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        ' Commits the entry to the caller's grid, then closes through Button_NO. In Add mode the
        ' row index stays 0 and Add ignores it. In Edit mode the first selected row is the one
        ' overwritten.
        Dim Sel_Row_In_DataGridView As Integer = 0
        Dim DataGridViewCollumn As String = ""
        '-------------------------------------------------
        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            With Obliczenia_Kolnierz_01
                ' GetFirstRow with Selected returns the lowest-index selected row, or -1 if no row
                ' is selected.
                If Form_Event = "Edit" Then Sel_Row_In_DataGridView = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Add(Sel_Row_In_DataGridView)
                '.................
                .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)
                '.................
                For Sel_Row_In_DataGridView = 0 To .DataGridView_ItemList.Rows.Count - 1
                    ' Sorting can move rows, so the grid is scanned for the first row whose "Z"
                    ' equals this form's Item_Type, and that row is selected.
                    If .DataGridView_ItemList("Z", Sel_Row_In_DataGridView).Value.ToString = Item_Type Then
                        .DataGridView_ItemList.Rows(Sel_Row_In_DataGridView).Selected = True
                        Exit For
                    End If
                Next
                ' Scrolls the caller's grid so the row selected above is the top visible row.
                .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                '.................
                .Klawisze()
            End With
        End If
        '--------------------------------------------------------------------------------
        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            With Obliczenia_Kolnierz_05
                ' Same commit, sort and select steps for Obliczenia_Kolnierz_05.
                If Form_Event = "Edit" Then Sel_Row_In_DataGridView = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Add(Sel_Row_In_DataGridView)
                '.................
                .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)
                '.................
                For Sel_Row_In_DataGridView = 0 To .DataGridView_ItemList.Rows.Count - 1
                    ' As above, the first "GASKET" row after the sort is selected.
                    If .DataGridView_ItemList("Z", Sel_Row_In_DataGridView).Value.ToString = Item_Type Then
                        .DataGridView_ItemList.Rows(Sel_Row_In_DataGridView).Selected = True
                        Exit For
                    End If
                Next
                .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                '.................
                .Klawisze()
            End With
        End If
        '................................................................
        Button_NO.PerformClick()
        '-----------------------------------------------------------------------------
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub Button_ItemStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ItemStandard.Click
        ' Opens the gasket standard picker with this form's Form_Sender, which is the caller's
        ' name, not this form's own name. The picker is shown modally only while this form is
        ' visible.
        Norma_Uszczelka_Language()
        '.............................
        With Norma_Uszczelka
            .Form_Sender = Me.Form_Sender
            .Start()
            .Load_Gasket_NormName()
            If Me.Visible = True Then .ShowDialog()
        End With
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub MaterialButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_MaterialStandard.Click
        ' The material picker is pre-filled with the current material standard and name and
        ' receives this form's own MeToForm_Sender, unlike the gasket standard picker.
        With Norma_Material
            .Standard_Set = Me.TextBox_MaterialStandard.Text
            .Name_Set = Me.TextBox_MaterialName.Text
            Norma_Material_Language()
            .Form_Sender = MeToForm_Sender
            .Start()
            .ShowDialog()
        End With
    End Sub
    '-----------------------------------------------------------------------------
    Public Sub Edit(ByVal SelRow As Integer)
        ' Sets Form_Event to "Edit" and clears the boxes through Start, then loads row SelRow from
        ' the caller's grid. Each assignment raises TextChanged, so Klawisze updates OK as the
        ' values arrive.
        Wymiary_Uszczelka_Language()
        Me.Form_Event = "Edit"
        Start()
        '..............
        If Me.Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            With Obliczenia_Kolnierz_01
                ' The description is read from "Item_Description", the column Add fills from
                ' TextBox_Item; "Item_Name" holds the caller's text and is not loaded.
                Me.TextBox_Item.Text = .DataGridView_ItemList("Item_Description", SelRow).Value
                Me.TextBox_ItemStandard.Text = .DataGridView_ItemList("Item_Standard", SelRow).Value
                Me.TextBox_GasketType.Text = .DataGridView_ItemList("Dim_01", SelRow).Value
                ' Cells that Add stored as Double are turned into text by implicit conversion
                ' using the current culture, so 12.5 may appear as "12.5" or "12,5".
                Me.TextBox_Uz.Text = .DataGridView_ItemList("Dim_02", SelRow).Value
                Me.TextBox_Uw.Text = .DataGridView_ItemList("Dim_03", SelRow).Value
                Me.TextBox_gu.Text = .DataGridView_ItemList("Dim_04", SelRow).Value
                Me.TextBox_MaterialStandard.Text = .DataGridView_ItemList("Material_Standard", SelRow).Value
                Me.TextBox_MaterialName.Text = .DataGridView_ItemList("Material_Name", SelRow).Value
                Me.TextBox_mGasket.Text = .DataGridView_ItemList("RPPokojowa", SelRow).Value
                Me.TextBox_yGasket.Text = .DataGridView_ItemList("RPObliczeniowa", SelRow).Value
            End With
        End If
        '.............................
        If Me.Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            With Obliczenia_Kolnierz_05
                ' Same loading for Obliczenia_Kolnierz_05, with the same column mapping as the
                ' block above.
                Me.TextBox_Item.Text = .DataGridView_ItemList("Item_Description", SelRow).Value
                Me.TextBox_ItemStandard.Text = .DataGridView_ItemList("Item_Standard", SelRow).Value
                Me.TextBox_GasketType.Text = .DataGridView_ItemList("Dim_01", SelRow).Value
                Me.TextBox_Uz.Text = .DataGridView_ItemList("Dim_02", SelRow).Value
                Me.TextBox_Uw.Text = .DataGridView_ItemList("Dim_03", SelRow).Value
                Me.TextBox_gu.Text = .DataGridView_ItemList("Dim_04", SelRow).Value
                Me.TextBox_MaterialStandard.Text = .DataGridView_ItemList("Material_Standard", SelRow).Value
                Me.TextBox_MaterialName.Text = .DataGridView_ItemList("Material_Name", SelRow).Value
                Me.TextBox_mGasket.Text = .DataGridView_ItemList("RPPokojowa", SelRow).Value
                Me.TextBox_yGasket.Text = .DataGridView_ItemList("RPObliczeniowa", SelRow).Value
            End With
        End If
    End Sub
    '-----------------------------------------------------------------------------
    Private Sub NOButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        ' Used both by the NO button and, through PerformClick, by OK and Escape. Closing raises
        ' FormClosed, which disposes the form.
        Me.Close()
    End Sub
    '-------------------------------------------------------------------------
    Private Sub Wymiary_Uszczelka_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown see Enter and Escape before the focused control
        ' handles them.
        KeyPreview = True
        ' Runs after Start or Edit, because showing the form raises Load. The two checks set the
        ' standard buttons from the norm files on disk.
        Form_Font_Set()
        Gasket_Norm_Check()
        Material_Norm_Check()
    End Sub
    '-------------------------------------------------------------------------
    Private Sub Wymiary_Uszczelka_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focuses the description box and selects its text so typing replaces it. Klawisze then
        ' sets OK for the values already present.
        Me.TextBox_Item.Select()
        Me.TextBox_Item.SelectAll()
        Klawisze()
    End Sub
    '-------------------------------------------------------------------------
    Private Sub Wymiary_Uszczelka_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposes the form once it has closed.
        Me.Dispose()
    End Sub
    '-------------------------------------------------------------------------
    Private Sub Wymiary_Uszczelka_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter moves to the next control as Tab does; Escape cancels through the NO button,
        ' closing without writing.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Call Button_NO.PerformClick()
    End Sub
    '-------------------------------------------------------------------------
    Private Sub ElementStandardTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.GotFocus
        ' Bolds the label while its box has focus; the LostFocus handler below restores the normal
        ' font that Form_Font_Set sets.
        Label_ItemStandard.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub ElementStandardTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.LostFocus
        Label_ItemStandard.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub GasketTypeTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_GasketType.GotFocus
        Label_GasketType.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub GasketTypeTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_GasketType.LostFocus
        Label_GasketType.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub UzTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Uz.GotFocus
        ' The same label highlight is applied to each labelled box in the parameter and material
        ' groups.
        Label_Uz.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub UzTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Uz.LostFocus
        Label_Uz.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub UwTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Uw.GotFocus
        Label_Uw.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub UwTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Uw.LostFocus
        Label_Uw.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub guTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_gu.GotFocus
        Label_gu.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub guTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_gu.LostFocus
        Label_gu.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub MaterialStandardTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.GotFocus
        ' The material fields follow the same bold-on-focus and normal-on-leave rule.
        Label_MaterialStandard.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub MaterialStandardTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.LostFocus
        Label_MaterialStandard.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub MaterialNameTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.GotFocus
        Label_MaterialName.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub MaterialNameTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.LostFocus
        Label_MaterialName.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub mGasketTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_mGasket.GotFocus
        Label_mGasket.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub mGasketTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_mGasket.LostFocus
        Label_mGasket.Font = Form_STD_NormalFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub yGasketTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_yGasket.GotFocus
        Label_yGasket.Font = Form_STD_BoldFont
    End Sub
    '-------------------------------------------------------------------------
    Private Sub yGasketTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_yGasket.LostFocus
        ' Restoring the normal font on leave keeps at most one label in this set bold at a time.
        Label_yGasket.Font = Form_STD_NormalFont
    End Sub
End Class
