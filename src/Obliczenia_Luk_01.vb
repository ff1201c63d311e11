''' <summary>
''' Dialog for entering one elbow item: its dimensions, allowance factors, weld factor and material
''' strengths. It computes the required wall thickness for design and test conditions and writes the
''' item into the active master form's DataGridView_PipeItems. Each edit to a numeric input runs
''' FormCalculationUpdate, which checks the inputs, derives stress values and the test pressure in
''' Liczymy_Naprezenia_I_Cisnienie, then lets Grubosc_Scianki_Obliczenia pick a formula pair by
''' outside-to-inside diameter ratio. The routines share results through public fields (F_*,
''' P_Test_*, e*_TS, e*_test, Procent_*, ELBOW_MOP) and colour two condition boxes, and Klawisze
''' enables OK only when both boxes show the OK colour and all names are filled. Edit sets
''' Form_Event to "Edit" and loads a grid row, while Add appends a row only when Form_Event is
''' "Add"; OK runs a duplicate check, Add, a sort and reselection, then closes.
''' </summary>
Public Class Obliczenia_Luk_01
    ''' <summary>
    ''' Mode flag compared with "Add" and "Edit"; Add and Button_OK_Click use it to choose between
    ''' appending a new grid row and overwriting the selected one.
    ''' </summary>
    Public Form_Event As String
    ''' <summary>
    ''' Passed as Form_Sender to the standard, material and Z-factor help dialogs opened from this
    ''' form.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_Luk_01"
    ''' <summary>
    ''' Written to the Item_Type column of every row this form saves.
    ''' </summary>
    Public Item_Type As String = "ELBOW"
    Public Item_Calculation_Std As String = "EN 13480-3"
    ''' <summary>
    ''' Carried unchanged between the grid and the form: Edit loads them from Dim_05 and Dim_06, and
    ''' Add writes them back to the same columns.
    ''' </summary>
    Public Elbow_TypeIndex_Set As Integer = 0
    Public Elbow_ModelIndex_Set As Integer = 0
    ''' <summary>
    ''' Maximum length for the standard and material name text boxes, applied in Start.
    ''' </summary>
    Const MaxText As Integer = 20
    ''' <summary>
    ''' Grid row being edited; Edit sets it, and Button_OK_Click refreshes it from the current grid
    ''' selection before Add overwrites that row.
    ''' </summary>
    Dim RowSelect As Integer = 0
    ''' <summary>
    ''' Stress values derived from the material strengths by Liczymy_Naprezenia_I_Cisnienie. F_20
    ''' comes from the RPPokojowa/Rm pair, F_TS from RPObliczeniowa and feeds the design formulas,
    ''' and F_Test feeds the test formulas. All stay 0 when the material type index is neither 0 nor
    ''' 1.
    ''' </summary>
    Public F_20 As Double = 0
    Public F_TS As Double = 0
    Public F_Test As Double = 0
    ''' <summary>
    ''' Test pressure candidates: W1 = 1.25 * PS * F_20 / F_TS and W2 = 1.43 * PS, each rounded
    ''' through the Accuracy_02 format. P_Test_Hydro is the pressure the test thickness formulas
    ''' use.
    ''' </summary>
    Public P_Test_W1 As Double = 0
    Public P_Test_W2 As Double = 0
    Public P_Test_Hydro As Double = 0
    Public P_Test_Pneum As Double = 0
    ''' <summary>
    ''' Design results: the thickness at the inner (eint) and outer (eext) side of the bend, the
    ''' larger one as emin_obl, that plus the allowances as eord_obl, and eord as a percentage of
    ''' En1 in Procent_obl.
    ''' </summary>
    Public eint_TS As Double = 0
    Public eext_TS As Double = 0
    Public emin_obl As Double = 0
    Public eord_obl As Double = 0
    Public Procent_obl As Double = 0
    ''' <summary>
    ''' The same four values and percentage for the test case, filled by the two Proby routines.
    ''' </summary>
    Public eint_test As Double = 0
    Public eext_test As Double = 0
    Public emin_test As Double = 0
    Public eord_test As Double = 0
    Public Procent_test As Double = 0
    ''' <summary>
    ''' Pressure rating computed from the wall left after allowances, using the weaker bend side,
    ''' times 10. It is set only when a design check passes; otherwise it keeps the 0 written by
    ''' FormCalculationUpdate.
    ''' </summary>
    Public ELBOW_MOP As Double = 0

    ''' <summary>
    ''' Load order: fonts first, then Klawisze so OK starts disabled, then the two norm checks
    ''' decide whether the standard lookup buttons can be used. KeyPreview lets the form see Enter
    ''' and Escape before the focused control does.
    ''' </summary>
    Private Sub Obliczenia_Luk_01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        KeyPreview = True
        Form_Font_Set()
        Klawisze()
        Elbow_Norm_Check()
        Material_Norm_Check()
    End Sub

    ''' <summary>
    ''' Once the form is on screen, the item name is focused and selected so typing replaces it
    ''' directly.
    ''' </summary>
    Private Sub Obliczenia_Luk_01_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
    End Sub

    ''' <summary>
    ''' Fills the combo from the global Z_Factor_List and selects the first entry. The thickness
    ''' routines convert ComboBox_Z.Text to the factor, so entries must be numeric text. Saved rows
    ''' keep only the selected index, so reordering the list changes the factor that existing rows
    ''' load.
    ''' </summary>
    Public Sub Load_Z()
        Dim x As Integer
        With ComboBox_Z
            .Items.Clear()
            For x = 0 To UBound(Z_Factor_List)
                .Items.Add(Z_Factor_List(x))
            Next
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Lists the first column of WeldingType_List. Index 0 is passed to FittingThicknessTolerance
    ''' as False and any other index as True, and the index itself is saved in Dim_04.
    ''' </summary>
    Public Sub Load_ElbowWelding()
        Dim x As Integer
        With ComboBox_WeldingType
            .Items.Clear()
            For x = 0 To UBound(WeldingType_List)
                .Items.Add(WeldingType_List(x, 0))
            Next
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Lists the first column of MaterialType_List. Liczymy_Naprezenia_I_Cisnienie has branches
    ''' only for indexes 0 and 1, and the index is saved in Material_Type.
    ''' </summary>
    Public Sub Load_MType()
        Dim x As Integer
        With ComboBox_MaterialType
            .Items.Clear()
            For x = 0 To UBound(MaterialType_List)
                .Items.Add(MaterialType_List(x, 0))
            Next
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Enter moves focus to the next control by sending a Tab; Escape closes the form through the
    ''' NO button.
    ''' </summary>
    Private Sub Obliczenia_Luk_01_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub

    ''' <summary>
    ''' Uses the normal font for labels and bold for values and group titles. The focus handlers at
    ''' the end switch a label to bold while its field has focus.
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
            .Label_R1.Font = Form_STD_NormalFont
            .TextBox_R1.Font = Form_STD_BoldFont
            .Label_WeldingType.Font = Form_STD_NormalFont
            .ComboBox_WeldingType.Font = Form_STD_BoldFont
            .TextBox_Condition.Font = Form_STD_BoldFont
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
            .Label_RPPokojowaLabel.Font = Form_STD_NormalFont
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
    ''' Resets the form for a new entry: refills the three combos, clears inputs and results, and
    ''' paints both condition boxes in the failure colours so Klawisze keeps OK disabled until a
    ''' calculation passes.
    ''' </summary>
    Public Sub Start()
        Load_ElbowWelding()
        Load_Z()
        Load_MType()
        With Me
            ' The item name allows 50 characters and the numeric fields allow 10.
            .TextBox_Item.MaxLength = 50
            .TextBox_ItemStandard.Text = ""
            .TextBox_ItemStandard.MaxLength = MaxText
            .TextBox_D1.Text = ""
            .TextBox_D1.MaxLength = 10
            .TextBox_En1.Text = ""
            .TextBox_En1.MaxLength = 10
            .TextBox_R1.Text = ""
            .TextBox_R1.MaxLength = 10
            .Button_ItemStandard.Text = ""
            .Button_ItemStandard.Image = My.Resources.Base_48x48
            ' C0, C2 and the design pressure are copied from the active master form. C0 and C2 are
            ' not in any change handler list, so editing them here does not trigger a
            ' recalculation.
            .TextBox_C0.Text = Trim(Format(Master_Form.Active_Form.Get_C0, Print_Form.Accuracy_02))
            .TextBox_C1.Text = ""
            .TextBox_C1.MaxLength = 10
            .TextBox_C2.Text = Trim(Format(Master_Form.Active_Form.Get_C2, Print_Form.Accuracy_02))
            .Button_ZFactorHelp.Text = ""
            .Button_ZFactorHelp.Image = My.Resources.Help_32x32
            .TextBox_MaterialStandard.Text = ""
            .TextBox_MaterialStandard.MaxLength = MaxText
            .TextBox_MaterialName.Text = ""
            .TextBox_MaterialName.MaxLength = MaxText
            .TextBox_RPPokojowa.Text = ""
            .TextBox_RPPokojowa.MaxLength = 10
            .TextBox_RPObliczeniowa.Text = ""
            .TextBox_RPObliczeniowa.MaxLength = 10
            .TextBox_AElongation.Text = ""
            .TextBox_AElongation.MaxLength = 10
            .TextBox_Rm.Text = ""
            .TextBox_Rm.MaxLength = 10
            .Button_MaterialStandard.Text = ""
            .Button_MaterialStandard.Image = My.Resources.Base_48x48
            .TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS, Print_Form.Accuracy_02))
            .TextBox_EminDesign.Text = ""
            .TextBox_EordDesign.Text = ""
            .TextBox_DesignCondition.BackColor = NO_Color_Back
            .TextBox_DesignCondition.ForeColor = NO_Color_Fore
            .Label_ProcDesign.Text = ""
            .TextBox_TestPressure.Text = ""
            .TextBox_EminTest.Text = ""
            .TextBox_EordTest.Text = ""
            .TextBox_TestCondition.BackColor = NO_Color_Back
            .TextBox_TestCondition.ForeColor = NO_Color_Fore
            .Label_ProcTest.Text = ""
            .Button_OK.Text = ""
            .Button_NO.Image = My.Resources.Delete_48x48
            .Button_NO.Text = ""
            .Button_OK.Image = My.Resources.Edit_48x48
        End With
    End Sub

    ''' <summary>
    ''' Decides whether OK is enabled. Each text is compared with a number, which converts it to
    ''' Double; empty or non-numeric text raises an error that jumps to L0, so OK stays disabled.
    ''' Zero is refused for dimensions and material values but allowed for the C allowances. After
    ''' the numeric checks, all four name fields must be filled and both condition boxes must carry
    ''' OK_Color_Back, which only a passing thickness routine sets.
    ''' </summary>
    Public Sub Klawisze()
        Dim KontrolkaLabel As New Label
        Dim Sprawdz As Double = 0
        On Error GoTo L0
        ' Disabled first, so every early exit leaves the button off.
        Button_OK.Enabled = False
        If TextBox_D1.Text <= 0 Then Exit Sub
        If TextBox_En1.Text <= 0 Then Exit Sub
        If TextBox_R1.Text <= 0 Then Exit Sub
        If TextBox_C0.Text < 0 Then Exit Sub
        If TextBox_C1.Text < 0 Then Exit Sub
        If TextBox_C2.Text < 0 Then Exit Sub
        If TextBox_RPPokojowa.Text <= 0 Then Exit Sub
        If TextBox_RPObliczeniowa.Text <= 0 Then Exit Sub
        If TextBox_Rm.Text <= 0 Then Exit Sub
        If TextBox_AElongation.Text <= 0 Then Exit Sub
        If TextBox_Item.Text <> "" And _
                TextBox_ItemStandard.Text <> "" And _
                TextBox_MaterialStandard.Text <> "" And _
                TextBox_MaterialName.Text <> "" And _
                TextBox_DesignCondition.BackColor = OK_Color_Back And _
                TextBox_TestCondition.BackColor = OK_Color_Back Then
            Button_OK.Enabled = True
        End If
