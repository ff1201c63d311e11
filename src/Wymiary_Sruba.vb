''' <summary>
''' Dialog for entering or editing one bolt entry: its description, standard, size, three numeric
''' dimensions, and the material standard, name and three strength values. A calling form sets
''' Form_Sender, and either sets Form_Event to "Add" or calls Edit to pre-fill the boxes from a
''' selected row of its DataGridView_ItemList. Every text change re-runs Klawisze, which enables OK
''' only when all fields are present and the numeric ones parse. OK writes the fields back into the
''' caller's grid through Add, re-sorts the grid, reselects the bolt row and closes the dialog.
''' </summary>
Public Class Wymiary_Sruba
    ''' <summary>
    ''' Set to "Edit" by Edit. Add appends a new grid row only when this equals "Add", and
    ''' OKButton_Click reads the selected row only when it equals "Edit".
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Passed to the material dialog in Add_Material as the caller's identity, so that dialog can
    ''' tell which form opened it.
    ''' </summary>
    Public MeToForm_Sender As String = "Wymiary_Sruba"
    ''' <summary>
    ''' Written to the grid's "Z" column by Add, and matched against that column after sorting to
    ''' find and reselect the bolt row.
    ''' </summary>
    Public Item_Type As String = "BOLT"
    ''' <summary>
    ''' Must equal the MeToForm_Sender of Obliczenia_Kolnierz_01 or Obliczenia_Kolnierz_05 for Edit
    ''' to load values; only the first of those two is handled by Add.
    ''' </summary>
    Public Form_Sender As String = ""
    Public BoltSize As String = ""
    ''' <summary>
    ''' Has no text box; it is read from column "Dim_09" in Edit and written back to the same column
    ''' in Add, so the grade survives an edit unchanged.
    ''' </summary>
    Public BoltGrade As String = ""


    Private Sub Wymiary_Sruba_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form's KeyDown handler see Enter and Escape before the focused
        ' control does.
        Me.KeyPreview = True
        Me.Form_Font_Set()
        ' Both checks run before the form is shown, so each standard button is disabled unless a
        ' matching data file exists.
        Me.Bolt_Norm_Check()
        Me.Material_Norm_Check()
    End Sub

    Private Sub Wymiary_Sruba_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Focus and select-all on the description let the user overwrite it at once. Klawisze then
        ' runs once, because Edit may have filled the boxes before the form was shown.
        Me.TextBox_Item.Select()
        Me.TextBox_Item.SelectAll()
        Me.Klawisze()
    End Sub

    Private Sub Wymiary_Sruba_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Disposing on close releases the form's controls and handles.
        Me.Dispose()
    End Sub

    Private Sub Wymiary_Sruba_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If (e.KeyCode = Keys.Enter) Then
            ' Enter moves focus to the next control instead of activating a button, so the user
            ' can step through the fields with Enter.
            SendKeys.Send("{tab}")
        End If
        If (e.KeyCode = Keys.Escape) Then
            ' Escape goes through the NO button, so cancelling takes the same path as clicking it,
            ' which is closing the form.
            Me.Button_NO.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Labels use the normal font and value boxes the bold font. The focus handlers below bold a
    ''' label while its box has focus and set it back to this normal font when focus leaves.
    ''' </summary>
    Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont


            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont

            .GroupBox_Parameters.Font = Form_STD_BoldFont
            .Label_ItemStandard.Font = Form_STD_NormalFont
            .TextBox_ItemStandard.Font = Form_STD_BoldFont
            .Label_BoltSize.Font = Form_STD_NormalFont
            .TextBox_BoltSize.Font = Form_STD_BoldFont
            .Label_Boltdb.Font = Form_STD_NormalFont
            .TextBox_Boltdb.Font = Form_STD_BoldFont
            .Label_BoltAs.Font = Form_STD_NormalFont
            .TextBox_BoltAs.Font = Form_STD_BoldFont
            .Label_BoltPt.Font = Form_STD_NormalFont
            .TextBox_BoltPt.Font = Form_STD_BoldFont

            .GroupBox_Material.Font = Form_STD_BoldFont
            .Label_MaterialStandard.Font = Form_STD_NormalFont
            .TextBox_MaterialStandard.Font = Form_STD_BoldFont
            .Label_MaterialName.Font = Form_STD_NormalFont
            .TextBox_MaterialName.Font = Form_STD_BoldFont
            .Label_RPPokojowa.Font = Form_STD_NormalFont
            .TextBox_RPPokojowa.Font = Form_STD_BoldFont
            .Label_RPObliczeniowa.Font = Form_STD_NormalFont
            .TextBox_RPObliczeniowa.Font = Form_STD_BoldFont
            .Label_Rm.Font = Form_STD_NormalFont
            .TextBox_Rm.Font = Form_STD_BoldFont


        End With
    End Sub
    ''' <summary>
    ''' Resets the dialog to empty fields and caps input lengths. Edit calls it before copying row
    ''' values in, so any cell that Edit does not copy stays blank. Button captions are cleared so
    ''' only the images show.
    ''' </summary>
    Sub Start()
        Me.Icon = My.Resources.Base
        Me.TextBox_Item.MaxLength = 50
        Me.TextBox_ItemStandard.Text = ""
        Me.TextBox_ItemStandard.MaxLength = 18
        Me.TextBox_BoltSize.Text = ""
        Me.TextBox_BoltSize.MaxLength = 18
        Me.TextBox_Boltdb.Text = ""
        Me.TextBox_Boltdb.MaxLength = 10
        Me.TextBox_BoltAs.Text = ""
        Me.TextBox_BoltAs.MaxLength = 10
        Me.TextBox_BoltPt.Text = ""
        Me.TextBox_BoltPt.MaxLength = 10
        Me.Button_ItemStandard.Text = ""
        Me.Button_ItemStandard.Image = My.Resources.Base_48x48

        Me.TextBox_MaterialStandard.Text = ""
        Me.TextBox_MaterialStandard.MaxLength = 18
        Me.TextBox_MaterialName.Text = ""
        Me.TextBox_MaterialName.MaxLength = 18
        Me.TextBox_RPPokojowa.Text = ""
        Me.TextBox_RPPokojowa.MaxLength = 10
        Me.TextBox_RPObliczeniowa.Text = ""
        Me.TextBox_RPObliczeniowa.MaxLength = 10
        Me.TextBox_Rm.Text = ""
        Me.TextBox_Rm.MaxLength = 10
        Me.Button_MaterialStandard.Text = ""
        Me.Button_MaterialStandard.Image = My.Resources.Base_48x48


        Me.Button_OK.Text = ""
        Me.Button_NO.Image = My.Resources.Delete_48x48
        Me.Button_NO.Text = ""
        Me.Button_OK.Image = My.Resources.Edit_48x48
    End Sub
    ''' <summary>
    ''' Enables OK only when every check passes. The first failed check exits with OK still
    ''' disabled. Any CDbl on empty or non-numeric text raises an error, which On Error sends to L0,
    ''' also leaving OK disabled. For example, Boltdb "0" exits at the &lt;= 0 test, while Boltdb
    ''' "abc" jumps to L0.
    ''' </summary>
    Sub Klawisze()
        Dim L As New Label
        Dim V As Double
        On Error GoTo L0

        Me.Button_OK.Enabled = False

        If (Me.TextBox_Item.Text = "") Then Exit Sub
        If (Me.TextBox_ItemStandard.Text = "") Then Exit Sub
        If (Me.TextBox_BoltSize.Text = "") Then Exit Sub
        If (CDbl(Me.TextBox_Boltdb.Text) <= 0) Then Exit Sub
        ' As and Pt are only checked to parse as numbers. Zero or negative values still pass; V is
        ' assigned only to force the conversion.
        V = CDbl(Me.TextBox_BoltAs.Text)
        V = CDbl(Me.TextBox_BoltPt.Text)

        If (Me.TextBox_MaterialStandard.Text = "") Then Exit Sub
        If (Me.TextBox_MaterialName.Text = "") Then Exit Sub
        If (CDbl(Me.TextBox_RPPokojowa.Text) <= 0) Then Exit Sub
        If (CDbl(Me.TextBox_RPObliczeniowa.Text) <= 0) Then Exit Sub
        If (CDbl(Me.TextBox_Rm.Text) <= 0) Then Exit Sub

        Me.Button_OK.Enabled = True
        Exit Sub
