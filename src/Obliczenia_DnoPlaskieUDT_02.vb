''' <summary>
''' Dialog that takes the dimensions, allowances and material data of a flat end, computes allowable
''' stresses, a test pressure and the required wall thickness for a design case and a test case, and
''' writes the result as a row of the active form's DataGridView_PipeItems. A change to any numeric
''' field, C1 or the material type runs FormCalculationUpdate. That method validates the input and
''' then calls the stress, factor and two thickness routines in a fixed order, because each one
''' reads public fields the previous one sets. Klawisze enables OK only when the texts are filled in
''' and both thickness checks carry the OK colour. Edit loads a grid row into the fields. The OK
''' button rejects a duplicate description, writes the row through Add, re-sorts the grid and closes
''' the dialog.
''' </summary>
Public Class Obliczenia_DnoPlaskieUDT_02

    ''' <summary>
    ''' Set to "Edit" by Edit. Add appends a new grid row only when this holds "Add", and
    ''' Button_OK_Click chooses the duplicate rule by it.
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Passed as Form_Sender to the gasket and material standard dialogs opened from here.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_DnoPlaskieUDT_02"

    ''' <summary>
    ''' Written into the Item_Type column of the row that Add produces.
    ''' </summary>
    Public Item_Type As String = "FLATEND_UDT_02"
    Public Item_Calculation_Std As String = "WUDT-UC-WO-O/12"

    ''' <summary>
    ''' Grid row being edited. Button_OK_Click replaces it with the grid's current selection before
    ''' Add writes to it.
    ''' </summary>
    Dim RowSelect As Integer = 0

    ''' <summary>
    ''' Allowable stresses set by Liczymy_Naprezenia_I_Cisnienie. F_20 comes from RPPokojowa and Rm,
    ''' F_TS from RPObliczeniowa and feeds the design thickness, and F_Test feeds the test
    ''' thickness.
    ''' </summary>
    Public F_20 As Double = 0
    Public F_TS As Double = 0
    Public F_Test As Double = 0

    ''' <summary>
    ''' P_Test_W1 and P_Test_W2 are the two formula test pressures, rounded to two decimals.
    ''' P_Test_Hydro is the pressure the test thickness is computed with.
    ''' </summary>
    Public P_Test_W1 As Double = 0
    Public P_Test_W2 As Double = 0
    Public P_Test_Hydro As Double = 0
    Public P_Test_Pneum As Double = 0

    ''' <summary>
    ''' Du is the mean of Uz and Uw, set by Factor_Calculation. X_Factor divides the stress in both
    ''' thickness formulas and is never reset, unlike A_Factor and Z_Factor, which
    ''' FormCalculationUpdate zeroes before Factor_Calculation sets them.
    ''' </summary>
    Public Du As Double = 0
    Public X_Factor As Double = 1.5
    Public Z_Factor As Double = 0
    Public A_Factor As Double = 0

    ''' <summary>
    ''' Design results: thickness without allowances, with allowances, and the second as a
    ''' percentage of En1. FormCalculationUpdate zeroes them, and Procent_obl is set only when En1
    ''' exceeds eord.
    ''' </summary>
    Public emin_obl As Double = 0
    Public eord_obl As Double = 0
    Public Procent_obl As Double = 0

    ''' <summary>
    ''' Test results with the same meaning, set by Grubosc_Dla_Par_Proby. Procent_test is set only
    ''' when that check passes.
    ''' </summary>
    Public emin_test As Double = 0
    Public eord_test As Double = 0
    Public Procent_test As Double = 0

    ''' <summary>
    ''' Stays 0 unless the design check passes, because FormCalculationUpdate zeroes it before each
    ''' run.
    ''' </summary>
    Public FLATENDUDT_MOP As Double = 0

    Private Sub Obliczenia_DnoPlaskieUDT_02_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' KeyPreview lets the form's KeyDown handler see Enter and Escape before the focused
        ' control does.
        Me.KeyPreview = True
        Form_Font_Set()
        ' With the fields still empty, the first numeric comparison in Klawisze fails, so the OK
        ' button starts disabled.
        Klawisze()
        ' The standard buttons are enabled only when a matching standard file exists on disk.
        Gasket_Norm_Check()
        Material_Norm_Check()
    End Sub

    Private Sub Obliczenia_DnoPlaskieUDT_02_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus lands on the description with its text selected, so typing replaces it.
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
    End Sub

    Private Sub Obliczenia_DnoPlaskieUDT_02_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves to the next control like Tab does. Escape cancels through the NO button,
        ' which closes the form.
        If e.KeyCode = System.Windows.Forms.Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = System.Windows.Forms.Keys.Escape Then Button_NO.PerformClick()
    End Sub

    Public Sub Load_MType()
        Dim Index As Integer = 0
        ' Lists column 0 of MaterialType_List. Indexes 0 and 1 select the two stress rules in
        ' Liczymy_Naprezenia_I_Cisnienie. Setting SelectedIndex raises SelectedIndexChanged and so
        ' triggers a recalculation.
        With ComboBox_MaterialType
            .Items.Clear()
            For Index = 0 To UBound(MaterialType_List, 1)
                .Items.Add(MaterialType_List(Index, 0))
            Next
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Labels get the normal font and value boxes the bold one. The focus handlers at the end bold
    ''' a label while its box has focus.
    ''' </summary>
    Public Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont
            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_Uz.Font = Form_STD_NormalFont
            .TextBox_Uz.Font = Form_STD_BoldFont
            .Label_Uw.Font = Form_STD_NormalFont
            .TextBox_Uw.Font = Form_STD_BoldFont
            .Label_En1.Font = Form_STD_NormalFont
            .TextBox_En1.Font = Form_STD_BoldFont
            .Label_Dmax.Font = Form_STD_NormalFont
            .TextBox_Dmax.Font = Form_STD_BoldFont
            .TextBox_Condition.Font = Form_STD_BoldFont
            .GroupBox_Factor.Font = Form_STD_BoldFont
            .Label_C0.Font = Form_STD_NormalFont
            .TextBox_C0.Font = Form_STD_BoldFont
            .Label_C1.Font = Form_STD_NormalFont
            .TextBox_C1.Font = Form_STD_BoldFont
            .Label_C2.Font = Form_STD_NormalFont
            .TextBox_C2.Font = Form_STD_BoldFont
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
    ''' Resets the dialog to empty input and must run before Edit fills the fields. C0, C2 and the
    ''' design pressure come from the active form. None of them is in the change-handler list, so
    ''' they change only when Start runs.
    ''' </summary>
    Public Sub Start()
        Load_MType()
        ' The description may be twice as long as the numeric fields.
        TextBox_Item.MaxLength = MaxTextLength * 2
        'Elementy Gabarytowe
        TextBox_Uz.Text = ""
        TextBox_Uz.MaxLength = MaxTextLength
        TextBox_Uw.Text = ""
        TextBox_Uw.MaxLength = MaxTextLength
        TextBox_En1.Text = ""
        TextBox_En1.MaxLength = MaxTextLength
        ' Dmax starts at "0" rather than empty, since 0 passes every Dmax check (Dmax must be at
        ' least 0 and below Uw).
        TextBox_Dmax.Text = "0"
        TextBox_Dmax.MaxLength = MaxTextLength
        With Button_ItemStandard
            .Text = ""
            .Image = My.Resources.Base_48x48
        End With
        'Factoring
        With TextBox_C0
            .Text = Trim(Format(Master_Form.Active_Form.Get_C0(), Print_Form.Accuracy_02))
        End With
        ' C1 starts at 0 and is the only allowance given a MaxLength here.
        With TextBox_C1
            .Text = Trim(Format(0, Print_Form.Accuracy_02))
            .MaxLength = MaxTextLength
        End With
        With TextBox_C2
            .Text = Trim(Format(Master_Form.Active_Form.Get_C2(), Print_Form.Accuracy_02))
        End With
        'Elementy Materialowe
        With TextBox_MaterialStandard
            .Text = ""
            .MaxLength = MaxTextLength
        End With
        With TextBox_MaterialName
            .Text = ""
            .MaxLength = MaxTextLength
        End With
        With TextBox_RPPokojowa
            .Text = ""
            .MaxLength = MaxTextLength
        End With
        With TextBox_RPObliczeniowa
            .Text = ""
            .MaxLength = MaxTextLength
        End With
        With TextBox_AElongation
            .Text = ""
            .MaxLength = MaxTextLength
        End With
        With TextBox_Rm
            .Text = ""
            .MaxLength = MaxTextLength
        End With
        With Button_MaterialStandard
            .Text = ""
            .Image = My.Resources.Base_48x48
        End With
        'Obliczenia Warsztatowe
        TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS(), Print_Form.Accuracy_02))
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        ' Both condition boxes start in the NO colour, which Klawisze reads, so OK stays disabled
        ' until a calculation passes.
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Label_ProcDesign.Text = ""
        'Obliczenia Proby
        TextBox_TestPressure.Text = ""
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Label_ProcTest.Text = ""
        'Przyciski OK,NO
        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
    End Sub

    ''' <summary>
    ''' The tests compare text with numbers through implicit conversion. An empty or non-numeric box
    ''' throws, and the handler exits with the button still disabled. The button is enabled only
    ''' after every numeric test passes, the three texts are non-empty and both condition boxes show
    ''' OK_Color_Back.
    ''' </summary>
    Public Sub Klawisze()
        Dim Label_Temp As New Label
        On Error GoTo ErrorHandler
        ' Disabled first, so each early Exit Sub below leaves it off.
        Button_OK.Enabled = False
        'Wymiary
        If TextBox_Uz.Text <= 0 Then Exit Sub
        If TextBox_Uw.Text <= 0 Then Exit Sub
        If TextBox_En1.Text <= 0 Then Exit Sub
        If TextBox_Dmax.Text < 0 Then Exit Sub

        'Factoring
        If TextBox_C0.Text < 0 Then Exit Sub
        If TextBox_C1.Text < 0 Then Exit Sub
        If TextBox_C2.Text < 0 Then Exit Sub

        'Materialy
        If TextBox_RPPokojowa.Text <= 0 Then Exit Sub
        If TextBox_RPObliczeniowa.Text <= 0 Then Exit Sub
        If TextBox_Rm.Text <= 0 Then Exit Sub
        If TextBox_AElongation.Text <= 0 Then Exit Sub

        'Keys
        If TextBox_Item.Text <> "" And TextBox_MaterialStandard.Text <> "" And TextBox_MaterialName.Text <> "" And _
            TextBox_DesignCondition.BackColor = OK_Color_Back And TextBox_TestCondition.BackColor = OK_Color_Back Then Button_OK.Enabled = True
        Exit Sub
