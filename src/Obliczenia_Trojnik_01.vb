''' <summary>
''' Checks a pipe tee: from run and branch diameters, thicknesses, tolerances and material strengths
''' it tests W1 &gt;= W2 at design pressure and at test pressure. Edits of the dimension and
''' material fields run FormCalculationUpdate. It zeroes the shared result fields, then calls
''' Equvalent (Af, Ap), Liczymy_Naprezenia_I_Cisnienie (allowable stresses, test pressure) and both
''' Efektywny_Przekroj routines, in that order. Klawisze enables Button_OK only while both condition
''' boxes show OK_Color_Back. Button_OK_Click then writes the inputs and results through Add into a
''' new row or the edited row of Master_Form.Active_Form.DataGridView_PipeItems.
''' </summary>
Public Class Obliczenia_Trojnik_01
    'Definicje
    '==================================================================================================================================================================
    Const MaxText As Integer = 20                                                                                               'Maksymalna liczba znaków 
    '==================================================================================================================================================================
    Public Form_Event As String
    ''' <summary>
    ''' Passed as Form_Sender to Norma_Trojnik and Norma_Material before their Start is called.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_Trojnik_01"
    ''' <summary>
    ''' Add copies this into the Item_Type column of the grid row.
    ''' </summary>
    Public Item_Type As String = "TEE"
    Public Item_Calculation_Std As String = "EN 13480-3"
    ''' <summary>
    ''' Edit reads these from grid columns Dim_06 and Dim_07, and Add writes them back to the same
    ''' columns. No other shown code assigns them.
    ''' </summary>
    Public Tee_Type_Set As Integer = 0
    Public Tee_Model_Set As Integer = 0
    ''' <summary>
    ''' Holds the row index given to Edit. Button_OK_Click replaces it with the grid's first
    ''' selected row before calling Add in edit mode. Add ignores it when Form_Event is "Add".
    ''' </summary>
    Dim RowSelect As Integer = 0

    ''' <summary>
    ''' Liczymy_Naprezenia_I_Cisnienie fills these allowable stresses. F_TS drives the design check
    ''' and F_Test drives the test check. F_20 enters only the ratio F_20/F_TS in the test pressure.
    ''' </summary>
    Public F_20, F_TS, F_Test As Double
    ''' <summary>
    ''' P_Test_W1 and P_Test_W2 are the two rounded test-pressure candidates, and Add stores their
    ''' maximum as Test_Pressure. P_Test_Hydro is the pressure the test check actually uses and the
    ''' one shown in TextBox_TestPressure.
    ''' </summary>
    Public P_Test_W1, P_Test_W2, P_Test_Hydro, P_Test_Pneum As Double
    ''' <summary>
    ''' Equvalent fills these geometry values, and FormCalculationUpdate zeroes them first. Both
    ''' checks require eas and eab above zero, so a failed Equvalent pass makes both checks fail.
    ''' </summary>
    Public eas, D1eq, eab, D2eq, dmin, ls, lb1, lb2, Af, Ap As Double
    ''' <summary>
    ''' The results of the design check. Procent_obl is W2_obl as a percentage of W1_obl, set only
    ''' when the check passes.
    ''' </summary>
    Public W1_obl, W2_obl, Procent_obl As Double
    ''' <summary>
    ''' The results of the test check, mirroring the design set. Add writes the larger of
    ''' Procent_obl and Procent_test as the row's utilization.
    ''' </summary>
    Public W1_test, W2_test, Procent_test As Double
    ''' <summary>
    ''' Set only when the design check passes, from the pressure at which W1 would equal W2.
    ''' FormCalculationUpdate resets it to 0.
    ''' </summary>
    Public TEE_MOP As Double = 0

    ''' <summary>
    ''' KeyPreview lets the form's KeyDown handler see Enter and Escape before the focused control
    ''' does. Klawisze runs before any calculation, so Button_OK starts disabled. The two norm
    ''' checks enable the standard-picker buttons only when a matching norm file exists.
    ''' </summary>
    Private Sub Obliczenia_Trojnik_01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KeyPreview = True
        Form_Font_Set()
        Klawisze()                                                                                                          'Sprawdzanie komplenosci dla wlaczenia Button_Ok
        Tee_Norm_Check()
        Material_Norm_Check()
    End Sub

    Private Sub Obliczenia_Trojnik_01_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Puts the cursor in the item description with its text selected, so typing replaces it.
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
    End Sub

    ''' <summary>
    ''' Fills ComboBox_MaterialType from column 0 of each row of MaterialType_List. Setting
    ''' SelectedIndex to 0 raises SelectedIndexChanged, which runs FormCalculationUpdate. An empty
    ''' list makes that assignment throw, because index 0 does not exist.
    ''' </summary>
    Public Sub Load_MType()
        Dim i As Integer = 0
        With ComboBox_MaterialType
            .Items.Clear()
            For I = 0 To UBound(MaterialType_List)
                .Items.Add(MaterialType_List(I, 0))
            Next
            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Same pattern for ComboBox_WeldingType from WeldingType_List. Its SelectedIndexChanged goes
    ''' to TextBox_En1_TextChanged, which refreshes C1 and recalculates. The index also becomes the
    ''' Boolean argument to FittingThicknessTolerance: 0 gives False and any other index gives True.
    ''' </summary>
    Public Sub Load_TeewWelding()
        Dim i As Integer = 0
        With ComboBox_WeldingType
            .Items.Clear()
            For I = 0 To UBound(WeldingType_List)
                .Items.Add(WeldingType_List(I, 0))
            Next
            .SelectedIndex = 0
        End With
    End Sub

#Region "Setting form - START"
    ''' <summary>
    ''' With KeyPreview on, Enter acts as Tab to move through the fields in tab order, and Escape
    ''' closes the dialog through Button_NO.
    ''' </summary>
    Private Sub Obliczenia_Trojnik_01_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
        If e.KeyCode = Keys.Escape Then
            Button_NO.PerformClick()
        End If
    End Sub

#End Region

