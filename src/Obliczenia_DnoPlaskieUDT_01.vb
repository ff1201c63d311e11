''' <summary>
''' Calculates a plate thickness check from the dimensions, allowances and material strengths typed
''' into the form, for both the design pressure and a derived test pressure, and writes an accepted
''' result as a row of the main form's item grid. A change to any dimension, C1, material or
''' material-type input runs FormCalculationUpdate. It resets the shared result fields and then
''' calls Warunki_Geometryczne, Liczymy_Naprezenia_I_Cisnienie, Factor_Calculation,
''' Grubosc_Dla_Par_Obl and Grubosc_Dla_Par_Proby in that order, because later steps read fields the
''' earlier ones set (Di, P_Test_Hydro, A_Factor, Z_Factor). Pass or fail is shown by the back
''' colour of the condition boxes, and Klawisze enables OK from those colours. OK rejects a
''' duplicate item description, writes the row through Add, re-sorts the grid and closes the form.
''' </summary>
Public Class Obliczenia_DnoPlaskieUDT_01

#Region "Deklaracje"

    ''' <summary>
    ''' Edit sets "Edit". Add appends a new grid row only when the value is "Add" and otherwise
    ''' overwrites the passed row. Button_OK_Click also picks its duplicate rule from this value.
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Handed to Norma_Material as Form_Sender in Add_Material.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_DnoPlaskieUDT_01"

    ''' <summary>
    ''' Written to the Item_Type column of every row this form saves.
    ''' </summary>
    Public Item_Type As String = "FLATEND_UDT_01"
    Public Item_Calculation_Std As String = "WUDT-UC-WO-O/12"
    Const MaxText = 20
    ''' <summary>
    ''' Index of the grid row being edited. Edit sets it from its argument, and Button_OK_Click
    ''' re-reads it from the grid's current selection before calling Add.
    ''' </summary>
    Dim RowSelect As Integer = 0

    ''' <summary>
    ''' Stresses filled by Liczymy_Naprezenia_I_Cisnienie from the material inputs. The ratio F_20 /
    ''' F_TS scales the first test-pressure formula.
    ''' </summary>
    Public F_20 As Double = 0
    Public F_TS As Double = 0
    Public F_Test As Double = 0

    ''' <summary>
    ''' W1 and W2 are the two formula test pressures, each rounded through Accuracy_02, and Add
    ''' stores the larger of them as Test_Pressure. P_Test_Hydro is the pressure
    ''' Grubosc_Dla_Par_Proby checks against.
    ''' </summary>
    Public P_Test_W1 As Double = 0
    Public P_Test_W2 As Double = 0
    Public P_Test_Hydro As Double = 0
    Public P_Test_Pneum As Double = 0

    ''' <summary>
    ''' Both equal D1 − 2·En1. Di is set by Warunki_Geometryczne and feeds both thickness formulas
    ''' and the item name. Dw is set by Factor_Calculation for Z_Factor.
    ''' </summary>
    Public Di As Double = 0
    Public Dw As Double = 0

    ''' <summary>
    ''' Record which ratio branch of Warunki_Geometryczne passed; FormCalculationUpdate clears both
    ''' before each run.
    ''' </summary>
    Public Geometry_W1 As Boolean = False
    Public Geometry_W2 As Boolean = False

    ''' <summary>
    ''' X_Factor divides the strength value in both thickness formulas. A_Factor is reset to 0 by
    ''' FormCalculationUpdate and set to 0.35 by Factor_Calculation. Z_Factor is never reset, so it
    ''' keeps its last value until Factor_Calculation runs again.
    ''' </summary>
    Public X_Factor As Double = 1.5
    Public Z_Factor As Double = 1
    Public A_Factor As Double = 0

    ''' <summary>
    ''' Design results from Grubosc_Dla_Par_Obl. Procent_obl is one of the two values Add uses for
    ''' the utilization column.
    ''' </summary>
    Public emin_obl As Double = 0
    Public eord_obl As Double = 0
    Public Procent_obl As Double = 0

    ''' <summary>
    ''' Test-pressure results from Grubosc_Dla_Par_Proby, mirroring the design fields.
    ''' </summary>
    Public emin_test As Double = 0
    Public eord_test As Double = 0
    Public Procent_test As Double = 0

    ''' <summary>
    ''' Set only when the design check passes, and reset to 0 at the start of each
    ''' FormCalculationUpdate.
    ''' </summary>
    Public FLATENDUDT_MOP As Double = 0

#End Region

