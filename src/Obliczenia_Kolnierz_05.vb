''' <summary>
''' Collects the parts of one flange connection in DataGridView_ItemList and checks required
''' thicknesses against the C4 value of the Z = 1 row. Column Z codes each row as flange 0, 1 or 2,
''' a pipe or a gasket. Edit copies an item's rows from the main form's DataGridView_PipeItems, and
''' the item dialogs add more. Czytaj_Zmienne_Z_Listy clears the shared public fields, reads each
''' row into them in grid order, derives geometry, computes stresses and test pressure, and runs the
''' assembly, design and test checks, which color three status boxes. Klawisze enables OK only when
''' all three show OK_Color_Back, and OK writes the rows back through Add.
''' </summary>
Public Class Obliczenia_Kolnierz_05

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '       Deklaracja zmiennych
    '
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Form_Event As String

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    ' Nazwy formatek 

    Public MeToForm_Sender As String = "Obliczenia_Kolnierz_05"

    Public Item_Type As String = "FLANGE_CONNECTION_TYPE05"
    Public Item_Calculation_Std As String = "EN 13480-3"

    ''' <summary>
    ''' Index of the main form's DataGridView_PipeItems row that Edit was opened for. OKButton_Click
    ''' replaces it with the main grid's current selection before passing it to Add, whose Edit path
    ''' reads that row's Item_Name to find the main rows to overwrite.
    ''' </summary>
    Dim RowSelect As Integer = 0

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    ' Dane wyliczane

    Public F_20 As Double = 0, F_TS As Double = 0, F_Test As Double = 0
    ''' <summary>
    ''' P_Test_W1 and P_Test_W2 are the two scaled pressures from Liczymy_Naprezenia_I_Cisnienie.
    ''' P_Test_Hydro is the larger of those and the entered test pressure. Add writes Max(P_Test_W1,
    ''' P_Test_W2) into the main grid's Test_Pressure column.
    ''' </summary>
    Public P_Test_W1 As Double = 0, P_Test_W2 As Double = 0, P_Test_Hydro As Double = 0, P_Test_Pneum As Double = 0

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    ' Dane z listy

    Public ea_Assembly As Double = 0, eaord_Assembly As Double = 0, Procent_Assembly As Double = 0
    ''' <summary>
    ''' Per-condition results. The bare ep, e1 and ea values are required thicknesses, the ord
    ''' values add TextBox_C0 and TextBox_C2 to them, and each Procent value is its ord value as a
    ''' percentage of Flange_Type05_C4. Zeruj_Zmienne sets all of them back to 0.
    ''' </summary>
    Public ep_Design As Double = 0, epord_Design As Double = 0, e1_Design As Double = 0, e1ord_Design As Double = 0, Procent_Design As Double = 0
    Public ep_Test As Double = 0, epord_Test As Double = 0, e1_Test As Double = 0, e1ord_Test As Double = 0, Procent_Test As Double = 0

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    'Flanges

    Public Flange_01_Status As Boolean = False, Flange_11_Status As Boolean = False

    ''' <summary>
    ''' Shared by Zmienne_Kolnierz_Typ_01 and Zmienne_Kolnierz_Typ_11, so a Z = 0 row and a Z = 2
    ''' row overwrite each other and the later one in the grid wins. In this form Flange_PN and
    ''' Flange_DN are only ever set to 0, when the list is empty or has no flange or gasket rows.
    ''' </summary>
    Public Flange_Standard As String = "", Flange_Description As String = "", Flange_PN As Double = 0, Flange_DN As Double = 0
    Public Flange_D As Double = 0, Flange_K As Double = 0, Flange_L As Double = 0, Flange_Bn As Double = 0 : Public Flange_Bs As String = ""
    Public Flange_A As Double = 0, Flange_B1 As Double = 0, Flange_C1 As Double = 0, Flange_C2 As Double = 0
    Public Flange_H2 As Double = 0, Flange_H3 As Double = 0, Flange_N1 As Double = 0
    Public Flange_s As Double = 0
    ''' <summary>
    ''' Flange_d1 and Flange_f1 stay 0 when Flange_Face_Type is 0. Flange_d1 feeds Gasket_w in
    ''' Obliczenia_Uszczelka, so with face type 0 the Math.Min there yields 0 for any non-negative
    ''' Gasket_Uz.
    ''' </summary>
    Public Flange_Face_Type As Integer = 0, Flange_d1 As Double = 0, Flange_f1 As Double = 0
    Public Flange_Z As String = ""

    'Flanges Type 05

    Public Flange_05_Status As Boolean = False

    ''' <summary>
    ''' Filled only by Zmienne_Kolnierz_Typ_05 from the row whose Z is 1. Flange_Type05_K becomes
    ''' Dt, Flange_Type05_C4 is the value every thickness check and percentage compares against, and
    ''' Flange_Type05_f1 is subtracted from C4 in the e1 checks.
    ''' </summary>
    Public Flange_Type05_Description As String = "", Flange_Type05_Standard As String = ""
    Public Flange_Type05_D As Double = 0, Flange_Type05_K As Double = 0, Flange_Type05_L As Double = 0
    Public Flange_Type05_Bn As Double = 0 : Public Flange_Type05_Bs As String = ""
    Public Flange_Type05_C4 As Double = 0
    Public Flange_Type05_Face_Type As Integer = 0, Flange_Type05_d1 As Double = 0, Flange_Type05_f1 As Double = 0
    Public Flange_Type05_Z As String = ""

    ''' <summary>
    ''' Material values of the Z = 1 row. Liczymy_Naprezenia_I_Cisnienie copies them into locals and
    ''' chooses its F_20, F_TS and F_Test formulas by Flange_Type05_Material_Type and, for type 1,
    ''' by Flange_Type05_AElongation.
    ''' </summary>
    Public Flange_Type05_Material_Standard As String = "", Flange_Type05_Material_Name As String = ""
    Public Flange_Type05_Rp20 As Double = 0, Flange_Type05_RpTS As Double = 0, Flange_Type05_Rm As Double = 0
    Public Flange_Type05_Material_Type As Integer = 0, Flange_Type05_AElongation As Double = 0

    'Pipe

    Public Pipe_Status As Boolean = False

    ''' <summary>
    ''' Filled from the row matching Norma_Rura.Item_Type. Zmienne_Rura copies the same two cells
    ''' into Flange_A and Flange_s as well, and Obliczenia_Rura then uses those.
    ''' </summary>
    Public Pipe_Description As String = "", Pipe_Standard As String = ""
    Public Pipe_Do As Double = 0, Pipe_en As Double = 0

    'Gasket 

    Public Gasket_Status As Boolean = False

    ''' <summary>
    ''' Gasket_Uz and Gasket_Uw bound the contact width in Obliczenia_Uszczelka. Gasket_Uw is also
    ''' the base value of Gasket_Dp.
    ''' </summary>
    Public Gasket_Standard As String = "", Gasket_Description As String = "", Gasket_Type As String = "", Gasket_Uz As Double = 0, Gasket_Uw As Double = 0, Gasket_gu As Double = 0

    ''' <summary>
    ''' Gasket_m and Gasket_y come from the RPPokojowa and RPObliczeniowa columns, which hold the Rp
    ''' values on flange rows. Gasket_y scales FA, and Gasket_m enters the design and test thickness
    ''' formulas.
    ''' </summary>
    Public Gasket_Material_Standard As String = "", Gasket_Material_Name As String = "", Gasket_m As Double = 0, Gasket_y As Double = 0

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    ' Dane wyliczane uszczelki

    Public FA As Double = 0
    ''' <summary>
    ''' Set by Obliczenia_Uszczelka as follows: Gasket_w from the overlap of flange and gasket
    ''' diameters, Gasket_bo as half of it, Gasket_b = 2.52 * sqrt(Gasket_bo), and Gasket_Dp =
    ''' Gasket_Uw + Gasket_bo. Gasket_b and Gasket_Dp feed all three thickness formulas.
    ''' </summary>
    Public Gasket_w As Double = 0, Gasket_bo As Double = 0, Gasket_b As Double = 0, Gasket_Dp As Double = 0

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    ' Dane kołnierza wyliczane

    Public Flange_Aw As Double = 0, Flange_g1 As Double = 0, Flange_h As Double = 0, Flange_DeltaB As Double = 0

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Dt As Double = 0, eMAX As Double = 0, Utilization As Double = 0

    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' ======================================================================================
    '       PROCEDURA LOAD
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' ======================================================================================

    Private Sub Obliczenia_Kolnierz_05_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        ' KeyPreview lets the form's KeyDown handler see Enter and Escape before the focused
        ' control does, so Enter can move focus and Escape can close from any field.
        KeyPreview = True

        ' Fonts are applied once on load; Tablica_Lista sets the grid's own fonts separately each
        ' time it rebuilds the grid.
        Form_Font_Set()
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '               PROCEDURA SHOWN
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub Obliczenia_Kolnierz_05_Shown(sender As Object, e As System.EventArgs) Handles Me.Shown

        ' Runs once the form is visible. The item name is focused and fully selected so typing
        ' replaces it, then the rows already placed in the grid (by Edit) are recalculated and the
        ' buttons refreshed from the new status colors.
        TextBox_Item.Select()
        TextBox_Item.SelectAll()

        ' With no rows in the grid this pass ends in its error branch and writes the 'Correct or
        ' complete data' message into all three condition boxes.
        Czytaj_Zmienne_Z_Listy()

        Klawisze()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '               PROCEDURA OBSŁUGA KLAWIATURY
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Private Sub Obliczenia_Kolnierz_01_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' SendKeys sends a Tab so Enter moves focus to the next control. Escape goes through
        ' Button_NO so it closes the form the same way the cancel button does.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")

        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '               PROCEDURA zmiany fontów
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Form_Font_Set()

        ' Applies the shared fonts: Form_STD_BoldFont for group boxes and value text boxes,
        ' Form_STD_NormalFont for captions, and Form_STD_Proc for the three percentage labels.
        With Me

            'Obliczenia_Kolnierz_05
            .Font = Form_STD_NormalFont

            'My groupbox and textbox
            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont
            'GroupBox_ItemList
            .GroupBox_ItemList.Font = Form_STD_BoldFont

            'GroupBox_Factor
            .GroupBox_Factor.Font = Form_STD_BoldFont
            .Label_C0.Font = Form_STD_NormalFont : .TextBox_C0.Font = Form_STD_BoldFont
            .Label_C2.Font = Form_STD_NormalFont : .TextBox_C2.Font = Form_STD_BoldFont

            .GroupBox_AssemblyCondition.Font = Form_STD_BoldFont
            .Label_EminAssembly.Font = Form_STD_NormalFont : .TextBox_EminAssembly.Font = Form_STD_BoldFont
            .Label_EordAssembly.Font = Form_STD_NormalFont : .TextBox_EordAssembly.Font = Form_STD_BoldFont

            .Label_ProcAssembly.Font = Form_STD_Proc
            .TextBox_AssemblyCondition.Font = Form_STD_BoldFont

            .GroupBox_DesignCondition.Font = Form_STD_BoldFont
            .Label_DesignPressure.Font = Form_STD_NormalFont : .TextBox_DesignPressure.Font = Form_STD_BoldFont
            .Label_EpminDesign.Font = Form_STD_NormalFont : .TextBox_EpminDesign.Font = Form_STD_BoldFont
            .Label_EpordDesign.Font = Form_STD_NormalFont : .TextBox_EpordDesign.Font = Form_STD_BoldFont

            .Label_E1minDesign.Font = Form_STD_NormalFont : .TextBox_E1minDesign.Font = Form_STD_BoldFont
            .Label_E1ordDesign.Font = Form_STD_NormalFont : .TextBox_E1ordDesign.Font = Form_STD_BoldFont

            .Label_ProcDesign.Font = Form_STD_Proc
            .TextBox_DesignCondition.Font = Form_STD_BoldFont

            .GroupBox_TestCondition.Font = Form_STD_BoldFont
            .Label_TestPressure.Font = Form_STD_NormalFont : .TextBox_TestPressure.Font = Form_STD_BoldFont
            .Label_EpminTest.Font = Form_STD_NormalFont : .TextBox_EpminTest.Font = Form_STD_BoldFont
            .Label_EpordTest.Font = Form_STD_NormalFont : .TextBox_EpordTest.Font = Form_STD_BoldFont

            .Label_E1minTest.Font = Form_STD_NormalFont : .TextBox_E1minTest.Font = Form_STD_BoldFont
            .Label_E1ordTest.Font = Form_STD_NormalFont : .TextBox_E1ordTest.Font = Form_STD_BoldFont

            .Label_ProcTest.Font = Form_STD_Proc
            .TextBox_TestCondition.Font = Form_STD_BoldFont

        End With

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '               PROCEDURY START I  KLAWISZE
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '           Start

    Public Sub Start()

        ' Makes the buttons icon-only and fills C0, C2 and design pressure from the main form's
        ' getters as trimmed text formatted with Print_Form.Accuracy_02. The thickness checks read
        ' these same boxes back with CDbl, so that format must produce text CDbl can parse in the
        ' current culture.
        TextBox_Item.MaxLength = 50

        Button_AddItem.Text = ""
        Button_AddItem.Image = My.Resources.Add_48x48

        Button_DelItem.Text = ""
        Button_DelItem.Image = My.Resources.Delete_48x48

        TextBox_C0.Text = Trim(Format(Master_Form.Active_Form.Get_C0, Print_Form.Accuracy_02))
        TextBox_C0.MaxLength = 10
        TextBox_C2.Text = Trim(Format(Master_Form.Active_Form.Get_C2, Print_Form.Accuracy_02))

        TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS, Print_Form.Accuracy_02))

        ' Button_OK shows the edit icon and Button_NO the delete icon; the texts are cleared so
        ' only the images show.
        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48

        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '           Klawisze
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Klawisze()

        ' Rebuilds button states from scratch on each call. Add stays on unless the grid already
        ' holds a complete set: flange 0 with pipe, gasket and flange 1, or flange 2 with gasket
        ' and flange 1. Delete needs at least one row. OK needs all three condition boxes to have
        ' OK_Color_Back, which only the success branches of the thickness checks set.
        Button_AddItem.Enabled = True
        Button_DelItem.Enabled = False
        Button_OK.Enabled = False

        If DataGridView_ItemList.RowCount > 0 Then

            Button_DelItem.Enabled = True
            ' The status flags come from the last Czytaj_Zmienne_Z_Listy or AddItemButton_Click
            ' scan, so they must be current before this runs.
            If (Flange_01_Status And Pipe_Status And Gasket_Status And Flange_05_Status) = True Then Button_AddItem.Enabled = False
            If (Flange_11_Status And Gasket_Status And Flange_05_Status) = True Then Button_AddItem.Enabled = False

        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If TextBox_AssemblyCondition.BackColor = OK_Color_Back And TextBox_DesignCondition.BackColor = OK_Color_Back And TextBox_TestCondition.BackColor = OK_Color_Back Then Button_OK.Enabled = True
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    '' PROCEDURA TABLICA_LISTA
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Tablica_Lista()


        ' Rebuilds DataGridView_ItemList with 37 columns in a fixed order: LP, Item_Type,
        ' Item_Name, Item_Description, Item_Standard, Dim_01 to Dim_20, C1, Z, the seven material
        ' columns, Test_Pressure, Item_Utilization and Item_Status. Edit and Add copy cells
        ' between this grid and the main DataGridView_PipeItems by column index, so this order has
        ' to match the main grid's column order.
        Dim ColName As String = "" ' Kolumna 

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane techniczne rury

        DataGridView_ItemList.Rows.Clear()
        ' Existing rows and columns are dropped here, so calling this discards any loaded rows.
        ' Edit calls it first and only then copies rows in.
        DataGridView_ItemList.Columns.Clear()

        DataGridView_ItemList.Font = New Font(DataGridView_ItemList.Font.FontFamily, 10)
        DataGridView_ItemList.AllowUserToAddRows = False
        DataGridView_ItemList.AllowUserToDeleteRows = False
        DataGridView_ItemList.AllowUserToResizeColumns = False
        DataGridView_ItemList.AllowUserToResizeRows = False
        ' Single full-row selection matters because the double-click and delete handlers act on
        ' GetFirstRow(Selected).
        DataGridView_ItemList.MultiSelect = False
        DataGridView_ItemList.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        DataGridView_ItemList.ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView_ItemList.ColumnHeadersDefaultCellStyle.Font.FontFamily, 10)
        ' The header font is set twice: first to size 10, then to a bold copy of that size-10
        ' font.
        DataGridView_ItemList.ColumnHeadersDefaultCellStyle.Font = New Font(DataGridView_ItemList.ColumnHeadersDefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.ColumnHeadersHeight = 50
        DataGridView_ItemList.RowTemplate.MinimumHeight = 50

        DataGridView_ItemList.ColumnCount = 0
        DataGridView_ItemList.RowCount = 0

        ' LP becomes column index 0. Add copies from index 1 upward, so the main grid's LP value
        ' is never overwritten from this grid.
        ColName = "LP"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable


        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Dane do wsadu programu

        ColName = "Item_Type"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Item_Name"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Item_Description"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        ' Item_Description is the only column with a minimum width (200). The other visible
        ' columns size to their cells.
        DataGridView_ItemList.Columns(ColName).MinimumWidth = 200
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Item_Standard"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable


        ' Pozostałe wymiary

        ColName = "Dim_01"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_02"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_03"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_04"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_05"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_06"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_07"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_08"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_09"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_10"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_11"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_12"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_13"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_14"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_15"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_16"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_17"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_18"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_19"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Dim_20"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "C1"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Z"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable
        ' Z holds text. Every dispatch compares Z.Value.ToString against "0", "1", "2" or the pipe
        ' and gasket Item_Type strings, so numeric flange codes and text type codes share this one
        ' column.
        DataGridView_ItemList.Columns(ColName).ValueType = GetType(String)

        ColName = "Material_Standard"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Material_Name"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "RPPokojowa"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "RPObliczeniowa"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Material_Rm"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "Material_Type"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ColName = "AElongation"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ' Test_Pressure, Item_Utilization and Item_Status are blanked when Edit loads rows. Add
        ' fills Test_Pressure and Item_Utilization only in the main grid.
        ColName = "Test_Pressure"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        'Item_Utilization
        ColName = "Item_Utilization"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        'Item_Status
        ColName = "Item_Status"
        DataGridView_ItemList.Columns.Add(ColName, ColName)
        DataGridView_ItemList.Columns(ColName).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        DataGridView_ItemList.Columns(ColName).DefaultCellStyle.Font = New Font(DataGridView_ItemList.DefaultCellStyle.Font, Drawing.FontStyle.Bold)
        DataGridView_ItemList.Columns(ColName).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        DataGridView_ItemList.Columns(ColName).SortMode = DataGridViewColumnSortMode.NotSortable

        ' Ukrycie kolumn
        DataGridView_ItemList.Columns("LP").Visible = False
        ' Only Item_Description, Item_Standard and Material_Name stay visible. All other columns
        ' carry data for the calculation and for copying back to the main grid.
        DataGridView_ItemList.Columns("Item_Type").Visible = False
        DataGridView_ItemList.Columns("Item_Name").Visible = False
        DataGridView_ItemList.Columns("Item_Description").Visible = True
        DataGridView_ItemList.Columns("Item_Standard").Visible = True
        DataGridView_ItemList.Columns("Dim_01").Visible = False
        DataGridView_ItemList.Columns("Dim_02").Visible = False
        DataGridView_ItemList.Columns("Dim_03").Visible = False
        DataGridView_ItemList.Columns("Dim_04").Visible = False
        DataGridView_ItemList.Columns("Dim_05").Visible = False
        DataGridView_ItemList.Columns("Dim_06").Visible = False
        DataGridView_ItemList.Columns("Dim_07").Visible = False
        DataGridView_ItemList.Columns("Dim_08").Visible = False
        DataGridView_ItemList.Columns("Dim_09").Visible = False
        DataGridView_ItemList.Columns("Dim_10").Visible = False
        DataGridView_ItemList.Columns("Dim_11").Visible = False
        DataGridView_ItemList.Columns("Dim_12").Visible = False
        DataGridView_ItemList.Columns("Dim_13").Visible = False
        DataGridView_ItemList.Columns("Dim_14").Visible = False
        DataGridView_ItemList.Columns("Dim_15").Visible = False
        DataGridView_ItemList.Columns("Dim_16").Visible = False
        DataGridView_ItemList.Columns("Dim_17").Visible = False
        DataGridView_ItemList.Columns("Dim_18").Visible = False
        DataGridView_ItemList.Columns("Dim_19").Visible = False
        DataGridView_ItemList.Columns("Dim_20").Visible = False
        DataGridView_ItemList.Columns("C1").Visible = False
        DataGridView_ItemList.Columns("Z").Visible = False
        DataGridView_ItemList.Columns("Material_Standard").Visible = False
        DataGridView_ItemList.Columns("Material_Name").Visible = True
        DataGridView_ItemList.Columns("RPPokojowa").Visible = False
        DataGridView_ItemList.Columns("RPObliczeniowa").Visible = False
        DataGridView_ItemList.Columns("Material_Rm").Visible = False
        DataGridView_ItemList.Columns("Material_Type").Visible = False
        DataGridView_ItemList.Columns("AElongation").Visible = False
        DataGridView_ItemList.Columns("Test_Pressure").Visible = False
        'Item_Utilization
        DataGridView_ItemList.Columns("Item_Utilization").Visible = False
        'Item_Status
        DataGridView_ItemList.Columns("Item_Status").Visible = False

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '                   Procedury czystej obliczeniowej 
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedura zeruj zmienne

    Public Sub Zeruj_Zmienne()

        ' Resets every calculated value and every row status flag to 0 or False. Input fields such
        ' as Flange_Type05_C4, Gasket_Uw or Flange_d1 keep their old values until the next read
        ' overwrites them.
        F_20 = 0 : F_TS = 0 : F_Test = 0
        P_Test_W1 = 0 : P_Test_W2 = 0 : P_Test_Hydro = 0 : P_Test_Pneum = 0

        ea_Assembly = 0 : eaord_Assembly = 0 : Procent_Assembly = 0
        ep_Design = 0 : epord_Design = 0 : e1_Design = 0 : e1ord_Design = 0 : Procent_Design = 0
        ep_Test = 0 : epord_Test = 0 : e1_Test = 0 : e1ord_Test = 0 : Procent_Test = 0

        Flange_01_Status = False : Flange_11_Status = False

        Flange_05_Status = False : Pipe_Status = False : Gasket_Status = False
        FA = 0
        Gasket_w = 0 : Gasket_bo = 0 : Gasket_b = 0 : Gasket_Dp = 0
        Flange_Aw = 0 : Flange_g1 = 0 : Flange_h = 0 : Flange_DeltaB = 0

        Dt = 0 : eMAX = 0 : Utilization = 0

        ' Only the numeric boxes and percentage labels are blanked. The three status boxes keep
        ' their text and color, which the checks or error branches set themselves.
        TextBox_EminAssembly.Text = "" : TextBox_EordAssembly.Text = "" : Label_ProcAssembly.Text = ""
        TextBox_EpminDesign.Text = "" : TextBox_EpordDesign.Text = "" : TextBox_E1minDesign.Text = "" : TextBox_E1ordDesign.Text = "" : Label_ProcDesign.Text = ""
        TextBox_TestPressure.Text = "" : TextBox_EpminTest.Text = "" : TextBox_EpordTest.Text = "" : TextBox_E1minTest.Text = "" : TextBox_E1ordTest.Text = "" : Label_ProcTest.Text = ""

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedure Kalkulacji naprężeń

    Public Sub Liczymy_Naprezenia_I_Cisnienie()

        ' Derives F_20, F_TS and F_Test from the Z = 1 row's material, then the test pressure
        ' shown in TextBox_TestPressure. It reads only Flange_Type05_* material fields, so
        ' Zmienne_Kolnierz_Typ_05 must already have succeeded. Czytaj_Zmienne_Z_Listy ensures this
        ' by calling it only when Flange_05_Status is True.
        Dim wynik As String = ""

        Dim TypMaterialuRury As Integer = 0

        Dim Rpo_, RpoTS_ As Double

        Dim Rp02_, A_, Rm_, Constant_16 As Double
        Dim F_20_S_1, F_20_S_2, F_TS_1, F_TS_2, F_Test_1, F_Test_2, F_20_E, F_TS_E, F_Test_E As Double

        Dim P_Test_W1_1, P_Test_W2_F, P_Test_Pneum_P As Double

        Dim MyLabel As New System.Windows.Forms.Label

        ' Any runtime error jumps to Line_Error, which marks the test box and clears all shared
        ' results. A non-numeric pressure text on the main form is one such error.
        On Error GoTo Line_Error

        ' The test box color is reset first, so an error color from an earlier pass does not
        ' survive a successful one.
        TextBox_TestCondition.BackColor = System.Windows.Forms.Control.DefaultBackColor
        TextBox_TestCondition.ForeColor = System.Windows.Forms.Control.DefaultForeColor

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Liczymy naprężenia 

        Rpo_ = Flange_Type05_Rp20
        RpoTS_ = Flange_Type05_RpTS
        Rm_ = Flange_Type05_Rm
        TypMaterialuRury = Flange_Type05_Material_Type
        A_ = Flange_Type05_AElongation

        ' For material type 0, F_20 is the smaller of Rpo_/1.5 and Rm_/2.4, F_TS is RpoTS_/1.5 and
        ' F_Test is 0.95*Rpo_. Example: Rpo_ 235 and Rm_ 360 give F_20 = min(156.67, 150) = 150
        ' and F_Test 223.25.
        If TypMaterialuRury = 0 Then

            F_20_S_1 = Rpo_ / 1.5
            F_20_S_2 = Rm_ / 2.4
            F_20 = Math.Min(F_20_S_1, F_20_S_2)

            F_TS_1 = RpoTS_ / 1.5
            F_TS = F_TS_1

            F_Test = Rpo_ * 0.95

        End If

        ' Type 1 splits on A_ into three ranges: 35 and above, at least 30 but below 35, and below
        ' 30. A Material_Type other than 0 or 1 leaves F_20, F_TS and F_Test at their earlier
        ' values, which are 0 after Zeruj_Zmienne.
        If TypMaterialuRury = 1 Then

            If A_ >= 35 Then

                F_20 = Rpo_ / 1.5
                ' When Rm is positive, F_20 is the larger of Rp/1.5 and min(Rm/3, Rp/1.2). Example:
                ' Rp 220, Rm 520 gives max(146.67, min(173.33, 183.33)) = 173.33. F_Test is then
                ' min(209, 234) = 209.
                If Rm_ > 0 Then
                    F_20_S_1 = Rm_ / 3
                    F_20_S_2 = Rpo_ / 1.2
                    F_20 = Math.Max(F_20, Math.Min(F_20_S_1, F_20_S_2))
                End If

                ' In the upper range F_TS is RpoTS_/1.5 with no Rm_ limit.
                F_TS = ((RpoTS_ / 1.5))

                F_20_S_1 = Rpo_ * 0.95
                F_20_S_2 = Rm_ * 0.45
                F_Test = Math.Min(F_20_S_1, F_20_S_2)

            End If

            ' For 30 <= A_ < 35, F_20 and F_TS follow the type 0 formulas, but F_Test is capped by
            ' 0.45*Rm_. Example: Rpo_ 300 and Rm_ 480 give F_20 = min(200, 200) = 200 and F_Test =
            ' min(285, 216) = 216.
            If A_ < 35 And A_ >= 30 Then

                F_20_S_1 = Rm_ / 2.4
                F_20_S_2 = Rpo_ / 1.5
                F_20 = Math.Min(F_20_S_1, F_20_S_2)

                F_TS_2 = RpoTS_ / 1.5
                F_TS = F_TS_2

                F_20_S_1 = Rpo_ * 0.95
                F_20_S_2 = Rm_ * 0.45
                F_Test = Math.Min(F_20_S_1, F_20_S_2)

            End If

            ' Below 30 the formulas match material type 0, so F_Test has no Rm_ cap.
            If A_ < 30 Then

                F_20_S_1 = Rpo_ / 1.5
                F_20_S_2 = Rm_ / 2.4
                F_20 = Math.Min(F_20_S_1, F_20_S_2)

                F_TS_1 = RpoTS_ / 1.5
                F_TS = F_TS_1

                F_Test = Rpo_ * 0.95

            End If

        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Liczymy P_Test_W1
        F_20_E = 1.25 * CDbl(Master_Form.Active_Form.TextBox_Pressure.Text) * (F_20 / F_TS)
        ' P_Test_W1 is 1.25 times the main form's pressure, scaled by F_20/F_TS. Example: pressure
        ' 10, F_20 150 and F_TS 120 give 1.25 * 10 * 1.25 = 15.63. Assigning the formatted text to
        ' a Double keeps only the digits Print_Form.Accuracy_02 shows.
        P_Test_W1 = Trim(Format(F_20_E, Print_Form.Accuracy_02))
        ' Liczymy P_Test_W2
        F_Test_E = 1.43 * CDbl(Master_Form.Active_Form.TextBox_Pressure.Text)
        ' P_Test_W2 is 1.43 times the same pressure, so 10 gives 14.3.
        P_Test_W2 = Trim(Format(F_Test_E, Print_Form.Accuracy_02))
        ' Liczymy Ciśnienie próby
        P_Test_W1_1 = CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text)

        F_20_S_1 = Math.Max(F_20_E, F_Test_E)
        ' The hydro value is the largest of the three. Continuing the example with an entered 12:
        ' max(15.63, 14.3, 12) = 15.63.
        P_Test_Hydro = Math.Max(F_20_S_1, P_Test_W1_1)

        ' When the main form's test type is TestPressureType.Pneumaticky_Test and its pneumatic
        ' combo has index 1 selected, the computed maximum is dropped. The entered test pressure
        ' is used instead, passed through Accuracy_02.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then

            P_Test_Hydro = Trim(Format(P_Test_W1_1, Print_Form.Accuracy_02))

        End If

        ' Thickness_For_Test_Condition parses this text, so the test check always uses the
        ' pressure chosen here.
        TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))

        Exit Sub