#Region "Setting form - Form_Font_Set"
    ''' <summary>
    ''' Labels get the normal font and input boxes, combo boxes and group boxes get the bold one.
    ''' The two percentage labels use Form_STD_Proc. The focus handlers at the end toggle each label
    ''' between these same two fonts.
    ''' </summary>
    Public Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont
            '-----------------------------------------------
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
            .Label_AfDesign.Font = Form_STD_NormalFont
            .TextBox_AfDesign.Font = Form_STD_BoldFont
            .Label_ApDesign.Font = Form_STD_NormalFont
            .TextBox_ApDesign.Font = Form_STD_BoldFont
            .Label_ProcDesign.Font = Form_STD_Proc
            .TextBox_DesignCondition.Font = Form_STD_BoldFont

            .GroupBox_TestCalc.Font = Form_STD_BoldFont
            .Label_TestPressure.Font = Form_STD_NormalFont
            .TextBox_TestPressure.Font = Form_STD_BoldFont
            .Label_AfTest.Font = Form_STD_NormalFont
            .TextBox_AfTest.Font = Form_STD_BoldFont
            .Label_ApTest.Font = Form_STD_NormalFont
            .TextBox_ApTest.Font = Form_STD_BoldFont
            .Label_ProcTest.Font = Form_STD_Proc
            .TextBox_TestCondition.Font = Form_STD_BoldFont

        End With
    End Sub
#End Region

#Region "Setting form - Start"
    ''' <summary>
    ''' Resets every input and result to its empty start state and sets length limits. Edit calls
    ''' this before loading a row. Clearing the boxes raises their TextChanged handlers, so
    ''' recalculations run here on empty data and end in their error branches.
    ''' </summary>
    Public Sub Start()
        Load_TeewWelding()
        Load_MType()

        TextBox_Item.MaxLength = 50                                                                                     'KOMPONENT
        '-------------------------------------------------
        TextBox_ItemStandard.Text = ""
        TextBox_ItemStandard.MaxLength = MaxText
        '-------------------------------------------------
        TextBox_D1.Text = ""
        TextBox_D1.MaxLength = 10
        TextBox_En1.Text = ""
        TextBox_En1.MaxLength = 10
        '-------------------------------------------------
        TextBox_D2.Text = ""
        TextBox_D2.MaxLength = 10
        TextBox_En2.Text = ""
        TextBox_En2.MaxLength = 10
        '-------------------------------------------------
        Button_ItemStandard.Text = ""
        Button_ItemStandard.Image = My.Resources.Base_48x48
        '-------------------------------------------------
        TextBox_C0.Text = Trim(Format(Master_Form.Active_Form.Get_C0, Print_Form.Accuracy_02))
        ' C1 starts empty. FormCalculationUpdate and the en1/welding handler fill it from
        ' FittingThicknessTolerance once D1 and en1 are numbers.
        TextBox_C1.Text = ""
        TextBox_C1.MaxLength = 10
        TextBox_C2.Text = Trim(Format(Master_Form.Active_Form.Get_C2, Print_Form.Accuracy_02))

        '-------------------------------------------------
        TextBox_MaterialStandard.Text = ""
        TextBox_MaterialStandard.MaxLength = MaxText
        TextBox_MaterialName.Text = ""
        TextBox_MaterialName.MaxLength = MaxText
        '-------------------------------------------------
        TextBox_RPPokojowa.Text = ""
        TextBox_RPPokojowa.MaxLength = 10
        TextBox_RPObliczeniowa.Text = ""
        TextBox_RPObliczeniowa.MaxLength = 10
        '-------------------------------------------------
        TextBox_AElongation.Text = ""
        TextBox_AElongation.MaxLength = 10
        TextBox_Rm.Text = ""
        TextBox_Rm.MaxLength = 10
        '-------------------------------------------------
        Button_MaterialStandard.Text = ""
        Button_MaterialStandard.Image = My.Resources.Base_48x48
        '-------------------------------------------------
        TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS, Print_Form.Accuracy_02))             'Wyliczone wartosci
        Label_AfDesign.Text = "W1 = (fTS-PS/20)*Af [MPa*mm²]"
        TextBox_AfDesign.Text = ""
        Label_ApDesign.Text = "W2 = PS/10*Ap [MPa*mm²]"
        TextBox_ApDesign.Text = ""
        ' Both condition boxes start in the NO colours. Klawisze requires OK_Color_Back on both,
        ' so Button_OK stays disabled until both checks pass.
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Label_ProcDesign.Text = ""
        '-------------------------------------------------
        TextBox_TestPressure.Text = ""                                                                           'Wyliczone wartosci required test
        Label_AfTest.Text = "W1 = (f20-Ptest/20)*Af [MPa*mm²]"
        TextBox_AfTest.Text = ""
        Label_ApTest.Text = "W2 = Ptest/10*Ap [MPa*mm²]"
        TextBox_ApTest.Text = ""
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Label_ProcTest.Text = ""
        '-------------------------------------------------
        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
    End Sub