L0:
    End Sub
    ''' <summary>
    ''' Scans Normy from index 0 to UBound(Normy) - 1 for an entry with NormItem 7 and NormDim 0
    ''' whose NormFile exists under Master_Folder + Data_Dir. The button is enabled at the first
    ''' such entry. If Normy_Event is False or nothing matches, the button stays disabled.
    ''' </summary>
    Sub Bolt_Norm_Check()
        Dim P As String = Master_Folder + Data_Dir
        Dim Item_Number As Integer = 7
        Dim X As Integer = 0

        Me.Button_ItemStandard.Enabled = False
        If (Normy_Event = True) Then
            For X = 0 To UBound(Normy) - 1
                If (Normy(X).NormItem = Item_Number And Normy(X).NormDim = 0) Then
                    If My.Computer.FileSystem.FileExists(P + Normy(X).NormFile) = True Then
                        Me.Button_ItemStandard.Enabled = True
                        Exit Sub
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same scan as Bolt_Norm_Check, except entries must have NormMaterial 0 and the result enables
    ''' the material standard button.
    ''' </summary>
    Sub Material_Norm_Check()
        Dim P As String = Master_Folder + Data_Dir
        Dim Item_Number As Integer = 7
        Dim X As Integer

        Me.Button_MaterialStandard.Enabled = False
        If Normy_Event = True Then
            For X = 0 To UBound(Normy) - 1
                If (Normy(X).NormItem = Item_Number And Normy(X).NormMaterial = 0) Then
                    If My.Computer.FileSystem.FileExists(P + Normy(X).NormFile) = True Then
                        Me.Button_MaterialStandard.Enabled = True
                        Exit Sub
                    End If
                End If
            Next
        End If
    End Sub
    ''' <summary>
    ''' Hands this dialog's own Form_Sender, which is the calling form's name, on to the bolt
    ''' standard picker, then Start and Load_BoltNormName prepare it before the modal display.
    ''' </summary>
    Private Sub StandardButton_Click(sender As Object, e As EventArgs) Handles Button_ItemStandard.Click
        Call Norma_Sruba_Language()

        With Norma_Sruba
            .Form_Sender = Me.Form_Sender
            .Start()
            .Load_BoltNormName()
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' Seeds the material dialog with the current standard and name before its Start runs, and
    ''' identifies this form as the caller through MeToForm_Sender. It does not show the dialog;
    ''' MaterialButton_Click does that afterwards.
    ''' </summary>
    Sub Add_Material()
        With Norma_Material
            .Standard_Set = Me.TextBox_MaterialStandard.Text
            .Name_Set = Me.TextBox_MaterialName.Text
            Call Norma_Material_Language()
            .Form_Sender = MeToForm_Sender
            .Start()
        End With
    End Sub
    Private Sub MaterialButton_Click(sender As Object, e As EventArgs) Handles Button_MaterialStandard.Click
        Add_Material()
        Norma_Material.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies one row, SelRow, of the calling form's grid into the boxes by column name. The two
    ''' blocks are identical apart from which form is read. Text assignments raise TextChanged, so
    ''' Klawisze re-evaluates OK as each value lands.
    ''' </summary>
    Sub Edit(ByVal SelRow As Integer)
        Call Wymiary_Sruba_Language()
        Me.Form_Event = "Edit"
        Me.Start()
        If (Me.Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender) Then
            With Obliczenia_Kolnierz_01
                Me.TextBox_Item.Text = .DataGridView_ItemList("Item_Description", SelRow).Value
                Me.TextBox_ItemStandard.Text = .DataGridView_ItemList("Item_Standard", SelRow).Value
                Me.TextBox_BoltSize.Text = .DataGridView_ItemList("Dim_01", SelRow).Value
                Me.TextBox_Boltdb.Text = .DataGridView_ItemList("Dim_02", SelRow).Value
                Me.TextBox_BoltAs.Text = .DataGridView_ItemList("Dim_03", SelRow).Value
                Me.TextBox_BoltPt.Text = .DataGridView_ItemList("Dim_04", SelRow).Value
                Me.BoltGrade = .DataGridView_ItemList("Dim_09", SelRow).Value
                Me.TextBox_MaterialStandard.Text = .DataGridView_ItemList("Material_Standard", SelRow).Value
                Me.TextBox_MaterialName.Text = .DataGridView_ItemList("Material_Name", SelRow).Value
                Me.TextBox_RPPokojowa.Text = .DataGridView_ItemList("RPPokojowa", SelRow).Value
                Me.TextBox_RPObliczeniowa.Text = .DataGridView_ItemList("RPObliczeniowa", SelRow).Value
                Me.TextBox_Rm.Text = .DataGridView_ItemList("Material_Rm", SelRow).Value
            End With
        End If

        If (Me.Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender) Then
            With Obliczenia_Kolnierz_05
                Me.TextBox_Item.Text = .DataGridView_ItemList("Item_Description", SelRow).Value
                Me.TextBox_ItemStandard.Text = .DataGridView_ItemList("Item_Standard", SelRow).Value
                Me.TextBox_BoltSize.Text = .DataGridView_ItemList("Dim_01", SelRow).Value
                Me.TextBox_Boltdb.Text = .DataGridView_ItemList("Dim_02", SelRow).Value
                Me.TextBox_BoltAs.Text = .DataGridView_ItemList("Dim_03", SelRow).Value
                Me.TextBox_BoltPt.Text = .DataGridView_ItemList("Dim_04", SelRow).Value
                Me.BoltGrade = .DataGridView_ItemList("Dim_09", SelRow).Value
                Me.TextBox_MaterialStandard.Text = .DataGridView_ItemList("Material_Standard", SelRow).Value
                Me.TextBox_MaterialName.Text = .DataGridView_ItemList("Material_Name", SelRow).Value
                Me.TextBox_RPPokojowa.Text = .DataGridView_ItemList("RPPokojowa", SelRow).Value
                Me.TextBox_RPObliczeniowa.Text = .DataGridView_ItemList("RPObliczeniowa", SelRow).Value
                Me.TextBox_Rm.Text = .DataGridView_ItemList("Material_Rm", SelRow).Value
            End With
        End If
    End Sub
    ''' <summary>
    ''' Writes the dialog back into Obliczenia_Kolnierz_01's grid only; for any other Form_Sender
    ''' nothing changes. In "Add" mode a new row is appended and K is its index; otherwise row
    ''' SelRow is overwritten.
    ''' </summary>
    Sub Add(ByVal SelRow As Integer)
        Dim I As Integer
        Dim K As Integer = 0
        Dim Y As Integer = 0

        If (Me.Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender) Then
            With Obliczenia_Kolnierz_01
                If (Me.Form_Event = "Add") Then
                    .DataGridView_ItemList.Rows.Add()
                    K = .DataGridView_ItemList.Rows.Count - 1
                Else
                    K = SelRow
                End If
                ' Every column from index 1 on is reset to "0" first, so columns this method does
                ' not set never keep old values. Column 0 is left as it was.
                For Y = 1 To .DataGridView_ItemList.ColumnCount - 1
                    .DataGridView_ItemList(Y, K).Value = "0"
                Next

                ' Inside this With block, Item_Type and TextBox_Item refer to
                ' Obliczenia_Kolnierz_01's own members, not this dialog's.
                .DataGridView_ItemList("Item_Type", K).Value = .Item_Type
                .DataGridView_ItemList("Item_Name", K).Value = .TextBox_Item.Text
                .DataGridView_ItemList("Item_Description", K).Value = Me.TextBox_Item.Text
                .DataGridView_ItemList("Item_Standard", K).Value = Me.TextBox_ItemStandard.Text
                .DataGridView_ItemList("Dim_01", K).Value = Me.TextBox_BoltSize.Text
                .DataGridView_ItemList("Dim_02", K).Value = CDbl(Me.TextBox_Boltdb.Text)
                .DataGridView_ItemList("Dim_03", K).Value = CDbl(Me.TextBox_BoltAs.Text)
                .DataGridView_ItemList("Dim_04", K).Value = CDbl(Me.TextBox_BoltPt.Text)
                ' Dim_05 and Dim_06 are derived from db, not entered: db 12 gives 0.9 * 12 = 10.8
                ' and 1.3 * 12 = 15.6.
                .DataGridView_ItemList("Dim_05", K).Value = 0.9 * CDbl(Me.TextBox_Boltdb.Text)
                .DataGridView_ItemList("Dim_06", K).Value = 1.3 * CDbl(Me.TextBox_Boltdb.Text)
                ' Columns 07 and 08 store the selected indices of the parent's two combo boxes,
                ' not their text.
                .DataGridView_ItemList("Dim_07", K).Value = .ComboBox_BoltScrewMi.SelectedIndex
                .DataGridView_ItemList("Dim_08", K).Value = .ComboBox_BoltScrewV.SelectedIndex
                .DataGridView_ItemList("Dim_09", K).Value = Me.BoltGrade
                ' Dim_20 is the key OKButton_Click sorts on, so this fixed "4" sets where bolt
                ' rows fall in the sorted list.
                .DataGridView_ItemList("Dim_20", K).Value = "4"
                .DataGridView_ItemList("Z", K).Value = Me.Item_Type
                .DataGridView_ItemList("Material_Standard", K).Value = Me.TextBox_MaterialStandard.Text
                .DataGridView_ItemList("Material_Name", K).Value = Me.TextBox_MaterialName.Text
                .DataGridView_ItemList("RPPokojowa", K).Value = CDbl(Me.TextBox_RPPokojowa.Text)
                .DataGridView_ItemList("RPObliczeniowa", K).Value = CDbl(Me.TextBox_RPObliczeniowa.Text)
                .DataGridView_ItemList("Material_Rm", K).Value = CDbl(Me.TextBox_Rm.Text)
                ' Lets the parent form reload its working values from the updated grid.
                .Czytaj_Zmienne_Z_Listy()
            End With
        End If
    End Sub
    ''' <summary>
    ''' One handler for all eleven input boxes, so OK is re-evaluated on every keystroke.
    ''' </summary>
    Private Sub ItemTextBox_TextChanged(sender As Object, e As EventArgs) Handles TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged, TextBox_ItemStandard.TextChanged, TextBox_BoltSize.TextChanged, TextBox_Boltdb.TextChanged, TextBox_BoltAs.TextChanged, TextBox_BoltPt.TextChanged, TextBox_Item.TextChanged, TextBox_RPPokojowa.TextChanged, TextBox_RPObliczeniowa.TextChanged, TextBox_Rm.TextChanged
        Me.Klawisze()
    End Sub
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Dim I As Integer
        Dim K As String = ""
        Dim RowIndex As Integer = 0

        If (Me.Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender) Then
            With Obliczenia_Kolnierz_01
                ' In Edit mode the first selected row is the row to overwrite. Otherwise RowIndex
                ' stays 0 and Add decides from Form_Event whether to append.
                If (Me.Form_Event = "Edit") Then RowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                Me.Add(RowIndex)
                ' Sorting by Dim_20 can move the edited row, so the loop that follows finds the
                ' first row whose Z equals "BOLT" and selects it again. The grid then scrolls so
                ' that row is the first one visible.
                .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)
                For RowIndex = 0 To .DataGridView_ItemList.Rows.Count - 1
                    If (.DataGridView_ItemList("Z", RowIndex).Value.ToString = Me.Item_Type) Then
                        .DataGridView_ItemList.Rows(RowIndex).Selected = True
                        Exit For
                    End If
                Next
                .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                ' Calls the parent's Klawisze so its own button states reflect the changed list.
                .Klawisze()
            End With
        End If
        ' Closing through the NO button reuses the cancel path, so OK and cancel both end in the
        ' same Close.
        Me.Button_NO.PerformClick()

    End Sub
    Private Sub NOButton_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Each GotFocus/LostFocus pair below bolds the label of the focused box and restores the
    ''' normal font when focus leaves, marking the active field.
    ''' </summary>
    Private Sub ElementStandardTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_ItemStandard.GotFocus
        Me.Label_ItemStandard.Font = Form_STD_BoldFont
    End Sub
    Private Sub ElementStandardTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_ItemStandard.LostFocus
        Me.Label_ItemStandard.Font = Form_STD_NormalFont
    End Sub
    Private Sub BoltSizeTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_BoltSize.GotFocus
        Me.Label_BoltSize.Font = Form_STD_BoldFont
    End Sub
    Private Sub BoltSizeTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_BoltSize.LostFocus
        Me.Label_BoltSize.Font = Form_STD_NormalFont

    End Sub
    Private Sub BoltdbTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Boltdb.GotFocus
        Me.Label_Boltdb.Font = Form_STD_BoldFont
    End Sub
    Private Sub BoltdbTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Boltdb.LostFocus
        Me.Label_Boltdb.Font = Form_STD_NormalFont
    End Sub
    Private Sub BoltAsTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_BoltAs.GotFocus
        Me.Label_BoltAs.Font = Form_STD_BoldFont
    End Sub
    Private Sub BoltAsTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_BoltAs.LostFocus
        Me.Label_BoltAs.Font = Form_STD_NormalFont
    End Sub
    Private Sub BoltPtTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_BoltPt.GotFocus
        Me.Label_BoltPt.Font = Form_STD_BoldFont
    End Sub
    Private Sub BoltPtTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_BoltPt.LostFocus
        Me.Label_BoltPt.Font = Form_STD_NormalFont
    End Sub
    Private Sub MaterialStandardTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialStandard.GotFocus
        Me.Label_MaterialStandard.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialStandardTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialStandard.LostFocus
        Me.Label_MaterialStandard.Font = Form_STD_NormalFont
    End Sub
    Private Sub MaterialNameTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialName.GotFocus
        Me.Label_MaterialName.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialNameTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialName.LostFocus
        Me.Label_MaterialName.Font = Form_STD_NormalFont
    End Sub
    Private Sub RPPokojowaTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_RPPokojowa.GotFocus
        Me.Label_RPPokojowa.Font = Form_STD_BoldFont
    End Sub
    Private Sub RPPokojowaTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_RPPokojowa.LostFocus
        Me.Label_RPPokojowa.Font = Form_STD_NormalFont
    End Sub
    Private Sub RPObliczeniowaTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_RPObliczeniowa.GotFocus
        Me.Label_RPObliczeniowa.Font = Form_STD_BoldFont
    End Sub
    Private Sub RPObliczeniowaTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_RPObliczeniowa.LostFocus
        Me.Label_RPObliczeniowa.Font = Form_STD_NormalFont
    End Sub
    Private Sub RmTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Rm.GotFocus
        Me.Label_Rm.Font = Form_STD_BoldFont
    End Sub
    Private Sub RmTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Rm.LostFocus
        Me.Label_Rm.Font = Form_STD_NormalFont
    End Sub

End Class