ErrorHandler:
    End Sub

    ''' <summary>
    ''' Enables Button_ItemStandard at the first Normy entry with NormItem 6 and NormDim 0 whose
    ''' file exists under Master_Folder + Data_Dir. If Normy_Event is False or no entry matches, the
    ''' button stays disabled.
    ''' </summary>
    Public Sub Gasket_Norm_Check()
        Dim Path_Normy As String = Master_Folder + Data_Dir
        Dim NormItemID As Integer = 6
        Dim Index As Integer = 0
        Button_ItemStandard.Enabled = False
        If Normy_Event = True Then
            For Index = 0 To UBound(Normy) - 1
                If Normy(Index).NormItem = NormItemID And Normy(Index).NormDim = 0 And My.Computer.FileSystem.FileExists(Path_Normy + Normy(Index).NormFile) = True Then
                    Button_ItemStandard.Enabled = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same scan for the material button, but it matches entries with NormItem below 6 and
    ''' NormMaterial 0.
    ''' </summary>
    Public Sub Material_Norm_Check()
        Dim Path_Materialy As String = Master_Folder + Data_Dir
        Dim NormItemID As Integer = 6
        Dim Index As Integer
        Button_MaterialStandard.Enabled = False
        If Normy_Event = True Then
            For Index = 0 To UBound(Normy) - 1
                If Normy(Index).NormItem < NormItemID And Normy(Index).NormMaterial = 0 Then
                    If My.Computer.FileSystem.FileExists(Path_Materialy + Normy(Index).NormFile) = True Then
                        Button_MaterialStandard.Enabled = True
                        Exit Sub
                    End If
                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Sets F_20, F_TS and F_Test from the material values, then the test pressures from the design
    ''' pressure. All results are reset first, so a type index other than 0 or 1 leaves the three
    ''' stresses at 0.
    ''' </summary>
    Public Sub Liczymy_Naprezenia_I_Cisnienie()
        Dim ff_20 As Double = 0
        Dim ff_TS As Double = 0
        Dim TestPressure_Lista As Double = 0

        Dim Label_Temp As New Label
        On Error GoTo ErrorHandler
        F_20 = 0
        F_TS = 0
        F_Test = 0

        P_Test_Hydro = 0

        'ETN 8036 S.7 - Allowable stress NOMINAL WALL PIPE DIMENSION - Tabela 1
        If ComboBox_MaterialType.SelectedIndex = 0 Then
            ' Rule for index 0. For example, Rp 235, Rm 360 and RpT 200 give F_20 = min(156.67,
            ' 150) = 150, F_TS = 133.33 and F_Test = 223.25.
            ff_20 = TextBox_RPPokojowa.Text / 1.5
            ff_TS = TextBox_Rm.Text / 2.4
            F_20 = Math.Min(ff_20, ff_TS)
            ff_20 = TextBox_RPObliczeniowa.Text / 1.5
            F_TS = ff_20
            F_Test = TextBox_RPPokojowa.Text * 0.95
        End If
        'ETN 8036 S.7 - Allowable stress NOMINAL WALL PIPE DIMENSION - Tabela 2
        If ComboBox_MaterialType.SelectedIndex = 1 Then
            'Jezeli Wydłużenie materiału A jest >= 35% to wzory są jak dla stali kutych >=35% (EN 1 - 2 - 22)
            If TextBox_AElongation.Text >= 35 Then
                ' Elongation of 35 or more: F_20 is the larger of Rp/1.5 and min(Rm/3, Rp/1.2). Rp
                ' 220 and Rm 520 give max(146.67, min(173.33, 183.33)) = 173.33.
                F_20 = TextBox_RPPokojowa.Text / 1.5
                ' When Rm is not positive both helpers stay 0 from their declaration, so the Max
                ' leaves F_20 = Rp/1.5.
                If TextBox_Rm.Text > 0 Then
                    ff_20 = TextBox_Rm.Text / 3
                    ff_TS = TextBox_RPPokojowa.Text / 1.2
                End If
                F_20 = Math.Max(F_20, Math.Min(ff_20, ff_TS))

                F_TS = TextBox_RPObliczeniowa.Text / 1.5

                ' F_Test takes the larger of 0.95·Rp and 0.45·Rm, which is 234 for Rp 220 and Rm
                ' 520.
                ff_20 = TextBox_RPPokojowa.Text * 0.95
                ff_TS = TextBox_Rm.Text * 0.45
                F_Test = Math.Max(ff_20, ff_TS)
            End If
            'Jezeli Wydłużenie materiału A jest < 35% to wzory są jak dla stali kutych < 35% (EN 1 - 2 - 19)
            If TextBox_AElongation.Text < 35 And TextBox_AElongation.Text >= 30 Then
                ' Elongation from 30 up to 35 uses Min for both F_20 and F_Test. The same Rp 220
                ' and Rm 520 give F_Test = min(209, 234) = 209.
                ff_20 = TextBox_Rm.Text / 2.4
                ff_TS = TextBox_RPPokojowa.Text / 1.5
                F_20 = Math.Min(ff_20, ff_TS)

                ff_TS = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = ff_TS

                ff_20 = TextBox_RPPokojowa.Text * 0.95
                ff_TS = TextBox_Rm.Text * 0.45
                F_Test = Math.Min(ff_20, ff_TS)
            End If
            ' Below 30 the rule is the same as for material index 0.
            If TextBox_AElongation.Text < 30 Then
                ff_20 = TextBox_RPPokojowa.Text / 1.5
                ff_TS = TextBox_Rm.Text / 2.4
                F_20 = Math.Min(ff_20, ff_TS)
                ff_20 = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = ff_20
                F_Test = TextBox_RPPokojowa.Text * 0.95
            End If
        End If
        '#3.3 ISO Design Pressure: Pressure test
        ff_20 = 1.25 * CDbl(TextBox_DesignPressure.Text) * (F_20 / F_TS)
        P_Test_W1 = CDbl(Trim(Format(ff_20, Print_Form.Accuracy_02)))
        ff_TS = 1.43 * CDbl(TextBox_DesignPressure.Text)
        P_Test_W2 = CDbl(Trim(Format(ff_TS, Print_Form.Accuracy_02)))
        ' If this conversion fails, the handler leaves P_Test_Hydro at the 0 set above and
        ' TextBox_TestPressure unchanged.
        TestPressure_Lista = CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text)

        ' Takes the larger unrounded formula value, then the list pressure if that is larger. A
        ' list pressure of 15 gives 15, while 12 gives 14.3.
        ff_20 = Math.Max(ff_20, ff_TS)
        P_Test_Hydro = Math.Max(ff_20, TestPressure_Lista)

        ' For a pneumatic test with pneumatic type index 1, the list pressure replaces the formula
        ' result even when it is smaller.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then
            P_Test_Hydro = CDbl(Trim(Format(TestPressure_Lista, Print_Form.Accuracy_02)))
        End If
        TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))
        Exit Sub