#End Region

    ''' <summary>
    ''' Decides whether Button_OK is enabled. The button is disabled first and re-enabled only at
    ''' the end, so every early exit leaves it off. An empty or non-numeric field makes CDbl throw,
    ''' and On Error jumps to the label, which also leaves it off.
    ''' </summary>
    Public Sub Klawisze()
        Dim EventCode As New Label
        Dim DN As Double = 0
        On Error GoTo Klawisze_EventCode
        Button_OK.Enabled = False
        ' Dimensions, material strengths and elongation must be strictly positive. The three
        ' tolerances C0, C1 and C2 may be zero.
        If CDbl(TextBox_D1.Text) <= 0 Then : Exit Sub : End If                                                              'STD.Test
        If CDbl(TextBox_En1.Text) <= 0 Then : Exit Sub : End If                                                             'STD.Test
        If CDbl(TextBox_D2.Text) <= 0 Then : Exit Sub : End If                                                              'STD.Test
        If CDbl(TextBox_En2.Text) <= 0 Then : Exit Sub : End If                                                             'STD.Test
        If CDbl(TextBox_C0.Text) < 0 Then : Exit Sub : End If                                                               'STD.Test
        If CDbl(TextBox_C1.Text) < 0 Then : Exit Sub : End If                                                               'STD.Test
        If CDbl(TextBox_C2.Text) < 0 Then : Exit Sub : End If                                                               'STD.Test
        If CDbl(TextBox_RPPokojowa.Text) <= 0 Then : Exit Sub : End If                                                      'STD.Test
        If CDbl(TextBox_RPObliczeniowa.Text) <= 0 Then : Exit Sub : End If                                                  'STD.Test
        If CDbl(TextBox_Rm.Text) <= 0 Then : Exit Sub : End If                                                              'STD.Test
        If CDbl(TextBox_AElongation.Text) <= 0 Then : Exit Sub : End If                                                     'STD.Test
        ' The descriptive texts must be filled in, and both checks must have passed. Those
        ' routines set OK_Color_Back only on success and reset the colour on every run.
        If TextBox_Item.Text <> "" And TextBox_ItemStandard.Text <> "" And TextBox_MaterialStandard.Text <> "" And _
            TextBox_MaterialName.Text <> "" And TextBox_DesignCondition.BackColor = OK_Color_Back And _
            TextBox_TestCondition.BackColor = OK_Color_Back Then
            Button_OK.Enabled = True
        End If
        Exit Sub
Klawisze_EventCode:
    End Sub

    ''' <summary>
    ''' Enables Button_ItemStandard only when Normy_Event is True and some Normy entry has NormItem
    ''' 3 and NormDim 0. That entry's NormFile must also exist under Master_Folder + Data_Dir. The
    ''' first match exits, so one existing file is enough.
    ''' </summary>
    Public Sub Tee_Norm_Check()
        Dim KatalogNorm As String = Master_Folder + Data_Dir
        Dim NormaCode As Integer = 3
        Dim i As Integer = 0
        Button_ItemStandard.Enabled = False
        If Normy_Event = True Then
            For i = 0 To UBound(Normy) - 1
                ' The path is a plain concatenation of Master_Folder, Data_Dir and NormFile, with
                ' no separator added here.
                If Normy(i).NormItem = NormaCode And Normy(i).NormDim = 0 And My.Computer.FileSystem.FileExists(KatalogNorm + Normy(i).NormFile) = True Then
                    Button_ItemStandard.Enabled = True
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Same scan for Button_MaterialStandard. Here an entry qualifies when NormItem is below 6 and
    ''' NormMaterial is 0, and its file exists.
    ''' </summary>
    Public Sub Material_Norm_Check()
        Dim KatalogNorm As String = Master_Folder + Data_Dir
        Dim NormaCode As Integer = 6
        Button_MaterialStandard.Enabled = False
        If Normy_Event = True Then
            For i = 0 To UBound(Normy) - 1
                If Normy(i).NormItem < NormaCode And Normy(i).NormMaterial = 0 Then
                    If My.Computer.FileSystem.FileExists(KatalogNorm + Normy(i).NormFile) = True Then
                        Button_MaterialStandard.Enabled = True
                        Exit Sub
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Derives the allowable stresses from the material fields and the selected material type, then
    ''' the test pressure. It writes F_20, F_TS, F_Test, P_Test_W1, P_Test_W2, P_Test_Hydro and
    ''' TextBox_TestPressure. A conversion error jumps to the end label and leaves the values zeroed
    ''' at its start.
    ''' </summary>
    Public Sub Liczymy_Naprezenia_I_Cisnienie()

        Dim R20_norm As Double = 0
        Dim Rm_norm As Double = 0
        Dim RTS_norm As Double = 0
        Dim Dummy_Label As New Label
        Dim PS_Korba As Double = 0

        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        On Error GoTo Liczymy_Naprezenia_I_Cisnienie_EventCode                              'Obliczanie wartości naprężenia

        '--------------------------------------------------------------------------------------------------------------------------------
        F_20 = 0                                                                                                                    'f20 (N/mm²)
        ' These are zeroed first so that an error part-way through, or a material type other than
        ' index 0 or 1, leaves 0 rather than values from the last run.
        F_TS = 0                                                                                                                    'fTS (N/mm²)
        F_Test = 0                                                                                                                  'ftest (N/mm²)
        P_Test_Hydro = 0                                                                                                            'PS Korba

        ' Index 0: F_20 = min(Rp/1.5, Rm/2.4), F_TS = Rp at calculation temperature/1.5 and F_Test
        ' = 0.95·Rp. For example, RPPokojowa 235, Rm 360 and RPObliczeniowa 200 give F_20 =
        ' min(156.67, 150) = 150, F_TS = 133.33 and F_Test = 223.25.
        If ComboBox_MaterialType.SelectedIndex = 0 Then                                                                             'Inne niż stal ferrytyczna i austenityczna
            R20_norm = CDbl(TextBox_RPPokojowa.Text) / 1.5
            Rm_norm = CDbl(TextBox_Rm.Text) / 2.4
            F_20 = Math.Min(R20_norm, Rm_norm)
            R20_norm = CDbl(TextBox_RPObliczeniowa.Text) / 1.5
            F_TS = R20_norm
            F_Test = CDbl(TextBox_RPPokojowa.Text) * 0.95
        End If
        '================================================================================================================================
        If ComboBox_MaterialType.SelectedIndex = 1 Then
            ' At an elongation of 35 or more, F_20 is the larger of Rp/1.5 and min(Rm/3, Rp/1.2).
            ' Rp/1.5 alone stays only if Rm is 0 or less, which FormCalculationUpdate rejects
            ' before calling here.
            If CDbl(TextBox_AElongation.Text) >= 35 Then
                F_20 = CDbl(TextBox_RPPokojowa.Text) / 1.5
                If CDbl(TextBox_Rm.Text) > 0 Then
                    Rm_norm = CDbl(TextBox_Rm.Text) / 3
                    R20_norm = CDbl(TextBox_RPPokojowa.Text) / 1.2
                    F_20 = Math.Max(F_20, Math.Min(Rm_norm, R20_norm))
                End If
                ' F_TS uses TextBox_RPObliczeniowa in all three elongation bands. Only F_20 and
                ' F_Test differ between them.
                F_TS = CDbl(TextBox_RPObliczeniowa.Text) / 1.5

                ' For elongation of 30 or more, F_Test = min(0.95·Rp, 0.45·Rm). With Rp 235 and Rm
                ' 360 that is min(223.25, 162) = 162. For comparison, F_20 in this band is
                ' max(156.67, min(120, 195.83)) = 156.67.
                R20_norm = CDbl(TextBox_RPPokojowa.Text) * 0.95
                Rm_norm = CDbl(TextBox_Rm.Text) * 0.45
                F_Test = Math.Min(R20_norm, Rm_norm)
            End If
            ' The three elongation tests are disjoint and together cover every value, so exactly
            ' one band runs. This 30 to 35 band uses the index 0 formulas for F_20 and F_TS but
            ' the capped F_Test.
            If CDbl(TextBox_AElongation.Text) < 35 And CDbl(TextBox_AElongation.Text) >= 30 Then
                Rm_norm = CDbl(TextBox_Rm.Text) / 2.4
                R20_norm = CDbl(TextBox_RPPokojowa.Text) / 1.5
                F_20 = Math.Min(Rm_norm, R20_norm)
                RTS_norm = CDbl(TextBox_RPObliczeniowa.Text) / 1.5
                F_TS = RTS_norm
                R20_norm = CDbl(TextBox_RPPokojowa.Text) * 0.95
                Rm_norm = CDbl(TextBox_Rm.Text) * 0.45
                F_Test = Math.Min(R20_norm, Rm_norm)
            End If
            ' Below 30 the formulas match index 0 exactly, including F_Test = 0.95·Rp without the
            ' Rm cap.
            If CDbl(TextBox_AElongation.Text) < 30 Then
                R20_norm = CDbl(TextBox_RPPokojowa.Text) / 1.5
                Rm_norm = CDbl(TextBox_Rm.Text) / 2.4
                F_20 = Math.Min(R20_norm, Rm_norm)
                R20_norm = CDbl(TextBox_RPObliczeniowa.Text) / 1.5
                F_TS = R20_norm
                F_Test = CDbl(TextBox_RPPokojowa.Text) * 0.95
            End If
        End If

        '================================================================================================================================
        R20_norm = 1.25 * CDbl(TextBox_DesignPressure.Text) * (F_20 / F_TS)
        ' R20_norm now holds 1.25·PS·F_20/F_TS. With PS 10 and the index 0 example (150/133.33 =
        ' 1.125) it is 14.06. The stored P_Test_W1 is rounded through Print_Form.Accuracy_02, but
        ' the unrounded value is reused below.
        P_Test_W1 = CDbl(Trim(Format(R20_norm, Print_Form.Accuracy_02)))
        ' The second candidate is 1.43·PS, so PS 10 gives 14.3.
        Rm_norm = 1.43 * CDbl(TextBox_DesignPressure.Text)
        P_Test_W2 = CDbl(Trim(Format(Rm_norm, Print_Form.Accuracy_02)))

        ' PS_Korba is the test pressure entered on the master form. If that text is not a number,
        ' CDbl throws and the routine ends, with P_Test_Hydro still 0 and TextBox_TestPressure
        ' unchanged.
        PS_Korba = CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text)
        R20_norm = Math.Max(R20_norm, Rm_norm)
        ' The test pressure is the largest of the two candidates and the master form's value. With
        ' 14.06, 14.3 and 15 it is 15.
        P_Test_Hydro = Math.Max(R20_norm, PS_Korba)
        ' For a pneumatic test with pneumatic type index 1, the master form's value is used as it
        ' stands, even when it is below both candidates.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then
            P_Test_Hydro = CDbl(Trim(Format(PS_Korba, Print_Form.Accuracy_02)))                                                     'Test Pneumatyczny
        End If
        ' The shown test pressure is formatted, but P_Test_Hydro keeps its unrounded value for the
        ' test check.
        TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        Exit Sub