#Region "Form_Load"

    ''' <summary>
    ''' KeyPreview lets the form's KeyDown see Enter and Escape before the focused control does.
    ''' Klawisze runs here with empty inputs, so OK starts disabled.
    ''' </summary>
    Private Sub Obliczenia_DnoPlaskieUDT_01_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.KeyPreview = True
        Form_Font_Set()
        Klawisze()
        Material_Norm_Check()
    End Sub

    ''' <summary>
    ''' Selecting all the item text lets the first keystroke replace it.
    ''' </summary>
    Private Sub Obliczenia_DnoPlaskieUDT_01_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
    End Sub

    ''' <summary>
    ''' Enter moves focus like Tab through SendKeys. Escape closes through Button_NO without saving.
    ''' </summary>
    Private Sub Obliczenia_DnoPlaskieUDT_01_KeyDown(sender As System.Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub

    ''' <summary>
    ''' Fills the combo from column 0 of MaterialType_List, one item per row, since UBound without a
    ''' dimension argument returns the first dimension's upper bound. Liczymy_Naprezenia_I_Cisnienie
    ''' branches on indices 0 and 1, so the list order decides which stress rules apply.
    ''' </summary>
    Sub Load_MType()

        Dim i As Integer = 0

        With ComboBox_MaterialType

            .Items.Clear()

            For i = 0 To UBound(MaterialType_List)
                .Items.Add(MaterialType_List(i, 0))
            Next

            ' Setting the index on the refilled list raises SelectedIndexChanged, which runs
            ' FormCalculationUpdate.
            .SelectedIndex = 0

        End With

    End Sub

    ''' <summary>
    ''' Group headers and input boxes get the bold font and labels the normal one. The percentage
    ''' labels use Form_STD_Proc. The focus handlers at the end switch a label to bold while its box
    ''' has focus.
    ''' </summary>
    Sub Form_Font_Set()

        With Me

            .Font = Form_STD_NormalFont

            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont

            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_D1.Font = Form_STD_NormalFont
            .TextBox_D1.Font = Form_STD_BoldFont
            .Label_En1.Font = Form_STD_NormalFont
            .TextBox_En1.Font = Form_STD_BoldFont
            .Label_En2.Font = Form_STD_NormalFont
            .TextBox_En2.Font = Form_STD_BoldFont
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

#End Region

#Region "Me_Form_Start"

    ''' <summary>
    ''' Returns the inputs to a blank state and seeds C0, C2 and the design pressure from the master
    ''' Active_Form. Each text assignment to a box in the recalculation handler list raises
    ''' TextChanged, so the form recalculates repeatedly here; with blank fields those runs take the
    ''' error path.
    ''' </summary>
    Public Sub Start()

        Load_MType()

        ' The item description may be twice as long as the numeric fields.
        TextBox_Item.MaxLength = MaxTextLength * 2
        TextBox_D1.Text = ""
        TextBox_D1.MaxLength = MaxTextLength

        TextBox_En1.Text = ""
        TextBox_En1.MaxLength = MaxTextLength

        TextBox_En2.Text = ""
        TextBox_En2.MaxLength = MaxTextLength

        ' Dmax starts at "0", which passes the Dmax ≥ 0 checks and makes Z_Factor (Dw − 0) / Dw =
        ' 1.
        TextBox_Dmax.Text = "0"
        TextBox_Dmax.MaxLength = MaxTextLength

        ' C0, C2 and the design pressure are not in the recalculation handler list, so a changed
        ' value is only picked up when a listed input changes.
        TextBox_C0.Text = Trim(Format(Master_Form.Active_Form.Get_C0, Print_Form.Accuracy_02))
        TextBox_C1.Text = Trim(Format(0, Print_Form.Accuracy_02))
        TextBox_C1.MaxLength = MaxTextLength
        TextBox_C2.Text = Trim(Format(Master_Form.Active_Form.Get_C2, Print_Form.Accuracy_02))

        TextBox_MaterialStandard.Text = ""
        TextBox_MaterialStandard.MaxLength = MaxTextLength
        TextBox_MaterialName.Text = ""
        TextBox_MaterialName.MaxLength = MaxTextLength
        TextBox_RPPokojowa.Text = ""
        TextBox_RPPokojowa.MaxLength = MaxTextLength

        TextBox_RPObliczeniowa.Text = ""
        TextBox_RPObliczeniowa.MaxLength = MaxTextLength
        TextBox_AElongation.Text = ""
        TextBox_AElongation.MaxLength = MaxTextLength
        TextBox_Rm.Text = ""
        TextBox_Rm.MaxLength = MaxTextLength

        Button_MaterialStandard.Text = ""
        Button_MaterialStandard.Image = My.Resources.Base_48x48

        ' Grubosc_Dla_Par_Obl divides this value by 10 before using it as pn.
        TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS, Print_Form.Accuracy_02))
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""

        ' Both condition boxes start in the NO colours, so Klawisze keeps OK disabled until a
        ' calculation marks them OK.
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Label_ProcDesign.Text = ""

        TextBox_TestPressure.Text = ""
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""

        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Label_ProcTest.Text = ""

        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48

    End Sub

    ''' <summary>
    ''' Each comparison converts the box text to a number through late binding. Text that does not
    ''' convert raises an error that jumps to Exception01, leaving OK disabled. OK is enabled only
    ''' when every numeric rule passes, the item, standard and name texts are filled, and both
    ''' result boxes carry OK_Color_Back.
    ''' </summary>
    Public Sub Klawisze()

        Dim Label_Error As New Windows.Forms.Label

        On Error GoTo Exception01

        Button_OK.Enabled = False

        If TextBox_D1.Text <= 0 Then Exit Sub
        If TextBox_En1.Text <= 0 Then Exit Sub
        If TextBox_En2.Text <= 0 Then Exit Sub
        If TextBox_Dmax.Text < 0 Then Exit Sub
        ' Dmax (no opening) and the allowances may be zero; the rest must be strictly positive.
        If TextBox_C0.Text < 0 Then Exit Sub
        If TextBox_C1.Text < 0 Then Exit Sub
        If TextBox_C2.Text < 0 Then Exit Sub


        ' The four material strength values must all be positive.
        If TextBox_RPPokojowa.Text <= 0 Then Exit Sub
        If TextBox_RPObliczeniowa.Text <= 0 Then Exit Sub
        If TextBox_Rm.Text <= 0 Then Exit Sub
        If TextBox_AElongation.Text <= 0 Then Exit Sub

        ' The two colours come from the thickness checks, so this test reflects the last
        ' FormCalculationUpdate run.
        If TextBox_Item.Text <> "" And TextBox_MaterialStandard.Text <> "" And TextBox_MaterialName.Text <> "" And TextBox_DesignCondition.BackColor = OK_Color_Back And TextBox_TestCondition.BackColor = OK_Color_Back Then
            Button_OK.Enabled = True
        End If

