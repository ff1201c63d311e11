''' <summary>
''' Edits one REDUCER row of the active main form's DataGridView_PipeItems. Edit loads a row into
''' the fields after calling Start, which fills the combo boxes and resets the fields. Changes to
''' the numeric fields and to the Z and material-type combos run FormCalculationUpdate. That method
''' validates the input and then calls Liczymy_Naprezenia_I_Cisnienie, Grubosc_Dla_Par_Obl and
''' Grubosc_Dla_Par_Proby in that order, because the last two read the stresses and pressure the
''' first one sets. Each thickness check paints its condition box with the OK or NO colours, and
''' Klawisze enables OK only when both are OK and the text fields are filled. Button_OK_Click
''' rejects duplicate descriptions, writes the row through Add, re-sorts and reselects it, and
''' closes the form.
''' </summary>
Public Class Obliczenia_Redukcja_01
    ''' <summary>
    ''' Holds "Add" or "Edit". Add, DuplicateChecker and Button_OK_Click branch on these exact
    ''' strings, and Add appends a new grid row only for "Add".
    ''' </summary>
    Public Form_Event As String = "" 'Edit or Add mode
    ''' <summary>
    ''' Passed as Form_Sender to the standard, material and Z-help dialogs opened from this form.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_Redukcja_01"
    ''' <summary>
    ''' Written into the Item_Type column of each row this form saves.
    ''' </summary>
    Public Item_Type As String = "REDUCER"
    Public Item_Calculation_Std As String = "EN 13480-3"
    ''' <summary>
    ''' Read from column Dim_07 in Edit and written back to the same column in Add; nothing in this
    ''' form changes it in between.
    ''' </summary>
    Public Reducer_Type_Set As Integer = 0
    ''' <summary>
    ''' Maximum length that Start applies to the item standard, material standard and material name
    ''' boxes.
    ''' </summary>
    Const MaxText As Integer = 20
    ''' <summary>
    ''' Grid row being edited. Edit sets it from its argument, and Button_OK_Click refreshes it from
    ''' the current grid selection before passing it to Add.
    ''' </summary>
    Private RowSelect As Integer = 0
    ''' <summary>
    ''' Stresses set by Liczymy_Naprezenia_I_Cisnienie. F_20 and F_TS form the ratio in the first
    ''' test pressure candidate, F_TS drives the design thickness and F_Test drives the test
    ''' thickness.
    ''' </summary>
    Public F_20 As Double = 0
    Public F_TS As Double = 0
    Public F_Test As Double = 0
    ''' <summary>
    ''' The two rounded pressure candidates from Liczymy_Naprezenia_I_Cisnienie; Add stores the
    ''' larger one in Test_Pressure. P_Test_Hydro, shown in TextBox_TestPressure, is the pressure
    ''' Grubosc_Dla_Par_Proby uses.
    ''' </summary>
    Public P_Test_W1 As Double = 0
    Public P_Test_W2 As Double = 0
    Public P_Test_Hydro As Double = 0
    Public P_Test_Pneum As Double = 0
    ''' <summary>
    ''' Design results: the required thickness at each end, their maximum, that maximum plus
    ''' C0+C1+C2, and the percentage of the thinner nominal wall it takes. Add turns the larger of
    ''' Procent_obl and Procent_test into Item_Utilization.
    ''' </summary>
    Public e1min_TS As Double = 0
    Public e2min_TS As Double = 0
    Public emin_obl As Double = 0
    Public eord_obl As Double = 0
    Public Procent_obl As Double = 0
    ''' <summary>
    ''' The same five values at test pressure, set by Grubosc_Dla_Par_Proby.
    ''' </summary>
    Public e1min_test As Double = 0
    Public e2min_test As Double = 0
    Public emin_test As Double = 0
    Public eord_test As Double = 0
    Public Procent_test As Double = 0
    ''' <summary>
    ''' Set only when the design condition holds: the smaller of the two end values computed in
    ''' Grubosc_Dla_Par_Obl, times 10. FormCalculationUpdate resets it to 0 before each run.
    ''' </summary>
    Public REDUCER_MOP As Double = 0

    ''' <summary>
    ''' Load runs the checks once so that OK and the two standard buttons start in the right enabled
    ''' state. KeyPreview lets the form's KeyDown see Enter and Escape before the focused control
    ''' does.
    ''' </summary>
    Private Sub Obliczenia_Redukcja_01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KeyPreview = True 'KeyDown

        Form_Font_Set()
        Klawisze()
        Reducer_Norm_Check()
        Material_Norm_Check()
    End Sub

    ''' <summary>
    ''' Focus goes to the item description with its text selected, so typing replaces it.
    ''' </summary>
    Private Sub Obliczenia_Redukcja_01_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
    End Sub

    ''' <summary>
    ''' Load_Z, Load_MType, Load_ReducerModel and Load_ReducerWelding each rebuild one combo box
    ''' from a shared list and select index 0. Setting SelectedIndex on ComboBox_Z or
    ''' ComboBox_MaterialType raises their change events and so runs FormCalculationUpdate.
    ''' </summary>
    Public Sub Load_Z()
        Dim N As Integer = 0

        With ComboBox_Z
            .Items.Clear()
            For N = LBound(Z_Factor_List) To UBound(Z_Factor_List)
                .Items.Add(Z_Factor_List(N))
            Next N
            .SelectedIndex = 0
        End With

    End Sub

    ''' <summary>
    ''' Only column 0 of each list row is shown. For material type, the selected index, not the
    ''' text, chooses the stress rules in Liczymy_Naprezenia_I_Cisnienie.
    ''' </summary>
    Public Sub Load_MType()
        Dim N As Integer = 0

        With ComboBox_MaterialType
            .Items.Clear()
            For N = LBound(MaterialType_List) To UBound(MaterialType_List)
                .Items.Add(MaterialType_List(N, 0))
            Next N
            .SelectedIndex = 0
        End With
    End Sub

    Public Sub Load_ReducerModel()
        Dim N As Integer = 0

        With ComboBox_Model
            .Items.Clear()
            For N = LBound(ReducerModel_List) To UBound(ReducerModel_List)
                .Items.Add(ReducerModel_List(N, 0))
            Next N
            .SelectedIndex = 0
        End With
    End Sub

    Public Sub Load_ReducerWelding()
        Dim N As Integer = 0

        With ComboBox_WeldingType
            .Items.Clear()
            For N = LBound(WeldingType_List) To UBound(WeldingType_List)
                .Items.Add(WeldingType_List(N, 0))
            Next N
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Enter is turned into Tab so it moves to the next field. Escape presses the cancel button,
    ''' which closes the form without saving.
    ''' </summary>
    Private Sub Obliczenia_Redukcja_01_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub

    ''' <summary>
    ''' Input controls get the bold font and their labels the normal one. The focus handlers at the
    ''' end of the class switch a label to bold while its field has focus. The two percentage labels
    ''' use Form_STD_Proc.
    ''' </summary>
    Public Sub Form_Font_Set()

        With Me
            .Font = Form_STD_NormalFont

            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont

            .GroupBox_Dimension.Font = Form_STD_BoldFont

            .Label_ItemStandard.Font = Form_STD_NormalFont
            .TextBox_ItemStandard.Font = Form_STD_BoldFont

            .Label_D1.Font = Form_STD_NormalFont
            .TextBox_D1.Font = Form_STD_BoldFont

            .Label_En1.Font = Form_STD_NormalFont
            .TextBox_En1.Font = Form_STD_BoldFont

            .Label_D2.Font = Form_STD_NormalFont
            .TextBox_D2.Font = Form_STD_BoldFont

            .Label_En2.Font = Form_STD_NormalFont
            .TextBox_En2.Font = Form_STD_BoldFont

            .Label_Alpha.Font = Form_STD_NormalFont
            .TextBox_Alpha.Font = Form_STD_BoldFont

            .Label_L1.Font = Form_STD_NormalFont
            .TextBox_L1.Font = Form_STD_BoldFont

            .Label_Model.Font = Form_STD_NormalFont
            .ComboBox_Model.Font = Form_STD_BoldFont

            .Label_WeldingType.Font = Form_STD_NormalFont
            .ComboBox_WeldingType.Font = Form_STD_BoldFont

            .GroupBox_Factor.Font = Form_STD_BoldFont

            .Label_C0.Font = Form_STD_NormalFont
            .TextBox_C0.Font = Form_STD_BoldFont

            .Label_C1.Font = Form_STD_NormalFont
            .TextBox_C1.Font = Form_STD_BoldFont

            .Label_C2.Font = Form_STD_NormalFont
            .TextBox_C2.Font = Form_STD_BoldFont

            .Label_Z.Font = Form_STD_NormalFont
            .ComboBox_Z.Font = Form_STD_BoldFont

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

            .Label_MaterialType.Font = Form_STD_NormalFont
            .ComboBox_MaterialType.Font = Form_STD_BoldFont

            .Label_AElongation.Font = Form_STD_NormalFont
            .TextBox_AElongation.Font = Form_STD_BoldFont

            .GroupBox_DesignCalc.Font = Form_STD_BoldFont

            .Label_DesignPressure.Font = Form_STD_NormalFont
            .TextBox_DesignPressure.Font = Form_STD_BoldFont

            .Label_EminDesign.Font = Form_STD_NormalFont
            .TextBox_EminDesign.Font = Form_STD_BoldFont

            .Label_EordDesign.Font = Form_STD_NormalFont
            .TextBox_EordDesign.Font = Form_STD_BoldFont

            .Label_ProcDesign.Font = Form_STD_Proc
            .TextBox_DesignCondition.Font = Form_STD_BoldFont

            .GroupBox_TestCalc.Font = Form_STD_BoldFont

            .Label_TestPressure.Font = Form_STD_NormalFont
            .TextBox_TestPressure.Font = Form_STD_BoldFont

            .Label_EminTest.Font = Form_STD_NormalFont
            .TextBox_EminTest.Font = Form_STD_BoldFont

            .Label_EordTest.Font = Form_STD_NormalFont
            .TextBox_EordTest.Font = Form_STD_BoldFont

            .Label_ProcTest.Font = Form_STD_Proc
            .TextBox_TestCondition.Font = Form_STD_BoldFont

        End With
    End Sub

    ''' <summary>
    ''' Resets the form for a new entry; Edit calls it before filling the fields from the grid. The
    ''' combo boxes are filled first. C0, C2 and the design pressure are not cleared: they are read
    ''' from the active main form, formatted with Print_Form.Accuracy_02 and trimmed.
    ''' </summary>
    Public Sub Start()
        Load_ReducerModel()
        Load_ReducerWelding()
        Load_Z()
        Load_MType()

        With TextBox_Item
            .MaxLength = 50
        End With

        With TextBox_ItemStandard
            .Text = ""
            .MaxLength = MaxText
        End With

        With TextBox_D1
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_En1
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_D2
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_En2
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_Alpha
            .Text = ""
            .MaxLength = 10
        End With

        With Button_ItemStandard
            .Text = ""
            .Image = My.Resources.Base_48x48
        End With

        With TextBox_C0
            .Text = Trim(Format(Master_Form.Active_Form.Get_C0, Print_Form.Accuracy_02))
        End With

        With TextBox_C1
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_C2
            .Text = Trim(Format(Master_Form.Active_Form.Get_C2, Print_Form.Accuracy_02))
        End With

        With Button_ZFactorHelp
            .Text = ""
            .Image = My.Resources.Help_32x32
        End With

        With TextBox_MaterialStandard
            .Text = ""
            .MaxLength = MaxText
        End With

        With TextBox_MaterialName
            .Text = ""
            .MaxLength = MaxText
        End With

        With TextBox_RPPokojowa
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_RPObliczeniowa
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_AElongation
            .Text = ""
            .MaxLength = 10
        End With

        With TextBox_Rm
            .Text = ""
            .MaxLength = 10
        End With

        With Button_MaterialStandard
            .Text = ""
            .Image = My.Resources.Base_48x48
        End With

        With TextBox_DesignPressure
            .Text = Trim(Format(Master_Form.Active_Form.Get_PS, Print_Form.Accuracy_02))
        End With

        With TextBox_EminDesign
            .Text = ""
        End With

        With TextBox_EordDesign
            .Text = ""
        End With

        ' Both condition boxes start in the NO colours, so Klawisze keeps OK disabled until each
        ' calculation passes.
        With TextBox_DesignCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
        End With

        Label_ProcDesign.Text = ""

        With TextBox_TestPressure
            .Text = ""
        End With

        With TextBox_EminTest
            .Text = ""
        End With

        With TextBox_EordTest
            .Text = ""
        End With

        With TextBox_TestCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
        End With

        Label_ProcTest.Text = ""

        With Button_OK
            .Text = ""
        End With

        With Button_NO
            .Image = My.Resources.Delete_48x48
            .Text = ""
        End With

        With Button_OK
            .Image = My.Resources.Edit_48x48
        End With

    End Sub

    ''' <summary>
    ''' Enables Button_OK only when all of these hold: the dimension and material fields compare as
    ''' positive, C0, C1 and C2 are not negative, the four text fields are non-empty, and both
    ''' condition boxes carry OK_Color_Back. It disables the button first, so any early Exit Sub or
    ''' error leaves it disabled.
    ''' </summary>
    Public Sub Klawisze()
        Dim Error_Note As New Label
        Dim Err_No As Double = 0

' Comparing a text box with a number converts the text. Text that does not convert raises an
' error, which jumps to Off1 and leaves OK disabled.
On1: On Error GoTo Off1
        With Button_OK
            .Enabled = False
        End With

        If TextBox_D1.Text <= 0 Then Exit Sub
        If TextBox_En1.Text <= 0 Then Exit Sub
        If TextBox_D2.Text <= 0 Then Exit Sub
        If TextBox_En2.Text <= 0 Then Exit Sub
        If TextBox_Alpha.Text <= 0 Then Exit Sub
        If TextBox_L1.Text <= 0 Then Exit Sub

        If TextBox_C0.Text < 0 Then Exit Sub
        If TextBox_C1.Text < 0 Then Exit Sub
        If TextBox_C2.Text < 0 Then Exit Sub

        If TextBox_RPPokojowa.Text <= 0 Then Exit Sub
        If TextBox_RPObliczeniowa.Text <= 0 Then Exit Sub
        If TextBox_Rm.Text <= 0 Then Exit Sub
        If TextBox_AElongation.Text <= 0 Then Exit Sub

        ' The condition boxes only get OK_Color_Back when Grubosc_Dla_Par_Obl and
        ' Grubosc_Dla_Par_Proby pass, so this test also ties the button to both calculation
        ' results.
        If (TextBox_Item.Text <> "" And TextBox_ItemStandard.Text <> "" And TextBox_MaterialStandard.Text <> "" And TextBox_MaterialName.Text <> "" And TextBox_DesignCondition.BackColor = OK_Color_Back And TextBox_TestCondition.BackColor = OK_Color_Back) Then

            With Button_OK
                .Enabled = True
            End With

        End If

        Exit Sub
Off1:
    End Sub

    ''' <summary>
    ''' Enables the item standard button when the loaded Normy table (flagged by Normy_Event) has an
    ''' entry with NormItem 2 and NormDim 0 whose file exists under Master_Folder + Data_Dir. The
    ''' first match ends the search.
    ''' </summary>
    Public Sub Reducer_Norm_Check()
        Dim FilePath As String = Master_Folder + Data_Dir
        Dim i As Integer = 0
        Dim Reducer_Number = 2

        With Button_ItemStandard
            .Enabled = False
        End With

        If Normy_Event = True Then
            For i = LBound(Normy) To UBound(Normy) - 1
                If (Normy(i).NormItem = Reducer_Number And Normy(i).NormDim = 0) And My.Computer.FileSystem.FileExists(FilePath & Normy(i).NormFile) Then
                    With Button_ItemStandard
                        .Enabled = True
                    End With
                    Exit Sub
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Same search for the material standard button, accepting an entry with NormItem below 6 and
    ''' NormMaterial 0. The file check runs only after both field tests pass.
    ''' </summary>
    Public Sub Material_Norm_Check()
        Dim FilePath As String = Master_Folder + Data_Dir
        Dim i As Integer = 0
        Dim MaterialMax = 6

        With Button_MaterialStandard
            .Enabled = False
        End With

        If Normy_Event = True Then
            For i = LBound(Normy) To UBound(Normy) - 1
                If Normy(i).NormItem < MaterialMax And Normy(i).NormMaterial = 0 Then
                    If My.Computer.FileSystem.FileExists(FilePath & Normy(i).NormFile) Then
                        With Button_MaterialStandard
                            .Enabled = True
                        End With
                        Exit Sub
                    End If
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Derives F_20, F_TS and F_Test from the material fields and the material type, then the test
    ''' pressure P_Test_Hydro, which it also shows in TextBox_TestPressure. FormCalculationUpdate
    ''' calls it before both thickness checks because they read these fields.
    ''' </summary>
    Public Sub Liczymy_Naprezenia_I_Cisnienie()
        Dim RPTS_20 As Double = 0
        Dim RmTS_20 As Double = 0
        Dim FTest As Double = 0
        Dim Error_Note As New Label

On1: On Error GoTo Off1
        ' Because of this reset, a material type index other than 0 or 1 leaves all three stresses
        ' at 0.
        F_20 = 0
        F_TS = 0
        F_Test = 0
        P_Test_Hydro = 0

        'Obliczamy naprezenia w temperaturze +20 C.

        If ComboBox_MaterialType.SelectedIndex = 0 Then
            ' Example for type 0: RPPokojowa 235, Rm 360 and RPObliczeniowa 200 give F_20 =
            ' min(156.67, 150) = 150, F_TS = 133.33 and F_Test = 223.25.
            RPTS_20 = TextBox_RPPokojowa.Text / 1.5 'Norm part 3
            RmTS_20 = TextBox_Rm.Text / 2.4
            F_20 = Math.Min(RPTS_20, RmTS_20)
            RPTS_20 = TextBox_RPObliczeniowa.Text / 1.5
            F_TS = RPTS_20
            F_Test = TextBox_RPPokojowa.Text * 0.95

        End If

        ' For type 1, the elongation picks one of three non-overlapping branches: 35 and above, 30
        ' up to below 35, and below 30. The last branch applies the same rules as type 0.
        If ComboBox_MaterialType.SelectedIndex = 1 Then
            If TextBox_AElongation.Text >= 35 Then
                F_20 = TextBox_RPPokojowa.Text / 1.5
                If TextBox_Rm.Text > 0 Then
                    ' Example for elongation of 35 or more: Rm 520 and RPPokojowa 220 give F_20 =
                    ' max(146.67, min(173.33, 183.33)) = 173.33 and F_Test = min(209, 234) = 209.
                    ' The RPPokojowa/1.5 value set just above stays when it is the larger.
                    RPTS_20 = TextBox_Rm.Text / 3 'Norm part 3 
                    RmTS_20 = TextBox_RPPokojowa.Text / 1.2
                    F_20 = Math.Max(F_20, Math.Min(RPTS_20, RmTS_20))
                End If
                F_TS = TextBox_RPObliczeniowa.Text / 1.5
                RPTS_20 = TextBox_RPPokojowa.Text * 0.95
                RmTS_20 = TextBox_Rm.Text * 0.45
                F_Test = Math.Min(RPTS_20, RmTS_20)
            End If

            ' Example: Rm 500, RPPokojowa 210, RPObliczeniowa 180 and elongation 32 give F_20 =
            ' min(208.33, 140) = 140, F_TS = 120 and F_Test = min(199.5, 225) = 199.5.
            If TextBox_AElongation.Text < 35 And TextBox_AElongation.Text >= 30 Then
                RPTS_20 = TextBox_Rm.Text / 2.4  'Norm part 3 
                RmTS_20 = TextBox_RPPokojowa.Text / 1.5
                F_20 = Math.Min(RPTS_20, RmTS_20)
                RmTS_20 = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = RmTS_20
                RPTS_20 = TextBox_RPPokojowa.Text * 0.95
                RmTS_20 = TextBox_Rm.Text * 0.45 'Norm part 3.
                F_Test = Math.Min(RPTS_20, RmTS_20)
            End If

            If TextBox_AElongation.Text < 30 Then
                RPTS_20 = TextBox_RPPokojowa.Text / 1.5 'Norm part 3 
                RmTS_20 = TextBox_Rm.Text / 2.4
                F_20 = Math.Min(RPTS_20, RmTS_20)
                RPTS_20 = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = RPTS_20
                F_Test = TextBox_RPPokojowa.Text * 0.95
            End If
        End If

        ' Two candidates, each rounded with Print_Form.Accuracy_02 before it is stored. Example:
        ' design pressure 16, F_20 150 and F_TS 133.33 give W1 = 1.25 × 16 × 1.125 = 22.5 and W2 =
        ' 1.43 × 16 = 22.88.
        RPTS_20 = 1.25 * TextBox_DesignPressure.Text * (F_20 / F_TS)
        P_Test_W1 = CDbl(Trim(Format(RPTS_20, Print_Form.Accuracy_02)))

        RmTS_20 = 1.43 * CDbl(TextBox_DesignPressure.Text)
        P_Test_W2 = CDbl(Trim(Format(RmTS_20, Print_Form.Accuracy_02)))

        'Liczymy cisnienie do proby hydraulicznej z tabelki na glownym ekranie.

        FTest = CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text)

        ' The larger unrounded candidate is compared with the main form's test pressure. With the
        ' numbers above and a main form value of 20, P_Test_Hydro = max(22.88, 20) = 22.88.
        RPTS_20 = Math.Max(RPTS_20, RmTS_20)
        P_Test_Hydro = Math.Max(RPTS_20, FTest)

        ' For a pneumatic test with pneumatic type index 1, the main form value replaces the
        ' computed maximum even when it is lower.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then P_Test_Hydro = CDbl(Trim(Format(FTest, Print_Form.Accuracy_02)))

        ' Writing this text starts no recalculation, because TextBox_TestPressure is not among the
        ' handled TextChanged sources.
        With TextBox_TestPressure
            .Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))
        End With

        Exit Sub
' A conversion error lands here and returns silently. The stresses and P_Test_Hydro keep whatever
' the lines before the failing one set, which may be the zeros from the reset.
Off1:
    End Sub

    ''' <summary>
    ''' Design check. It computes the required thickness at both ends from the design pressure, F_TS
    ''' and Z, adds C0+C1+C2, and passes when the thinner nominal wall exceeds that sum. It needs
    ''' F_TS from Liczymy_Naprezenia_I_Cisnienie. Both an error and a failed condition reach Off1,
    ''' which marks the box NO, clears the shown results and reruns Klawisze.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Obl()
        Dim D1 As Double
        Dim Alfa As Double
        Dim Error_Note As New Label
        Dim D1_I As Double
        Dim D1_Z As Double
        Dim En1 As Double
        Dim EnMin As Double
        Dim C0 As Double
        Dim C1 As Double
        Dim C2 As Double
        Dim Z As Double
        Dim Warunek_Note As String = ""
        Dim Warunek As Boolean
        Dim L1 As Double
        Dim L1_Min As Double
        Dim Eord As Double
        Dim Proc As Double = 0
        Dim D2 As Double
        Dim D2_I As Double
        Dim D2_Z As Double
        Dim En2 As Double
        Dim En2Min As Double = 0