Liczymy_Naprezenia_I_Cisnienie_EventCode:
    End Sub

    ''' <summary>
    ''' Computes the equivalent geometry from the four dimension boxes and the three tolerances, and
    ''' stores it in the shared fields for the two checks. An error, such as an empty tolerance box,
    ''' ends the routine silently. Fields not yet assigned keep the zeros FormCalculationUpdate set.
    ''' </summary>
    Public Sub Equvalent()                                                                                                          'Obliczanie powierzchni ekwiwalentnej
        Dim Dim_01, Dim_02, Dim_03, Dim_04 As Double                                                                                    'Wewnetrzne
        Dim EventCode As Label
        Dim Condition_Text As String = ""
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        EventCode = New Label
        On Error GoTo Equvalent_EventCode
        ' TextBox_D1/TextBox_En1 are the run's diameter and thickness. TextBox_D2/TextBox_En2 are
        ' the branch's, named by their use in Add's Item_Name.
        Dim_01 = CDbl(TextBox_D1.Text)
        Dim_02 = CDbl(TextBox_En1.Text)
        Dim_03 = CDbl(TextBox_D2.Text)
        Dim_04 = CDbl(TextBox_En2.Text)
        ' A zero in any dimension stops here, before TextBox_Condition is cleared. The previous
        ' dmin text then stays visible.
        If Dim_01 * Dim_02 * Dim_03 * Dim_04 = 0 Then : Exit Sub : End If
        '--------------------------------------------------------------------------------------------------------------------------------
        eas = Dim_02 - CDbl(TextBox_C0.Text) - CDbl(TextBox_C1.Text) - CDbl(TextBox_C2.Text)             '# Odejmujemy od wartosci wymaganej tolerancje
        eab = Dim_04 - CDbl(TextBox_C0.Text) - CDbl(TextBox_C1.Text) - CDbl(TextBox_C2.Text)             '# Odejmujemy od wartosci wymaganej tolerancje
        '--------------------------------------------------------------------------------------------------------------------------------
        D1eq = Dim_01 - eas                                                                              '# Wymiar zewnetrzny - oslabiony ES
        D2eq = Dim_03 - eab                                                                              '# Wymiar zewnetrzny - oslabiony ES
        TextBox_Condition.Text = ""
        ' dmin = 0.14·√(D1eq·eas). For the example, √429.75 = 20.73, so dmin = 2.90. The result is
        ' only displayed; no check below compares against it.
        dmin = 0.14 * (Math.Sqrt(D1eq * eas))                                                            '# Jesli di przekroczy ta wartość to stosuje się obliczenia 
        ' dmin is positive whenever D1eq·eas is positive. A negative product makes Math.Sqrt
        ' return NaN, the test is false, and TextBox_Condition stays empty.
        If dmin > 0 Then                                                                                                                    '# odrebnie dla każdego.
            Condition_Text = "Diameter of unreinforced opening"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Equivalent", "UnreinforcedDi") <> "" Then
                Condition_Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Equivalent", "UnreinforcedDi")
            End If
            Condition_Text = Condition_Text + " di ="
            TextBox_Condition.Text = Condition_Text + " " + Trim(Format(dmin, Print_Form.Accuracy_02)) + " [mm]"
        End If
        ' For the example, ls = √(95.5·4.5) = 20.73 and lb1 = √(46.5·3.5) = 12.76. lb2 is half of
        ' lb1 and is not used below.
        ls = Math.Sqrt(D1eq * eas)                                                                       '# Chordal length calculation.
        lb1 = Math.Sqrt(D2eq * eab)                                                                      '# Chordal length calculation.
        lb2 = 0.5 * Math.Sqrt(D2eq * eab)                                                                '# Chordal length calculation.
        ' Af = eab·lb1 + (eab + ls)·eas. For the example, 3.5·12.76 + 24.23·4.5 = 44.66 + 109.04 =
        ' 153.70.
        Af = eab * lb1 + (eab + ls) * eas                                                                '# Measure of reinforcement in branch.
        ' Ap = (lb1 + D1/2)(ls + D2/2) − (lb1 + eas)(ls + eab). For the example, 62.76·45.73 −
        ' 17.26·24.23 = 2870.0 − 418.2 = 2451.8.
        Ap = (lb1 + Dim_01 / 2) * (ls + Dim_03 / 2) - (lb1 + eas) * (ls + eab)                           '# Measure of excess pressure
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        Exit Sub
Equvalent_EventCode:
    End Sub

    ''' <summary>
    ''' Design check: it passes when W1 = Af·(F_TS − PS/20) is at least W2 = Ap·PS/10. It relies on
    ''' Equvalent and Liczymy_Naprezenia_I_Cisnienie having run first in the same
    ''' FormCalculationUpdate pass.
    ''' </summary>
    Public Sub Efektywny_Przekroj_Dla_Par_Obl()
        Dim Dim_01, Dim_02, Dim_03, Dim_04, EventCode As Double
        Dim Condition_Text As String = ""
        '==============================================================================================================================
        'STD na miejscu
        '==============================================================================================================================
        On Error GoTo Efektywny_Przekroj_Dla_Par_Obl_EventCode
        Dim_01 = CDbl(TextBox_D1.Text)
        Dim_02 = CDbl(TextBox_En1.Text)
        Dim_03 = CDbl(TextBox_D2.Text)
        Dim_04 = CDbl(TextBox_En2.Text)
        ' The colours are reset first, so a success never keeps the NO colours from an earlier
        ' failed pass.
        TextBox_DesignCondition.BackColor = Control.DefaultBackColor
        TextBox_DesignCondition.ForeColor = Control.DefaultForeColor
        If Dim_01 * Dim_02 * Dim_03 * Dim_04 = 0 Then : GoTo Efektywny_Przekroj_Dla_Par_Obl_EventCode : End If             'Sprawdzanie czy sa zdefiniowane dane dla wszystkich dim
        ' Non-positive effective thicknesses, or a branch diameter larger than the run diameter,
        ' go straight to the failure branch.
        If eas <= 0 Or eab <= 0 Or Dim_03 > Dim_01 Then : GoTo Efektywny_Przekroj_Dla_Par_Obl_EventCode : End If            'Sprawdzanie czy sa zdefiniowane wartości dla eas i eab

        ' With Af 153.70, F_TS 133.33 and PS 10: W1 = 153.70·(133.33 − 0.5) = 20416 and W2 =
        ' 2451.8·10/10 = 2451.8, so the check passes.
        W1_obl = Af * (F_TS - CDbl(TextBox_DesignPressure.Text) / 20)
        TextBox_AfDesign.Text = Trim(Format(W1_obl, Print_Form.Accuracy_02))
        W2_obl = Ap * CDbl(TextBox_DesignPressure.Text) / 10
        TextBox_ApDesign.Text = Trim(Format(W2_obl, Print_Form.Accuracy_02))
        ' Only W1 >= W2 takes this branch. W1 < W2 falls through into the label below and is shown
        ' the same way as missing data.
        If W1_obl >= W2_obl Then
            TextBox_DesignCondition.BackColor = OK_Color_Back
            Condition_Text = "Requirement W1 >= W2 is done"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Warunek_1", "DONE") <> "" Then
                Condition_Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Warunek_1", "DONE")
            End If
            TextBox_DesignCondition.Text = Condition_Text
            ' Utilization is W2 as a percentage of W1. 2451.8·100/20416 = 12.01, displayed as
            ' "12%" through the "###0" format.
            EventCode = W2_obl * 100 / W1_obl
            Procent_obl = EventCode
            Label_ProcDesign.Text = Format(EventCode, "###0") + "%"
            ' Solving Af·(F_TS − P/20) = Ap·P/10 for P gives P = 200·Af·F_TS/(20·Ap + 10·Af),
            ' which is computed here and then multiplied by 10. The example gives 4098564/50573 =
            ' 81.04, so TEE_MOP = 810.4.
            TEE_MOP = (F_TS * 10 * 20 * Af) / (20 * Ap + 10 * Af)
            TEE_MOP = TEE_MOP * 10
            Exit Sub
        End If