L0:
    End Sub

    ''' <summary>
    ''' Enables the item standard button only when a Normy entry with NormItem 1 and NormDim 0 has
    ''' its file under Master_Folder + Data_Dir; the first match ends the search. Nothing is scanned
    ''' while Normy_Event is False.
    ''' </summary>
    Public Sub Elbow_Norm_Check()
        'sprawdzam dostępność norm dla kształtki GIĘTKA RURA i wstawiam znacznik na przycisku normy
        Dim File_Name As String = Master_Folder + Data_Dir
        Dim x, Item_Number As Integer
        Item_Number = 1
        x = 0
        Button_ItemStandard.Enabled = False
        If Normy_Event = True Then
            With Me
                For x = 0 To UBound(Normy) - 1
                    If Normy(x).NormItem = Item_Number And Normy(x).NormDim = 0 And My.Computer.FileSystem.FileExists(File_Name & Normy(x).NormFile) = True Then
                        .Button_ItemStandard.Enabled = True
                        Exit Sub
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Runs the same scan for materials: an entry with NormItem below 6 and NormMaterial 0 whose
    ''' file exists enables the material button.
    ''' </summary>
    Public Sub Material_Norm_Check()
        'sprawdzam dostępność norm dla MATERIAŁÓW do rur
        Dim File_Name As String = Master_Folder + Data_Dir
        Dim Material_Number As Integer = 6
        Dim x As Integer
        Button_MaterialStandard.Enabled = False
        If Normy_Event = True Then
            With Me
                For x = 0 To UBound(Normy) - 1
                    If Normy(x).NormItem < Material_Number And Normy(x).NormMaterial = 0 Then
                        If My.Computer.FileSystem.FileExists(File_Name & Normy(x).NormFile) = True Then
                            .Button_MaterialStandard.Enabled = True
                            Exit Sub
                        End If
                    End If
                Next
            End With
        End If
    End Sub

    ''' <summary>
    ''' Derives F_20, F_TS and F_Test from the material strengths, then computes the test pressure.
    ''' Material type 0 uses the RPPokojowa/1.5 versus Rm/2.4 rule; type 1 is split further by
    ''' elongation A at 35 and 30. The thickness routines read these results, so this must run
    ''' before Grubosc_Scianki_Obliczenia.
    ''' </summary>
    Public Sub Liczymy_Naprezenia_I_Cisnienie()
        '3545, 3546, 3591, 3644, 3645, 3646, 3678, 3679
        Dim Wsp_1 As Double = 0
        Dim Wsp_2 As Double = 0
        Dim Pompowanie As Double = 0
        Dim Label_Rysuj As New Label
        On Error GoTo L0
        F_20 = 0
        F_TS = 0
        F_Test = 0
        P_Test_Hydro = 0
        With Me
            ' Example for type 0: RPPokojowa 235, Rm 360 and RPObliczeniowa 200 give F_20 =
            ' Min(156.67, 150) = 150, F_TS = 133.33 and F_Test = 235 * 0.95 = 223.25.
            If .ComboBox_MaterialType.SelectedIndex = 0 Then
                '3591
                Wsp_1 = .TextBox_RPPokojowa.Text / 1.5
                Wsp_2 = .TextBox_Rm.Text / 2.4
                F_20 = Math.Min(Wsp_1, Wsp_2)
                Wsp_1 = .TextBox_RPObliczeniowa.Text / 1.5
                F_TS = Wsp_1
                F_Test = .TextBox_RPPokojowa.Text * 0.95
            End If
            ' For A >= 35, F_20 is the larger of RP/1.5 and Min(Rm/3, RP/1.2), and F_Test is
            ' capped at 0.45 * Rm. Example: RP 220 and Rm 520 give Max(146.67, Min(173.33,
            ' 183.33)) = 173.33 and F_Test = Min(209, 234) = 209.
            If .ComboBox_MaterialType.SelectedIndex = 1 Then
                'Wydłużenie A, procentowe >=35%
                If .TextBox_AElongation.Text >= 35 Then
                    '3644
                    F_20 = .TextBox_RPPokojowa.Text / 1.5
                    ' The Rm alternative applies only when Rm is positive; otherwise F_20 stays
                    ' RP/1.5.
                    If .TextBox_Rm.Text > 0 Then
                        Wsp_1 = .TextBox_Rm.Text / 3.0
                        Wsp_2 = .TextBox_RPPokojowa.Text / 1.2
                        F_20 = Math.Max(F_20, Math.Min(Wsp_1, Wsp_2))
                    End If
                    F_TS = .TextBox_RPObliczeniowa.Text / 1.5
                    '3645
                    Wsp_1 = .TextBox_RPPokojowa.Text * 0.95
                    Wsp_2 = .TextBox_Rm.Text * 0.45
                    F_Test = Math.Min(Wsp_1, Wsp_2)
                End If
                'Wydłużenie A, procentowe >=30%
                If .TextBox_AElongation.Text < 35 And .TextBox_AElongation.Text >= 30 Then
                    '3645
                    Wsp_1 = .TextBox_RPPokojowa.Text * 0.95
                    Wsp_2 = .TextBox_Rm.Text * 0.45
                    F_Test = Math.Min(Wsp_1, Wsp_2)
                    Wsp_1 = .TextBox_Rm.Text / 2.4
                    Wsp_2 = .TextBox_RPPokojowa.Text / 1.5
                    F_20 = Math.Min(Wsp_1, Wsp_2)
                    Wsp_2 = .TextBox_RPObliczeniowa.Text / 1.5
                    F_TS = Wsp_2
                End If
                'Wydłużenie A, procentowe < 30%
                If .TextBox_AElongation.Text < 30 Then
                    '3646
                    Wsp_1 = .TextBox_RPPokojowa.Text / 1.5
                    Wsp_2 = .TextBox_Rm.Text / 2.4
                    F_20 = Math.Min(Wsp_1, Wsp_2)
                    Wsp_1 = .TextBox_RPObliczeniowa.Text / 1.5
                    F_TS = Wsp_1
                    F_Test = .TextBox_RPPokojowa.Text * 0.95
                End If
            End If
            '3679
            Wsp_1 = 1.25 * .TextBox_DesignPressure.Text * (F_20 / F_TS)
            ' Storing the formatted text back into a Double rounds the value to the precision of
            ' the Accuracy_02 format before Add saves it.
            P_Test_W1 = Trim(Format(Wsp_1, Print_Form.Accuracy_02))
            '3678
            Wsp_2 = 1.43 * .TextBox_DesignPressure.Text
            P_Test_W2 = Trim(Format(Wsp_2, Print_Form.Accuracy_02))
            '3546
            Pompowanie = Master_Form.Active_Form.TextBox_TestPressure.Text
            Wsp_1 = Math.Max(Wsp_1, Wsp_2)
            P_Test_Hydro = Math.Max(Wsp_1, Pompowanie)
            ' For a pneumatic test with the second pneumatic type, the master form's pressure is
            ' used as it is, instead of the computed maximum.
            If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then
                P_Test_Hydro = Trim(Format(Pompowanie, Print_Form.Accuracy_02))
            End If
            .TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))
        End With
L0:
    End Sub

    ''' <summary>
    ''' Chooses the formula pair by the ratio of outside diameter D1 to inside diameter D1 - 2 *
    ''' En1. Example: D1 100 and En1 5 give 100 / 90 = 1.11, so the first pair runs. The design
    ''' routine runs before the test routine, and each reads the F values and P_Test_Hydro set
    ''' earlier.
    ''' </summary>
    Public Sub Grubosc_Scianki_Obliczenia()
        On Error GoTo L0
        Dim D1, En1, C1, Z As Double
        D1 = TextBox_D1.Text
        En1 = TextBox_En1.Text
        C1 = TextBox_C1.Text
        Z = ComboBox_Z.Text
        If D1 / (D1 - 2 * En1) <= 1.7 Then
            TextBox_Condition.Text = "Do/Di<=1.7"
            Grubosc_Dla_Par_Obl_Warunek_1()
            Grubosc_Dla_Par_Proby_Warunek_1()
        End If
        If D1 / (D1 - 2 * En1) > 1.7 Then
            TextBox_Condition.Text = "Do/Di>1.7"
            Grubosc_Dla_Par_Obl_Warunek_2()
            Grubosc_Dla_Par_Proby_Warunek_2()
        End If
L0:
    End Sub

    ''' <summary>
    ''' Design check for Do/Di &lt;= 1.7. The base thickness comes from the design pressure divided
    ''' by 10, F_TS and the weld factor Z. It is raised for the inner and outer bend sides using the
    ''' bend radius RD, then C0 + C1 + C2 are added. Passing needs En1 strictly greater than that
    ''' sum.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Obl_Warunek_1()
        'warunek D/d < 1.7. To jest sprawdzane dla temperatur pracy, obliczeniowych.
        Dim C0, C1, C2, D1, En1, Eord, E_Force As Double
        Dim Waga_L, Waga_P, S_L, S_P, RD As Double
        Dim Warunek As String = ""
        Dim Z As Double = 0
        Dim Procent As Double
        E_Force = 0
        Eord = 0
        Dim KontrolkaLabel As New Label
        On Error GoTo L0
        D1 = TextBox_D1.Text
        En1 = TextBox_En1.Text
        RD = TextBox_R1.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text
        Z = ComboBox_Z.Text
        ' S_P and S_L apply the bend-side factors in reverse: the wall left after allowances is
        ' scaled down for the inner side and up for the outer side. The pressure rating below is
        ' computed from them.
        S_P = (En1 - C0 - C1 - C2) * (RD / D1 - 0.5) / (RD / D1 - 0.25)
        S_L = (En1 - C0 - C1 - C2) * (RD / D1 + 0.5) / (RD / D1 + 0.25)
        Procent = 0
        'Czyścimy nasz pasek
        TextBox_DesignCondition.BackColor = DefaultBackColor
        TextBox_DesignCondition.ForeColor = DefaultForeColor
        '3545:Wzór główny na zewnętrzny promień
        'E_Force = Przestrzeń styczna od strony wewnętrzne na łuku elbow, potem od strony
        'zewnętrznej luku. Dla wymiarów powyżej DN50 dla punktu obliczeniowego muszą być stosowane obie formuły.
        E_Force = (TextBox_DesignPressure.Text / 10) * D1 / (2 * F_TS * Z + TextBox_DesignPressure.Text / 10)
        '3644
        eint_TS = E_Force * (RD / D1 - 0.25) / (RD / D1 - 0.5)
        eext_TS = E_Force * (RD / D1 + 0.25) / (RD / D1 + 0.5)
        E_Force = Math.Max(eint_TS, eext_TS)
        emin_obl = E_Force
        TextBox_EminDesign.Text = Trim(Format(E_Force, Print_Form.Accuracy_02))
        ' With C0 0, C1 0.5 and C2 1, eord = 2.245; En1 5 passes and the label shows 45%.
        Eord = E_Force + C0 + C1 + C2
        eord_obl = Eord
        TextBox_EordDesign.Text = Trim(Format(Eord, Print_Form.Accuracy_02))
        ' There is no Else here: a failed comparison falls through into L0, so an unmet condition
        ' shows the same message as bad input.
        If En1 > Eord Then
            TextBox_DesignCondition.BackColor = OK_Color_Back
            Warunek = "Condition en > eord is done"
            ' The localized text from LanguageMain_Get_Word replaces the English default only when
            ' it is not empty.
            If LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE") <> "" Then Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE")
            TextBox_DesignCondition.Text = Warunek
            Procent = Eord * 100 / En1
            Procent_obl = Procent
            Label_ProcDesign.Text = Format(Procent, "###0") & "%"
            '3646
            Waga_L = S_L * 2 * F_TS * Z / (D1 - S_L)
            Waga_P = S_P * 2 * F_TS * Z / (D1 - S_P)
            ELBOW_MOP = Math.Min(Waga_L, Waga_P)
            ELBOW_MOP = ELBOW_MOP * 10
            ' Leaving here keeps the success display from being overwritten by the L0 block.
            Exit Sub
        End If