On1: On Error GoTo Off1

        D1 = TextBox_D1.Text
        D2 = TextBox_D2.Text
        En1 = TextBox_En1.Text
        En2 = TextBox_En2.Text
        ' Alpha is entered in degrees; half of it, in radians, goes into the cosine terms below.
        Alfa = CDbl(TextBox_Alpha.Text) * Math.PI / 180
        C0 = CDbl(TextBox_C0.Text)
        C1 = CDbl(TextBox_C1.Text)
        C2 = CDbl(TextBox_C2.Text)

        Z = CDbl(ComboBox_Z.Text)

        'Obliczamy redukcje Dla odpowiedniego parametru.

        D1_Z = (En1 - C0 - C1 - C2) / (1 / Math.Cos(Alfa / 2))
        ' D1_Z and D2_Z are the nominal walls less all three allowances, multiplied by
        ' cos(Alfa/2). They are used only for REDUCER_MOP.
        D2_Z = (En2 - C0 - C1 - C2) / (1 / Math.Cos(Alfa / 2))

        L1_Min = 0
        L1 = 0

        With TextBox_DesignCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        ' The pressure is divided by 10 before use. Example: pressure 16, D1 219.1, F_TS 133.33, Z
        ' 1 and Alpha 30 give 1.6 × 219.1 / (266.67 + 1.6) × 1.0353 ≈ 1.35.
        e1min_TS = CDbl(TextBox_DesignPressure.Text) / 10 * D1 / (2 * F_TS * Z + (CDbl(TextBox_DesignPressure.Text) / 10)) * (1 / Math.Cos(Alfa / 2))
        e2min_TS = CDbl(TextBox_DesignPressure.Text) / 10 * D2 / (2 * F_TS * Z + (CDbl(TextBox_DesignPressure.Text) / 10)) * (1 / Math.Cos(Alfa / 2))

        ' The thicker requirement governs, so EnMin holds the maximum of both ends.
        EnMin = Math.Max(e1min_TS, e2min_TS)
        emin_obl = EnMin

        With TextBox_EminDesign
            .Text = Trim(Format(EnMin, Print_Form.Accuracy_02))
        End With

        ' Continuing the example with C0 1, C1 0.5 and C2 0 gives Eord ≈ 2.85.
        Eord = EnMin + C0 + C1 + C2
        eord_obl = Eord

        With TextBox_EordDesign
            .Text = Trim(Format(Eord, Print_Form.Accuracy_02))
        End With

        ' The thinner of En1 and En2 is compared against the single governing Eord, and equality
        ' fails.
        If Math.Min(En1, En2) > eord_obl Then

            With TextBox_DesignCondition
                .BackColor = OK_Color_Back
                Warunek_Note = "Condition en > eord is done"

                ' The English note is replaced by a translated text when the language lookup
                ' returns one.
                If LanguageMain_Get_Word("Obliczenia_Stozek_Warunek_1", "DONE") <> "" Then Warunek_Note = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
                .Text = Warunek_Note
            End With

            ' Utilization of the thinner wall: Eord 2.85 against En 5 gives 57.06, shown rounded
            ' as "57%".
            Proc = eord_obl * 100 / Math.Min(En1, En2)
            Procent_obl = Proc

            With Label_ProcDesign
                .Text = Format(Proc, "###0") & "%"
            End With

            ' L1_Min and L1 are local per-end values from D1_Z and D2_Z, unrelated to TextBox_L1.
            ' Example: En1 6 with allowances of 1.5 and Alpha 30 gives D1_Z ≈ 4.35, and 4.35 ×
            ' 266.67 / (219.1 − 4.35) ≈ 5.40. The smaller end value, times 10, becomes
            ' REDUCER_MOP.
            L1_Min = D1_Z * 2 * F_TS * Z / (D1 - D1_Z)
            L1 = D2_Z * 2 * F_TS * Z / (D2 - D2_Z)

            REDUCER_MOP = Math.Min(L1_Min, L1)
            REDUCER_MOP = REDUCER_MOP * 10

            ' Leaving here skips Off1, so a passing check does not run Klawisze itself;
            ' FormCalculationUpdate does that after both checks.
            Exit Sub

        End If