' Reached both by the GoTo checks, by runtime errors through On Error, and by a failed W1 >= W2.
' Each case sets the NO colours and the localized "Correct or complete data" text, blanks the
' results and re-runs Klawisze so Button_OK is disabled.
Efektywny_Przekroj_Dla_Par_Obl_EventCode:
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Condition_Text = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then
            Condition_Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.WarunekTextBox1_ERROR.Text")
        End If
        TextBox_DesignCondition.Text = Condition_Text
        TextBox_AfDesign.Text = ""
        TextBox_ApDesign.Text = ""
        Label_ProcDesign.Text = ""
        Klawisze()
        Exit Sub
    End Sub

    ''' <summary>
    ''' Test check: the same rules as the design check, but with F_Test in place of F_TS and
    ''' P_Test_Hydro in place of PS. It sets no maximum pressure.
    ''' </summary>
    Public Sub Efektywny_Przekroj_Dla_Par_Proby()                                                                               'Efektywny przekrój dla ti rozpatrywanej.
        Dim Dim_01, Dim_02, Dim_03, Dim_04 As Double
        Dim EventCode As Double
        Dim Condition_Text As String = ""
        '==============================================================================================================================
        'STD na miejscu
        '==============================================================================================================================
        On Error GoTo Efektywny_Przekroj_Dla_Par_Proby_EventCode
        Dim_01 = CDbl(TextBox_D1.Text)
        Dim_02 = CDbl(TextBox_En1.Text)
        Dim_03 = CDbl(TextBox_D2.Text)
        Dim_04 = CDbl(TextBox_En2.Text)
        TextBox_TestCondition.BackColor = Control.DefaultBackColor                                                          'Uaktualnienie Status->Tekst tytulu line
        TextBox_TestCondition.ForeColor = Control.DefaultForeColor                                                          'Uaktualnienie Status->Tekst tytulu line
        If Dim_01 * Dim_02 * Dim_03 * Dim_04 = 0 Then : GoTo Efektywny_Przekroj_Dla_Par_Proby_EventCode : End If           'Sprawdzanie czy sa zdefiniowane dane dla wszystkich dim
        If eas <= 0 Or eab <= 0 Or Dim_03 > Dim_01 Then : GoTo Efektywny_Przekroj_Dla_Par_Proby_EventCode : End If          'Sprawdzanie czy sa zdefiniowane wartości dla eas i eab

        ' With F_Test 223.25 and P_Test_Hydro 15: W1 = 153.70·222.5 = 34198 and W2 = 2451.8·15/10
        ' = 3677.7.
        W1_test = Af * (F_Test - (P_Test_Hydro / 20))
        TextBox_AfTest.Text = Trim(Format(W1_test, Print_Form.Accuracy_02))
        W2_test = Ap * P_Test_Hydro / 10
        TextBox_ApTest.Text = Trim(Format(W2_test, Print_Form.Accuracy_02))
        If W1_test >= W2_test Then
            TextBox_TestCondition.BackColor = OK_Color_Back
            Condition_Text = "Requirement W1 >= W2 is done"
            If LanguageMain_Get_Word("Obliczenia_Trojnik_Warunek_1", "DONE") <> "" Then
                Condition_Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Warunek_1", "DONE")
            End If
            TextBox_TestCondition.Text = Condition_Text
            ' For the example, 3677.7·100/34198 = 10.75, which displays as "11%".
            EventCode = W2_test * 100 / W1_test
            Procent_test = EventCode
            Label_ProcTest.Text = Format(EventCode, "###0") + "%"
            Exit Sub
        End If
' As in the design check, bad data, errors and W1 < W2 all end here with the NO colours and empty
' result boxes.
Efektywny_Przekroj_Dla_Par_Proby_EventCode:
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Condition_Text = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then
            Condition_Text = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.WarunekTextBox1_ERROR.Text")
        End If
        TextBox_TestCondition.Text = Condition_Text
        TextBox_AfTest.Text = ""
        TextBox_ApTest.Text = ""
        Label_ProcTest.Text = ""
        Klawisze()
        Exit Sub
    End Sub