L0:
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Warunek = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then _
            Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text")
        TextBox_DesignCondition.Text = Warunek
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""
        ' Klawisze re-evaluates OK now that this box carries the failure colour.
        Klawisze()
    End Sub

    ''' <summary>
    ''' Test counterpart of Grubosc_Dla_Par_Obl_Warunek_1. It follows the same thickness path with
    ''' P_Test_Hydro and F_Test in place of the design pressure and F_TS, and writes the test boxes
    ''' and the *_test fields. No pressure rating is computed here.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Proby_Warunek_1()
        'warunek D/d < 1.7
        Dim C0, C1, C2, D1, En1, Eord, E_Force As Double
        Dim RD As Double
        Dim Warunek As String = ""
        Dim Z As Double = 0
        Dim Procent As Double
        E_Force = 0
        Eord = 0
        Dim KontrolkaLabel As New Label
        On Error GoTo L0
        D1 = TextBox_D1.Text
        En1 = TextBox_En1.Text
        RD = TextBox_R1.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text
        Z = ComboBox_Z.Text
        'Czyścimy nasz pasek
        TextBox_TestCondition.BackColor = DefaultBackColor
        TextBox_TestCondition.ForeColor = DefaultForeColor
        '3545:Wzór główny na zewnętrzny promień
        'E_Force = Przestrzeń styczna od strony wewnętrzne na łuku elbow, potem od strony
        'zewnętrznej łuku. Dla wymiarów powyżej DN50 dla punktu obliczeniowego muszą być stosowane obie formuły.
        E_Force = P_Test_Hydro / 10 * D1 / (2 * F_Test * Z + P_Test_Hydro / 10)
        '3644
        eint_test = E_Force * (RD / D1 - 0.25) / (RD / D1 - 0.5)
        eext_test = E_Force * (RD / D1 + 0.25) / (RD / D1 + 0.5)
        E_Force = Math.Max(eint_test, eext_test)
        emin_test = E_Force
        TextBox_EminTest.Text = Trim(Format(E_Force, Print_Form.Accuracy_02))
        Eord = E_Force + C0 + C1 + C2
        eord_test = Eord
        TextBox_EordTest.Text = Trim(Format(Eord, Print_Form.Accuracy_02))
        ' As in the design routine, a failed comparison falls through into L0.
        If En1 > Eord Then
            TextBox_TestCondition.BackColor = OK_Color_Back
            Warunek = "Condition en > eord is done"
            If LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE") <> "" Then Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE")
            TextBox_TestCondition.Text = Warunek
            Procent = Eord * 100 / En1
            Procent_test = Procent
            Label_ProcTest.Text = Format(Procent, "###0") & "%"
            Exit Sub
        End If