ErrorHandler:
    End Sub

    ''' <summary>
    ''' Returns True only when Uw &gt; 0, Uz &gt; Uw &gt; Dmax and En1 &gt; 0. For example, Uz 200,
    ''' Uw 180, En1 16 and Dmax 18 pass, while Dmax 180 fails. Any failure, including a conversion
    ''' error, paints TextBox_Condition in the NO colour, writes the message and reruns Klawisze.
    ''' </summary>
    Public Function Warunki_Geometryczne() As Boolean
        Dim Label_Temp As New Label
        Dim Uz As Double
        Dim Uw As Double
        Dim Dmax As Double
        Dim En1 As Double
        Dim Warunek_Temp As String = ""
        On Error GoTo ErrorHandler
        Uz = TextBox_Uz.Text
        Uw = TextBox_Uw.Text
        En1 = TextBox_En1.Text
        Dmax = TextBox_Dmax.Text

        ' Default colours are set before the tests, so a pass leaves the box neutral and empty.
        With TextBox_Condition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        If Uz <= 0 Or Uw <= 0 Then
            GoTo ErrorHandler
        Else
            If Uz <= Uw Then GoTo ErrorHandler
            If En1 <= 0 Then GoTo ErrorHandler

            If Uw <= Dmax Then GoTo ErrorHandler
            TextBox_Condition.Text = Warunek_Temp
            Warunki_Geometryczne = True
            Exit Function
        End If

ErrorHandler:
        With TextBox_Condition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
        End With
        Warunek_Temp = "Correct or complete data"
        ' The translated text replaces the English default only when the lookup returns something.
        ' The same pattern is used for every message in this form.
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then Warunek_Temp = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
        TextBox_Condition.Text = Warunek_Temp
        Klawisze()
        Warunki_Geometryczne = False
        Exit Function
    End Function

    ''' <summary>
    ''' Du = Uz − (Uz − Uw)/2, which is the mean (Uz + Uw)/2: 200 and 180 give 190. A conversion
    ''' error sets Du to 0, while A_Factor and Z_Factor keep the zeros FormCalculationUpdate gave
    ''' them.
    ''' </summary>
    Public Sub Factor_Calculation()
        Dim Label_Temp As New Label
        Dim Uz As Double
        Dim Uw As Double
        Dim Dmax As Double
        On Error GoTo ErrorHandler

        Uz = TextBox_Uz.Text
        Uw = TextBox_Uw.Text
        Dmax = TextBox_Dmax.Text

        Du = Uz - (Uz - Uw) / 2

        'Standard do projektu - paragraf 8.3  Factor A

        A_Factor = 0.45

        ' Below 50, Z is the share of Uw left after Dmax: Uw 180 and Dmax 18 give 0.9. Dmax 0 also
        ' gives 1.
        If Dmax >= 50 Then 'ETN 2118 p. 8.2 Factor Z
            Z_Factor = 1
        Else
            Z_Factor = (Uw - Dmax) / Uw
        End If

        Exit Sub