' Reached on any runtime error above. It paints the test box with NO colors and writes the
' localized 'CorrectData' word, falling back to the English text when the lookup returns empty.
Line_Error:

        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore

        wynik = "Correct or complete data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_Language", "CorrectData")

        TextBox_TestCondition.Text = wynik

        ' Zeruj_Zmienne also sets Flange_05_Status and the other flags to False.
        ' Czytaj_Zmienne_Z_Listy therefore finds no complete set afterwards and reports the error
        ' in all three boxes.
        Zeruj_Zmienne()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Pobranie zmiennych do obliczeń
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Zmienne_Kolnierz_Typ_01(ByVal Row As Integer)

        ' Copies the Z = 0 row into the shared Flange_* fields: Dim_01 to Dim_08 for dimensions
        ' and Dim_15 to Dim_17 for the face. Each cell is converted on assignment, so an empty or
        ' non-numeric cell raises and leaves Flange_01_Status False. Fields assigned before the
        ' failing cell keep their new values.
        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane o kołnierzu

        Flange_Description = DataGridView_ItemList.Item("Item_Description", Row).Value
        Flange_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value

        Flange_D = DataGridView_ItemList.Item("Dim_01", Row).Value
        Flange_K = DataGridView_ItemList.Item("Dim_02", Row).Value
        Flange_L = DataGridView_ItemList.Item("Dim_03", Row).Value
        Flange_Bn = DataGridView_ItemList.Item("Dim_04", Row).Value : Flange_Bs = DataGridView_ItemList.Item("Dim_05", Row).Value


        Flange_A = DataGridView_ItemList.Item("Dim_06", Row).Value
        Flange_B1 = DataGridView_ItemList.Item("Dim_07", Row).Value
        Flange_C1 = DataGridView_ItemList.Item("Dim_08", Row).Value

        Flange_Face_Type = DataGridView_ItemList.Item("Dim_15", Row).Value
        ' Face type 0 forces d1 and f1 to 0 instead of reading Dim_16 and Dim_17, so those cells
        ' may be empty for that face type.
        If Flange_Face_Type <> 0 Then
            Flange_d1 = DataGridView_ItemList.Item("Dim_16", Row).Value
            Flange_f1 = DataGridView_ItemList.Item("Dim_17", Row).Value
        Else
            Flange_d1 = 0
            Flange_f1 = 0
        End If

        ' Flange_Z stores the name that Norma_Kolnierz.Get_Flange_Type_Name returns for the
        ' integer code in Z, not the code itself.
        Flange_Z = Norma_Kolnierz.Get_Flange_Type_Name(CInt(DataGridView_ItemList.Item("Z", Row).Value))

        ' The flag is set only after every cell has converted, so it marks a fully read row.
        Flange_01_Status = True

        Exit Sub