' Reached both by a conversion error and by a failed condition. emin_obl and eord_obl may already
' hold this run's values while their text boxes are cleared.
Off1:

        With TextBox_DesignCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
            Warunek_Note = "Correct or complete data"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then Warunek_Note = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.WarunekTextBox1_ERROR.Text")
            .Text = Warunek_Note
        End With

        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""

        Klawisze()
    End Sub

    ''' <summary>
    ''' Test check with the same steps as Grubosc_Dla_Par_Obl, but using P_Test_Hydro and F_Test
    ''' from Liczymy_Naprezenia_I_Cisnienie; it computes no REDUCER_MOP. Running it before that
    ''' method would use the values of an earlier run, or zeros.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Proby()
        Dim D1 As Double
        Dim Alfa As Double
        Dim Error_Note As New Label
        Dim D1_I As Double
        Dim D1_Z As Double
        Dim En1 As Double
        Dim EnMin As Double
        Dim C0 As Double
        Dim C1 As Double
        Dim C2 As Double
        Dim Z As Double
        Dim Warunek_Note As String = ""
        Dim Warunek As Boolean
        Dim L1 As Double
        Dim L1_Min As Double
        Dim Eord As Double
        Dim Proc As Double = 0
        Dim D2 As Double
        Dim D2_I As Double
        Dim D2_Z As Double
        Dim En2 As Double
        Dim En2Min As Double = 0