Exception01:


    End Sub

    ''' <summary>
    ''' Enables the material button on the first Normy entry with NormItem below 6 and NormMaterial
    ''' 0 whose file exists under Master_Folder + Data_Dir, then stops searching. When Normy_Event
    ''' is False or nothing matches, the button stays disabled.
    ''' </summary>
    Public Sub Material_Norm_Check()

        Dim i As Integer
        Dim NormMaterial_File As String = Master_Folder + Data_Dir
        Dim j As Integer = 6

        Button_MaterialStandard.Enabled = False

        If Normy_Event Then
            For i = 0 To UBound(Normy) - 1
                If Normy(i).NormItem < j And Normy(i).NormMaterial = 0 Then
                    If My.Computer.FileSystem.FileExists(NormMaterial_File + Normy(i).NormFile) = True Then Button_MaterialStandard.Enabled = True : Exit Sub
                End If
            Next
        End If

    End Sub

#End Region

#Region "Me_Form_Calculation"


    ''' <summary>
    ''' Chooses stress rules from the material type index and, for index 1, from the elongation
    ''' band, then derives the test pressure. Any other index leaves the three stresses at their
    ''' reset value of 0. A conversion error jumps to the end and leaves TextBox_TestPressure
    ''' unchanged.
    ''' </summary>
    Public Sub Liczymy_Naprezenia_I_Cisnienie()


        Dim F_20_A As Double = 0
        Dim F_20_B As Double = 0
        Dim P_Test_Master As Double = 0

        Dim Label_Error As New Windows.Forms.Label

        On Error GoTo Exception01

        F_20 = 0
        F_TS = 0
        F_Test = 0

        ' P_Test_Hydro is cleared so a failed run cannot leave the previous test pressure for
        ' Grubosc_Dla_Par_Proby.
        P_Test_Hydro = 0

        'Obliczamy naprezenia'

        If ComboBox_MaterialType.SelectedIndex = 0 Then
            ' For type index 0, F_20 is the smaller of RPPokojowa / 1.5 and Rm / 2.4; for example,
            ' 235 and 360 give min(156.7, 150) = 150. F_TS is RPObliczeniowa / 1.5 and F_Test is
            ' 0.95 · RPPokojowa.
            F_20_A = TextBox_RPPokojowa.Text / 1.5
            F_20_B = TextBox_Rm.Text / 2.4
            F_20 = Math.Min(F_20_A, F_20_B)
            F_20_A = TextBox_RPObliczeniowa.Text / 1.5
            F_TS = F_20_A
            F_Test = TextBox_RPPokojowa.Text * 0.95
        End If

        If ComboBox_MaterialType.SelectedIndex = 1 Then

            ' At elongation ≥ 35, F_20 = max(RP / 1.5, min(Rm / 3, RP / 1.2)); for example, RP 210
            ' and Rm 500 give max(140, min(166.7, 175)) = 166.7. If Rm were not positive, both
            ' parts would stay 0 and F_20 would fall back to RP / 1.5.
            If TextBox_AElongation.Text >= 35 Then
                F_20 = TextBox_RPPokojowa.Text / 1.5
                If TextBox_Rm.Text > 0 Then
                    F_20_A = TextBox_Rm.Text / 3
                    F_20_B = TextBox_RPPokojowa.Text / 1.2
                End If
                F_20 = Math.Max(F_20, Math.Min(F_20_A, F_20_B))
                F_TS = TextBox_RPObliczeniowa.Text / 1.5
                F_20_A = TextBox_RPPokojowa.Text * 0.95
                F_20_B = TextBox_Rm.Text * 0.45
                ' In this band F_Test takes the larger of the two values; for example, 0.95·210 =
                ' 199.5 and 0.45·500 = 225 give 225.
                F_Test = Math.Max(F_20_A, F_20_B)
            End If

            ' From 30 up to below 35, F_20 and F_TS follow the index-0 rules, but F_Test takes the
            ' smaller of 0.95·RP and 0.45·Rm.
            If TextBox_AElongation.Text < 35 And TextBox_AElongation.Text >= 30 Then
                F_20_A = TextBox_Rm.Text / 2.4
                F_20_B = TextBox_RPPokojowa.Text / 1.5
                F_20 = Math.Min(F_20_A, F_20_B)

                F_20_B = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = F_20_B

                F_20_A = TextBox_RPPokojowa.Text * 0.95
                F_20_B = TextBox_Rm.Text * 0.45
                F_Test = Math.Min(F_20_A, F_20_B)
            End If

            ' Below 30 the rules are identical to type index 0.
            If (TextBox_AElongation.Text < 30) Then

                F_20_A = TextBox_RPPokojowa.Text / 1.5
                F_20_B = TextBox_Rm.Text / 2.4
                F_20 = Math.Min(F_20_A, F_20_B)

                F_20_A = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = F_20_A

                F_Test = TextBox_RPPokojowa.Text * 0.95
            End If

        End If

        ' Obliczamy cisnienie prabowe'

        F_20_A = 1.25 * TextBox_DesignPressure.Text * (F_20 / F_TS)
        ' W1 = 1.25 · PS · F_20 / F_TS and W2 = 1.43 · PS; for example, PS 10, F_20 150 and F_TS
        ' 120 give 15.625 and 14.3. The stored fields pass through Format, while the Math.Max
        ' below uses the unrounded values.
        P_Test_W1 = Trim(Format(F_20_A, Print_Form.Accuracy_02))
        F_20_B = 1.43 * TextBox_DesignPressure.Text
        P_Test_W2 = Trim(Format(F_20_B, Print_Form.Accuracy_02))

        ' If the master test pressure text does not convert, the error jumps to the end with
        ' P_Test_Hydro still 0.
        P_Test_Master = Master_Form.Active_Form.TextBox_TestPressure.Text

        F_20_A = Math.Max(F_20_A, F_20_B)
        ' The largest of W1, W2 and the master value; with a master value of 12, the example above
        ' gives 15.625.
        P_Test_Hydro = Math.Max(F_20_A, P_Test_Master)

        ' For a pneumatic test with PneumaticType index 1, the master value replaces the maximum
        ' even when it is smaller.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then
            P_Test_Hydro = Trim(Format(P_Test_Master, Print_Form.Accuracy_02))
        End If

        ' Grubosc_Dla_Par_Proby reads the P_Test_Hydro field, not this box.
        TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))

Exception01:


    End Sub

    ''' <summary>
    ''' Returns True with a green condition box when Di &gt; Dmax and the larger of En1 and En2 is
    ''' at most 2.5 times the smaller. Otherwise it shows the error text in NO colours, runs
    ''' Klawisze and returns False. For example, D1 200, En1 16 and En2 22 give Di = 168, and 22 /
    ''' 16 = 1.375 takes the En2 / En1 branch with Geometry_W2 True. Di set here feeds both
    ''' thickness formulas.
    ''' </summary>
    Public Function Warunki_Geometryczne() As Boolean

        Dim WarunekTXT As String = ""

        ' Sprawdzanie Warunkow geometrycznych

        Dim DL As Double
        Dim Dmax As Double

        Dim En1 As Double
        Dim En2 As Double


        Dim Label_Error As New Windows.Forms.Label

        On Error GoTo Exception01

        ' Text that does not convert jumps straight to the failure display.
        DL = TextBox_D1.Text

        En1 = TextBox_En1.Text

        En2 = TextBox_En2.Text

        Dmax = TextBox_Dmax.Text

        TextBox_Condition.BackColor = DefaultBackColor
        TextBox_Condition.ForeColor = DefaultForeColor


        Di = DL - (2 * En1)

        ' With Dmax 0, this also rejects a non-positive Di; for example, D1 30 and En1 16 give Di
        ' = −2.
        If Di <= Dmax Then GoTo Exception01

        ' Equal En1 and En2 take the En1 / En2 branch (ratio 1). A ratio above 2.5 leaves
        ' WarunekTXT empty and the check fails.
        If En1 >= En2 Then

            If En1 / En2 <= 2.5 Then
                WarunekTXT = "En1 / En2 <= 2,5"
                Geometry_W1 = True
                Geometry_W2 = False
            End If

        End If

        If En2 > En1 Then

            If En2 / En1 <= 2.5 Then
                WarunekTXT = "En2 / En1 <= 2,5"
                Geometry_W1 = False
                Geometry_W2 = True
            End If

        End If

        If WarunekTXT <> "" Then
            TextBox_Condition.BackColor = OK_Color_Back
            TextBox_Condition.Text = WarunekTXT
            Return True
        End If