Line_Error:

        Flange_01_Status = False


    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Pobranie zmiennych do obliczeń
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Zmienne_Kolnierz_Typ_05(ByVal Row As Integer)

        ' Reads the Z = 1 row into the separate Flange_Type05_* fields, so it can sit beside a Z =
        ' 0 or Z = 2 flange without overwriting it. It also reads the material columns that
        ' Liczymy_Naprezenia_I_Cisnienie needs.
        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane o kołnierzu

        Flange_Type05_Description = DataGridView_ItemList.Item("Item_Description", Row).Value
        Flange_Type05_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value

        Flange_Type05_D = DataGridView_ItemList.Item("Dim_01", Row).Value
        Flange_Type05_K = DataGridView_ItemList.Item("Dim_02", Row).Value
        Flange_Type05_L = DataGridView_ItemList.Item("Dim_03", Row).Value
        Flange_Type05_Bn = DataGridView_ItemList.Item("Dim_04", Row).Value : Flange_Type05_Bs = DataGridView_ItemList.Item("Dim_05", Row).Value

        ' Dim_10 becomes C4, the reference value for every thickness check and for the utilization
        ' percentage.
        Flange_Type05_C4 = DataGridView_ItemList.Item("Dim_10", Row).Value

        Flange_Type05_Face_Type = DataGridView_ItemList.Item("Dim_15", Row).Value
        If Flange_Type05_Face_Type <> 0 Then
            Flange_Type05_d1 = DataGridView_ItemList.Item("Dim_16", Row).Value
            Flange_Type05_f1 = DataGridView_ItemList.Item("Dim_17", Row).Value
        Else
            Flange_Type05_d1 = 0
            Flange_Type05_f1 = 0
        End If

        Flange_Type05_Z = Norma_Kolnierz.Get_Flange_Type_Name(CInt(DataGridView_ItemList.Item("Z", Row).Value))

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane o materiale kołnierza

        Flange_Type05_Material_Standard = DataGridView_ItemList.Item("Material_Standard", Row).Value
        Flange_Type05_Material_Name = DataGridView_ItemList.Item("Material_Name", Row).Value

        ' On this row type RPPokojowa and RPObliczeniowa hold the two Rp values; gasket rows use
        ' the same columns for Gasket_m and Gasket_y.
        Flange_Type05_Rp20 = DataGridView_ItemList.Item("RPPokojowa", Row).Value
        Flange_Type05_RpTS = DataGridView_ItemList.Item("RPObliczeniowa", Row).Value
        Flange_Type05_Rm = DataGridView_ItemList.Item("Material_Rm", Row).Value
        Flange_Type05_Material_Type = DataGridView_ItemList.Item("Material_Type", Row).Value

        Flange_Type05_AElongation = DataGridView_ItemList.Item("AElongation", Row).Value

        Flange_05_Status = True

        Exit Sub
