' Sets percentage inspection scopes (VT, MT, RT) for circumferential, branch, socket, seal and
' longitudinal welds from the material group, the PED category text, the main diameter, the
' maximum thickness and the maximum Z factor, and stores them in class fields that this code only
' writes. It also fills the test-pressure, pneumatic and module combo boxes from the first column
' of two-dimensional arrays, restoring a stored or current selection. Start resets captions,
' images and input length limits. Load_StartUp_Data fills default values, then runs the language,
' list-building and grid-layout routines in a fixed order.
Partial Public Class Lista_00
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The three material-group blocks are independent, and any group or category not listed leaves
    ''' the weld fields holding whatever values they had before. Or evaluates every operand, so
    ''' Get_MaterialGroup is called once for each listed group.
    ''' </summary>
    Public Sub Calculation_OfWeldsScope()
        If Get_MaterialGroup() = "1.1" Or Get_MaterialGroup() = "1.2" Or Get_MaterialGroup() = "8.1" Then
            ' The category is matched as exact text, so "IV" or any other text assigns nothing in
            ' this group. In this group the socket and seal welds have no RT field.
            If TextBox_PEDCat.Text = "I" Or TextBox_PEDCat.Text = "II" Then
                CircumferentialWelds_VT = 100
                CircumferentialWelds_MT = 0
                CircumferentialWelds_RT = 5

                BranchWelds_VT = 100
                BranchWelds_MT = 0
                BranchWelds_RT = 0

                SocketWelds_VT = 100
                SocketWelds_MT = 0

                SealWelds_VT = 100
                SealWelds_MT = 0
            End If

            If TextBox_PEDCat.Text = "III" Then
                CircumferentialWelds_VT = 100
                CircumferentialWelds_MT = 0
                CircumferentialWelds_RT = 10

                BranchWelds_VT = 100
                BranchWelds_MT = 10

                ' The diameter text is converted to a number for the comparison, so non-numeric
                ' text raises an exception here. Both limits are strict and And evaluates both
                ' sides: diameter 150 with thickness 20 gives RT 10, while diameter 100 with
                ' thickness 20 gives 0.
                If TextBox_MainDimeter.Text > 100 And Get_MaxThickness() > 15 Then
                    BranchWelds_RT = 10
                Else
                    BranchWelds_RT = 0
                End If

                SocketWelds_VT = 100
                SocketWelds_MT = 10

                SealWelds_VT = 100
                SealWelds_MT = 10
            End If
        End If

        If Get_MaterialGroup() = "1.3" Or Get_MaterialGroup() = "1.4" Or Get_MaterialGroup() = "2.1" Or Get_MaterialGroup() = "2.2" Or Get_MaterialGroup() = "4.1" Or Get_MaterialGroup() = "4.2" Or Get_MaterialGroup() = "8.2" Or Get_MaterialGroup() = "8.3" Or Get_MaterialGroup() = "9.1" Or Get_MaterialGroup() = "9.2" Or Get_MaterialGroup() = "9.3" Or Get_MaterialGroup() = "10.1" Or Get_MaterialGroup() = "10.2" Then
            If TextBox_PEDCat.Text = "I" Or TextBox_PEDCat.Text = "II" Then
                CircumferentialWelds_VT = 100

                ' The thickness limit includes 30: thickness 30 gives MT 5, and 30.5 gives 10.
                If Get_MaxThickness() <= 30 Then
                    CircumferentialWelds_MT = 5
                Else
                    CircumferentialWelds_MT = 10
                End If

                CircumferentialWelds_RT = 10

                BranchWelds_VT = 100
                BranchWelds_MT = 10
                BranchWelds_RT = 0

                SocketWelds_VT = 100
                SocketWelds_MT = 10

                SealWelds_VT = 100
                SealWelds_MT = 5
            End If

            If TextBox_PEDCat.Text = "III" Then
                CircumferentialWelds_VT = 100

                If Get_MaxThickness() <= 30 Then
                    CircumferentialWelds_MT = 5
                Else
                    CircumferentialWelds_MT = 10
                End If

                CircumferentialWelds_RT = 25

                BranchWelds_VT = 100
                BranchWelds_MT = 10

                ' Same rule as in the first group: RT 10 only when the diameter exceeds 100 and
                ' the thickness exceeds 15.
                If TextBox_MainDimeter.Text > 100 And Get_MaxThickness() > 15 Then
                    BranchWelds_RT = 10
                Else
                    BranchWelds_RT = 0
                End If

                SocketWelds_VT = 100
                SocketWelds_MT = 25

                SealWelds_VT = 100
                SealWelds_MT = 25
            End If
        End If

        If Get_MaterialGroup() = "3.1" Or Get_MaterialGroup() = "3.2" Or Get_MaterialGroup() = "3.3" Or Get_MaterialGroup() = "5.1" Or Get_MaterialGroup() = "5.2" Or Get_MaterialGroup() = "5.3" Or Get_MaterialGroup() = "5.4" Or Get_MaterialGroup() = "6.1" Or Get_MaterialGroup() = "6.2" Or Get_MaterialGroup() = "6.3" Or Get_MaterialGroup() = "6.4" Or Get_MaterialGroup() = "7.1" Or Get_MaterialGroup() = "7.2" Or Get_MaterialGroup() = "11" Then
            If TextBox_PEDCat.Text = "I" Then
                CircumferentialWelds_VT = 100

                If Get_MaxThickness() <= 30 Then
                    CircumferentialWelds_MT = 10
                Else
                    CircumferentialWelds_MT = 25
                End If

                CircumferentialWelds_RT = 25

                BranchWelds_VT = 100
                BranchWelds_MT = 25

                If TextBox_MainDimeter.Text > 100 And Get_MaxThickness() > 15 Then
                    BranchWelds_RT = 25
                Else
                    BranchWelds_RT = 0
                End If

                SocketWelds_VT = 100
                SocketWelds_MT = 25

                SealWelds_VT = 100
                SealWelds_MT = 10
            End If

            If TextBox_PEDCat.Text = "II" Then
                CircumferentialWelds_VT = 100

                ' Unlike category I, category II uses a fixed MT of 25 whatever the thickness.
                CircumferentialWelds_MT = 25

                CircumferentialWelds_RT = 25

                BranchWelds_VT = 100
                BranchWelds_MT = 25

                If TextBox_MainDimeter.Text > 100 And Get_MaxThickness() > 15 Then
                    BranchWelds_RT = 25
                Else
                    BranchWelds_RT = 0
                End If

                SocketWelds_VT = 100
                SocketWelds_MT = 25

                SealWelds_VT = 100
                SealWelds_MT = 10
            End If

            ' Category III sets every scope to 100%, but branch RT still falls to 0 unless both
            ' the diameter and the thickness are above their limits.
            If TextBox_PEDCat.Text = "III" Then
                CircumferentialWelds_VT = 100

                CircumferentialWelds_MT = 100

                CircumferentialWelds_RT = 100

                BranchWelds_VT = 100
                BranchWelds_MT = 100

                If TextBox_MainDimeter.Text > 100 And Get_MaxThickness() > 15 Then
                    BranchWelds_RT = 100
                Else
                    BranchWelds_RT = 0
                End If

                SocketWelds_VT = 100
                SocketWelds_MT = 100

                SealWelds_VT = 100
                SealWelds_MT = 100
            End If
        End If

        ' The Z factor is tested by exact equality against 0.7, 0.85 and 1.0. Any other result,
        ' such as 0.8, leaves the longitudinal weld fields unchanged.
        If Get_MaxZFactor() = 0.7 Then
            LongitudalWelds_VT = 100
            LongitudalWelds_MT = 0
            LongitudalWelds_RT = 0
        End If

        If Get_MaxZFactor() = 0.85 Then
            LongitudalWelds_VT = 100
            LongitudalWelds_MT = 10
            LongitudalWelds_RT = 10
        End If

        If Get_MaxZFactor() = 1.0 Then
            LongitudalWelds_VT = 100
            LongitudalWelds_MT = 100
            LongitudalWelds_RT = 100
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the list from column 0 of each row of TestPressureType. The selection comes from
    ''' TestPressureTypeCB_Status, or during a language change from the current combo selection, so
    ''' a reload for a new language keeps what the user picked.
    ''' </summary>
    Public Sub Load_TestPressureType()
        Dim Sub_Counter As Integer = 0
        Dim SelectedIndex As Integer = TestPressureTypeCB_Status

        ' The current index must be read before Items.Clear, because clearing the items resets the
        ' selection to -1.
        If Master_Form.LanguageChange_Status = True Then
            SelectedIndex = ComboBox_TestPressureType.SelectedIndex
        End If

        With ComboBox_TestPressureType
            .Items.Clear()

            ' UBound without a dimension argument gives the upper bound of the first dimension, so
            ' one item is added per row.
            For Sub_Counter = 0 To UBound(TestPressureType)
                .Items.Add(TestPressureType(Sub_Counter, 0))
            Next

            ' An index outside -1 to Items.Count-1 raises ArgumentOutOfRangeException, so the
            ' stored or current index must fit the rebuilt list.
            .SelectedIndex = SelectedIndex
        End With
    End Sub

    ''' <summary>
    ''' Same pattern as Load_TestPressureType, here using PneumaticPressureType and
    ''' PneumaticTypeCB_Status.
    ''' </summary>
    Public Sub Load_PneumaticType()
        Dim Sub_Counter As Integer = 0
        Dim SelectedIndex As Integer = PneumaticTypeCB_Status

        If Master_Form.LanguageChange_Status = True Then
            SelectedIndex = ComboBox_PneumaticType.SelectedIndex
        End If

        With ComboBox_PneumaticType
            .Items.Clear()

            For Sub_Counter = 0 To UBound(PneumaticPressureType)
                .Items.Add(PneumaticPressureType(Sub_Counter, 0))
            Next

            .SelectedIndex = SelectedIndex
        End With
    End Sub

    ''' <summary>
    ''' The PED category text is compared with rows 1 to 4 of column 0 of PED_Category to choose
    ''' which module array fills the combo. If no row matches, the items from the previous call stay
    ''' in place.
    ''' </summary>
    Public Sub Load_ModuleType()
        Dim Sub_Counter As Integer = 0

        If TextBox_PEDCat.Text = PED_Category(1, 0) Then
            With ComboBox_ModuleType
                .Items.Clear()

                For Sub_Counter = 0 To UBound(PED_Category_I_Modules)
                    .Items.Add(PED_Category_I_Modules(Sub_Counter, 0))
                Next
            End With
        End If

        If TextBox_PEDCat.Text = PED_Category(2, 0) Then
            With ComboBox_ModuleType
                .Items.Clear()

                For Sub_Counter = 0 To UBound(PED_Category_II_Modules)
                    .Items.Add(PED_Category_II_Modules(Sub_Counter, 0))
                Next
            End With
        End If

        If TextBox_PEDCat.Text = PED_Category(3, 0) Then
            With ComboBox_ModuleType
                .Items.Clear()

                For Sub_Counter = 0 To UBound(PED_Category_III_Modules)
                    .Items.Add(PED_Category_III_Modules(Sub_Counter, 0))
                Next
            End With
        End If

        If TextBox_PEDCat.Text = PED_Category(4, 0) Then
            With ComboBox_ModuleType
                .Items.Clear()

                For Sub_Counter = 0 To UBound(PED_Category_IV_Modules)
                    .Items.Add(PED_Category_IV_Modules(Sub_Counter, 0))
                Next
            End With
        End If

        With ComboBox_ModuleType
            ' The selection is set only when the list has items, and ModuleTypeCB_Status must then
            ' be a valid index into the list that was just filled.
            If .Items.Count > 0 Then
                .SelectedIndex = ModuleTypeCB_Status
            End If
        End With
    End Sub

    ''' <summary>
    ''' Clears group captions and texts, and sets input limits of 10, 25, 45 or 150 characters per
    ''' field. MaxLength limits only what the user types, not text assigned in code. Captions are
    ''' blanked on buttons that get an image, so only the image shows.
    ''' </summary>
    Public Sub Start()
        Dim Input_Sender As String = ""

        Dim Name_Limit As Integer = 10
        Dim Short_Name_Limit As Integer = 25
        Dim Long_Name_Limit As Integer = 45
        Dim Adress_Limit As Integer = 150

        GroupBox_Investor.Text = ""

        TextBox_InvestorName.Text = ""
        TextBox_InvestorName.MaxLength = Long_Name_Limit
        RichTextBox_InvestorAdress.Text = ""
        RichTextBox_InvestorAdress.MaxLength = Adress_Limit

        TextBox_ProjectName.Text = ""
        TextBox_ProjectName.MaxLength = Long_Name_Limit
        GroupBox_Project.Text = ""

        RichTextBox_ProjectAdress.Text = ""
        RichTextBox_ProjectAdress.MaxLength = Adress_Limit
        TextBox_ProjectNo.Text = ""
        TextBox_ProjectNo.MaxLength = Long_Name_Limit
        TextBox_DocumentNo.Text = ""
        TextBox_DocumentNo.MaxLength = Long_Name_Limit

        ' The revision starts at "0", and Load_StartUp_Data sets it to "0" again.
        TextBox_Revision.Text = "0"
        TextBox_Revision.MaxLength = Name_Limit

        TextBox_RevDescription.Text = ""
        TextBox_RevDescription.MaxLength = Long_Name_Limit
        GroupBox_Create.Text = ""

        TextBox_Create.Text = ""
        TextBox_Create.MaxLength = Short_Name_Limit

        TextBox_Checked.Text = ""
        TextBox_Checked.MaxLength = Short_Name_Limit

        Button_LogoDelete.Image = My.Resources.Image_Remove_48x48
        Button_LogoDelete.Text = ""

        ' The English text is the fallback, used whenever the language lookup returns no text for
        ' this key. The same pattern is used in Load_StartUp_Data.
        Input_Sender = "Pipeline"
        If LanguageMain_Get_Word("Lista_00_Language", "PipeNameTextBox.Text") <> "" Then
            Input_Sender = LanguageMain_Get_Word("Lista_00_Language", "PipeNameTextBox.Text")
        End If

        TextBox_PipeName.Text = Input_Sender

        TextBox_FluidName.MaxLength = Short_Name_Limit
        TextBox_FluidDensity.MaxLength = Name_Limit
        Button_Fluid.Image = My.Resources.Base_48x48
        Button_Fluid.Text = ""
        ' Whether the fluid button can be clicked follows Fluid_Event at the time Start runs.
        Button_Fluid.Enabled = Fluid_Event

        TextBox_Insulation.MaxLength = Name_Limit

        ' These radio buttons start checked, so their groups begin with a choice already made.
        RadioButton_Gas.Checked = True
        RadioButton_Group01.Checked = True

        TextBox_PipeName.MaxLength = Short_Name_Limit
        TextBox_TAGNumber.MaxLength = Short_Name_Limit

        TextBox_Pressure.MaxLength = Name_Limit
        TextBox_Temperature.MaxLength = Name_Limit

        Button_TSHelp.Text = ""
        Button_TSHelp.Image = My.Resources.Help_32x32

        TextBox_C0.MaxLength = Name_Limit
        TextBox_C2.MaxLength = Name_Limit

        GroupBox_PipeItemsList.Text = ""
        GroupBox_RemarksList.Text = ""
        GroupBox_Buttons.Text = ""

        Button_Next.Image = My.Resources.Next_48x48
        Button_Next.Text = ""
        Button_Back.Image = My.Resources.Back_48x48
        Button_Back.Text = ""
        Button_Add.Image = My.Resources.Add_48x48
        Button_Add.Text = ""
        Button_Edit.Image = My.Resources.Edit_48x48
        Button_Edit.Text = ""
        Button_Delete.Image = My.Resources.Delete_48x48
        Button_Delete.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the input fields with texts and defaults before the language and list routines run.
    ''' The order matters: the grids are sized only after Tablica_Lista and Remarks_Lista and their
    ''' language calls have run.
    ''' </summary>
    Public Sub Load_StartUp_Data()
        Dim Input_Sender As String = ""
        Dim Sub_Counter As Integer = 0

        '"Revision"
        TextBox_Revision.Text = "0"

        '"Revision Description:"
        Input_Sender = "First issue"
        If LanguageMain_Get_Word("Lista_00_Language", "RevDescriptionTextBox.Text") <> "" Then
            Input_Sender = LanguageMain_Get_Word("Lista_00_Language", "RevDescriptionTextBox.Text")
        End If
        TextBox_RevDescription.Text = Input_Sender

        '"TAG Number"
        TextBox_TAGNumber.Text = ""

        '"Fluid Type & Name:"
        Input_Sender = "Fluid"
        If LanguageMain_Get_Word("Lista_00_Language", "Me.FluidNameTextBox.Text") <> "" Then
            Input_Sender = LanguageMain_Get_Word("Lista_00_Language", "Me.FluidNameTextBox.Text")
        End If
        TextBox_FluidName.Text = Input_Sender

        '"Fluid Density"
        TextBox_FluidDensity.Text = FluidDensity_Default

        '"Design Operating Pressure"
        TextBox_Pressure.Text = DesignPressure_Default

        '"Design Operating Temperature"
        TextBox_Temperature.Text = DesignTemperatur_Default

        '"C0 Factor"
        TextBox_C0.Text = C0Factor_Default

        '"C2 Factor"
        TextBox_C2.Text = C2Factor_Default

        '"Insulation"
        TextBox_Insulation.Text = Insulation_Default

        '"Label Module Type"
        Label_ModuleType.Visible = False
        ' The module label and combo start hidden. Load_ModuleType fills the combo but does not
        ' change its visibility.
        ComboBox_ModuleType.Visible = False

        ' The language pass runs before the combo is loaded, and Load_TestPressureType reads the
        ' language-change flag to decide which selection to restore.
        Call Lista_00_Language(Me)

        Call Load_TestPressureType()
        Call DNCalculation()

        Call Tablica_Lista()
        Call TablicaLista_Language(Me)

        ' Column layout is skipped when Form_Event equals ReadFile_01.MeToForm_Sender.
        If Form_Event <> ReadFile_01.MeToForm_Sender Then
            With DataGridView_PipeItems
                .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
                .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders

                ' Every column is first set to fit its content. Item_Name is then switched to Fill
                ' so it takes the remaining width. The later column-0 and AllCells lines repeat
                ' the loop's setting.
                For Sub_Counter = 0 To .ColumnCount - 1
                    .Columns(Sub_Counter).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                Next

                .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Item_Name").AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
                .Columns("Item_Standard").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Material_Standard").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Material_Name").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells

                .Columns("Item_Utilization").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns("Item_Status").AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            End With
        End If

        Call Remarks_Lista()
        Call RemarksLista_Language(Me)

        ' Same Form_Event check as above: the first remarks column fits its content and the second
        ' fills the rest of the width.
        If Form_Event <> ReadFile_01.MeToForm_Sender Then
            With DataGridView_Remarks
                .Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
                .Columns(1).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End With
        End If
    End Sub
End Class