Exception01:

        TextBox_Condition.BackColor = NO_Color_Back
        TextBox_Condition.ForeColor = NO_Color_Fore


        WarunekTXT = "Correct or complete data"
        ' The localized text replaces the English default only when the lookup returns something.
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then WarunekTXT = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")

        TextBox_Condition.Text = WarunekTXT

        Klawisze()

        Return False

    End Function

    ''' <summary>
    ''' Fixes A_Factor at 0.35 and derives Z_Factor from the free width Dw and Dmax. For example, Dw
    ''' 168 and Dmax 30 give Z = 138 / 168 ≈ 0.821, which raises the required thickness by 1 /
    ''' √0.821 ≈ 1.103.
    ''' </summary>
    Public Sub Factor_Calculation()


        Dim DL As Double
        Dim En1 As Double
        Dim En2 As Double
        Dim Dmax As Double

        Dim Label_Error As New Windows.Forms.Label

        On Error GoTo Exception01

        DL = TextBox_D1.Text

        En1 = TextBox_En1.Text

        En2 = TextBox_En2.Text

        Dmax = TextBox_Dmax.Text

        A_Factor = 0.35
        Dw = DL - (2 * En1)

        ' Any Dmax of 50 or more sets Z_Factor to 1 regardless of Dw.
        If Dmax >= 50 Then Z_Factor = 1 : Exit Sub
        Z_Factor = (Dw - Dmax) / Dw
        Exit Sub

Exception01:

    End Sub

    ''' <summary>
    ''' Computes the required thickness at design pressure and checks En2 against it. It relies on
    ''' Di, A_Factor and Z_Factor set by the earlier steps of FormCalculationUpdate. On a pass it
    ''' also sets the percentage and FLATENDUDT_MOP; otherwise it shows the failure text and blanks
    ''' the results.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Obl()


        Dim WarunekTXT As String = ""

        Dim En2 As Double

        Dim C0 As Double
        Dim C1 As Double
        Dim C2 As Double

        Dim pmin_max As Double

        Dim em_obl As Double = 0
        Dim eord As Double = 0
        Dim Procent As Double = 0

        Dim pn As Double = 0

        Dim Label_Error As New Windows.Forms.Label

        On Error GoTo Exception01

        pmin_max = TextBox_RPObliczeniowa.Text

        En2 = TextBox_En2.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text
        ' Dividing by 10 gives pn; FLATENDUDT_MOP is multiplied back by 10 afterwards.
        pn = TextBox_DesignPressure.Text / 10

        ' En2 less all allowances is used only in the FLATENDUDT_MOP formula.
        Dim eordm As Double = En2 - C0 - C1 - C2

        TextBox_DesignCondition.BackColor = DefaultBackColor
        TextBox_DesignCondition.ForeColor = DefaultForeColor

        ' Obliczamy grubosc dla cisninia minimalnego' 'Obliczamy grubosc dla wytrzymałosci materiału

        em_obl = A_Factor * Di * Math.Sqrt(pn / (pmin_max / X_Factor))
        ' For example, PS 10 gives pn 1, and RPObliczeniowa 180 / 1.5 gives 120; with Di 168 and A
        ' 0.35 the result is 58.8 · √(1/120) = 5.37, unchanged by a Z of 1.
        emin_obl = em_obl / Math.Sqrt(Z_Factor)

        TextBox_EminDesign.Text = Trim(Format(emin_obl, Print_Form.Accuracy_02))

        ' Allowances are added on top; for example, C0 + C1 + C2 = 1.5 gives eord 6.87.
        eord = emin_obl + C0 + C1 + C2
        eord_obl = eord
        TextBox_EordDesign.Text = Trim(Format(eord, Print_Form.Accuracy_02))

        ' The comparison is strict, so En2 equal to eord fails.
        If En2 > eord Then

            TextBox_DesignCondition.BackColor = OK_Color_Back

            WarunekTXT = "Condition En2 > eord is done"
            If LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then WarunekTXT = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")

            TextBox_DesignCondition.Text = WarunekTXT
            ' Percentage of the nominal thickness used; for example, 6.87 · 100 / 22 ≈ 31%.
            Procent = eord * 100 / En2
            Procent_obl = Procent

            Label_ProcDesign.Text = Format(Procent, Print_Form.Accuracy_00) & "%"

            ' Inverse of the thickness formula on En2 less allowances, e.g. 120 · (19 / 168)² =
            ' 1.535, then × 10 = 15.35.
            FLATENDUDT_MOP = pmin_max / X_Factor * ((eordm / (A_Factor * Di)) ^ 2)
            FLATENDUDT_MOP = FLATENDUDT_MOP * 10

            Exit Sub
        End If