Line_Error:

        Flange_05_Status = False


    End Sub

    ''' <summary>
    ''' Same read as Zmienne_Kolnierz_Typ_01, into the same Flange_* fields, but for the Z = 2 row.
    ''' It reads Dim_09 and Dim_11 to Dim_14 (C2, H2, H3, N1, s) instead of Dim_07 and Dim_08. The
    ''' Flange_N1 and Flange_s read here are what Obliczenia_Kolnierz_Typ_11 turns into Flange_g1
    ''' and Flange_h.
    ''' </summary>
    Public Sub Zmienne_Kolnierz_Typ_11(ByVal Row As Integer)

        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane o kołnierzu

        Flange_Description = DataGridView_ItemList.Item("Item_Description", Row).Value
        Flange_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value

        Flange_D = DataGridView_ItemList.Item("Dim_01", Row).Value
        Flange_K = DataGridView_ItemList.Item("Dim_02", Row).Value
        Flange_L = DataGridView_ItemList.Item("Dim_03", Row).Value
        Flange_Bn = DataGridView_ItemList.Item("Dim_04", Row).Value : Flange_Bs = DataGridView_ItemList.Item("Dim_05", Row).Value
        Flange_A = DataGridView_ItemList.Item("Dim_06", Row).Value


        Flange_C2 = DataGridView_ItemList.Item("Dim_09", Row).Value

        Flange_H2 = DataGridView_ItemList.Item("Dim_11", Row).Value
        Flange_H3 = DataGridView_ItemList.Item("Dim_12", Row).Value
        Flange_N1 = DataGridView_ItemList.Item("Dim_13", Row).Value
        Flange_s = DataGridView_ItemList.Item("Dim_14", Row).Value

        Flange_Face_Type = DataGridView_ItemList.Item("Dim_15", Row).Value
        If Flange_Face_Type <> 0 Then
            Flange_d1 = DataGridView_ItemList.Item("Dim_16", Row).Value
            Flange_f1 = DataGridView_ItemList.Item("Dim_17", Row).Value
        Else
            Flange_d1 = 0
            Flange_f1 = 0
        End If

        Flange_Z = Norma_Kolnierz.Get_Flange_Type_Name(CInt(DataGridView_ItemList.Item("Z", Row).Value))

        Flange_11_Status = True

        Exit Sub
Line_Error:

        Flange_11_Status = False


    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Pobranie zmiennych do obliczeń
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Zmienne_Rura(ByVal Row As Integer)

        ' Dim_01 and Dim_02 go both to Pipe_Do and Pipe_en and to Flange_A and Flange_s. This
        ' replaces any values an earlier Z = 0 row put in Flange_A. Obliczenia_Rura works from
        ' Flange_A and Flange_s.
        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane o rurze

        Pipe_Description = DataGridView_ItemList.Item("Item_Description", Row).Value
        Pipe_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value

        Pipe_Do = DataGridView_ItemList.Item("Dim_01", Row).Value
        Pipe_en = DataGridView_ItemList.Item("Dim_02", Row).Value

        Flange_A = DataGridView_ItemList.Item("Dim_01", Row).Value
        Flange_s = DataGridView_ItemList.Item("Dim_02", Row).Value

        Pipe_Status = True

        Exit Sub