On1: On Error GoTo Off1

        D1 = TextBox_D1.Text
        D2 = TextBox_D2.Text
        En1 = TextBox_En1.Text
        En2 = TextBox_En2.Text

        Alfa = CDbl(TextBox_Alpha.Text)
        C0 = CDbl(TextBox_C0.Text)
        C1 = CDbl(TextBox_C1.Text)
        C2 = CDbl(TextBox_C2.Text)
        Z = CDbl(ComboBox_Z.Text)

        Alfa = Alfa * Math.PI / 180

        'Obliczamy redukcje Dla odpowiedniego parametru.

        With TextBox_TestCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        ' Example: P_Test_Hydro 22.88, F_Test 223.25, D1 219.1, Z 1 and Alpha 30 give 2.288 ×
        ' 219.1 / (446.5 + 2.288) × 1.0353 ≈ 1.16.
        e1min_test = P_Test_Hydro / 10 * D1 / (2 * F_Test * Z + (P_Test_Hydro / 10)) * (1 / Math.Cos(Alfa / 2))
        e2min_test = P_Test_Hydro / 10 * D2 / (2 * F_Test * Z + (P_Test_Hydro / 10)) * (1 / Math.Cos(Alfa / 2))

        EnMin = Math.Max(e1min_test, e2min_test)
        emin_test = EnMin

        With TextBox_EminTest
            .Text = Trim(Format(EnMin, Print_Form.Accuracy_02))
        End With

        Eord = EnMin + C0 + C1 + C2
        eord_test = Eord

        With TextBox_EordTest
            .Text = Trim(Format(Eord, Print_Form.Accuracy_02))
        End With

        ' Same strict comparison against the thinner nominal wall as at design conditions.
        If Math.Min(En1, En2) > eord_test Then
            With TextBox_TestCondition
                .BackColor = OK_Color_Back
                Warunek_Note = "Condition en > eord is done"

                If LanguageMain_Get_Word("Obliczenia_Stozek_Warunek_1", "DONE") <> "" Then Warunek_Note = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
                .Text = Warunek_Note
            End With

            Proc = eord_test * 100 / Math.Min(En1, En2)
            Procent_test = Proc

            With Label_ProcTest
                .Text = Format(Proc, "###0") & "%"
            End With


            Exit Sub

        End If