' Reached on a failed comparison or on any conversion or math error. In the error case eord may
' still be 0 when appended below.
Exception01:

        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore


        WarunekTXT = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then WarunekTXT = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")

        ' The message includes the required thickness so the user sees what En2 must exceed.
        If (En2 <> 0) Then WarunekTXT += " En2 > " & Format(eord, Print_Form.Accuracy_01)

        TextBox_DesignCondition.Text = WarunekTXT
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""

        Label_ProcDesign.Text = ""

        Klawisze()

    End Sub

    ''' <summary>
    ''' Mirrors Grubosc_Dla_Par_Obl for the test case: it uses RPPokojowa and P_Test_Hydro / 10 in
    ''' the same formula and sets no FLATENDUDT_MOP. For example, P_Test_Hydro 15.625 and RPPokojowa
    ''' 235 give 58.8 · √(1.5625 / 156.67) ≈ 5.87 before Z and allowances.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Proby()


        Dim WarunekTXT As String = ""

        Dim En2 As Double

        Dim C0 As Double
        Dim C1 As Double
        Dim C2 As Double

        Dim pmin_max As Double

        Dim em_obl As Double = 0
        Dim eord As Double = 0
        Dim Procent As Double = 0

        Dim pn As Double = 0

        Dim Label_Error As New Windows.Forms.Label

        On Error GoTo Exception01

        pmin_max = TextBox_RPPokojowa.Text

        En2 = TextBox_En2.Text
        C0 = TextBox_C0.Text
        C1 = TextBox_C1.Text
        C2 = TextBox_C2.Text

        ' P_Test_Hydro must come from Liczymy_Naprezenia_I_Cisnienie earlier in the same
        ' FormCalculationUpdate run.
        pn = (P_Test_Hydro) / 10

        TextBox_TestCondition.BackColor = DefaultBackColor
        TextBox_TestCondition.ForeColor = DefaultForeColor

        ' Obliczamy grubosc dla cisninia minimalnego' 'Obliczamy grubosc dla wytrzymałosci materiału

        em_obl = A_Factor * Di * Math.Sqrt(pn / (pmin_max / X_Factor))
        emin_test = em_obl / Math.Sqrt(Z_Factor)

        TextBox_EminTest.Text = Trim(Format(emin_test, Print_Form.Accuracy_02))

        eord = emin_test + C0 + C1 + C2
        eord_test = eord
        TextBox_EordTest.Text = Trim(Format(eord, Print_Form.Accuracy_02))

        If En2 > eord Then

            TextBox_TestCondition.BackColor = OK_Color_Back

            WarunekTXT = "Condition En2 > eord is done"
            If LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then WarunekTXT = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")

            TextBox_TestCondition.Text = WarunekTXT
            Procent = eord * 100 / En2
            Procent_test = Procent

            Label_ProcTest.Text = Format(Procent, Print_Form.Accuracy_00) & "%"

            Exit Sub
        End If