#Region "Funkcja powtórzeń"
    ''' <summary>
    ''' Returns True when another grid row already has this Item_Description. In "Add" mode every
    ''' row is compared. In "Edit" mode the first selected row, the one being edited, is skipped so
    ''' it can keep its own name. Any other FormStatus returns False.
    ''' </summary>
    Public Function DuplicateChecker(ByVal FormStatus As String) As Boolean
        Dim Loop_Counter As Integer = 0
        For Loop_Counter = 0 To Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1                                'Liczba komponentow
            If FormStatus = "Add" Then
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", Loop_Counter).Value = Me.TextBox_Item.Text Then : Return True : End If
            End If
            If FormStatus = "Edit" And Loop_Counter <> Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected) Then
                If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", Loop_Counter).Value = Me.TextBox_Item.Text Then : Return True : End If
            End If
        Next
        Return False
    End Function

#End Region

#Region "SubProcedure codes"
    ''' <summary>
    ''' The central recalculation, run from the field change handlers. It zeroes every shared result
    ''' so no value from earlier input survives, and converts all inputs up front so a non-numeric
    ''' field jumps to the error branch. It then runs the calculation chain in dependency order and
    ''' finishes with Klawisze.
    ''' </summary>
    Public Sub FormCalculationUpdate()
        'Program aktualizuje zawartość
        Dim ResultCondition As String = ""
        Dim Dim_01, Dim_02, Dim_03, Dim_04 As Double
        Dim EventCode As Label
        Dim wT, Rm, RTS, RT0, AE As Double
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        EventCode = New Label
        On Error GoTo FormCalculationUpdate_Event
        '--------------------------------------------------------------------------------------------------------------------------------
        P_Test_W1 = 0                                                                                                                                   'Cisnienie proby wg #W1#
        P_Test_W2 = 0                                                                                                                                   'Cisnienie proby wg #W2#
        P_Test_Hydro = 0
        P_Test_Pneum = 0
        '--------------------------------------------------------------------------------------------------------------------------------
        eas = 0                                                                                                                                         '# Calculated equivalent branch core thickness
        D1eq = 0
        eab = 0                                                                                                                                         '# Calculated equivalent run core thickness
        D2eq = 0
        dmin = 0                                                                                                                                        '# Unreinforced diameter
        ls = 0                                                                                                                                          '# Chordal length calculation.
        lb1 = 0                                                                                                                                         '# Chordal length calculation.
        lb2 = 0                                                                                                                                         '# Chordal length calculation.
        Af = 0                                                                                                                                          '# Measure of reinforcement in branch.
        Ap = 0                                                                                                                                          '# Measure of excess pressure
        '--------------------------------------------------------------------------------------------------------------------------------
        W1_obl = 0                                                                                                                                              '#W1#
        W2_obl = 0                                                                                                                                              '#W2#
        Procent_obl = 0
        W1_test = 0                                                                                                                                             '#W1#
        W2_test = 0                                                                                                                                             '#W2#
        Procent_test = 0
        TEE_MOP = 0
        '--------------------------------------------------------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------------------------------------------------------
        TextBox_DesignCondition.BackColor = Control.DefaultBackColor                                                                                            'Uaktualnienie Status->Tekst tytulu line
        TextBox_DesignCondition.ForeColor = Control.DefaultForeColor                                                                                            'Uaktualnienie Status->Tekst tytulu line
        TextBox_TestCondition.BackColor = Control.DefaultBackColor                                                                                              'Uaktualnienie Status->Tekst tytulu line
        TextBox_TestCondition.ForeColor = Control.DefaultForeColor                                                                                              'Uaktualnienie Status->Tekst tytulu line
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        Dim_01 = CDbl(TextBox_D1.Text)
        Dim_03 = CDbl(TextBox_D2.Text)

        Dim_02 = CDbl(TextBox_En1.Text)
        Dim_04 = CDbl(TextBox_En2.Text)

        wT = CDbl(TextBox_C1.Text)
        RT0 = CDbl(TextBox_RPPokojowa.Text)
        RTS = CDbl(TextBox_RPObliczeniowa.Text)
        Rm = CDbl(TextBox_Rm.Text)
        AE = CDbl(TextBox_AElongation.Text)

        If Dim_01 <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        ' Only D1 and en1 must be positive before C1 is recomputed on the next line. That
        ' assignment raises TextBox_C1's TextChanged and can run FormCalculationUpdate again,
        ' nested inside this call.
        If Dim_02 <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        '==============================================================================================================================
        TextBox_C1.Text = FittingThicknessTolerance(Dim_01, Dim_02, CBool(ComboBox_WeldingType.SelectedIndex))
        '==============================================================================================================================
        If Dim_03 <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        If Dim_04 <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        '==============================================================================================================================
        Equvalent()                                                                                                             'Efektywny przekrój
        ' wT was read before C1 was rewritten above, so this tests the previous C1 text. Equvalent
        ' reads the box again itself.
        If wT < 0 Then : GoTo FormCalculationUpdate_Event : End If
        If RT0 <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        If RTS <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        If Rm <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        If AE <= 0 Then : GoTo FormCalculationUpdate_Event : End If
        '==============================================================================================================================
        Liczymy_Naprezenia_I_Cisnienie()                                                                                        'Cisnienie proby, cisnienie robocze.
        Efektywny_Przekroj_Dla_Par_Obl()
        Efektywny_Przekroj_Dla_Par_Proby()
        Klawisze()
        Exit Sub
' Shared error branch for conversion failures and non-positive inputs. It writes the localized
' message into both condition boxes, blanks both result sets and leaves the NO colours, so the
' Klawisze call below keeps Button_OK disabled.
FormCalculationUpdate_Event:
        '================================================================================================================================
        ResultCondition = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then
            ResultCondition = LanguageMain_Get_Word("Obliczenia_Trojnik_Language", "Me.WarunekTextBox1_ERROR.Text")
        End If
        '--------------------------------------------------------------------------------
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = ResultCondition
        TextBox_AfDesign.Text = ""
        TextBox_ApDesign.Text = ""
        Label_ProcDesign.Text = ""
        '--------------------------------------------------------------------------------
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = ResultCondition
        TextBox_AfTest.Text = ""
        TextBox_ApTest.Text = ""
        Label_ProcTest.Text = ""
        '--------------------------------------------------------------------------------
        '--------------------------------------------------------------------------------
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        Klawisze()                                                  'Sprawdzanie komplenosci dla wlaczenia Button_Ok
    End Sub

    ''' <summary>
    ''' Text-only fields and the two percentage labels only re-evaluate Button_OK. The labels change
    ''' after each check, so the button state follows the latest results.
    ''' </summary>
    Private Sub TextBox_Item_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Item.TextChanged, Label_ProcDesign.TextChanged, Label_ProcTest.TextChanged, TextBox_ItemStandard.TextChanged, TextBox_MaterialName.TextChanged
        Klawisze()
    End Sub

    ''' <summary>
    ''' Changes to these dimension, tolerance and material sources rerun the whole calculation.
    ''' TextBox_En1 and ComboBox_WeldingType are handled separately below, because they also feed
    ''' C1.
    ''' </summary>
    Private Sub TextBox_D1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_D1.TextChanged, TextBox_En2.TextChanged,
        TextBox_D2.TextChanged, TextBox_C1.TextChanged, TextBox_RPPokojowa.TextChanged,
        TextBox_RPObliczeniowa.TextChanged, TextBox_Rm.TextChanged,
        TextBox_AElongation.TextChanged, ComboBox_MaterialType.SelectedIndexChanged
        FormCalculationUpdate()                                                 'Program aktualizuje zawartość
    End Sub

    ''' <summary>
    ''' TextBox_En1 and ComboBox_WeldingType refresh C1 and then recalculate, also when en1 is not a
    ''' number or C1 stays the same.
    ''' </summary>
    Private Sub TextBox_En1_TextChanged(sender As Object, e As EventArgs) Handles TextBox_En1.TextChanged, ComboBox_WeldingType.SelectedIndexChanged
        Dim EventCode As New Label
        Dim Dim_01 As Double = 0
        Dim Dim_02 As Double = 0
        On Error GoTo Label_C1_Event
        Dim_01 = CDbl(TextBox_D1.Text)
        Dim_02 = CDbl(TextBox_En1.Text)
        ' FormCalculationUpdate recomputes C1 the same way once D1 and en1 are positive. This call
        ' makes the change visible even when the recalculation stops before that point.
        TextBox_C1.Text = FittingThicknessTolerance(Dim_01, Dim_02, CBool(ComboBox_WeldingType.SelectedIndex))
Label_C1_Event:
        FormCalculationUpdate()
    End Sub