' As in the design check, both an error and a failed condition end here; only the test-side fields
' are reset.
Off1:

        With TextBox_TestCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
            Warunek_Note = "Correct or complete data"
            If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then Warunek_Note = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.WarunekTextBox1_ERROR.Text")
            .Text = Warunek_Note
        End With

        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""

        Klawisze()
    End Sub

    ''' <summary>
    ''' Returns True when another row's Item_Description equals TextBox_Item.Text. In "Edit" mode
    ''' the first selected row is skipped, so an item can keep its own description. Any other
    ''' FormStatus value never finds a duplicate.
    ''' </summary>
    Public Function DuplicateChecker(FormStatus As String) As Boolean
        Dim i As Integer = 0

        For i = 0 To Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1

            If FormStatus = "Add" Then
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", i).Value = TextBox_Item.Text Then Return True
            End If

            If FormStatus = "Edit" And i <> Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected) Then
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", i).Value = TextBox_Item.Text Then Return True
            End If

        Next i

        Return False
    End Function

    ''' <summary>
    ''' Central recalculation. It clears every stored result and condition colour, reads the fields,
    ''' recomputes C1 from the welding type and rejects missing or non-positive input. It then runs
    ''' the stress, design and test calculations in that order and updates the OK button. Any
    ''' rejection or conversion error goes to Off1, which marks both conditions NO.
    ''' </summary>
    Public Sub FormCalculationUpdate()
        Dim En1 As Double = 0
        Dim Alfa As Double = 0
        Dim D1 As Double = 0
        Dim C1 As Double = 0
        Dim Error_Note As New Label
        Dim DesignPress As Double = 0
        Dim Design_Condition_Note As String = ""
        Dim D2 As Double = 0
        Dim En2 As Double = 0
        Dim RPPokojowa As Double = 0
        Dim RPObliczeniowa As Double = 0
        Dim Rm As Double = 0
        Dim AElongation As Double = 0

On1: On Error GoTo Off1

        ' Clearing first means that after a rejected input, Add cannot pick up pressures or
        ' percentages left from an earlier one.
        REDUCER_MOP = 0
        P_Test_W1 = 0
        P_Test_W2 = 0
        P_Test_Hydro = 0
        P_Test_Pneum = 0

        e1min_TS = 0
        e2min_TS = 0
        emin_obl = 0
        eord_obl = 0
        Procent_obl = 0

        e1min_test = 0
        e2min_test = 0
        emin_test = 0
        eord_test = 0
        Procent_test = 0

        With TextBox_DesignCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        With TextBox_TestCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        ' Assigning text to a Double converts it. Empty or non-numeric text raises an error and
        ' goes to Off1.
        D1 = TextBox_D1.Text

        En1 = TextBox_En1.Text

        D2 = TextBox_D2.Text

        En2 = TextBox_En2.Text

        Alfa = TextBox_Alpha.Text

        ' The DesignPress variable holds TextBox_L1, so L1 must be positive for the calculation to
        ' run. The design pressure itself is read from TextBox_DesignPressure inside the called
        ' methods.
        DesignPress = TextBox_L1.Text

        C1 = TextBox_C1.Text

        RPPokojowa = TextBox_RPPokojowa.Text

        RPObliczeniowa = TextBox_RPObliczeniowa.Text

        Rm = TextBox_Rm.Text

        AElongation = TextBox_AElongation.Text

        If D1 <= 0 Then GoTo Off1

        If En1 <= 0 Then GoTo Off1

        ' C1 is replaced from D1, En1 and the welding type whenever both dimensions pass their
        ' checks, so a C1 typed in or loaded from the grid lasts only until the next
        ' recalculation. A changed text raises TextChanged, which runs this method again before
        ' the current run continues.
        TextBox_C1.Text = FittingThicknessTolerance(D1, En1, ComboBox_WeldingType.SelectedIndex)

        If D2 <= 0 Then GoTo Off1

        If En2 <= 0 Then GoTo Off1

        If Alfa <= 0 Then GoTo Off1

        If DesignPress <= 0 Then GoTo Off1

        If C1 < 0 Then GoTo Off1

        If RPPokojowa <= 0 Then GoTo Off1

        If RPObliczeniowa <= 0 Then GoTo Off1

        If Rm <= 0 Then GoTo Off1

        If AElongation <= 0 Then GoTo Off1

        ' Order matters: the two thickness checks read F_TS, F_Test and P_Test_Hydro set by this
        ' call.
        Liczymy_Naprezenia_I_Cisnienie()

        Grubosc_Dla_Par_Obl()

        Grubosc_Dla_Par_Proby()

        Klawisze()

        Exit Sub

' Both condition boxes get the same message and the NO colours, and all shown results are cleared.
' The stored results keep the zeros set at the start, since the called methods handle their own
' errors.
Off1:

        Design_Condition_Note = "Correct or complete data"

        If LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then Design_Condition_Note = LanguageMain_Get_Word("Obliczenia_Stozek_Language", "Me.WarunekTextBox1_ERROR.Text")

        With TextBox_DesignCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
            .Text = Design_Condition_Note
        End With

        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""

        With TextBox_TestCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
            .Text = Design_Condition_Note
        End With

        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""

        Klawisze()
    End Sub

    ''' <summary>
    ''' Text-only fields and the percentage labels only affect whether OK is enabled, so they rerun
    ''' Klawisze without recalculating.
    ''' </summary>
    Private Sub TextBox_Item_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Item.TextChanged, TextBox_ItemStandard.TextChanged, Label_ProcDesign.TextChanged, Label_ProcTest.TextChanged, TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged
        Klawisze()
    End Sub

    ''' <summary>
    ''' Numeric inputs and the Z and material-type combos start a full recalculation; En1 and the
    ''' welding type go through their own handler.
    ''' </summary>
    Private Sub TextBox_D1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_D1.TextChanged, TextBox_C1.TextChanged, TextBox_En2.TextChanged, TextBox_D2.TextChanged, TextBox_Alpha.TextChanged, TextBox_L1.TextChanged, TextBox_RPPokojowa.TextChanged, TextBox_RPObliczeniowa.TextChanged, TextBox_Rm.TextChanged, TextBox_AElongation.TextChanged, ComboBox_MaterialType.SelectedIndexChanged, ComboBox_Z.SelectedIndexChanged
        FormCalculationUpdate()
    End Sub

    ''' <summary>
    ''' En1 and welding type recompute C1 and then rerun the full calculation, also when En1 is not
    ''' a number or C1 stays the same.
    ''' </summary>
    Private Sub TextBox_En1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_En1.TextChanged, ComboBox_WeldingType.SelectedIndexChanged
        Dim D1 As Double = 0
        Dim En1 As Double = 0
        Dim Error_Note As New Label

On1: On Error GoTo Off1

        D1 = TextBox_D1.Text

        En1 = TextBox_En1.Text

        TextBox_C1.Text = FittingThicknessTolerance(D1, En1, ComboBox_WeldingType.SelectedIndex)

' Non-numeric D1 or En1 ends here, leaving C1 as it was.
Off1:
        FormCalculationUpdate()
    End Sub

    ''' <summary>
    ''' A negative numeric L1 is reset to "0", which raises TextChanged again and so starts another
    ''' recalculation. Non-numeric text is left for FormCalculationUpdate to reject.
    ''' </summary>
    Private Sub TextBox_L1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_L1.TextChanged
        Dim Error_Note As New Label

        If Not IsNumeric(TextBox_L1.Text) Then Exit Sub

        If Not (TextBox_L1.Text < 0) Then Exit Sub

        TextBox_L1.Text = "0"

    End Sub

    ''' <summary>
    ''' Loads an existing row: Start resets the form, then each grid value is written into its
    ''' control. Each write fires the usual handlers, so the form recalculates repeatedly while
    ''' loading and ends with a final Klawisze.
    ''' </summary>
    Public Sub Edit(ByVal SelRow As Integer)
        Obliczenia_Stozek_Language()
        Form_Event = "Edit"
        RowSelect = SelRow

        Start()

        TextBox_Item.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", SelRow).Value
        TextBox_ItemStandard.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Standard", SelRow).Value
        TextBox_D1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_01", SelRow).Value
        TextBox_En1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_02", SelRow).Value
        TextBox_D2.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_03", SelRow).Value
        TextBox_En2.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_04", SelRow).Value
        TextBox_Alpha.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_05", SelRow).Value
        ComboBox_WeldingType.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_06", SelRow).Value
        Reducer_Type_Set = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_07", SelRow).Value
        ComboBox_Model.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_08", SelRow).Value
        TextBox_L1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_09", SelRow).Value
        ' C1 is stored as a number and formatted like the other computed values here. Any later
        ' recalculation with positive D1 and En1 replaces it.
        TextBox_C1.Text = Format(CDbl(Master_Form.Active_Form.DataGridView_PipeItems.Item("C1", SelRow).Value), Print_Form.Accuracy_02).Trim
        ComboBox_Z.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Z", SelRow).Value
        TextBox_MaterialStandard.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Standard", SelRow).Value
        TextBox_MaterialName.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Name", SelRow).Value
        TextBox_RPPokojowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPPokojowa", SelRow).Value
        TextBox_RPObliczeniowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPObliczeniowa", SelRow).Value
        TextBox_Rm.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Rm", SelRow).Value
        ComboBox_MaterialType.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Type", SelRow).Value
        TextBox_AElongation.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("AElongation", SelRow).Value

        Klawisze()
    End Sub

    ''' <summary>
    ''' Writes the form into the grid. For "Add" a new row is appended; otherwise the row SelRow is
    ''' overwritten in place.
    ''' </summary>
    Public Sub Add(ByVal SelRow As Integer)
        Dim i As Integer = 0

        If Form_Event = "Add" Then
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
            i = Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
        Else
            i = SelRow
        End If

        With Master_Form.Active_Form.DataGridView_PipeItems
            ' Columns 1 onward are first reset to "0", so columns not set below hold "0" rather
            ' than data from the overwritten row; column 0 is left alone. Item_Utilization holds
            ' Utilization_Failed until it is replaced at the end.
            For Item_Member = 1 To .ColumnCount - 1
                .Item(Item_Member, i).Value = "0"
                .Item("Item_Status", i).Value = ""
                .Item("Item_Utilization", i).Value = Utilization_Failed
            Next Item_Member
        End With

        With Master_Form.Active_Form.DataGridView_PipeItems
            .Item("Item_Type", i).Value = Item_Type

            ' Example: description "Reducer" with D1 219, En1 6, D2 168 and En2 5 gives "Reducer
            ' (ø219x6-ø168x5)". Button_OK_Click sorts on this name and searches for it afterwards.
            .Item("Item_Name", i).Value = TextBox_Item.Text & " (ø" & CDbl(TextBox_D1.Text).ToString & "x" & CDbl(TextBox_En1.Text).ToString & "-ø" & CDbl(TextBox_D2.Text).ToString & "x" & CDbl(TextBox_En2.Text).ToString & ")"
            .Item("Item_Description", i).Value = TextBox_Item.Text
            .Item("Item_Standard", i).Value = TextBox_ItemStandard.Text


            .Item("Dim_01", i).Value = CDbl(TextBox_D1.Text)
            .Item("Dim_02", i).Value = CDbl(TextBox_En1.Text)
            .Item("Dim_03", i).Value = CDbl(TextBox_D2.Text)
            .Item("Dim_04", i).Value = CDbl(TextBox_En2.Text)
            .Item("Dim_05", i).Value = CDbl(TextBox_Alpha.Text)
            .Item("Dim_06", i).Value = ComboBox_WeldingType.SelectedIndex
            .Item("Dim_07", i).Value = Reducer_Type_Set
            .Item("Dim_08", i).Value = ComboBox_Model.SelectedIndex
            .Item("Dim_09", i).Value = CDbl(TextBox_L1.Text)

            .Item("C1", i).Value = CDbl(TextBox_C1.Text)
            .Item("Z", i).Value = ComboBox_Z.SelectedIndex
            .Item("Material_Standard", i).Value = TextBox_MaterialStandard.Text
            .Item("Material_Name", i).Value = TextBox_MaterialName.Text
            .Item("RPPokojowa", i).Value = CDbl(TextBox_RPPokojowa.Text)
            .Item("RPObliczeniowa", i).Value = CDbl(TextBox_RPObliczeniowa.Text)
            .Item("Material_Rm", i).Value = CDbl(TextBox_Rm.Text)
            .Item("Material_Type", i).Value = ComboBox_MaterialType.SelectedIndex
            .Item("AElongation", i).Value = CDbl(TextBox_AElongation.Text)

            ' The stored test pressure is the larger of the two computed candidates, not
            ' P_Test_Hydro, so neither the main form's test pressure nor the pneumatic override
            ' enters it.
            .Item("Test_Pressure", i).Value = Math.Max(P_Test_W1, P_Test_W2)

            ' Utilization is the larger of the design and test percentages; for example, 57 and 49
            ' give "57%". When both are 0, the Utilization_Failed value set above stays.
            If Math.Max(Procent_obl, Procent_test) > 0 Then .Item("Item_Utilization", i).Value = Format(Math.Max(Procent_obl, Procent_test), "###0").Trim & "%"
        End With


        ' Selecting the written row matters, because Button_OK_Click reads the name from the first
        ' selected row right after this call.
        If Me.Visible = True Then Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection() : Master_Form.Active_Form.DataGridView_PipeItems.Rows.Item(i).Selected = True

    End Sub

    ''' <summary>
    ''' Save sequence: reject a duplicate description, pick the target row, write it, keep it
    ''' selected across the re-sort, update the main form and close.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Dim FindItem As String
        Dim i As Integer = 0
        Dim WarningMessage As String = ""

        WarningMessage = "Item exist. Change data"

        If LanguageMain_Get_Word("Obliczenia_Stozek_OKButton_Click", "MsgBox") <> "" Then WarningMessage = LanguageMain_Get_Word("Obliczenia_Stozek_OKButton_Click", "MsgBox")
        FindItem = ""

        If Form_Event = "Add" Then
            If DuplicateChecker("Add") = True Then
                MsgBox(WarningMessage, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
        End If

        If Form_Event = "Edit" Then
            If DuplicateChecker("Edit") = True Then
                MsgBox(WarningMessage, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
            ' In Edit mode, the row written is the one selected in the grid at this moment, not
            ' necessarily the SelRow given to Edit.
            RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End If

        Add(RowSelect)

        With Master_Form.Active_Form.DataGridView_PipeItems
            ' Sorting can reorder the rows, so the row is found again by its Item_Name afterwards.
            ' With duplicate names, the first visible match is selected.
            FindItem = .Item("Item_Name", .Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
            .Sort(.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)

            For i = 0 To .RowCount - 1
                If .Rows(i).Visible = True Then
                    If .Item("Item_Name", i).Value = FindItem Then
                        .Rows(i).Selected = True
                        Exit For
                    End If
                End If
            Next i
            ' Scrolls so the reselected row is the first one displayed.
            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End With

        ' After the grid change, the main form's Numbering_Lista and DNCalculation run,
        ' Change_Status is set and the main form's own Klawisze runs.
        With Master_Form.Active_Form
            .Numbering_Lista()
            .DNCalculation()
            .Change_Status = True
            .Klawisze()
        End With

        ' Closing goes through the same path as Escape and the cancel button.
        Button_NO.PerformClick()

    End Sub

    Private Sub Button_NO_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' Opens the reducer standard dialog modally, with this form's name as Form_Sender.
    ''' </summary>
    Private Sub Button_ItemStandard_Click(sender As Object, e As EventArgs) Handles Button_ItemStandard.Click
        Norma_Redukcja_Language()

        With Norma_Redukcja
            .Form_Sender = MeToForm_Sender
            .Start()
            .Load_Reducer_NormName()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Prepares Norma_Material with the current standard, name and En1 before it is shown; the
    ''' caller shows it.
    ''' </summary>
    Public Sub Add_Material()

        With Norma_Material
            .Standard_Set = TextBox_MaterialStandard.Text
            .Name_Set = TextBox_MaterialName.Text
            .en = CDbl(TextBox_En1.Text)
            Norma_Material_Language()
            .Form_Sender = MeToForm_Sender
            .Start()
        End With
    End Sub

    ''' <summary>
    ''' Opens the material dialog only when En1 and En2 are both positive. Non-numeric thickness
    ''' text raises an error and shows the warning, while zero or negative values do nothing.
    ''' </summary>
    Private Sub Button_MaterialStandard_Click(sender As Object, e As EventArgs) Handles Button_MaterialStandard.Click
        Dim WarningMessage As String = ""
        Dim Err_No As Double = 0
        Dim Error_Note As New Label