Exception01:

        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore


        WarunekTXT = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then WarunekTXT = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")

        If (En2 <> 0) Then WarunekTXT += " En2 > " & Format(eord, Print_Form.Accuracy_01)

        TextBox_TestCondition.Text = WarunekTXT
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""

        Label_ProcTest.Text = ""

        Klawisze()

    End Sub

#End Region

#Region "Me_FromCalculation_Control"

    ''' <summary>
    ''' Returns True if any grid row's Item_Description equals the item text. In "Edit" mode the
    ''' first selected row, which is the one being edited, is skipped so it does not match itself.
    ''' Any other FormStatus value always returns False.
    ''' </summary>
    Public Function DuplicateChecker(ByVal FormStatus As String) As Boolean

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
    ''' Resets every shared result and then validates the inputs. If they pass, it runs the
    ''' calculation chain in dependency order; otherwise it shows the failure text in both result
    ''' groups. It finishes with Klawisze either way.
    ''' </summary>
    Public Sub FormCalculationUpdate()

        Dim WarunekTXT As String

        Dim RPPokojowa As Double
        Dim RPObliczeniowa As Double
        Dim Rm As Double
        Dim Wyd As Double

        Dim DL, Dmax, En1, En2, C1 As Double

        Dim Label_Error As New Windows.Forms.Label
        Dim W_Geo As Boolean

        WarunekTXT = ""

        On Error GoTo Exception01

        ' Clearing these first stops a previous input's results from surviving into a run that
        ' fails part-way.
        P_Test_W1 = 0
        P_Test_W2 = 0
        P_Test_Hydro = 0
        P_Test_Pneum = 0

        Di = 0
        Geometry_W1 = False
        Geometry_W2 = False
        A_Factor = 0
        emin_obl = 0
        eord_obl = 0
        Procent_obl = 0

        emin_test = 0
        eord_test = 0
        Procent_test = 0

        FLATENDUDT_MOP = 0

        TextBox_DesignCondition.BackColor = DefaultBackColor
        TextBox_DesignCondition.ForeColor = DefaultForeColor

        TextBox_TestCondition.BackColor = DefaultBackColor
        TextBox_TestCondition.ForeColor = DefaultForeColor

        DL = TextBox_D1.Text
        En1 = TextBox_En1.Text
        En2 = TextBox_En2.Text
        Dmax = TextBox_Dmax.Text
        C1 = TextBox_C1.Text

        ' Geometry is checked before validation, so its condition box updates even when a later
        ' check fails.
        W_Geo = Warunki_Geometryczne()

        RPPokojowa = TextBox_RPPokojowa.Text
        RPObliczeniowa = TextBox_RPObliczeniowa.Text
        Rm = TextBox_Rm.Text

        Wyd = TextBox_AElongation.Text


        ' C0 and C2 are not checked here; Klawisze rejects negative values for them.
        If DL <= 0 Then GoTo Exception01
        If En1 <= 0 Then GoTo Exception01
        If En2 <= 0 Then GoTo Exception01
        If Dmax < 0 Then GoTo Exception01
        If C1 < 0 Then GoTo Exception01
        If W_Geo = False Then GoTo Exception01

        If RPPokojowa <= 0 Then GoTo Exception01
        If RPObliczeniowa <= 0 Then GoTo Exception01
        If Rm <= 0 Then GoTo Exception01
        If Wyd <= 0 Then GoTo Exception01

        ' The order matters: stresses and P_Test_Hydro come first, then the factors, then the two
        ' thickness checks that read them.
        Liczymy_Naprezenia_I_Cisnienie()

        Factor_Calculation()

        Grubosc_Dla_Par_Obl()

        Grubosc_Dla_Par_Proby()

        Klawisze()
        Exit Sub

' Also reached when any input text fails to convert; both result groups are blanked.
Exception01:

        WarunekTXT = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then WarunekTXT = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")

        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = WarunekTXT
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""

        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = WarunekTXT
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""

        Label_ProcTest.Text = ""

        Klawisze()
        Exit Sub

    End Sub

    ''' <summary>
    ''' Item, standard and name texts only affect whether OK is enabled. The percentage labels are
    ''' listed so each newly written result refreshes the OK state.
    ''' </summary>
    Private Sub TextBox_Item_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Item.TextChanged, TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged, Label_ProcTest.TextChanged, Label_ProcDesign.TextChanged
        Klawisze()
    End Sub

    ''' <summary>
    ''' Any listed numeric input or a material type change triggers a full recalculation.
    ''' </summary>
    Private Sub TextBox_D1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D1.TextChanged, TextBox_En1.TextChanged, TextBox_En2.TextChanged, TextBox_Dmax.TextChanged, TextBox_C1.TextChanged, TextBox_RPPokojowa.TextChanged, TextBox_RPObliczeniowa.TextChanged, TextBox_Rm.TextChanged, TextBox_AElongation.TextChanged, ComboBox_MaterialType.SelectedIndexChanged
        FormCalculationUpdate()
    End Sub