#End Region

    ''' <summary>
    ''' Opens the form on an existing grid row. Start clears everything, then each column of row
    ''' SelRow is copied into its control. Every assignment raises a TextChanged or
    ''' SelectedIndexChanged handler, so recalculations run on partial data. The pass raised by the
    ''' last material field sees the complete row.
    ''' </summary>
    Public Sub Edit(ByVal SelRow As Integer)
        Language_STD.Obliczenia_Trojnik_Language()                                                                              'Inicjalizacja JĘZYKA
        Form_Event = "Edit"
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        RowSelect = SelRow                                                                                                      'Zaznaczony wiersz tabelki
        ' Start must run before the fields are filled, because it clears the same boxes.
        Start()                                                                                                     'Ustawienie poczatkowych nazw
        '--------------------------------------------------------------------------------------------------------------------------------
        TextBox_Item.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", SelRow).Value
        TextBox_ItemStandard.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Standard", SelRow).Value
        TextBox_D1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_01", SelRow).Value
        TextBox_En1.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_02", SelRow).Value
        TextBox_D2.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_03", SelRow).Value
        TextBox_En2.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_04", SelRow).Value
        ' Add stores Dim_05 as a Double and Material_Type as an Integer index. Both are turned
        ' back into a SelectedIndex here.
        ComboBox_WeldingType.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_05", SelRow).Value
        Tee_Type_Set = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_06", SelRow).Value
        Tee_Model_Set = Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_07", SelRow).Value
        ' The stored C1 is loaded formatted. The recalculation raised by this assignment rewrites
        ' TextBox_C1 from FittingThicknessTolerance once D1 and en1 are positive.
        TextBox_C1.Text = Format(CDbl(Master_Form.Active_Form.DataGridView_PipeItems.Item("C1", SelRow).Value), Print_Form.Accuracy_02).Trim
        '--------------------------------------------------------------------------------------------------------------------------------
        TextBox_MaterialStandard.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Standard", SelRow).Value
        TextBox_MaterialName.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Name", SelRow).Value
        TextBox_RPPokojowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPPokojowa", SelRow).Value
        TextBox_RPObliczeniowa.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("RPObliczeniowa", SelRow).Value
        TextBox_Rm.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Rm", SelRow).Value
        ComboBox_MaterialType.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems.Item("Material_Type", SelRow).Value
        TextBox_AElongation.Text = Master_Form.Active_Form.DataGridView_PipeItems.Item("AElongation", SelRow).Value
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        Klawisze()                                                                                                              'Sprawdzanie komplenosci dla wlaczenia Button_Ok
    End Sub

    ''' <summary>
    ''' Writes the form's inputs and results into a grid row: a newly appended row when Form_Event
    ''' is "Add", otherwise row SelRow. Every column from index 1 on is reset first, so the row
    ''' holds no values from its earlier content.
    ''' </summary>
    Public Sub Add(ByVal SelRow As Integer)
        Dim Loop_Counter As Integer = 0
        Dim Add_Row As Integer = 0
        Dim DataGridView_DataDisplay As DataGridView

        If Form_Event = "Add" Then                                                                                  'Dodanie nowego wiersza
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()                                       'Dodaje wiersz w naturalny sposób
            Add_Row = Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
        Else                                                                                                        'Edycja starego wiersza
            Add_Row = SelRow
        End If

        DataGridView_DataDisplay = Master_Form.Active_Form.DataGridView_PipeItems
        ' Column 0 is not touched. Item_Status and Item_Utilization get their own defaults, and
        ' Item_Utilization keeps Utilization_Failed unless a percentage is written below.
        For Loop_Counter = 1 To DataGridView_DataDisplay.ColumnCount - 1                                                     'Kasujemy i ustawiamy urzywalność na 0%
            DataGridView_DataDisplay.Item(Loop_Counter, Add_Row).Value = "0"                                                'Ustawiamy wartości na "0"
            DataGridView_DataDisplay.Item("Item_Status", Add_Row).Value = ""                                                'Usuwamy status
            DataGridView_DataDisplay.Item("Item_Utilization", Add_Row).Value = Utilization_Failed                           'Ustawiamy wskaźnik opłacalności
        Next
        DataGridView_DataDisplay = Nothing
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
        With Master_Form.Active_Form.DataGridView_PipeItems
            .Item("Item_Type", Add_Row).Value = Item_Type
            ' The visible name joins the description with both sizes. "T1" with 114.3, 6.30, 60.3
            ' and 4 gives "T1 (ø114.3x6.3/ø60.3x4)". CDbl followed by ToString drops trailing
            ' zeros and uses the current culture's decimal separator.
            .Item("Item_Name", Add_Row).Value = TextBox_Item.Text + " (ø" + CDbl(TextBox_D1.Text).ToString() + "x" + CDbl(TextBox_En1.Text).ToString() + "/ø" + CDbl(TextBox_D2.Text).ToString() + "x" + CDbl(TextBox_En2.Text).ToString() + ")"
            .Item("Item_Description", Add_Row).Value = TextBox_Item.Text
            .Item("Item_Standard", Add_Row).Value = TextBox_ItemStandard.Text
            .Item("Dim_01", Add_Row).Value = CDbl(TextBox_D1.Text)
            .Item("Dim_02", Add_Row).Value = CDbl(TextBox_En1.Text)
            .Item("Dim_03", Add_Row).Value = CDbl(TextBox_D2.Text)
            .Item("Dim_04", Add_Row).Value = CDbl(TextBox_En2.Text)
            .Item("Dim_05", Add_Row).Value = CDbl(ComboBox_WeldingType.SelectedIndex)
            .Item("Dim_06", Add_Row).Value = Tee_Type_Set
            .Item("Dim_07", Add_Row).Value = Tee_Model_Set
            .Item("C1", Add_Row).Value = CDbl(TextBox_C1.Text)
            .Item("Material_Standard", Add_Row).Value = TextBox_MaterialStandard.Text
            .Item("Material_Name", Add_Row).Value = TextBox_MaterialName.Text
            .Item("RPPokojowa", Add_Row).Value = CDbl(TextBox_RPPokojowa.Text)
            .Item("RPObliczeniowa", Add_Row).Value = CDbl(TextBox_RPObliczeniowa.Text)
            .Item("Material_Rm", Add_Row).Value = CDbl(TextBox_Rm.Text)
            .Item("Material_Type", Add_Row).Value = ComboBox_MaterialType.SelectedIndex
            .Item("AElongation", Add_Row).Value = CDbl(TextBox_AElongation.Text)
            ' The stored test pressure is the larger rounded candidate. P_Test_Hydro, which may
            ' come from the master form, is not stored.
            .Item("Test_Pressure", Add_Row).Value = Math.Max(P_Test_W1, P_Test_W2)
            ' Utilization is written only when at least one check produced a positive percentage.
            ' A failed check leaves its percentage at 0.
            If Math.Max(Procent_obl, Procent_test) > 0 Then
                .Item("Item_Utilization", Add_Row).Value = Format(Math.Max(Procent_obl, Procent_test), "###0").Trim + "%"
            End If
        End With
        ' The written row is selected only while the form is visible. Button_OK_Click reads that
        ' selection right afterwards.
        If Me.Visible Then
            Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection()
            Master_Form.Active_Form.DataGridView_PipeItems.Rows(Add_Row).Selected = True                    'Pod nagłówkami
        End If
        '================================================================================================================================
        '================================================================================================================================
        '================================================================================================================================
    End Sub

    ''' <summary>
    ''' Saves the item. The duplicate check runs first, then Add writes the row and the grid is
    ''' re-sorted by Item_Name. The saved row is reselected and scrolled into view, the master form
    ''' refreshes its numbering, DN values and buttons, and the dialog closes.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click                          'Dodanie do bazy
        Dim GridSelect As String
        Dim I As Integer
        Dim KomunikatText As String = ""
        I = 0
        GridSelect = ""
        KomunikatText = "Item exist. Change data"
        If LanguageMain_Get_Word("Obliczenia_Trojnik_OKButton_Click", "MsgBox") <> "" Then
            KomunikatText = LanguageMain_Get_Word("Obliczenia_Trojnik_OKButton_Click", "MsgBox")
        End If

        If Form_Event = "Add" Then                                                                          'Dodanie nowego wiersza
            If DuplicateChecker("Add") Then : MsgBox(KomunikatText, MsgBoxStyle.Critical, "Information") : Exit Sub : End If      'Sprawdzanie Powtórzeń
        End If

        If Form_Event = "Edit" Then                                                                         'Edycja starego wiersza
            If DuplicateChecker("Edit") Then : MsgBox(KomunikatText, MsgBoxStyle.Critical, "Information") : Exit Sub : End If      'Sprawdzanie Powtórzeń
            ' In edit mode the row written is the grid's current selection, not the index passed
            ' to Edit.
            RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)         'Zaznaczony wiersz tabelki
        End If

        Add(RowSelect)                                                                                              'Dodanie nowego komponentu
        With Master_Form.Active_Form.DataGridView_PipeItems
            ' The name is read before sorting, because sorting changes row indices. The loop below
            ' then finds the first visible row with the same name and selects it.
            GridSelect = .Item("Item_Name", .Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
            .Sort(.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)                           'Sortujemy tabelke po kolumnie 
            For I = 0 To .RowCount - 1
                If .Rows(I).Visible = True Then
                    If .Item("Item_Name", I).Value = GridSelect Then
                        .Rows(I).Selected = True
                        Exit For
                    End If
                End If
            Next I
            ' Scrolls the grid so the reselected row is the first one displayed.
            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End With

        ' Change_Status is set to True after every save, and the master form's own Klawisze
        ' updates its buttons to match.
        With Master_Form.Active_Form
            .Numbering_Lista()
            .DNCalculation()
            .Change_Status = True
            .Klawisze()
        End With

        ' Closing goes through Button_NO so that saving and Escape share one exit path.
        Button_NO.PerformClick()                                                                            'Symuluje kliknięcie przycisku

    End Sub

    ''' <summary>
    ''' Closes without writing anything. Add runs only from Button_OK_Click.
    ''' </summary>
    Private Sub Button_NO_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Opens Norma_Trojnik modally after setting its language, sender and contents. ShowDialog
    ''' blocks until that dialog closes.
    ''' </summary>
    Private Sub Button_ItemStandard_Click(sender As Object, e As EventArgs) Handles Button_ItemStandard.Click
        Language_STD.Norma_Trojnik_Language()
        With Norma_Trojnik
            .Form_Sender = MeToForm_Sender
            .Start()
            .Load_TeeNormName()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Passes the current material standard, name and en1 to Norma_Material and starts it, but does
    ''' not show it. Button_MaterialStandard_Click shows it. CDbl throws when en1 is not a number,
    ''' and the caller's handler reports that.
    ''' </summary>
    Public Sub Add_Material()
        With Norma_Material
            .Standard_Set = TextBox_MaterialStandard.Text
            .Name_Set = TextBox_MaterialName.Text
            .en = CDbl(TextBox_En1.Text)

            Language_STD.Norma_Material_Language()
            .Form_Sender = MeToForm_Sender
            .Start()
        End With
    End Sub

    ''' <summary>
    ''' Opens the material picker only when both en1 and en2 are positive numbers. A non-numeric
    ''' value jumps to Bład and shows the localized message. Numeric values of zero or below simply
    ''' do nothing.
    ''' </summary>
    Private Sub Button_MaterialStandard_Click(sender As Object, e As EventArgs) Handles Button_MaterialStandard.Click
        Dim KomunikatText As String = ""
        Dim EventCode As New Label
        On Error GoTo Bład
        If CDbl(TextBox_En1.Text) > 0 And CDbl(TextBox_En2.Text) > 0 Then
            Add_Material()
            Norma_Material.ShowDialog()
        End If
        Exit Sub