On1: On Error GoTo Off1
        If TextBox_En1.Text > 0 And TextBox_En2.Text > 0 Then

            Add_Material()
            Norma_Material.ShowDialog()

        End If

        Exit Sub

' The warning text, translated when the language lookup supplies one, ends with " en1/en2" in both
' cases.
Off1:
        WarningMessage = "Update nominal thickness"
        If LanguageMain_Get_Word("Obliczenia_Stozek_MaterialButton_Click", "MsgBox") <> "" Then WarningMessage = LanguageMain_Get_Word("Obliczenia_Stozek_MaterialButton_Click", "MsgBox")
        WarningMessage = WarningMessage & " en1/en2"

        MsgBox(WarningMessage, MsgBoxStyle.Critical, "Information")
    End Sub

    ''' <summary>
    ''' The shared list dialog is switched to its "ZFactorHelp" mode before Start and shown modally.
    ''' </summary>
    Private Sub Button_ZFactorHelp_Click(sender As Object, e As EventArgs) Handles Button_ZFactorHelp.Click

        With Lista_Norm
            .Form_Sender = MeToForm_Sender
            .Form_Type = "ZFactorHelp"
            .Start()
            .ShowDialog()
        End With

    End Sub

    ''' <summary>
    ''' Each GotFocus/LostFocus pair below bolds the label of the focused field and restores the
    ''' normal font when focus leaves.
    ''' </summary>
    Private Sub ElementStandardTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_ItemStandard.GotFocus
        Label_ItemStandard.Font = Form_STD_BoldFont
    End Sub

    Private Sub ElementStandardTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_ItemStandard.LostFocus
        Label_ItemStandard.Font = Form_STD_NormalFont
    End Sub

    Private Sub D1TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont
    End Sub

    Private Sub D1TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont
    End Sub

    Private Sub en1TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub

    Private Sub en1TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub

    Private Sub D2TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_D2.GotFocus
        Label_D2.Font = Form_STD_BoldFont
    End Sub

    Private Sub D2TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_D2.LostFocus
        Label_D2.Font = Form_STD_NormalFont
    End Sub

    Private Sub en2TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_En2.GotFocus
        Label_En2.Font = Form_STD_BoldFont
    End Sub

    Private Sub en2TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_En2.LostFocus
        Label_En2.Font = Form_STD_NormalFont
    End Sub

    Private Sub AlfaTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Alpha.GotFocus
        Label_Alpha.Font = Form_STD_BoldFont
    End Sub

    Private Sub AlfaTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Alpha.LostFocus
        Label_Alpha.Font = Form_STD_NormalFont
    End Sub

    Private Sub LengthTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_L1.GotFocus
        Label_L1.Font = Form_STD_BoldFont
    End Sub

    Private Sub LengthTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_L1.LostFocus
        Label_L1.Font = Form_STD_NormalFont
    End Sub

    Private Sub ReducerModelComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Model.GotFocus
        Label_Model.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerModelComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Model.LostFocus
        Label_Model.Font = Form_STD_NormalFont
    End Sub

    Private Sub ReducerWeldingComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.GotFocus
        Label_WeldingType.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerWeldingComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.LostFocus
        Label_WeldingType.Font = Form_STD_NormalFont
    End Sub

    Private Sub C1TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_C1.GotFocus
        Label_C1.Font = Form_STD_BoldFont
    End Sub
    Private Sub C1TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_C1.LostFocus
        Label_C1.Font = Form_STD_NormalFont
    End Sub

    Private Sub ZComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Z.GotFocus
        Label_Z.Font = Form_STD_BoldFont
    End Sub
    Private Sub ZComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Z.LostFocus
        Label_Z.Font = Form_STD_NormalFont
    End Sub

    Private Sub MaterialStandardTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialStandard.GotFocus
        Label_MaterialStandard.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialStandardTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialStandard.LostFocus
        Label_MaterialStandard.Font = Form_STD_NormalFont
    End Sub

    Private Sub MaterialNameTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialName.GotFocus
        Label_MaterialName.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialNameTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialName.LostFocus
        Label_MaterialName.Font = Form_STD_NormalFont
    End Sub

    Private Sub RPPokojowaTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_RPPokojowa.GotFocus
        Label_RPPokojowa.Font = Form_STD_BoldFont
    End Sub
    Private Sub RPPokojowaTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_RPPokojowa.LostFocus
        Label_RPPokojowa.Font = Form_STD_NormalFont
    End Sub

    Private Sub RPObliczeniowaTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_RPObliczeniowa.GotFocus
        Label_RPObliczeniowa.Font = Form_STD_BoldFont
    End Sub
    Private Sub RPObliczeniowaTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_RPObliczeniowa.LostFocus
        Label_RPObliczeniowa.Font = Form_STD_NormalFont
    End Sub

    Private Sub RmTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Rm.GotFocus
        Label_Rm.Font = Form_STD_BoldFont
    End Sub
    Private Sub RmTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Rm.LostFocus
        Label_Rm.Font = Form_STD_NormalFont
    End Sub

    Private Sub MaterialTypeComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_MaterialType.GotFocus
        Label_MaterialType.Font = Form_STD_BoldFont
    End Sub
    Private Sub MaterialTypeComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_MaterialType.LostFocus
        Label_MaterialType.Font = Form_STD_NormalFont
    End Sub

    Private Sub AElongationTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_AElongation.GotFocus
        Label_AElongation.Font = Form_STD_BoldFont
    End Sub
    Private Sub AElongationTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_AElongation.LostFocus
        Label_AElongation.Font = Form_STD_NormalFont
    End Sub


End Class