L0:
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Warunek = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then _
            Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text")
        TextBox_TestCondition.Text = Warunek
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""
        Klawisze()
    End Sub

    ''' <summary>
    ''' Design check for Do/Di &gt; 1.7. Only the base thickness differs: D1 / 2 * (1 - Sqrt((F_TS -
    ''' p) / (F_TS + p))), with p = design pressure / 10. Z is not part of this formula, though the
    ''' rating below still uses it. The bend factors, allowances, pass test and ELBOW_MOP follow
    ''' Grubosc_Dla_Par_Obl_Warunek_1.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Obl_Warunek_2()
        'warunek D/d > 1.7. To jest sprawdzane dla temperatur pracy, obliczeniowych.
        Dim C0, C1, C2, D1, En1, Eord, E_Force As Double
        Dim Waga_L, Waga_P, S_L, S_P, RD As Double
        Dim Warunek As String = ""
        Dim Z As Double = 0
        Dim Procent As Double
        E_Force = 0
        Eord = 0
        Dim KontrolkaLabel As New Label
        On Error GoTo L0
        D1 = TextBox_D1.Text
        En1 = TextBox_En1.Text
        RD = TextBox_R1.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text
        Z = ComboBox_Z.Text
        S_P = (En1 - C0 - C1 - C2) * (RD / D1 - 0.5) / (RD / D1 - 0.25)
        S_L = (En1 - C0 - C1 - C2) * (RD / D1 + 0.5) / (RD / D1 + 0.25)
        Procent = 0
        'Czyścimy nasz pasek
        TextBox_DesignCondition.BackColor = DefaultBackColor
        TextBox_DesignCondition.ForeColor = DefaultForeColor
        '3545:Wzór główny na zewnętrzny promień
        'E_Force = Przestrzeń styczna od strony wewnętrzne na łuku elbow, potem od strony
        'zewnętrznej łuku. Dla warunku D/d > 1.7, Emin at T-points is correlated to outside diameter Do.
        E_Force = D1 / 2 * (1 - Math.Sqrt((F_TS - TextBox_DesignPressure.Text / 10) / (F_TS + TextBox_DesignPressure.Text / 10)))
        '3644
        eint_TS = E_Force * (RD / D1 - 0.25) / (RD / D1 - 0.5)
        eext_TS = E_Force * (RD / D1 + 0.25) / (RD / D1 + 0.5)
        E_Force = Math.Max(eint_TS, eext_TS)
        emin_obl = E_Force
        TextBox_EminDesign.Text = Trim(Format(E_Force, Print_Form.Accuracy_02))
        Eord = E_Force + C0 + C1 + C2
        eord_obl = Eord
        TextBox_EordDesign.Text = Trim(Format(Eord, Print_Form.Accuracy_02))
        If En1 > Eord Then
            TextBox_DesignCondition.BackColor = OK_Color_Back
            Warunek = "Condition en > eord is done"
            If LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE") <> "" Then Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE")
            TextBox_DesignCondition.Text = Warunek
            Procent = Eord * 100 / En1
            Procent_obl = Procent
            Label_ProcDesign.Text = Format(Procent, "###0") & "%"
            '3646
            Waga_L = S_L * 2 * F_TS * Z / (D1 - S_L)
            Waga_P = S_P * 2 * F_TS * Z / (D1 - S_P)
            ELBOW_MOP = Math.Min(Waga_L, Waga_P)
            ELBOW_MOP = ELBOW_MOP * 10
            Exit Sub
        End If
L0:
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Warunek = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then _
            Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text")
        TextBox_DesignCondition.Text = Warunek
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""
        Klawisze()
    End Sub

    ''' <summary>
    ''' Test counterpart of the &gt; 1.7 check, using F_Test and P_Test_Hydro; like the other test
    ''' routine, it computes no pressure rating.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Proby_Warunek_2()
        'warunek D/d > 1.7
        Dim C0, C1, C2, D1, En1, Eord, E_Force As Double
        Dim RD As Double
        Dim Warunek As String = ""
        Dim Z As Double = 0
        Dim Procent As Double
        E_Force = 0
        Eord = 0
        Dim KontrolkaLabel As New Label
        On Error GoTo L0
        D1 = TextBox_D1.Text
        En1 = TextBox_En1.Text
        RD = TextBox_R1.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text
        Z = ComboBox_Z.Text
        'Czyścimy nasz pasek
        TextBox_TestCondition.BackColor = DefaultBackColor
        TextBox_TestCondition.ForeColor = DefaultForeColor
        '3545:Wzór główny na zewnętrzny promień
        'E_Force = Przestrzeń styczna od strony wewnętrzne na łuku elbow, potem od strony
        'zewnętrznej łuku. Dla warunku D/d > 1.7, Emin at T-points is correlated to outside diameter Do.
        E_Force = D1 / 2 * (1 - Math.Sqrt((F_Test - P_Test_Hydro / 10) / (F_Test + P_Test_Hydro / 10)))
        '3644
        eint_test = E_Force * (RD / D1 - 0.25) / (RD / D1 - 0.5)
        eext_test = E_Force * (RD / D1 + 0.25) / (RD / D1 + 0.5)
        E_Force = Math.Max(eint_test, eext_test)
        emin_test = E_Force
        TextBox_EminTest.Text = Trim(Format(E_Force, Print_Form.Accuracy_02))
        Eord = E_Force + C0 + C1 + C2
        eord_test = Eord
        TextBox_EordTest.Text = Trim(Format(Eord, Print_Form.Accuracy_02))
        If En1 > Eord Then
            TextBox_TestCondition.BackColor = OK_Color_Back
            Warunek = "Condition en > eord is done"
            If LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE") <> "" Then Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Warunek_1", "DONE")
            TextBox_TestCondition.Text = Warunek
            Procent = Eord * 100 / En1
            Procent_test = Procent
            Label_ProcTest.Text = Format(Procent, "###0") & "%"
            Exit Sub
        End If
L0:
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Warunek = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then _
            Warunek = LanguageMain_Get_Word("Obliczenia_Luk_Language", "Me.WarunekTextBox1_ERROR.Text")
        TextBox_TestCondition.Text = Warunek
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""
        Klawisze()
    End Sub

    ''' <summary>
    ''' Returns True when another grid row already has the same Item_Description as TextBox_Item. In
    ''' "Add" mode every row is compared. In "Edit" mode the first selected row, the one being
    ''' edited, is skipped, so an unchanged name does not count as a duplicate. Any other FormStatus
    ''' returns False.
    ''' </summary>
    Public Function DuplicateChecker(ByVal FormStatus As String) As Boolean
        'True = Duplicate
        'False = No duplicate, add
        Dim x As Integer = 0
        With Master_Form.Active_Form.DataGridView_PipeItems
            For x = 0 To .Rows.Count - 1
                If FormStatus = "Add" Then
                    If .Item("Item_Description", x).Value = TextBox_Item.Text Then Return True
                End If
                If FormStatus = "Edit" And x <> .Rows.GetFirstRow(DataGridViewElementStates.Selected) Then
                    If .Item("Item_Description", x).Value = TextBox_Item.Text Then Return True
                End If
            Next
        End With
        Return False
    End Function

    ''' <summary>
    ''' Central recalculation, run on every numeric input change. It zeroes all shared results,
    ''' reads and checks the inputs, and refreshes C1 from FittingThicknessTolerance once D1 and En1
    ''' are positive. It then runs the stress and pressure step, the thickness step and Klawisze, in
    ''' that order. A non-numeric field raises an error and a non-positive one jumps directly; both
    ''' end at L1, which shows the failure message in both condition boxes.
    ''' </summary>
    Public Sub FormCalculationUpdate()
        Dim D_Dim As Double
        Dim En_Dim As Double
        Dim R_Dim As Double
        Dim C1_Dim As Double
        Dim autostal_Rm As Double
        Dim autostal_A10 As Double
        Dim autostal_RPo As Double
        Dim autostal_RP1 As Double
        Dim Opis_Warunku As String = ""
        Dim Kontrolka_Label As New Label
        On Error GoTo L1
        'zerowanie
        P_Test_W1 = 0
        P_Test_W2 = 0
        P_Test_Hydro = 0
        P_Test_Pneum = 0
        eint_TS = 0
        eext_TS = 0
        emin_obl = 0
        eord_obl = 0
        Procent_obl = 0
        eint_test = 0
        eext_test = 0
        emin_test = 0
        eord_test = 0
        Procent_test = 0
        ELBOW_MOP = 0
        TextBox_DesignCondition.BackColor = DefaultBackColor
        TextBox_DesignCondition.ForeColor = DefaultForeColor
        TextBox_TestCondition.BackColor = DefaultBackColor
        TextBox_TestCondition.ForeColor = DefaultForeColor
        D_Dim = TextBox_D1.Text
        En_Dim = TextBox_En1.Text
        R_Dim = TextBox_R1.Text
        ' C1 is read before it is recalculated just below, so this check uses the previous C1
        ' text.
        C1_Dim = TextBox_C1.Text
        autostal_RP1 = TextBox_RPPokojowa.Text
        autostal_RPo = TextBox_RPObliczeniowa.Text
        autostal_Rm = TextBox_Rm.Text
        autostal_A10 = TextBox_AElongation.Text
        If D_Dim <= 0 Then GoTo L1
        If En_Dim <= 0 Then GoTo L1
        ' Assigning C1 raises its TextChanged handler, which re-enters this routine. The nested
        ' run sees the same D1 and En1 and assigns the same C1, and because TextChanged fires only
        ' when the text actually changes, the nesting stops there.
        TextBox_C1.Text = FittingThicknessTolerance(D_Dim, En_Dim, ComboBox_WeldingType.SelectedIndex <> 0)
        If R_Dim <= 0 Then GoTo L1
        If C1_Dim < 0 Then GoTo L1
        If autostal_RP1 <= 0 Then GoTo L1
        If autostal_RPo <= 0 Then GoTo L1
        If autostal_Rm <= 0 Then GoTo L1
        If autostal_A10 <= 0 Then GoTo L1
        ' The order matters: the thickness formulas read F_TS, F_Test and P_Test_Hydro, which this
        ' call sets.
        Liczymy_Naprezenia_I_Cisnienie()
        Grubosc_Scianki_Obliczenia()
        Klawisze()
        Exit Sub
' The message key here is Obliczenia_Rura_Language, whereas the thickness routines use
' Obliczenia_Luk_Language.
L1:
        Opis_Warunku = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then _
                    Opis_Warunku = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = Opis_Warunku
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = Opis_Warunku
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""
        Klawisze()
    End Sub

    ''' <summary>
    ''' Name fields and the two percentage labels only affect the OK state, so they run Klawisze
    ''' without recalculating. The percentage labels change whenever a calculation writes or clears
    ''' them.
    ''' </summary>
    Private Sub TextBox_Item_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Item.TextChanged, _
            TextBox_ItemStandard.TextChanged, _
            TextBox_MaterialStandard.TextChanged, _
            TextBox_MaterialName.TextChanged, _
            Label_ProcDesign.TextChanged, _
            Label_ProcTest.TextChanged
        Klawisze()
    End Sub

    ''' <summary>
    ''' Each input that feeds the formulas triggers a full recalculation.
    ''' </summary>
    Private Sub TextBox_D1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
        TextBox_D1.TextChanged, _
        TextBox_R1.TextChanged, _
        ComboBox_Z.SelectedIndexChanged, _
        TextBox_C1.TextChanged, _
        TextBox_RPPokojowa.TextChanged, _
        TextBox_RPObliczeniowa.TextChanged, _
        TextBox_Rm.TextChanged, _
        ComboBox_MaterialType.SelectedIndexChanged, _
        TextBox_AElongation.TextChanged
        FormCalculationUpdate()
    End Sub

    ''' <summary>
    ''' En1 and the welding type also determine C1, so C1 is refreshed first. If D1 or En1 is not
    ''' numeric, the error skips the refresh, but FormCalculationUpdate still runs and shows the
    ''' failure state.
    ''' </summary>
    Private Sub TextBox_En1_TextChanged(ByVal sender As System.Object, ByVal e As EventArgs) Handles TextBox_En1.TextChanged, ComboBox_WeldingType.SelectedIndexChanged
        Dim D1 As Double = 0
        Dim En1 As Double = 0
        Dim KontrolkaLabel As New Label
        On Error GoTo L0
        D1 = TextBox_D1.Text
        En1 = TextBox_En1.Text
        TextBox_C1.Text = FittingThicknessTolerance(D1, En1, ComboBox_WeldingType.SelectedIndex <> 0)
L0:
        FormCalculationUpdate()
    End Sub

    ''' <summary>
    ''' Loads grid row SelRow into the form for editing, after Start has cleared everything. Each
    ''' assignment below fires the matching change handler, so calculations run many times while the
    ''' form fills and settle on the final values.
    ''' </summary>
    Public Sub Edit(ByVal SelRow As Integer)
        Obliczenia_Luk_Language()
        Form_Event = "Edit"
        RowSelect = SelRow
        Start()
        TextBox_Item.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", SelRow).Value
        TextBox_ItemStandard.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Standard", SelRow).Value
        TextBox_D1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_01", SelRow).Value
        TextBox_En1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_02", SelRow).Value
        TextBox_R1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_03", SelRow).Value
        ' This routine has no error handler, so a stored index outside the combo's item range
        ' throws here.
        ComboBox_WeldingType.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_04", SelRow).Value
        Elbow_TypeIndex_Set = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_05", SelRow).Value
        Elbow_ModelIndex_Set = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_06", SelRow).Value
        ' The stored C1 is shown, but later assignments such as RPPokojowa fire
        ' FormCalculationUpdate, which writes C1 again from FittingThicknessTolerance.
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
    ''' Writes the form into the grid: a new row when Form_Event is "Add", otherwise row SelRow is
    ''' overwritten. Columns from index 1 on are first reset to "0", with Item_Status empty and
    ''' Item_Utilization set to Utilization_Failed, so fields not written below never keep old
    ''' values. Numeric texts are stored as Double through CDbl.
    ''' </summary>
    Public Sub Add(ByVal SelRow As Integer)
        Dim NewRow As Integer = 0
        Dim FirstCellIndex As Integer = 0
        If Form_Event = "Add" Then
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
            NewRow = Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
        Else
            NewRow = SelRow
        End If
        With Master_Form.Active_Form.DataGridView_PipeItems
            For FirstCellIndex = 1 To .ColumnCount - 1
                .Item(FirstCellIndex, NewRow).Value = "0"
                .Item("Item_Status", NewRow).Value = ""
                .Item("Item_Utilization", NewRow).Value = Utilization_Failed
            Next
        End With
        With Master_Form.Active_Form.DataGridView_PipeItems
            .Item("Item_Type", NewRow).Value = Item_Type
            ' The display name combines the description and the dimensions, for example "Elbow 1
            ' (ø114.3x3.6-152.4)". Button_OK_Click uses this name to find the row again after
            ' sorting.
            .Item("Item_Name", NewRow).Value = TextBox_Item.Text & " (ø" & CDbl(TextBox_D1.Text).ToString & "x" & CDbl(TextBox_En1.Text).ToString & "-" & CDbl(TextBox_R1.Text).ToString & ")"
            .Item("Item_Description", NewRow).Value = TextBox_Item.Text
            .Item("Item_Standard", NewRow).Value = TextBox_ItemStandard.Text
            .Item("Dim_01", NewRow).Value = CDbl(TextBox_D1.Text)
            .Item("Dim_02", NewRow).Value = CDbl(TextBox_En1.Text)
            .Item("Dim_03", NewRow).Value = CDbl(TextBox_R1.Text)
            .Item("Dim_04", NewRow).Value = ComboBox_WeldingType.SelectedIndex
            .Item("Dim_05", NewRow).Value = Elbow_TypeIndex_Set
            .Item("Dim_06", NewRow).Value = Elbow_ModelIndex_Set
            .Item("C1", NewRow).Value = CDbl(TextBox_C1.Text)
            .Item("Z", NewRow).Value = ComboBox_Z.SelectedIndex
            .Item("Material_Standard", NewRow).Value = TextBox_MaterialStandard.Text
            .Item("Material_Name", NewRow).Value = TextBox_MaterialName.Text
            .Item("RPPokojowa", NewRow).Value = CDbl(TextBox_RPPokojowa.Text)
            .Item("RPObliczeniowa", NewRow).Value = CDbl(TextBox_RPObliczeniowa.Text)
            .Item("Material_Rm", NewRow).Value = CDbl(TextBox_Rm.Text)
            .Item("Material_Type", NewRow).Value = ComboBox_MaterialType.SelectedIndex
            .Item("AElongation", NewRow).Value = CDbl(TextBox_AElongation.Text)
            ' The saved test pressure is the larger computed candidate, not P_Test_Hydro.
            .Item("Test_Pressure", NewRow).Value = Math.Max(P_Test_W1, P_Test_W2)
            ' A utilization percentage replaces Utilization_Failed only when either check produced
            ' a positive value; for example, design 45 and test 31 store "45%".
            If Math.Max(Procent_obl, Procent_test) > 0 Then .Item("Item_Utilization", NewRow).Value = Format(Math.Max(Procent_obl, Procent_test), "###0").Trim & "%"
        End With
        ' Selection moves to the saved row only while this form is visible; Button_OK_Click reads
        ' the selected row right after this call.
        If Me.Visible = True Then Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection() : Master_Form.Active_Form.DataGridView_PipeItems.Rows(NewRow).Selected = True
    End Sub

    ''' <summary>
    ''' Save path: refuse a duplicate description and, for Edit, take the row to overwrite from the
    ''' current grid selection. Then call Add, sort by Item_Name, reselect the saved row by its name
    ''' and scroll to it. Finally the master form renumbers, recomputes and marks the change, and
    ''' the form closes through the NO button.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Dim msg As String = ""
        Dim ZapisanyWiersz As Integer = 0
        Dim Temp_Name As String = ""
        msg = "Item exist. Change data"
        If LanguageMain_Get_Word("Obliczenia_Luk_OKButton_Click", "MsgBox") <> "" Then _
            msg = LanguageMain_Get_Word("Obliczenia_Luk_OKButton_Click", "MsgBox")
        If Form_Event = "Add" Then
            If DuplicateChecker("Add") = True Then
                MsgBox(msg, vbCritical, "Information")
                Exit Sub
            End If
        End If
        If Form_Event = "Edit" Then
            If DuplicateChecker("Edit") = True Then
                MsgBox(msg, vbCritical, "Information")
                Exit Sub
            Else
                RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            End If
        End If
        Add(RowSelect)
        With Master_Form.Active_Form.DataGridView_PipeItems
            ' The name is read before sorting because the sort moves rows, and the name is the
            ' only key used to find the row again.
            Temp_Name = .Item("Item_Name", .Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
            .Sort(.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)
            For ZapisanyWiersz = 0 To .RowCount - 1
                ' Hidden rows are skipped; the first visible row with the same name is selected.
                If .Rows(ZapisanyWiersz).Visible = True Then
                    If .Item("Item_Name", ZapisanyWiersz).Value = Temp_Name Then
                        .Rows(ZapisanyWiersz).Selected = True
                        Exit For
                    End If
                End If
            Next
            ' Scrolls so the reselected row is the first one shown.
            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End With
        With Master_Form.Active_Form
            .Numbering_Lista()
            .DNCalculation()
            .Change_Status = True
            .Klawisze()
        End With
        Button_NO.PerformClick()
    End Sub

    Private Sub Button_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

#Region "StandardChoice"

    ''' <summary>
    ''' Order: language setup, Form_Sender, Start, list loading, then ShowDialog, which blocks until
    ''' the dialog closes.
    ''' </summary>
    Private Sub Button_Standard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ItemStandard.Click
        Norma_Kolano_Language()
        With Norma_Luk
            .Form_Sender = MeToForm_Sender
            .Start()
            .Load_Elbow_NormName()   'ladujemy liste 
            .ShowDialog()
        End With
    End Sub

#End Region

#Region "MaterialSetup"

    ''' <summary>
    ''' Hands the current material standard, material name and nominal thickness to Norma_Material
    ''' and starts it without showing it; Button_Material_Click shows it afterwards.
    ''' </summary>
    Public Sub Add_Material()
        With Norma_Material
            .Set_Status = False
            .Standard_Set = TextBox_MaterialStandard.Text
            .Name_Set = TextBox_MaterialName.Text
            ' en receives the En1 text as it is; the caller reaches this only after En1 passed a
            ' numeric comparison.
            .en = TextBox_En1.Text
            Norma_Material_Language()
            .Form_Sender = MeToForm_Sender
            .Start()
        End With
    End Sub

    ''' <summary>
    ''' The material dialog opens only for a positive En1. Zero or a negative value does nothing,
    ''' while empty or non-numeric text raises an error that shows the nominal thickness message
    ''' ending in " En1".
    ''' </summary>
    Private Sub Button_Material_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MaterialStandard.Click
        Dim msg As String = ""
        Dim KontrolkaLabel As New Label
        On Error GoTo L0
        If TextBox_En1.Text > 0 Then
            Add_Material()
            Norma_Material.ShowDialog()
        End If
        Exit Sub
L0:
        msg = "Update nominal thickness"
        If LanguageMain_Get_Word("Obliczenia_Luk_MaterialButton_Click", "MsgBox") <> "" Then _
            msg = LanguageMain_Get_Word("Obliczenia_Luk_MaterialButton_Click", "MsgBox")
        msg = msg & " En1"
        MsgBox(msg, vbCritical, "ElbowCalculation:MaterialButton:Information")
    End Sub
#End Region

    ''' <summary>
    ''' Opens the shared Lista_Norm dialog modally in its "ZFactorHelp" mode.
    ''' </summary>
    Private Sub Button_ZFactorHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ZFactorHelp.Click
        With Lista_Norm
            .Form_Sender = MeToForm_Sender
            .Form_Type = "ZFactorHelp"
            .Start()
            .ShowDialog()
        End With
    End Sub

#Region "LabelFont"

    ''' <summary>
    ''' Each field bolds its label while it has focus and restores the normal font when focus
    ''' leaves.
    ''' </summary>
    Private Sub ElementStandardTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.GotFocus
        Label_ItemStandard.Font = Form_STD_BoldFont
    End Sub

    Private Sub ElementStandardTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.LostFocus
        Label_ItemStandard.Font = Form_STD_NormalFont
    End Sub

    Private Sub DoTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont
    End Sub

    Private Sub DoTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont
    End Sub

    Private Sub enTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub

    Private Sub enTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub

    Private Sub RTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_R1.GotFocus
        Label_R1.Font = Form_STD_BoldFont
    End Sub

    Private Sub RTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_R1.LostFocus
        Label_R1.Font = Form_STD_NormalFont
    End Sub

    Private Sub ElbowWeldingComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_WeldingType.GotFocus
        Label_WeldingType.Font = Form_STD_BoldFont
    End Sub

    Private Sub ElbowWeldingComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_WeldingType.LostFocus
        Label_WeldingType.Font = Form_STD_NormalFont
    End Sub

    Private Sub C1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C1.GotFocus
        Label_C1.Font = Form_STD_BoldFont
    End Sub

    Private Sub C1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C1.LostFocus
        Label_C1.Font = Form_STD_NormalFont
    End Sub

    Private Sub ZComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Z.GotFocus
        Label_Z.Font = Form_STD_BoldFont
    End Sub

    Private Sub ZComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Z.LostFocus
        Label_Z.Font = Form_STD_NormalFont
    End Sub

    Private Sub MaterialStandardTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.GotFocus
        Label_MaterialStandard.Font = Form_STD_BoldFont
    End Sub

    Private Sub MaterialStandardTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.LostFocus
        Label_MaterialStandard.Font = Form_STD_NormalFont
    End Sub

    Private Sub MaterialNameTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.GotFocus
        Label_MaterialName.Font = Form_STD_BoldFont
    End Sub

    Private Sub MaterialNameTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.LostFocus
        Label_MaterialName.Font = Form_STD_NormalFont
    End Sub

    Private Sub RPPokojowaTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPPokojowa.GotFocus
        Label_RPPokojowaLabel.Font = Form_STD_BoldFont
    End Sub

    Private Sub RPPokojowaTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPPokojowa.LostFocus
        Label_RPPokojowaLabel.Font = Form_STD_NormalFont
    End Sub

    Private Sub RPObliczeniowaTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPObliczeniowa.GotFocus
        Label_RPObliczeniowa.Font = Form_STD_BoldFont
    End Sub

    Private Sub RPObliczeniowaTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPObliczeniowa.LostFocus
        Label_RPObliczeniowa.Font = Form_STD_NormalFont
    End Sub

    Private Sub RmTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Rm.GotFocus
        Label_Rm.Font = Form_STD_BoldFont
    End Sub

    Private Sub RmTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Rm.LostFocus
        Label_Rm.Font = Form_STD_NormalFont
    End Sub

    Private Sub MaterialTypeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_MaterialType.GotFocus
        Label_MaterialType.Font = Form_STD_BoldFont
    End Sub

    Private Sub MaterialTypeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_MaterialType.LostFocus
        Label_MaterialType.Font = Form_STD_NormalFont
    End Sub

    Private Sub AElongationTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AElongation.GotFocus
        Label_AElongation.Font = Form_STD_BoldFont
    End Sub

    Private Sub AElongationTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AElongation.LostFocus
        Label_AElongation.Font = Form_STD_NormalFont
    End Sub

#End Region
End Class