ErrorHandler:
        'Dodatni Kod obslugi bledow -  jak jest, to jest potrzebny
        Du = 0
    End Sub

    ''' <summary>
    ''' Thickness e = A_Factor × Du × sqrt(p / (F_TS / X_Factor)) with p = design pressure / 10.
    ''' Example: PS 10 gives p = 1, F_TS 133.33 gives 88.89, and 0.45 × 190 × sqrt(1/88.89) = 9.07
    ''' with Z_Factor 1. It relies on Liczymy_Naprezenia_I_Cisnienie and Factor_Calculation having
    ''' run first.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Obl()
        'Obliczenie Grubosci projektowej. Grubosc minimalna i wymagana przez kryteria procentowe.
        Dim Label_Temp As New Label
        Dim C2 As Double
        Dim C1 As Double
        Dim C0 As Double
        Dim eords As Double
        Dim En1 As Double
        ' Wall left after all allowances. It is used only for FLATENDUDT_MOP, which multiplies by
        ' 10 to undo the division applied to pob.
        Dim po_ob As Double = -0.1
        Dim F_Project As Double
        Dim Eords_Proca As Double
        Dim Procent_Proca As Double
        Dim pob As Double
        Dim Warunek_Temp As String = ""

        F_Project = F_TS
        eords = 0
        Eords_Proca = 0
        Procent_Proca = 0

        On Error GoTo ErrorHandler

        En1 = TextBox_En1.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text
        pob = TextBox_DesignPressure.Text / 10

        po_ob = En1 - C0 - C1 - C2

        With TextBox_DesignCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        'PN-EN 13445-3 Z14 - minimalna wytrzymałość obliczeniowa Re/1,5
        eords = A_Factor * Du * Math.Sqrt((pob) / (F_Project / X_Factor))
        ' With Z_Factor = 0.81 the thickness grows by 1/0.9, e.g. 12.09 becomes 13.43. emin_obl
        ' keeps the corrected value that the text box shows and the printout lists.
        eords = eords / Math.Sqrt(Z_Factor)
        emin_obl = eords
        TextBox_EminDesign.Text = Trim(Format(eords, Print_Form.Accuracy_02))

        ' With C0 + C1 + C2 = 1, the 9.07 becomes 10.07.
        Eords_Proca = eords + C0 + C1 + C2
        eord_obl = Eords_Proca
        TextBox_EordDesign.Text = Trim(Format(Eords_Proca, Print_Form.Accuracy_02))

        ' Strict comparison, so an equal thickness fails. 16 > 10.07 passes and gives 62.9%. A
        ' failed check falls through into ErrorHandler, which marks it NO.
        If En1 > Eords_Proca Then
            With TextBox_DesignCondition
                .BackColor = OK_Color_Back
                Warunek_Temp = "Condition En1 > eord is done"
                If LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then Warunek_Temp = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
                TextBox_DesignCondition.Text = Warunek_Temp
            End With
            Procent_Proca = Eords_Proca * 100 / En1
            Procent_obl = Procent_Proca
            Label_ProcDesign.Text = Format(Procent_Proca, Print_Form.Accuracy_00) & "%"
            ' This inverts the thickness formula, p = (F/X) x (e / (A x Du))^2, with po_ob = En1
            ' less all allowances and without Z_Factor. For En1 = 16, allowances 1, Du = 190 and
            ' F/X = 80: (15/85.5)^2 x 80 = 2.46, then 24.6 after the scaling below. It is set only
            ' when the check passes.
            FLATENDUDT_MOP = ((F_Project / X_Factor) * ((po_ob) / (A_Factor * Du)) ^ 2)
            FLATENDUDT_MOP *= 10 'mm Wodnego >>> kPa
            Exit Sub
        End If
' Reached both by conversion errors and by a failed check. eords <> 0 tells them apart, so the
' required thickness is appended only when it was computed. emin_obl and eord_obl keep their
' values even though the boxes are cleared.
ErrorHandler:
        'Dodatni Kod obslugi bledow -  jak jest, to jest potrzebny
        With TextBox_DesignCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
            Warunek_Temp = "Correct or complete data"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then Warunek_Temp = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
            If eords <> 0 Then Warunek_Temp = Warunek_Temp & " En1 > " & Format(Eords_Proca, Print_Form.Accuracy_01)
            .Text = Warunek_Temp
        End With
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""
        ' Rerun so the NO colour disables the OK button.
        Klawisze()

    End Sub

    ''' <summary>
    ''' Same formula with p = P_Test_Hydro / 10 and F_Test. Example: 14.3 gives 1.43, F_Test 223.25
    ''' gives 148.83, and 85.5 × sqrt(1.43/148.83) = 8.38. Adding 1 gives 9.38, which is 58.6% of
    ''' En1 16.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Proby()
        'Obliczenie Grubosci dla proby. Grubosc minimalna i wymagana przez kryteria procentowe.
        Dim Label_Temp As New Label
        Dim C2 As Double
        Dim C1 As Double
        Dim C0 As Double
        Dim eordp As Double
        Dim En1 As Double
        Dim Eordp_Proca As Double
        Dim Procent_Proca As Double
        Dim pbp As Double

        Dim Warunek_Temp As String = ""

        eordp = 0
        Eordp_Proca = 0
        Procent_Proca = 0
        On Error GoTo ErrorHandler
        En1 = TextBox_En1.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text

        pbp = P_Test_Hydro / 10

        With TextBox_TestCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        'PN-EN 13445-3 Z14 - minimalna wytrzymałość obliczeniowa Re/1,5
        eordp = A_Factor * Du * Math.Sqrt((pbp) / (F_Test / X_Factor))

        ' Same formula and Z_Factor correction as the design case, with the test pressure and the
        ' test stress F_Test in place of the design pressure and F_TS.
        eordp = eordp / Math.Sqrt(Z_Factor)
        emin_test = eordp
        TextBox_EminTest.Text = Trim(Format(eordp, Print_Form.Accuracy_02))

        Eordp_Proca = eordp + C0 + C1 + C2
        eord_test = Eordp_Proca
        TextBox_EordTest.Text = Trim(Format(Eordp_Proca, Print_Form.Accuracy_02))

        ' A failed test check also falls through into ErrorHandler below.
        If En1 > Eordp_Proca Then
            With TextBox_TestCondition
                .BackColor = OK_Color_Back
                Warunek_Temp = "Condition En1 > eord is done"
                If LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then Warunek_Temp = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
                TextBox_TestCondition.Text = Warunek_Temp
            End With
            Procent_Proca = Eordp_Proca * 100 / En1
            Procent_test = Procent_Proca
            Label_ProcTest.Text = Format(Procent_Proca, Print_Form.Accuracy_00) & "%"
            Exit Sub
        End If
ErrorHandler:
        'Dodatni Kod obslugi bledow -  jak jest, to jest potrzebny
        With TextBox_TestCondition
            .BackColor = NO_Color_Back
            .ForeColor = NO_Color_Fore
            Warunek_Temp = "Correct or complete data"
            If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then Warunek_Temp = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
            If eordp <> 0 Then Warunek_Temp = Warunek_Temp & " En1 > " & Format(Eordp_Proca, Print_Form.Accuracy_01)
            .Text = Warunek_Temp
        End With
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""
        Klawisze()
    End Sub

    ''' <summary>
    ''' Compares the description with the Item_Description cell of each grid row. An empty grid
    ''' returns False.
    ''' </summary>
    Public Function DuplicateChecker(ByVal FormStatus As String) As Boolean
        Dim ID As Integer = 0

        For ID = 0 To (Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1)
            If FormStatus = "Add" Then If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", ID).Value = TextBox_Item.Text Then Return True
            ' In Edit mode the first selected row is skipped, so an item may keep its own
            ' description.
            If FormStatus = "Edit" And ID <> Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected) Then If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", ID).Value = TextBox_Item.Text Then Return True
        Next
        Return False
    End Function

    ''' <summary>
    ''' Runs on each input change. It clears earlier results, validates the converted inputs and, if
    ''' all pass, runs the four calculation steps. Any failure marks both checks NO.
    ''' </summary>
    Public Sub FormCalculationUpdate()
        'Funkcja liczy wszystkie formuły i robi bazę warunków
        Dim Uz As Double
        Dim Uw As Double
        Dim Dmax As Double
        Dim En1 As Double
        Dim C1 As Double

        Dim RPPokojowa As Double
        Dim RPObliczeniowa As Double
        Dim Rm As Double
        Dim AElongation As Double

        Dim Warunki_Geometryczne_Prawda As Boolean
        Dim Label_Temp As New Label

        Dim Warunek_Temp As String = ""
        On Error GoTo ErrorHandler

        'Zerowanie
        P_Test_W1 = 0
        P_Test_W2 = 0
        P_Test_Hydro = 0
        P_Test_Pneum = 0
        Du = 0
        A_Factor = 0
        Z_Factor = 0
        emin_obl = 0
        eord_obl = 0
        Procent_obl = 0
        emin_test = 0
        eord_test = 0
        Procent_test = 0
        FLATENDUDT_MOP = 0

        With TextBox_DesignCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With
        With TextBox_TestCondition
            .BackColor = Control.DefaultBackColor
            .ForeColor = Control.DefaultForeColor
        End With

        'Wymiary
        Uz = TextBox_Uz.Text
        Uw = TextBox_Uw.Text
        En1 = TextBox_En1.Text
        Dmax = TextBox_Dmax.Text

        C1 = TextBox_C1.Text

        ' Called before the material values are read, so the geometry message updates even while
        ' the material boxes are still empty.
        Warunki_Geometryczne_Prawda = Warunki_Geometryczne()
        'Materialy

        RPPokojowa = TextBox_RPPokojowa.Text
        RPObliczeniowa = TextBox_RPObliczeniowa.Text
        Rm = TextBox_Rm.Text
        AElongation = TextBox_AElongation.Text

        ' These repeat the Klawisze tests on converted values. A failure here, or a conversion
        ' error above, jumps to the handler.
        If Uz <= 0 Then GoTo ErrorHandler
        If Uw <= 0 Then GoTo ErrorHandler
        If En1 <= 0 Then GoTo ErrorHandler
        If Dmax < 0 Then GoTo ErrorHandler

        If C1 < 0 Then GoTo ErrorHandler

        If Warunki_Geometryczne_Prawda = False Then GoTo ErrorHandler

        If RPPokojowa <= 0 Then GoTo ErrorHandler
        If RPObliczeniowa <= 0 Then GoTo ErrorHandler
        If Rm <= 0 Then GoTo ErrorHandler
        If AElongation <= 0 Then GoTo ErrorHandler

        'DOBRE SA WARUNKI GEOMETRYCZNE

        'OBLICZAMY
        Liczymy_Naprezenia_I_Cisnienie()
        ' The order is required: the stresses and test pressure come first, then Du, A_Factor and
        ' Z_Factor, then the two thickness checks that read all of them, and finally Klawisze,
        ' which reads their colours.
        Factor_Calculation()
        Grubosc_Dla_Par_Obl()
        Grubosc_Dla_Par_Proby()
        Klawisze()

        Exit Sub
' Clears both result blocks and marks both checks NO with the same message.
ErrorHandler:
        Warunek_Temp = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then Warunek_Temp = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")

        'Obliczenia Warsztatowe
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = Warunek_Temp
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""
        'Obliczenia Proby
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = Warunek_Temp
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""
        Klawisze()

    End Sub

    ''' <summary>
    ''' The percentage labels are in this list too, so the OK button is re-evaluated after each
    ''' calculation result.
    ''' </summary>
    Private Sub TextBox_Item_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Item.TextChanged, TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged, Label_ProcDesign.TextChanged, Label_ProcTest.TextChanged
        Klawisze()
    End Sub

    ''' <summary>
    ''' Any dimension, C1, material value or material type change reruns the whole calculation.
    ''' </summary>
    Private Sub TextBox_Uz_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Uz.TextChanged, TextBox_Uw.TextChanged, _
        TextBox_En1.TextChanged, TextBox_Dmax.TextChanged, _
        TextBox_C1.TextChanged, _
        TextBox_RPPokojowa.TextChanged, TextBox_RPObliczeniowa.TextChanged, TextBox_Rm.TextChanged, TextBox_AElongation.TextChanged, _
        ComboBox_MaterialType.SelectedIndexChanged
        FormCalculationUpdate()
    End Sub

    ''' <summary>
    ''' Start clears the dialog first. Each field assignment below then raises its change event and
    ''' reruns FormCalculationUpdate, so only the runs after the last fields see the complete row.
    ''' </summary>
    Public Sub Edit(ByVal SelRow As Integer)
        Obliczenia_DnoPlaskieUDT_02_Language()
        Form_Event = "Edit"
        RowSelect = SelRow
        Start()

        'ITEM
        TextBox_Item.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", SelRow).Value

        'Elementy Gabarytowe
        TextBox_Uz.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_01", SelRow).Value
        TextBox_Uw.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_02", SelRow).Value
        TextBox_En1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_03", SelRow).Value
        TextBox_Dmax.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_04", SelRow).Value

        ' Formatted with Print_Form.Accuracy_02, the same format Start uses for C1.
        TextBox_C1.Text = Format(CDbl(Master_Form.Active_Form.DataGridView_PipeItems.Item("C1", SelRow).Value), Print_Form.Accuracy_02).Trim

        'Elementy Materiałowe
        TextBox_MaterialStandard.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Standard", SelRow).Value
        TextBox_MaterialName.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Name", SelRow).Value

        TextBox_RPPokojowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPPokojowa", SelRow).Value
        TextBox_RPObliczeniowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPObliczeniowa", SelRow).Value
        TextBox_Rm.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Rm", SelRow).Value
        ' Material_Type holds the SelectedIndex that Add stored.
        ComboBox_MaterialType.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Type", SelRow).Value
        TextBox_AElongation.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("AElongation", SelRow).Value

        Klawisze()
    End Sub

    ''' <summary>
    ''' Writes the form's values into a new row when Form_Event is "Add", otherwise into row SelRow.
    ''' </summary>
    Public Sub Add(ByVal SelRow As Integer)
        Dim Selected_Column As Integer = 0
        Dim Selected_Row As Integer = 0
        If Form_Event = "Add" Then
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
            Selected_Row = Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
        Else
            Selected_Row = SelRow
        End If
        'NUMBER
        For Selected_Column = 1 To Master_Form.Active_Form.DataGridView_PipeItems.ColumnCount - 1
            Master_Form.Active_Form.DataGridView_PipeItems.Item(Selected_Column, Selected_Row).Value = "0"
            Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Status", Selected_Row).Value = ""
            Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Utilization", Selected_Row).Value = Utilization_Failed
        Next

        With Master_Form.Active_Form.DataGridView_PipeItems
            'ITEM
            .Item("Item_Type", Selected_Row).Value = Item_Type
            ' With Du 190 and En1 16, the name gets the suffix " (ø190x16)".
            .Item("Item_Name", Selected_Row).Value = TextBox_Item.Text + " (ø" + Du.ToString() + "x" + CDbl(TextBox_En1.Text).ToString() + ")"
            .Item("Item_Description", Selected_Row).Value = TextBox_Item.Text
            .Item("Dim_01", Selected_Row).Value = CDbl(TextBox_Uz.Text)
            .Item("Dim_02", Selected_Row).Value = CDbl(TextBox_Uw.Text)
            .Item("Dim_03", Selected_Row).Value = CDbl(TextBox_En1.Text)
            .Item("Dim_04", Selected_Row).Value = CDbl(TextBox_Dmax.Text)
            .Item("C1", Selected_Row).Value = CDbl(TextBox_C1.Text)
            .Item("Material_Standard", Selected_Row).Value = TextBox_MaterialStandard.Text
            .Item("Material_Name", Selected_Row).Value = TextBox_MaterialName.Text
            .Item("RPPokojowa", Selected_Row).Value = CDbl(TextBox_RPPokojowa.Text)
            .Item("RPObliczeniowa", Selected_Row).Value = CDbl(TextBox_RPObliczeniowa.Text)
            .Item("Material_Rm", Selected_Row).Value = CDbl(TextBox_Rm.Text)
            .Item("Material_Type", Selected_Row).Value = ComboBox_MaterialType.SelectedIndex
            .Item("AElongation", Selected_Row).Value = CDbl(TextBox_AElongation.Text)
            ' Stores the larger of W1 and W2, not P_Test_Hydro.
            .Item("Test_Pressure", Selected_Row).Value = Math.Max(P_Test_W1, P_Test_W2)
            ' Written only when a percentage was computed: 62.9 and 58.6 give "63%". Otherwise
            ' Utilization_Failed from the loop remains.
            If Math.Max(Procent_obl, Procent_test) > 0 Then
                .Item("Item_Utilization", Selected_Row).Value = Format(Math.Max(Procent_obl, Procent_test), "###0").Trim + "%"
            End If

        End With
        ' Selection is set only while the dialog is shown. Button_OK_Click reads the selected row
        ' right after Add.
        If Me.Visible = True Then Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection() : Master_Form.Active_Form.DataGridView_PipeItems.Rows(Selected_Row).Selected = True
    End Sub

    ''' <summary>
    ''' Rejects a duplicate description, writes the row, keeps it selected after sorting, refreshes
    ''' the active form and closes.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Dim DuplicateFlag As Boolean
        Dim Warning_Text As String = ""
        Dim Temp_Index As Integer = 0
        Dim Temp_ItemName As String = ""

        Warning_Text = "Item exist. Change data"
        If LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox") <> "" Then Warning_Text = LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox") 'LANGUAGE
        If Form_Event = "Add" Then
            DuplicateFlag = DuplicateChecker("Add")
            If DuplicateFlag = True Then
                MsgBox(Warning_Text, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
        End If
        If Form_Event = "Edit" Then
            DuplicateFlag = DuplicateChecker("Edit")
            If DuplicateFlag = True Then
                MsgBox(Warning_Text, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
            ' Edit uses the grid's current selection, replacing the row stored by Edit.
            RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End If

        Call Add(RowSelect)

        With Master_Form.Active_Form.DataGridView_PipeItems
            ' The name is read before sorting because sorting moves rows. The first visible row
            ' with that name is then selected and scrolled to.
            Temp_ItemName = .Item("Item_Name", .Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
            .Sort(.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)
            For Temp_Index = 0 To .RowCount - 1
                If .Rows(Temp_Index).Visible = True Then
                    If .Item("Item_Name", Temp_Index).Value = Temp_ItemName Then
                        .Rows(Temp_Index).Selected = True
                        Exit For
                    End If
                End If

            Next
            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End With

        ' The active form renumbers and recalculates its list and marks it as changed. Then the NO
        ' button closes this dialog.
        With Master_Form.Active_Form
            .Numbering_Lista()
            .DNCalculation()
            .Change_Status = True
            .Klawisze()
        End With
        Call Button_NO.PerformClick()
    End Sub

    Private Sub Button_NO_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens the gasket standard dialog modally, passing this form's sender name.
    ''' </summary>
    Private Sub Button_ItemStandard_Click(sender As Object, e As EventArgs) Handles Button_ItemStandard.Click
        Norma_Uszczelka_Language()
        With Norma_Uszczelka
            .Form_Sender = MeToForm_Sender
            .Start()
            .Load_Gasket_NormName()
            If Me.Visible = True Then .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Passes the current standard, material name and En1 to Norma_Material. Its language is set
    ''' before Start.
    ''' </summary>
    Public Sub Add_Material()
        'Wypełnianie Norma_Material

        With Norma_Material
            'Dane do formularza Norma_Material
            .Standard_Set = TextBox_MaterialStandard.Text
            .Name_Set = TextBox_MaterialName.Text
            .en = TextBox_En1.Text

            'Ustawienia Językowe Norma_Material
            Norma_Material_Language()

            .Form_Sender = MeToForm_Sender
            .Start()
        End With
    End Sub

    Private Sub Button_MaterialStandard_Click(sender As Object, e As EventArgs) Handles Button_MaterialStandard.Click
        Dim MsgBoxWarning_Text As String = ""
        Dim Label_Temp As New Label
        On Error GoTo ErrorHandler
        ' Empty or non-numeric En1 throws and shows the message ending in " En1". An En1 of 0 or
        ' less does nothing.
        If TextBox_En1.Text > 0 Then
            Add_Material()
            Norma_Material.ShowDialog()
        End If
        Exit Sub
ErrorHandler:
        MsgBoxWarning_Text = "Update nominal thickness"
        If LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox") <> "" Then MsgBoxWarning_Text = LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox") 'LANGUAGE
        MsgBoxWarning_Text = MsgBoxWarning_Text & " En1"
        MsgBox(MsgBoxWarning_Text, MsgBoxStyle.Critical)
    End Sub

    ''' <summary>
    ''' While a box has focus its label is bold; losing focus restores the normal font. The handlers
    ''' below repeat this for the other fields.
    ''' </summary>
    Private Sub TextBox_Uz_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Uz.GotFocus
        Label_Uz.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_Uz_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Uz.LostFocus
        Label_Uz.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_Uw_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Uw.GotFocus
        Label_Uw.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_Uw_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Uw.LostFocus
        Label_Uw.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_En1_GotFocus(sender As Object, e As EventArgs) Handles TextBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_En1_LostFocus(sender As Object, e As EventArgs) Handles TextBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub

    Private Sub C1TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_C1.GotFocus
        Label_C1.Font = Form_STD_BoldFont
    End Sub

    Private Sub C1TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_C1.LostFocus
        Label_C1.Font = Form_STD_NormalFont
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