' The message ends with " en1/en2", so it names both thickness fields whichever one failed to
' convert.
Bład:
        '-------------------------------------------------------------------
        KomunikatText = "Update nominal thickness"
        If LanguageMain_Get_Word("Obliczenia_Trojnik_MaterialButton_Click", "MsgBox") <> "" Then
            KomunikatText = LanguageMain_Get_Word("Obliczenia_Trojnik_MaterialButton_Click", "MsgBox")
        End If
        KomunikatText = KomunikatText + " en1/en2"
        MsgBox(KomunikatText, MsgBoxStyle.Critical, "Information")
        '-------------------------------------------------------------------
    End Sub

    ''' <summary>
    ''' Each field's label is bold while that field has focus and returns to the normal font when
    ''' focus leaves. The same pairs repeat for every input below.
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

    ''' <summary>
    ''' The combo boxes use the same focus pattern as the text boxes, through their own GotFocus and
    ''' LostFocus events.
    ''' </summary>
    Private Sub TeeWeldingComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.GotFocus
        Label_WeldingType.Font = Form_STD_BoldFont                                                                                'Local
    End Sub
    Private Sub TeeWeldingComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.LostFocus
        Label_WeldingType.Font = Form_STD_NormalFont                                                                              'Local
    End Sub

    Private Sub C1TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_C1.GotFocus
        Label_C1.Font = Form_STD_BoldFont                                                                              'Local
    End Sub
    Private Sub C1TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_C1.LostFocus
        Label_C1.Font = Form_STD_NormalFont                                                                              'Local
    End Sub

    Private Sub MaterialStandardTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialStandard.GotFocus
        Label_MaterialStandard.Font = Form_STD_BoldFont                                                                      'Local
    End Sub
    Private Sub MaterialStandardTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialStandard.LostFocus
        Label_MaterialStandard.Font = Form_STD_NormalFont                                                                    'Local
    End Sub

    Private Sub MaterialNameTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialName.GotFocus
        Label_MaterialName.Font = Form_STD_BoldFont                                                                    'Local
    End Sub
    Private Sub MaterialNameTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_MaterialName.LostFocus
        Label_MaterialName.Font = Form_STD_NormalFont                                                                    'Local
    End Sub

    Private Sub RPPokojowaTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_RPPokojowa.GotFocus
        Label_RPPokojowa.Font = Form_STD_BoldFont                                                                       'Local
    End Sub
    Private Sub RPPokojowaTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_RPPokojowa.LostFocus
        Label_RPPokojowa.Font = Form_STD_NormalFont                                                                     'Local
    End Sub

    Private Sub RPObliczeniowaTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_RPObliczeniowa.GotFocus
        Label_RPObliczeniowa.Font = Form_STD_BoldFont                                                                   'Local
    End Sub
    Private Sub RPObliczeniowaTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_RPObliczeniowa.LostFocus
        Label_RPObliczeniowa.Font = Form_STD_NormalFont                                                                 'Local
    End Sub

    Private Sub RmTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Rm.GotFocus
        Label_Rm.Font = Form_STD_BoldFont                                                                               'Local
    End Sub
    Private Sub RmTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Rm.LostFocus
        Label_Rm.Font = Form_STD_NormalFont                                                                             'Local
    End Sub

    ''' <summary>
    ''' The material type label follows the same bold-on-focus rule. Changing the selection also
    ''' recalculates through the handler on TextBox_D1_TextChanged.
    ''' </summary>
    Private Sub MaterialTypeComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_MaterialType.GotFocus
        Label_MaterialType.Font = Form_STD_BoldFont                                                                     'Local
    End Sub
    Private Sub MaterialTypeComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_MaterialType.LostFocus
        Label_MaterialType.Font = Form_STD_NormalFont                                                                   'Local
    End Sub

    ''' <summary>
    ''' The last focus pair covers elongation, the value that chooses the band in
    ''' Liczymy_Naprezenia_I_Cisnienie for material type index 1.
    ''' </summary>
    Private Sub AElongationTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_AElongation.GotFocus
        Label_AElongation.Font = Form_STD_BoldFont                                                                      'Local
    End Sub
    Private Sub AElongationTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_AElongation.LostFocus
        Label_AElongation.Font = Form_STD_NormalFont                                                                    'Local
    End Sub
End Class