Line_Error:

        Pipe_Status = False

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Pobranie zmiennych do obliczeń
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Zmienne_Uszczelka(ByVal Row As Integer)

        ' Dim_01 is kept as text in Gasket_Type and Dim_02 to Dim_04 as numbers. The material's m
        ' and y come from the RPPokojowa and RPObliczeniowa columns.
        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane o uszczelce

        Gasket_Description = DataGridView_ItemList.Item("Item_Description", Row).Value
        Gasket_Standard = DataGridView_ItemList.Item("Item_Standard", Row).Value

        Gasket_Type = DataGridView_ItemList.Item("Dim_01", Row).Value
        Gasket_Uz = DataGridView_ItemList.Item("Dim_02", Row).Value
        Gasket_Uw = DataGridView_ItemList.Item("Dim_03", Row).Value
        Gasket_gu = DataGridView_ItemList.Item("Dim_04", Row).Value
        ''''''''''''''''''''''''''''''''''''''''''''''''
        ' Dane o materiale uszczelki

        Gasket_Material_Standard = DataGridView_ItemList.Item("Material_Standard", Row).Value
        Gasket_Material_Name = DataGridView_ItemList.Item("Material_Name", Row).Value

        Gasket_m = DataGridView_ItemList.Item("RPPokojowa", Row).Value
        Gasket_y = DataGridView_ItemList.Item("RPObliczeniowa", Row).Value

        Gasket_Status = True

        Exit Sub
Line_Error:

        Gasket_Status = False


    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Obliczenia 1 Typ 01
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Obliczenia_Kolnierz_Typ_01(ByVal Row As Integer)

        ' The Z = 0 flange derives nothing here. For that combination, Flange_Aw, Flange_g1 and
        ' Flange_h come from the pipe row through Obliczenia_Rura.
        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''
        ' brak obliczeń

        ''''''''''''''''''''''''''''''''''''''

        Exit Sub

Line_Error:

        Zeruj_Zmienne()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Obliczenia 1 Typ 05
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Obliczenia_Kolnierz_Typ_05(ByVal Row As Integer)

        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ' Dt is taken directly from the Z = 1 row's K dimension and enters all three checks as (Dt
        ' - Gasket_Dp). If Dt is below Gasket_Dp the square-root arguments go negative and
        ' Math.Sqrt returns NaN. The '> 0' tests in the checks then fail and send each check to
        ' its error branch.
        Dt = Flange_Type05_K

        ''''''''''''''''''''''''''''''''''''''

        Exit Sub

Line_Error:

        Zeruj_Zmienne()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Obliczenia 1 Typ 11
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Obliczenia_Kolnierz_Typ_11(ByVal Row As Integer)

        ' For the Z = 2 row: Flange_Aw = A - 2s, Flange_g1 = (N1 - Aw)/2 and Flange_h =
        ' 1.4*s/sqrt(2). Example: A 88.9, s 3.2 and N1 100 give Aw 82.5, g1 8.75 and h about 3.17.
        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Flange_Aw = Flange_A - 2 * Flange_s
        Flange_g1 = (Flange_N1 - Flange_Aw) / 2
        Flange_h = 1.4 * Flange_s / (2 ^ 0.5)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''

        Exit Sub

Line_Error:

        Zeruj_Zmienne()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Obliczenia uszczelka
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Obliczenia_Uszczelka(ByVal Row As Integer)

        ' Gasket_w is half the overlap between the smaller of Flange_d1 and Gasket_Uz and the
        ' larger of Flange_Aw and Gasket_Uw. Flange_d1 and Flange_Aw must already be set by flange
        ' and pipe rows earlier in the grid. A gasket row reached before them still sees 0 or
        ' older values.
        Dim MyLabel As New System.Windows.Forms.Label
        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Szerokość całkowita uszczelki

        Gasket_w = (Math.Min(Flange_d1, Gasket_Uz) - Math.Max(Flange_Aw, Gasket_Uw)) / 2.0
        ' Example: d1 120, Uz 115, Aw 80 and Uw 85 give w = (115 - 85)/2 = 15, bo = 7.5, b = 2.52
        ' * sqrt(7.5), about 6.90, and Dp = 85 + 7.5 = 92.5.
        Gasket_bo = Gasket_w / 2.0
        ' If the overlap is negative, Math.Sqrt returns NaN without raising, so nothing reaches
        ' Line_Error here. The NaN carries into the thickness checks, whose '> 0' tests then fail.
        Gasket_b = 2.52 * Math.Sqrt(Gasket_bo)
        Gasket_Dp = Gasket_Uw + Gasket_bo

        ' FA = pi * b * Dp * y. Continuing the example with y 20: pi * 6.90 * 92.5 * 20 is about
        ' 40,100.
        FA = Math.PI * Gasket_b * Gasket_Dp * Gasket_y

        Exit Sub

Line_Error:

        Zeruj_Zmienne()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Obliczenia dla Rura
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Obliczenia_Rura(ByVal Row As Integer)

        ' For a Z = 0 flange with a pipe, derives Flange_N1, Flange_g1 and Flange_h from the
        ' pipe's Flange_A and Flange_s, using the fixed factor C_ = 0.7.
        Dim MyLabel As New System.Windows.Forms.Label


        Dim C_ As Double = 0.7
        Dim Rury_Doa_1, Rury_Doa_C As Double
        Dim Rury_Doa_N As Double = 0
        Dim Rury_Doa_P1 As Double = 0

        Rury_Doa_C = 0


        On Error GoTo Line_Error

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        Flange_Aw = Flange_A - 2 * Flange_s

        Rury_Doa_1 = C_ * Flange_s

        ' Rury_Doa_C = 2 * 0.7 * s / sqrt(2), added on each side of A to get N1. Example: A 88.9
        ' and s 3.2 give Aw 82.5, Rury_Doa_1 2.24, Rury_Doa_C about 3.17, N1 about 95.24, g1 about
        ' 6.37 and h about 3.17.
        Rury_Doa_C = 2 * Rury_Doa_1 / ((2) ^ 0.5)
        Flange_N1 = Flange_A + 2 * Rury_Doa_C

        Flange_g1 = (Flange_N1 - Flange_Aw) / 2
        Flange_h = Rury_Doa_C

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Exit Sub

Line_Error:

        Zeruj_Zmienne()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Thickness for Assembly Conditions
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Thickness_For_Assembly_Conditions()

        ' Computes ea_Assembly = sqrt(3/pi * (Dt - Gasket_Dp) * FA / (Gasket_Dp * F_20)), then
        ' eaord_Assembly = ea + C0 + C2. The check passes only when eaord is positive and strictly
        ' below Flange_Type05_C4. Success paints the box OK_Color_Back and sets the percentage;
        ' every other outcome, including a parse error, ends in Line_Error.
        Dim MyLabel As New System.Windows.Forms.Label, wynik As String = ""

        Dim C0_ As Double, C2_ As Double, Procent_ As Double = 0

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        On Error GoTo Line_Error

        '================================================================================

        C0_ = CDbl(TextBox_C0.Text)
        ' C0 and C2 are parsed before the colors are reset, so invalid text goes straight to the
        ' error branch, which paints the NO colors.
        C2_ = CDbl(TextBox_C2.Text)

        '================================================================================

        TextBox_AssemblyCondition.BackColor = System.Windows.Forms.Control.DefaultBackColor
        TextBox_AssemblyCondition.ForeColor = System.Windows.Forms.Control.DefaultForeColor

        '================================================================================

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        'Procedura głównego naprężenia 

        ea_Assembly = Math.Sqrt(3 / Math.PI * (Dt - Gasket_Dp) * FA / (Gasket_Dp * F_20))
        ' Example: Dt 150, Dp 92.5, FA 40,100 and F_20 173.33 give 0.955 * 57.5 * 40,100 / (92.5 *
        ' 173.33), about 137.3, so ea is about 11.72. A zero F_20 or Gasket_Dp gives a non-finite
        ' result rather than an error, and that result fails the C4 comparison.
        TextBox_EminAssembly.Text = Format(ea_Assembly, Print_Form.Accuracy_02)

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
        eaord_Assembly = ea_Assembly + C0_ + C2_
        TextBox_EordAssembly.Text = Format(eaord_Assembly, Print_Form.Accuracy_02)

        ' Continuing with C0 1 and C2 0.5: eaord is 13.22, which passes with C4 20, and the label
        ' reads 66%. Both tests are strict, so eaord equal to C4 fails.
        If eaord_Assembly > 0 And Flange_Type05_C4 > eaord_Assembly Then

            TextBox_AssemblyCondition.BackColor = OK_Color_Back

            wynik = "Done"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "DONE") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "DONE")


            ' The status text is the fixed prefix 'C4 > eord - ' plus the localized 'DONE' word,
            ' or English when the lookup is empty.
            TextBox_AssemblyCondition.Text = "C4 > eord - " & wynik

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
            'Procedura procent 
            Procent_ = ((eaord_Assembly * (100)) / Flange_Type05_C4)
            ' Procent_Assembly keeps the unrounded percentage; the label shows it rounded through
            ' '###0' with a % sign.
            Procent_Assembly = Procent_
            Label_ProcAssembly.Text = Format(Procent_, "###0") & "%"
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 

            Exit Sub


        End If