#End Region

#Region "Me_FormButton"

    ''' <summary>
    ''' Loads a saved row into the form. Start clears everything first; then each assigned value
    ''' raises TextChanged, so the final recalculation runs with all values in place. The grid
    ''' columns read here are the ones Add writes.
    ''' </summary>
    Public Sub Edit(ByVal SelRow As Integer)

        Obliczenia_DnoPlaskieUDT_01_Language()

        Form_Event = "Edit"

        RowSelect = SelRow

        Start()

        TextBox_Item.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", SelRow).Value

        TextBox_D1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_01", SelRow).Value
        TextBox_En1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_02", SelRow).Value
        TextBox_En2.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_03", SelRow).Value
        TextBox_Dmax.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_04", SelRow).Value

        ' C1 is reformatted through Accuracy_02 so it displays the same way as in Start.
        TextBox_C1.Text = Format(CDbl(Master_Form.Active_Form.DataGridView_PipeItems.Item("C1", SelRow).Value), Print_Form.Accuracy_02).Trim

        TextBox_MaterialStandard.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Standard", SelRow).Value
        TextBox_MaterialName.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Name", SelRow).Value
        TextBox_RPPokojowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPPokojowa", SelRow).Value
        TextBox_RPObliczeniowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPObliczeniowa", SelRow).Value
        TextBox_Rm.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Rm", SelRow).Value

        ' Material_Type holds the combo index that Add stored.
        ComboBox_MaterialType.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Type", SelRow).Value
        TextBox_AElongation.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("AElongation", SelRow).Value

        Klawisze()

    End Sub

    ''' <summary>
    ''' Writes the form's values into a grid row: a new one when Form_Event is "Add", otherwise row
    ''' SelRow.
    ''' </summary>
    Public Sub Add(ByVal SelRow As Integer)

        Dim i As Integer = 0
        Dim j As Integer = 0

        If Form_Event = "Add" Then
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
            j = Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
        Else
            j = SelRow
        End If

        With Master_Form.Active_Form.DataGridView_PipeItems

            ' Every column from index 1 is reset to "0" before the real values are written. Status
            ' is cleared and utilization is set to Utilization_Failed.
            For i = 1 To .ColumnCount - 1
                .Item(i, j).Value = "0"
                .Item("Item_Status", j).Value = ""
                .Item("Item_Utilization", j).Value = Utilization_Failed
            Next

        End With

        With Master_Form.Active_Form.DataGridView_PipeItems

            .Item("Item_Type", j).Value = Item_Type
            ' Builds the display name from the item text, the unrounded Di and En2; for example,
            ' "P1 (ø168x22)".
            .Item("Item_Name", j).Value = TextBox_Item.Text & " (ø" & Di.ToString & "x" & CDbl(TextBox_En2.Text).ToString & ")"
            .Item("Item_Description", j).Value = TextBox_Item.Text
            'Dimensions
            .Item("Dim_01", j).Value = CDbl(TextBox_D1.Text)
            .Item("Dim_02", j).Value = CDbl(TextBox_En1.Text)
            .Item("Dim_03", j).Value = CDbl(TextBox_En2.Text)
            .Item("Dim_04", j).Value = CDbl(TextBox_Dmax.Text)
            'Material Factors
            .Item("C1", j).Value = CDbl(TextBox_C1.Text)
            .Item("Material_Standard", j).Value = TextBox_MaterialStandard.Text
            .Item("Material_Name", j).Value = TextBox_MaterialName.Text
            .Item("RPPokojowa", j).Value = CDbl(TextBox_RPPokojowa.Text)
            .Item("RPObliczeniowa", j).Value = CDbl(TextBox_RPObliczeniowa.Text)
            .Item("Material_Rm", j).Value = CDbl(TextBox_Rm.Text)
            .Item("Material_Type", j).Value = ComboBox_MaterialType.SelectedIndex
            .Item("AElongation", j).Value = CDbl(TextBox_AElongation.Text)
            'Calculation Data_Same
            .Item("Test_Pressure", j).Value = Math.Max(P_Test_W1, P_Test_W2)
            'Calculation Data_Differents            
            If Math.Max(Procent_obl, Procent_test) > 0 Then .Item("Item_Utilization", j).Value = Format(Math.Max(Procent_obl, Procent_test), "###0").Trim & "%"

        End With

        ' The new row is selected only while this form is visible.
        If Me.Visible Then

            Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection()
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Item(j).Selected = True

        End If

    End Sub

    ''' <summary>
    ''' Refuses a duplicate description, then saves through Add. Because sorting moves the saved
    ''' row, the code finds it again by Item_Name, selects it and scrolls to it. It then lets the
    ''' master form renumber, recalculate and mark itself changed before closing.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        Dim result As String = ""
        Dim i As Integer = 0
        Dim F_Name As String = ""

        result = "Item exist. Change data"
        If LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox") <> "" Then result = LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox")

        If Form_Event = "Add" Then
            If DuplicateChecker("Add") Then MsgBox(result, vbCritical, "Information") : Exit Sub
        End If

        If Form_Event = "Edit" Then
            If DuplicateChecker("Edit") Then MsgBox(result, vbCritical, "Information") : Exit Sub
            ' The edited row is taken from the grid's current selection, not from the index passed
            ' to Edit.
            RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End If


        Add(RowSelect)

        With Master_Form.Active_Form.DataGridView_PipeItems

            ' The sort expects a selected row to exist at this point.
            F_Name = .Item("Item_Name", .Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
            .Sort(.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)

            For i = 0 To .RowCount - 1

                If .Rows.Item(i).Visible Then

                    ' The first visible row with the saved name is selected.
                    If .Item("Item_Name", i).Value = F_Name Then .Rows.Item(i).Selected = True : Exit For

                End If

            Next

            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)

        End With

        ' The master form renumbers its list, recalculates and refreshes its own buttons after the
        ' change.
        With Master_Form.Active_Form

            .Numbering_Lista()
            .DNCalculation()
            .Change_Status = True
            .Klawisze()

        End With

        ' Closing through Button_NO reuses the same close path as Escape.
        Button_NO.PerformClick()

    End Sub

    Private Sub Button_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Gives the shared Norma_Material dialog the current standard, name and En2 text, plus this
    ''' form's sender string, before calling its Start.
    ''' </summary>
    Public Sub Add_Material()

        With Norma_Material

            .Standard_Set = TextBox_MaterialStandard.Text
            .Name_Set = TextBox_MaterialName.Text
            .en = TextBox_En2.Text

            Norma_Material_Language()
            .Form_Sender = MeToForm_Sender
            .Start()

        End With

    End Sub

    ''' <summary>
    ''' Opens the material dialog modally only for a positive En2. A non-numeric En2 raises an error
    ''' and, like a non-positive one, shows the "update En2" message instead.
    ''' </summary>
    Private Sub Button_MaterialStandard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_MaterialStandard.Click

        Dim result As String = ""

        Dim Label_Error As New Windows.Forms.Label

        On Error GoTo Exception01

        If TextBox_En2.Text > 0 Then Add_Material() : Norma_Material.ShowDialog() : Exit Sub

Exception01:

        result = "Update nominal thickness"
        If LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox") <> "" Then result = LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox")

        result = result & " En2"

        MsgBox(result, vbCritical, "Information")

    End Sub


#End Region

#Region "Fonts"

    ''' <summary>
    ''' Each pair of focus handlers turns the matching label bold while its input has focus and back
    ''' to normal when focus leaves.
    ''' </summary>
    Private Sub DoTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont
    End Sub

    Private Sub DoTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont
    End Sub

    Private Sub en1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub

    Private Sub en1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub

    Private Sub en2TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_En2.GotFocus
        Label_En2.Font = Form_STD_BoldFont
    End Sub

    Private Sub en2TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_En2.LostFocus
        Label_En2.Font = Form_STD_NormalFont
    End Sub

    Private Sub DmaxTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Dmax.GotFocus
        Label_Dmax.Font = Form_STD_BoldFont
    End Sub

    Private Sub DmaxTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Dmax.LostFocus
        Label_Dmax.Font = Form_STD_NormalFont
    End Sub

    Private Sub C1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C1.GotFocus
        Label_C1.Font = Form_STD_BoldFont
    End Sub

    Private Sub C1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_C1.LostFocus
        Label_C1.Font = Form_STD_NormalFont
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
        Label_RPPokojowa.Font = Form_STD_BoldFont
    End Sub

    Private Sub RPPokojowaTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPPokojowa.LostFocus
        Label_RPPokojowa.Font = Form_STD_NormalFont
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