' Reached both on a runtime error and when the pass condition is false, because only the success
' branch exits before this label.
Line_Error:
        TextBox_AssemblyCondition.BackColor = NO_Color_Back
        TextBox_AssemblyCondition.ForeColor = NO_Color_Fore

        wynik = "Correct or complete data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData")

        TextBox_AssemblyCondition.Text = wynik

        ' Zeruj_Zmienne clears Dt, Gasket_b, Gasket_Dp and the F values.
        ' Thickness_For_Design_Conditions and Thickness_For_Test_Condition run right after this
        ' check in Czytaj_Zmienne_Z_Listy, so a failure here makes them compute from zeros and
        ' fail as well.
        Zeruj_Zmienne()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Thickness for Design Conditions
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Thickness_For_Design_Conditions()

        ' Design check: TextBox_DesignPressure divided by 10, against F_TS. ep_Design carries an
        ' extra 0.31*Dp^2 term and e1_Design does not. ep plus allowances must stay below C4, and
        ' e1 plus allowances below C4 - Flange_Type05_f1.
        Dim MyLabel As New System.Windows.Forms.Label, wynik As String = ""

        Dim C0_ As Double, C2_ As Double
        Dim PS_ As Double, Procent_ As Double = 0

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        On Error GoTo Line_Error

        '================================================================================

        C0_ = CDbl(TextBox_C0.Text)
        C2_ = CDbl(TextBox_C2.Text)
        PS_ = CDbl(TextBox_DesignPressure.Text)

        '================================================================================

        TextBox_DesignCondition.BackColor = System.Windows.Forms.Control.DefaultBackColor
        TextBox_DesignCondition.ForeColor = System.Windows.Forms.Control.DefaultForeColor

        '================================================================================

        PS_ = PS_ / 10

        ' Example: pressure 16 gives PS_ 1.6. With Dp 100, b 5, m 2, Dt 150 and F_TS 140: 0.31 *
        ' 10,000 = 3,100 and 3 * (25 + 20) * 50 = 6,750, so ep = sqrt(9,850 * 1.6 / 140), about
        ' 10.61, and e1 = sqrt(6,750 * 1.6 / 140), about 8.78.
        ep_Design = Math.Sqrt((0.31 * (Gasket_Dp ^ 2) + 3 * (Gasket_Dp / 4 + 2 * Gasket_b * Gasket_m) * (Dt - Gasket_Dp)) * (PS_ / F_TS))
        TextBox_EpminDesign.Text = Format(ep_Design, Print_Form.Accuracy_02)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
        epord_Design = ep_Design + C0_ + C2_
        TextBox_EpordDesign.Text = Format(epord_Design, Print_Form.Accuracy_02)

        e1_Design = Math.Sqrt(3 * (Gasket_Dp / 4 + 2 * Gasket_b * Gasket_m) * (Dt - Gasket_Dp) * PS_ / F_TS)
        TextBox_E1minDesign.Text = Format(e1_Design, Print_Form.Accuracy_02)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        e1ord_Design = e1_Design + C0_ + C2_
        TextBox_E1ordDesign.Text = Format(e1ord_Design, Print_Form.Accuracy_02)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If ep_Design > 0 And Flange_Type05_C4 > epord_Design And e1_Design > 0 And Flange_Type05_C4 - Flange_Type05_f1 > e1ord_Design Then

            ' Continuing with C0 1, C2 0.5, C4 20 and f1 2: epord 12.11 < 20 and e1ord 10.28 < 18,
            ' so the box turns OK and the label shows 61%.
            TextBox_DesignCondition.BackColor = OK_Color_Back

            wynik = "Done"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "DONE") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "DONE")
            TextBox_DesignCondition.Text = "C4 > eord - " & wynik

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
            'Procedura procent 
            Procent_ = ((epord_Design * (100)) / Flange_Type05_C4)
            ' Only epord_Design enters the percentage; e1ord_Design is checked against C4 - f1 but
            ' not shown as a percentage.
            Procent_Design = Procent_
            Label_ProcDesign.Text = Format(Procent_, "###0") & "%"
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            Exit Sub

        End If

Line_Error:


        ' Same failure handling as the assembly check, including Zeruj_Zmienne, so a failing
        ' design check also zeroes what the test check reads next.
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore

        wynik = "Correct or complete data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData")

        TextBox_DesignCondition.Text = wynik

        Zeruj_Zmienne()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Thickness for Test Condition
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Thickness_For_Test_Condition()

        ' Same two formulas as the design check, but with F_Test in place of F_TS and with the
        ' pressure from TextBox_TestPressure, set by Liczymy_Naprezenia_I_Cisnienie, divided by
        ' 10.
        Dim MyLabel As New System.Windows.Forms.Label, wynik As String = ""

        Dim C0_ As Double, C2_ As Double
        Dim Test_Pressure_ As Double, Procent_ As Double = 0


        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        On Error GoTo Line_Error

        '================================================================================

        C0_ = CDbl(TextBox_C0.Text)
        C2_ = CDbl(TextBox_C2.Text)
        Test_Pressure_ = CDbl(TextBox_TestPressure.Text)

        '================================================================================

        TextBox_TestCondition.BackColor = System.Windows.Forms.Control.DefaultBackColor
        TextBox_TestCondition.ForeColor = System.Windows.Forms.Control.DefaultForeColor

        '================================================================================

        Test_Pressure_ = Test_Pressure_ / 10

        ' Example with the design geometry, test pressure 24 (2.4 after scaling) and F_Test 209:
        ' ep = sqrt(9,850 * 2.4 / 209), about 10.64, and e1 = sqrt(6,750 * 2.4 / 209), about 8.80.
        ep_Test = Math.Sqrt((0.31 * (Gasket_Dp ^ 2) + 3 * (Gasket_Dp / 4 + 2 * Gasket_b * Gasket_m) * (Dt - Gasket_Dp)) * (Test_Pressure_ / F_Test))
        TextBox_EpminTest.Text = Format(ep_Test, Print_Form.Accuracy_02)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
        epord_Test = ep_Test + C0_ + C2_
        TextBox_EpordTest.Text = Format(epord_Test, Print_Form.Accuracy_02)

        e1_Test = Math.Sqrt(3 * (Gasket_Dp / 4 + 2 * Gasket_b * Gasket_m) * (Dt - Gasket_Dp) * Test_Pressure_ / F_Test)
        TextBox_E1minTest.Text = Format(e1_Test, Print_Form.Accuracy_02)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        e1ord_Test = e1_Test + C0_ + C2_
        TextBox_E1ordTest.Text = Format(e1ord_Test, Print_Form.Accuracy_02)
        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If ep_Test > 0 And Flange_Type05_C4 > epord_Test And e1_Test > 0 And Flange_Type05_C4 - Flange_Type05_f1 > e1ord_Test Then

            TextBox_TestCondition.BackColor = OK_Color_Back

            wynik = "Done"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "DONE") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "DONE")
            TextBox_TestCondition.Text = "C4 > eord - " & wynik

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''' 
            'Procedura procent 
            Procent_ = ((epord_Test * (100)) / Flange_Type05_C4)
            ' As in the design check, the percentage uses epord_Test only.
            Procent_Test = Procent_
            Label_ProcTest.Text = Format(Procent_, "###0") & "%"
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

            Exit Sub

        End If

Line_Error:

        ' A failure here marks only the test box; the other two boxes keep what their own checks
        ' wrote.
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore

        wynik = "Correct or complete data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData")

        TextBox_TestCondition.Text = wynik

        Zeruj_Zmienne()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '        Pobranie zmiennych do obliczeń
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Czytaj_Zmienne_Z_Listy()

        ' Clears shared state, then walks the grid top to bottom, sending each row by its Z text
        ' to its read method and then its derive method. Derive methods read fields set by earlier
        ' rows, so grid order matters; Edit sorts rows by Dim_20. The stress step needs a readable
        ' Z = 1 row, and the three checks need a complete set. Otherwise all three boxes get the
        ' error text.
        Dim MyLabel As New System.Windows.Forms.Label
        Dim Row As Integer = 0
        Dim wynik As String = ""
        Dim Status_Liczenia As Boolean = False

        ' Clearing first drops status flags from the previous pass, so a deleted row no longer
        ' counts as present.
        Zeruj_Zmienne()

        For Row = 0 To DataGridView_ItemList.RowCount - 1

            ' Each If stands alone, so a Z text matching none of the five codes is skipped. A
            ' derive method runs even when its read method failed, working on whatever the shared
            ' fields hold at that point.
            If DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(0) Then Call Zmienne_Kolnierz_Typ_01(Row) : Call Obliczenia_Kolnierz_Typ_01(Row)
            If DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(1) Then Call Zmienne_Kolnierz_Typ_05(Row) : Call Obliczenia_Kolnierz_Typ_05(Row)
            If DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(2) Then Call Zmienne_Kolnierz_Typ_11(Row) : Call Obliczenia_Kolnierz_Typ_11(Row)
            ' Pipe and gasket rows are recognized by the Item_Type strings of Norma_Rura and
            ' Norma_Uszczelka, so those strings must differ from "0", "1" and "2".
            If DataGridView_ItemList.Item("Z", Row).Value.ToString = Norma_Rura.Item_Type Then Call Zmienne_Rura(Row) : Call Obliczenia_Rura(Row)
            If DataGridView_ItemList.Item("Z", Row).Value.ToString = Norma_Uszczelka.Item_Type Then Call Zmienne_Uszczelka(Row) : Call Obliczenia_Uszczelka(Row)

        Next


        ' Without a readable Z = 1 row there is no C4 and no material data, so the whole pass goes
        ' to the error branch.
        If Flange_05_Status Then Call Liczymy_Naprezenia_I_Cisnienie() Else GoTo Line_Error

        ' Two sets are accepted: a Z = 0 flange with pipe and gasket, or a Z = 2 flange with
        ' gasket, each together with the Z = 1 row. These match the conditions in Klawisze that
        ' disable Add.
        If (Flange_01_Status And Pipe_Status And Gasket_Status And Flange_05_Status) = True Then Status_Liczenia = True
        If (Flange_11_Status And Gasket_Status And Flange_05_Status) = True Then Status_Liczenia = True

        If Status_Liczenia Then

            '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
            ' Grubość kołnierza 

            Call Thickness_For_Assembly_Conditions()

            Call Thickness_For_Design_Conditions()

            Call Thickness_For_Test_Condition()


            ' eMAX is the largest ord value of the three conditions, and Utilization is eMAX as a
            ' percentage of C4. Example: 13.22, 12.11 and 12.14 with C4 20 give 66.1. Add writes
            ' it to the main grid rounded through '###0'.
            eMAX = Math.Max(Math.Max(eaord_Assembly, epord_Design), epord_Test)
            Utilization = (eMAX * (100)) / Flange_Type05_C4

        Else
            GoTo Line_Error

        End If

        Exit Sub

Line_Error:

        ' The error branch paints all three boxes and writes the same message into each, replacing
        ' any result a check already wrote.
        TextBox_AssemblyCondition.BackColor = NO_Color_Back
        TextBox_AssemblyCondition.ForeColor = NO_Color_Fore

        wynik = "Correct or complete data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData") <> "" Then wynik = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_05_Language", "CorrectData")

        TextBox_AssemblyCondition.Text = wynik


        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = wynik


        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = wynik


    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '       Procedura edycji kołnierza w zestawieniu
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Flange_Update()

        ' Finds the first row with Z 0, 1 or 2 and runs it through the flange dimension form. It
        ' calls Edit(Row), Add_Flange, Norma_Kolnierz.Add and Wymiary_Kolnierz.Add(Row) in that
        ' order. Exit For limits this to that first flange row.
        Dim Row As Integer = 0

        For Row = 0 To DataGridView_ItemList.Rows.Count - 1

            If (DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(0) Or DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(1) Or DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(2)) Then

                Wymiary_Kolnierz.Form_Sender = MeToForm_Sender
                Wymiary_Kolnierz.Edit(Row) : Wymiary_Kolnierz.Add_Flange()

                Call Norma_Kolnierz.Add()

                Wymiary_Kolnierz.Add(Row)


                Exit For

            End If

        Next

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '       Procedura edycji materiały w zestawieniu
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Material_Update()

        ' Unlike Flange_Update, this visits every flange row. It selects each in turn and runs
        ' Edit(Row), Add_Material, Norma_Material.Add and Add(Row), then recalculates the whole
        ' list once at the end.
        Dim Row As Integer = 0

        ' The flags cleared here are rebuilt by the final Czytaj_Zmienne_Z_Listy, which clears
        ' them again before its own scan.
        Call Zeruj_Zmienne()

        For Row = 0 To DataGridView_ItemList.Rows.Count - 1

            ' With MultiSelect off, each Selected = True moves the single selection, so the row
            ' being processed is the selected one during its calls.
            DataGridView_ItemList.Rows(Row).Selected = True

            If (DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(0) Or DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(1) Or DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(2)) Then

                Wymiary_Kolnierz.Form_Sender = MeToForm_Sender
                Wymiary_Kolnierz.Edit(Row) : Wymiary_Kolnierz.Add_Material()

                Call Norma_Material.Add()

                Wymiary_Kolnierz.Add(Row)

            End If
        Next

        Call Czytaj_Zmienne_Z_Listy()

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '       Duplicate checker
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Function DuplicateChecker(ByVal FormStatus As String) As Boolean

        ' Returns True when a visible row of the main DataGridView_PipeItems already has an
        ' Item_Name equal to TextBox_Item.Text. In 'Edit' mode the main grid's currently selected
        ' row is skipped. Hidden rows are ignored in both modes, and any other FormStatus value
        ' matches nothing and returns False.
        Dim Row As Integer = 0

        For Row = 0 To Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1

            If Master_Form.Active_Form.DataGridView_PipeItems.Rows(Row).Visible Then

                If FormStatus = "Add" Then

                    If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", Row).Value = TextBox_Item.Text Then

                        Return True

                    End If

                End If

                If FormStatus = "Edit" And Row <> Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected) Then

                    If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", Row).Value = TextBox_Item.Text Then

                        Return True

                    End If

                End If
            End If

        Next

        Return False

    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '       Procedura dodania kołnierza lub materiału
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub AddItemButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_AddItem.Click

        ' Opens the next dialog so the list is built in a fixed order. First comes a flange when
        ' no Z = 0 or Z = 2 row exists. For a Z = 0 flange a pipe follows, then a gasket, then the
        ' flange dialog again for the Z = 1 row. Once all parts exist nothing opens. The scan only
        ' sets flags to True, relying on the last Czytaj_Zmienne_Z_Listy to have reset them.
        Dim Row As Integer = 0
        Dim Row_01 As Integer = 0, Row_05 As Integer = 0, Row_Pipe As Integer = 0, Row_Gasket As Integer = 0
        Dim Form_Status As String = "Add"

        If DataGridView_ItemList.RowCount > 0 Then

            For Row = 0 To DataGridView_ItemList.RowCount - 1

                ' Flanges
                If DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(0) Then Flange_01_Status = True : Row_01 = Row
                If DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(1) Then Flange_05_Status = True : Row_05 = Row
                If DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(2) Then Flange_11_Status = True : Row_01 = Row
                ' Material
                If DataGridView_ItemList.Item("Z", Row).Value.ToString = Norma_Rura.Item_Type Then Pipe_Status = True : Row_Pipe = Row
                If DataGridView_ItemList.Item("Z", Row).Value.ToString = Norma_Uszczelka.Item_Type Then Gasket_Status = True : Row_Gasket = Row

            Next

        End If

        ' Booleans convert to numbers here, with True as -1, so the sum is 0 only when none of the
        ' four flags is set; PN and DN are then reset to 0.
        If (Flange_01_Status + Flange_11_Status + Flange_05_Status + Gasket_Status) = 0 Then Flange_PN = 0 : Flange_DN = 0

        ' Same arithmetic: with neither a Z = 0 nor a Z = 2 flange yet, the flange dimension
        ' dialog opens in Add mode.
        If (Flange_01_Status + Flange_11_Status) = 0 Then
            '''''''''''''''''''''''''''''''''''''''''''''''
            'Jeśli nie ma żadnego kołnierza

            With Wymiary_Kolnierz
                .Form_Sender = MeToForm_Sender
                .Form_Event = Form_Status
                Call Language_STD.Wymiary_Kolnierz_Language()
                .Start()
                .ShowDialog()
            End With

        Else

            ' Comparison binds tighter than And, so this reads as Flange_01_Status And
            ' (Pipe_Status = False). A pipe is requested only after a Z = 0 flange; a Z = 2 flange
            ' goes straight to the gasket step.
            If Flange_01_Status And Pipe_Status = False Then
                ''''''''''''''''''''''''''''''''''''''''''
                'Maszwymiary 01 ale nie mas rury

                With Norma_Rura
                    .Form_Sender = MeToForm_Sender
                    .Form_Event = Form_Status
                    Call Language_STD.Norma_Rura_Language()
                    .Start() : .Load_Pipe_NormName()
                    .ShowDialog()
                End With

            Else

                ' Reached with a flange present and, for a Z = 0 flange, a pipe too; the gasket
                ' dialog opens in Add mode.
                If Gasket_Status = False Then


                    '''''''''''''''''''''''''''''''''''''''''''''''''
                    'Maszwymiary 01 a nie mas uszczelki
                    With Wymiary_Uszczelka
                        .Form_Sender = MeToForm_Sender
                        .Form_Event = Form_Status
                        .Start()
                        Call Language_STD.Wymiary_Uszczelka_Language()
                        .ShowDialog()
                    End With

                Else

                    ' With a flange, the pipe where needed, and a gasket present but no Z = 1 row
                    ' yet, the flange dimension dialog opens again.
                    If Flange_05_Status = False Then

                        '''''''''''''''''''''''''''''''''''''''''''''''''
                        'Mas wymiary 01 i uszczelkę do dodania kołnierza 05

                        'Dodawanie kołnierza typu 05
                        With Wymiary_Kolnierz
                            .Form_Sender = MeToForm_Sender
                            .Form_Event = Form_Status
                            'Language
                            .Start() : Call Language_STD.Wymiary_Kolnierz_Language()
                            .ShowDialog()
                        End With

                    Else

                        '''''''''''''''''''''''''''''''''''''''''''''''''
                        ' mas wymiary 01 uszczelka  ! kołnierz 05 

                    End If
                End If
            End If
        End If

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '     Procedura edycji punktów listy
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    ' Reakcja na dwuklik

    Private Sub ListaDataGridView_DoubleClick(sender As System.Object, e As System.EventArgs) Handles DataGridView_ItemList.DoubleClick

        Dim Row As Integer
        Dim Form_Status As String = "Edit"

        ' Row is -1 when nothing is selected. Otherwise the editor matching the row's Z opens: the
        ' flange dimension form for 0, 1 and 2, the pipe form for the pipe type, and the gasket
        ' form for the gasket type. Rows of any other type do nothing.
        Row = DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        If Row < 0 Then Exit Sub

        If DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(0) Or DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(1) Or DataGridView_ItemList.Item("Z", Row).Value.ToString = CStr(2) Then
            With Wymiary_Kolnierz
                .Form_Sender = MeToForm_Sender
                .Edit(Row)
                .ShowDialog()
            End With

        Else

            If DataGridView_ItemList.Item("Z", Row).Value.ToString = Norma_Rura.Item_Type Then

                With Norma_Rura
                    .Form_Sender = MeToForm_Sender
                    .Form_Event = Form_Status
                    .Start()
                    Call Language_STD.Norma_Rura_Language()
                    .Load_Pipe_NormName()
                    .ShowDialog()
                End With

            Else

                If DataGridView_ItemList.Item("Z", Row).Value.ToString = Wymiary_Uszczelka.Item_Type Then

                    With Wymiary_Uszczelka
                        .Form_Sender = MeToForm_Sender
                        .Edit(Row)
                        .ShowDialog()
                    End With

                Else
                    ' nie wiadomo co
                End If
            End If
        End If

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '       Procedura usuwania kołnierza lub materiału
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub DelItemButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_DelItem.Click

        ' Removes the selected row and moves the selection to the row above, or to the new first
        ' row. It then recalculates everything and refreshes the buttons, since removing any part
        ' can break the complete set.
        Dim Row As Integer = 0

        If DataGridView_ItemList.RowCount > 0 Then

            Row = DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            ' Without a selected row, GetFirstRow returns -1 and nothing is removed.
            If Row < 0 Then Exit Sub
            DataGridView_ItemList.Rows.RemoveAt(Row)

        End If

        ' Row still holds the removed index here. Removing index 3 selects index 2, and removing
        ' index 0 selects the new row 0.
        If DataGridView_ItemList.RowCount > 0 Then

            If Row > 0 Then
                DataGridView_ItemList.Rows(Row - 1).Selected = True
            Else
                DataGridView_ItemList.Rows(0).Selected = True
            End If

        End If


        ' An empty list resets Flange_PN and Flange_DN, the same reset AddItemButton_Click does
        ' when no flange or gasket is present.
        If DataGridView_ItemList.Rows.Count = 0 Then Flange_PN = 0 : Flange_DN = 0

        Czytaj_Zmienne_Z_Listy()

        Call Klawisze()
    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '
    '     Procedura zmiany nazwy pozycji
    '
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub ItemTextBox_TextChanged(sender As System.Object, e As System.EventArgs) Handles TextBox_Item.TextChanged

        ' All rows in this list belong to one item, so each keystroke writes the name into every
        ' row's Item_Name, and Add later copies it to the main grid. With an empty list nothing is
        ' written and the buttons are left as they are.
        Dim Row As Integer = 0

        If DataGridView_ItemList.RowCount > 0 Then

            With DataGridView_ItemList
                For Row = 0 To .RowCount - 1
                    .Item("Item_Name", Row).Value = TextBox_Item.Text
                Next
            End With

            Klawisze()

        End If

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Edycja fromatki
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Edit(ByVal SelRow As Integer)

        ' Rebuilds the grid, applies language and Start, then copies every main-grid row whose
        ' Item_Type and Item_Name match row SelRow, cell by cell by column index. This relies on
        ' Tablica_Lista's column order matching the main grid. Rows are then sorted by Dim_20 and
        ' recalculated.
        Dim Row As Integer = 0, Kolumna As Integer = 0, Wiersz As Integer = 0
        Dim Item_Type_Sel As String, Item_Name_Sel As String

        ' Type and name are read from main row SelRow before the grid is rebuilt; the same index
        ' is kept in RowSelect.
        Item_Type_Sel = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", SelRow).Value
        Item_Name_Sel = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", SelRow).Value

        Form_Event = "Edit"

        Call Tablica_Lista()
        Call Language_STD.Obliczenia_Kolnierz_05_Language()

        RowSelect = SelRow
        Call Start()

        TextBox_Item.Text = Item_Name_Sel

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' szukanie
        With Master_Form.Active_Form
            For Row = 0 To .DataGridView_PipeItems.RowCount - 1


                If (.DataGridView_PipeItems.Item("Item_Type", Row).Value = Item_Type_Sel And .DataGridView_PipeItems.Item("Item_Name", Row).Value = Item_Name_Sel) Then

                    Call DataGridView_ItemList.Rows.Add()
                    Wiersz = DataGridView_ItemList.RowCount - 1

                    For Kolumna = 0 To DataGridView_ItemList.ColumnCount - 1
                        ' The index copy covers every local column, LP included, so the main grid
                        ' needs at least as many columns as this one.
                        DataGridView_ItemList.Item(Kolumna, Wiersz).Value = .DataGridView_PipeItems.Item(Kolumna, Row).Value
                    Next

                    'Values
                    DataGridView_ItemList.Item("Test_Pressure", Wiersz).Value = ""
                    ' Result columns are blanked in the local copy; Add writes fresh Test_Pressure
                    ' and Item_Utilization values to the main grid.
                    DataGridView_ItemList.Item("Item_Utilization", Wiersz).Value = ""
                    DataGridView_ItemList.Item("Item_Status", Wiersz).Value = ""

                End If

            Next
        End With

        ' Sorting by Dim_20 fixes the order Czytaj_Zmienne_Z_Listy processes rows in. Add's Edit
        ' path later pairs local and main rows by this Dim_20 value together with the name.
        ' Selecting Rows(0) below needs at least one matching row.
        DataGridView_ItemList.Sort(DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' ustawienie nagłowka

        DataGridView_ItemList.Rows(0).Selected = True
        Call Czytaj_Zmienne_Z_Listy()

        Call Klawisze()

    End Sub
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Dodani fromatki
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub Add(ByVal SelRow As Integer)

        ' Writes the local rows back to the main grid. In Edit it overwrites, for each local row,
        ' the main rows that share main row SelRow's original Item_Name and the same Dim_20. In
        ' Add it appends one main row per local row. Columns from index 1 up are copied, then
        ' Test_Pressure and Item_Utilization are set from this form's results.
        Dim Row As Integer = 0, Column As Integer = 0
        Dim Item_Type_Sel As String, Item_Name_Sel As String
        Dim RowUp As Integer = 0
        Dim Wiersz As Integer = 0

        Item_Type_Sel = "" : Item_Name_Sel = ""

        If Form_Event = "Edit" Then

            ' The name comes from the main grid rather than TextBox_Item, because main rows keep
            ' the old name until the copy below renames them.
            Item_Name_Sel = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", SelRow).Value

            For Row = 0 To DataGridView_ItemList.RowCount - 1

                ' Item_Type_Sel holds this row's Dim_20 value here, used as the per-row key.
                Item_Type_Sel = DataGridView_ItemList.Item("Dim_20", Row).Value

                With Master_Form.Active_Form
                    For RowUp = 0 To .DataGridView_PipeItems.RowCount - 1

                        If (.DataGridView_PipeItems.Item("Item_Name", RowUp).Value = Item_Name_Sel) Then

                            If .DataGridView_PipeItems.Item("Dim_20", RowUp).Value = Item_Type_Sel Then

                                For Column = 1 To DataGridView_ItemList.ColumnCount - 1
                                    .DataGridView_PipeItems.Item(Column, RowUp).Value = DataGridView_ItemList.Item(Column, Row).Value
                                Next

                                ' Test_Pressure receives Max(P_Test_W1, P_Test_W2), which can
                                ' differ from TextBox_TestPressure when the entered pressure or
                                ' the pneumatic case decided that box. Example: 15.63 and 14.3
                                ' give 15.63, and a Utilization of 66.1 is written as 66%.
                                .DataGridView_PipeItems.Item("Test_Pressure", RowUp).Value = Math.Max(P_Test_W1, P_Test_W2)
                                .DataGridView_PipeItems.Item("Item_Utilization", RowUp).Value = Format(Utilization, "###0").Trim + "%"

                            End If

                        End If
                    Next
                End With

            Next

        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If Form_Event = "Add" Then

            For Row = 0 To DataGridView_ItemList.RowCount - 1

                With Master_Form.Active_Form

                    Call Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
                    RowUp = Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1

                    ' Wiersz records the first appended main row; in the Edit path it stays 0.
                    If Row = 0 Then Wiersz = RowUp

                    For Column = 1 To DataGridView_ItemList.ColumnCount - 1

                        .DataGridView_PipeItems.Item(Column, RowUp).Value = DataGridView_ItemList.Item(Column, Row).Value

                    Next

                    'Values
                    .DataGridView_PipeItems.Item("Test_Pressure", RowUp).Value = Math.Max(P_Test_W1, P_Test_W2)
                    .DataGridView_PipeItems.Item("Item_Utilization", RowUp).Value = Format(Utilization, "###0").Trim + "%"

                End With

            Next

        End If

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ' Ustawienie kursora
        If Me.Visible Then
            ' Selection on the main grid is moved only while this form is visible, and Flange_Hide
            ' on the main form runs right after it.
            Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection()
            Master_Form.Active_Form.DataGridView_PipeItems.Rows(Wiersz).Selected = True
            Call Master_Form.Active_Form.Flange_Hide()
        End If


    End Sub


    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedura OK Button
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub OKButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_OK.Click

        ' Validates the name and writes the item back. It then sorts the main grid by Item_Name,
        ' selects and scrolls to the first visible row with the new name, renumbers, recomputes
        ' DN, marks the main form changed and refreshes its buttons. Finally it closes through
        ' Button_NO. A duplicate name shows the message and stops before anything is written.
        Dim Wiersz As Integer = 0, Wiersz_N As String = ""
        Dim MsgBox_S As String = ""

        MsgBox_S = "Item exist. Change data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_OKButton_Click", "MsgBox") <> "" Then MsgBox_S = Language_STD.LanguageMain_Get_Word("Obliczenia_Kolnierz_OKButton_Click", "MsgBox")

        '''''''''''''''''''''''''''''''''''''''''''''''

        If Form_Event = "Add" Then

            ' sprawdzić czy nazwa nie istnieje juz
            If DuplicateChecker("Add") Then

                MsgBox(MsgBox_S, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information")
                Exit Sub

            End If

        End If

        If Form_Event = "Edit" Then

            ' sprawdzić czy edytowany po edycji juz istnieje tak jak inny
            If DuplicateChecker("Edit") Then

                MsgBox(MsgBox_S, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "Information")
                Exit Sub

            End If

            ' In Edit the target row is re-read from the main grid's current selection, so Add
            ' works from whatever row is selected there now.
            RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)

        End If


        Call Add(RowSelect)

        With Master_Form.Active_Form.DataGridView_PipeItems

            Wiersz_N = TextBox_Item.Text

            ' Sorting changes row indexes, so the item's row is found again by name afterwards.
            .Sort(.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)

            For Wiersz = 0 To .RowCount - 1
                If .Rows(Wiersz).Visible Then
                    If .Item("Item_Name", Wiersz).Value = Wiersz_N Then .Rows(Wiersz).Selected = True : Exit For
                End If
            Next

            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)

        End With

        With Master_Form.Active_Form
            Call .Numbering_Lista()
            Call .DNCalculation()
            .Change_Status = True
            .Klawisze()
        End With

        ' Closing through Button_NO runs the same handler that Escape triggers.
        Button_NO.PerformClick()


    End Sub
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ' Procedura NO Button
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub NOButton_Click(sender As System.Object, e As System.EventArgs) Handles Button_NO.Click
        ' Button_OK and the Escape key both end here.
        Close()
    End Sub

End Class
