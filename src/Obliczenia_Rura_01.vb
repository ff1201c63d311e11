''' <summary>
''' Edits one pipe row of the active master form's pipe grid. It collects dimensions, allowances, a
''' Z value and material strengths, derives allowable stresses and a test pressure, and checks the
''' required wall thickness for the design and test cases against the nominal one. Every change to a
''' calculation input calls FormCalculationUpdate, which runs the stress step before the thickness
''' step because the thickness routines read F_TS, F_Test and P_Test_Hydro from the fields the
''' stress step fills. Klawisze enables OK only when both condition boxes carry OK_Color_Back and
''' the text fields are filled. On OK the values, test pressure and utilization are written back to
''' the grid, which is re-sorted and renumbered before the form closes.
''' </summary>
Public Class Obliczenia_Rura_01

#Region "DEFINICJE I ZMIENNE"
    ''' <summary>
    ''' Holds "Add" or "Edit". Add appends a new grid row only for "Add", and Button_OK_Click picks
    ''' the duplicate rule from it.
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Passed as Form_Sender to the standard, material and help dialogs opened from this form.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_Rura_01"
    ''' <summary>
    ''' Written to the grid's Item_Type column for every row this form saves.
    ''' </summary>
    Public Item_Type As String = "PIPE"
    Public Item_Calculation_Std As String = "EN 13480-3"
    ''' <summary>
    ''' Length limit for the item standard, material standard and material name boxes, applied in
    ''' Start.
    ''' </summary>
    Const MaxText As Integer = 20
    ''' <summary>
    ''' Grid row being edited; Button_OK_Click replaces it with the grid's first selected row before
    ''' saving.
    ''' </summary>
    Dim RowSelect As Integer = 0
    ''' <summary>
    ''' Allowable stresses filled by Liczymy_Naprezenia_I_Cisnienie. F_TS feeds the design
    ''' thickness, F_Test the test thickness, and F_20 only the ratio in the first test-pressure
    ''' rule.
    ''' </summary>
    Public F_20, F_TS, F_Test As Double
    ''' <summary>
    ''' Add stores the larger of P_Test_W1 and P_Test_W2 in the grid, while P_Test_Hydro drives the
    ''' test thickness check.
    ''' </summary>
    Public P_Test_W1, P_Test_W2, P_Test_Hydro, P_Test_Pneum As Double
    ''' <summary>
    ''' Design results: minimum thickness, that value plus C0, C1 and C2, and the latter as a
    ''' percentage of en.
    ''' </summary>
    Public emin_obl, eord_obl, Procent_obl As Double
    ''' <summary>
    ''' The same three results for the test case.
    ''' </summary>
    Public emin_test, eord_test, Procent_test As Double
    Public PIPE_MOP As Double = 0
#End Region

#Region "PROCEDURY ZWIAZANE Z OTWARCIEM FOMULARZA"
    Private Sub Obliczenia_Rura_01_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' KeyPreview lets the form's KeyDown handler see Enter and Escape before the focused
        ' control does; the two norm checks decide whether the standard buttons can open their
        ' dialogs.
        KeyPreview = True
        Form_Font_Set()
        Klawisze()
        Pipe_Norm_Check()
        Material_Norm_Check()
    End Sub
    Private Sub Obliczenia_Rura_01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus and full selection on the item name mean that typing replaces it.
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
    End Sub
#End Region

#Region "ZAWARTOSC KOMBO BOXow"
    Sub Load_Z()
        ' Selecting index 0 raises SelectedIndexChanged, which reruns FormCalculationUpdate; the
        ' thickness routines convert ComboBox_Z.Text to a Double, so the entries must be numeric
        ' text.
        Dim ITEM_01 As Integer = 0 : With ComboBox_Z : .Items.Clear()
            For ITEM_01 = 0 To UBound(Z_Factor_List) : .Items.Add(Z_Factor_List(ITEM_01)) : Next : .SelectedIndex = 0 : End With
    End Sub
    Sub Load_MType()
        Dim ITEM_01 As Integer
        With ComboBox_MaterialType
            .Items.Clear()
            ' Only column 0 of the two-dimensional MaterialType_List is shown. The chosen index,
            ' not the text, selects the stress rules and is what the grid stores.
            For ITEM_01 = 0 To UBound(MaterialType_List)
                .Items.Add(MaterialType_List(ITEM_01, 0))
            Next
            .SelectedIndex = 0
        End With
    End Sub
#End Region

#Region "KUPA PODPIECIA"
    Private Sub Obliczenia_Rura_01_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus as Tab would, and Escape closes the form through the NO button.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub
#End Region

#Region "ZAWARTOSC FORMULARZA"
    Sub Form_Font_Set()
        ' Labels get the normal font and their inputs the bold one; the focus handlers at the end
        ' of the class make a label bold while its input has focus.
        With Me : .Font = Form_STD_NormalFont
            .GroupBox_Item.Font = Form_STD_BoldFont : .TextBox_Item.Font = Form_STD_BoldFont
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_ItemStandard.Font = Form_STD_NormalFont : .TextBox_ItemStandard.Font = Form_STD_BoldFont
            .Label_D1.Font = Form_STD_NormalFont : .TextBox_D1.Font = Form_STD_BoldFont
            .Label_En1.Font = Form_STD_NormalFont : .TextBox_En1.Font = Form_STD_BoldFont
            .TextBox_Condition.Font = Form_STD_BoldFont
            .GroupBox_Factor.Font = Form_STD_BoldFont
            .Label_C0.Font = Form_STD_NormalFont : .TextBox_C0.Font = Form_STD_BoldFont
            .Label_C1.Font = Form_STD_NormalFont : .TextBox_C1.Font = Form_STD_BoldFont
            .Label_C2.Font = Form_STD_NormalFont : .TextBox_C2.Font = Form_STD_BoldFont
            .Label_Z.Font = Form_STD_NormalFont : .ComboBox_Z.Font = Form_STD_BoldFont
            .GroupBox_Material.Font = Form_STD_BoldFont
            .Label_MaterialStandard.Font = Form_STD_NormalFont : .TextBox_MaterialStandard.Font = Form_STD_BoldFont
            .Label_MaterialName.Font = Form_STD_NormalFont : .TextBox_MaterialName.Font = Form_STD_BoldFont
            .Label_RPPokojowa.Font = Form_STD_NormalFont : .TextBox_RPPokojowa.Font = Form_STD_BoldFont
            .Label_RPObliczeniowa.Font = Form_STD_NormalFont : .TextBox_RPObliczeniowa.Font = Form_STD_BoldFont
            .Label_Rm.Font = Form_STD_NormalFont : .TextBox_Rm.Font = Form_STD_BoldFont
            .Label_MaterialType.Font = Form_STD_NormalFont : .ComboBox_MaterialType.Font = Form_STD_BoldFont
            .Label_AElongation.Font = Form_STD_NormalFont : .TextBox_AElongation.Font = Form_STD_BoldFont
            .GroupBox_DesignCalc.Font = Form_STD_BoldFont
            .Label_DesignPressure.Font = Form_STD_NormalFont : .TextBox_DesignPressure.Font = Form_STD_BoldFont
            .Label_EminDesign.Font = Form_STD_NormalFont : .TextBox_EminDesign.Font = Form_STD_BoldFont
            .Label_EordDesign.Font = Form_STD_NormalFont : .TextBox_EordDesign.Font = Form_STD_BoldFont
            .Label_ProcDesign.Font = Form_STD_Proc
            .TextBox_DesignCondition.Font = Form_STD_BoldFont
            .GroupBox_TestCalc.Font = Form_STD_BoldFont
            .Label_TestPressure.Font = Form_STD_NormalFont : .TextBox_TestPressure.Font = Form_STD_BoldFont
            .Label_EminTest.Font = Form_STD_NormalFont : .TextBox_EminTest.Font = Form_STD_BoldFont
            .Label_EordTest.Font = Form_STD_NormalFont : .TextBox_EordTest.Font = Form_STD_BoldFont
            .Label_ProcTest.Font = Form_STD_Proc
            .TextBox_TestCondition.Font = Form_STD_BoldFont
        End With
    End Sub
    Sub Start()
        ' The lists are filled first because selecting index 0 in each fires the recalculation
        ' handler.
        Load_Z() : Load_MType()
        '========================================================================GRUPA ITEM
        TextBox_Item.MaxLength = 50
        '========================================================================BOX ITEM STANDARD
        TextBox_ItemStandard.Text = "" : TextBox_ItemStandard.MaxLength = MaxText
        '========================================================================BOX DN
        TextBox_D1.Text = "" : TextBox_D1.MaxLength = 10
        TextBox_En1.Text = "" : TextBox_En1.MaxLength = 10
        Button_ItemStandard.Text = "" : Button_ItemStandard.Image = My.Resources.Base_48x48
        '========================================================================BOX Z FACTOR
        TextBox_C0.Text = Trim(Format(Master_Form.Active_Form.Get_C0(), Print_Form.Accuracy_02))
        TextBox_C1.Text = "" : TextBox_C1.MaxLength = 10
        TextBox_C2.Text = Trim(Format(Master_Form.Active_Form.Get_C2(), Print_Form.Accuracy_02))
        Button_ZFactorHelp.Text = "" : Button_ZFactorHelp.Image = My.Resources.Help_32x32
        '========================================================================BOX MATERIAL
        TextBox_MaterialStandard.Text = "" : TextBox_MaterialStandard.MaxLength = MaxText
        TextBox_MaterialName.Text = "" : TextBox_MaterialName.MaxLength = MaxText
        TextBox_RPPokojowa.Text = "" : TextBox_RPPokojowa.MaxLength = 10
        TextBox_RPObliczeniowa.Text = "" : TextBox_RPObliczeniowa.MaxLength = 10
        TextBox_AElongation.Text = "" : TextBox_AElongation.MaxLength = 10
        TextBox_Rm.Text = "" : TextBox_Rm.MaxLength = 10
        Button_MaterialStandard.Text = "" : Button_MaterialStandard.Image = My.Resources.Base_48x48
        '========================================================================BOX OBLICZENIA
        TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS(), Print_Form.Accuracy_02))
        TextBox_EminDesign.Text = "" : TextBox_EordDesign.Text = ""
        ' Both condition boxes start in the failed colours, which keeps OK disabled until a full
        ' recalculation passes.
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Label_ProcDesign.Text = ""
        TextBox_TestPressure.Text = ""
        TextBox_EminTest.Text = "" : TextBox_EordTest.Text = ""
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Label_ProcTest.Text = ""
        Button_OK.Text = "" : Button_NO.Image = My.Resources.Delete_48x48 : Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
    End Sub
    Sub Klawisze()
        ' Any input that is not a number, including an empty box, makes the string-to-number
        ' comparison throw. On Error then jumps to koniec, and OK stays disabled because of the
        ' next line.
        Dim error_msg As New Label
        On Error GoTo koniec
        Button_OK.Enabled = False
        'SPRAWDZAMY CZY WPISANE NOMINALNE GRUBOS¦CI DL CSO RURY SA WIEKSZE OD ZERA
        If Not TextBox_D1.Text > 0 Then Exit Sub
        If Not TextBox_En1.Text > 0 Then Exit Sub
        'SPRADZAMY UBYTKI RUROCIAGOW I PODATNOSC
        If Not TextBox_C0.Text >= 0 Then Exit Sub
        If Not TextBox_C1.Text >= 0 Then Exit Sub
        If Not TextBox_C2.Text >= 0 Then Exit Sub
        'SPRADZAMY CZY WPISANE WARTOSCI NAPREZEN SA WIEKSZE OD ZERA
        If Not TextBox_RPPokojowa.Text > 0 Then Exit Sub
        If Not TextBox_RPObliczeniowa.Text > 0 Then Exit Sub
        If Not TextBox_Rm.Text > 0 Then Exit Sub
        If Not TextBox_AElongation.Text > 0 Then Exit Sub
        'GDY PRZECHODZI ZADEN Z WARUNKOW ZWOLNIONY BUTTON
        If TextBox_Item.Text <> "" And TextBox_ItemStandard.Text <> "" And TextBox_MaterialStandard.Text <> "" And TextBox_MaterialName.Text <> "" And TextBox_DesignCondition.BackColor = OK_Color_Back And TextBox_TestCondition.BackColor = OK_Color_Back Then
            Button_OK.Enabled = True
        Else
            Button_OK.Enabled = False
        End If
koniec:
    End Sub
#End Region

#Region "SPRAWDZANIE NORMY RURY I MATERIALU"
    ''' <summary>
    ''' Enables the pipe-standard button only if Normy_Event is set and some Normy entry with
    ''' NormItem 0 and NormDim 0 has its file in the data folder; the first match exits.
    ''' </summary>
    Sub Pipe_Norm_Check()
        Dim FolderNorma As String = Master_Folder + Data_Dir
        Dim NormaNo As Integer = 0
        Dim ITEM_NO As Integer = 0
        Button_ItemStandard.Enabled = False
        If Normy_Event Then
            For ITEM_NO = 0 To UBound(Normy) - 1
                If Normy(ITEM_NO).NormItem = NormaNo And Normy(ITEM_NO).NormDim = 0 And My.Computer.FileSystem.FileExists(FolderNorma & Normy(ITEM_NO).NormFile) Then Button_ItemStandard.Enabled = True : Exit Sub
            Next
        End If
    End Sub
    ''' <summary>
    ''' Runs the same search for the material button, but any entry with NormItem below 6 and
    ''' NormMaterial 0 qualifies.
    ''' </summary>
    Sub Material_Norm_Check()
        Dim FolderNorma As String = Master_Folder + Data_Dir
        Dim NormaNo As Integer = 6
        Dim ITEM_NO As Integer = 0
        Button_MaterialStandard.Enabled = False
        If Normy_Event Then
            For ITEM_NO = 0 To UBound(Normy) - 1
                If Normy(ITEM_NO).NormItem < NormaNo And Normy(ITEM_NO).NormMaterial = 0 Then
                    If My.Computer.FileSystem.FileExists(FolderNorma & Normy(ITEM_NO).NormFile) Then Button_MaterialStandard.Enabled = True : Exit Sub
                End If
            Next
        End If
    End Sub
#End Region

#Region "OBLICZANIE PROCENTOWE"
    ''' <summary>
    ''' Derives the three allowable stresses from the material strengths, then the test pressure
    ''' shown in TextBox_TestPressure. The stresses are zeroed first, so a material type index other
    ''' than 0 or 1, or a conversion error, leaves them at 0.
    ''' </summary>
    Sub Liczymy_Naprezenia_I_Cisnienie()
        Dim RePokojowa, RmPokojowa, RpProjektowa, RePokojowa_Test, RmPokojowa_Test As Double
        Dim error_msg As New Label
        'KASOWANIE WARTOSCI NAPREZEN DOPUSZCZALNYCH
        On Error GoTo KONIEC : F_20 = 0 : F_TS = 0 : F_Test = 0 : P_Test_Hydro = 0
        ' Index 0 example: with RPPokojowa 355, Rm 490 and RPObliczeniowa 300, F_20 = min(236.67,
        ' 204.17) = 204.17, F_TS = 200 and F_Test = 337.25.
        If ComboBox_MaterialType.SelectedIndex = 0 Then
            RePokojowa = TextBox_RPPokojowa.Text / 1.5
            RmPokojowa = TextBox_Rm.Text / 2.4
            F_20 = Math.Min(RePokojowa, RmPokojowa)
            RpProjektowa = TextBox_RPObliczeniowa.Text / 1.5
            F_TS = RpProjektowa
            F_Test = TextBox_RPPokojowa.Text * 0.95
        End If
        If ComboBox_MaterialType.SelectedIndex = 1 Then
            ' Index 1 splits on TextBox_AElongation into three bands: 35 or more, 30 up to 35, and
            ' below 30. The band below 30 repeats the index 0 rules.
            If TextBox_AElongation.Text >= 35 Then
                F_20 = TextBox_RPPokojowa.Text / 1.5
                ' Both assignments after Then belong to the single-line If, so with Rm not
                ' positive the two locals stay 0. Example: RPPokojowa 220 and Rm 520 give F_20 =
                ' max(146.67, min(173.33, 183.33)) = 173.33.
                If TextBox_Rm.Text > 0 Then RePokojowa = TextBox_Rm.Text / 3 : RmPokojowa = TextBox_RPPokojowa.Text / 1.2
                F_20 = Math.Max(F_20, Math.Min(RePokojowa, RmPokojowa))
                F_TS = TextBox_RPObliczeniowa.Text / 1.5
                RePokojowa_Test = TextBox_RPPokojowa.Text * 0.95
                RmPokojowa_Test = TextBox_Rm.Text * 0.45
                ' In this band F_Test takes the larger of 0.95·RPPokojowa and 0.45·Rm, but the
                ' 30–35 band takes the smaller. With 220 and 520 this gives max(209, 234) = 234.
                F_Test = Math.Max(RePokojowa_Test, RmPokojowa_Test)
            End If
            If TextBox_AElongation.Text < 35 And TextBox_AElongation.Text >= 30 Then
                RmPokojowa = TextBox_Rm.Text / 2.4
                RePokojowa = TextBox_RPPokojowa.Text / 1.5
                F_20 = Math.Min(RmPokojowa, RePokojowa)
                RpProjektowa = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = RpProjektowa
                RePokojowa_Test = TextBox_RPPokojowa.Text * 0.95
                RmPokojowa_Test = TextBox_Rm.Text * 0.45
                F_Test = Math.Min(RePokojowa_Test, RmPokojowa_Test)
            End If
            If TextBox_AElongation.Text < 30 Then
                RePokojowa = TextBox_RPPokojowa.Text / 1.5
                RmPokojowa = TextBox_Rm.Text / 2.4
                F_20 = Math.Min(RePokojowa, RmPokojowa)
                RpProjektowa = TextBox_RPObliczeniowa.Text / 1.5
                F_TS = RpProjektowa
                F_Test = TextBox_RPPokojowa.Text * 0.95
            End If
        End If
        '==================================================================================================================================
        '=====================================================OBLICZENIA CISNIENIA PROBY===================================================
        '==================================================================================================================================
        'PROBA WG WZORU 1 - WODA
        RePokojowa = 1.25 * TextBox_DesignPressure.Text * (F_20 / F_TS)
        ' Assigning the formatted string to a Double rounds the stored value to
        ' Print_Form.Accuracy_02, while the Max below uses the unrounded locals.
        P_Test_W1 = Trim(Format(RePokojowa, Print_Form.Accuracy_02))
        'PROBA WG WZORU 2 - SRODEK GAZOWY
        RmPokojowa = 1.43 * TextBox_DesignPressure.Text
        P_Test_W2 = Trim(Format(RmPokojowa, Print_Form.Accuracy_02))
        'CISNIENIE PROBY MAX
        RpProjektowa = Master_Form.Active_Form.TextBox_TestPressure.Text
        RePokojowa = Math.Max(RePokojowa, RmPokojowa)
        P_Test_Hydro = Math.Max(RePokojowa, RpProjektowa)
        'WARUNKI PNEUMETYCZNE
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then P_Test_Hydro = Trim(Format(RpProjektowa, Print_Form.Accuracy_02))
        'WYSWIETLANIE WYLICZONEGO CISNIENIA PROBN
        TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))
KONIEC:
    End Sub
#End Region

#Region "OBLICZENIE RECZNETK¦W RURY"
    ''' <summary>
    ''' Chooses the formula pair by the ratio D1 / (D1 - 2·en). Converting C1 and Z here means a
    ''' non-numeric entry in either jumps to koniec before any branch runs.
    ''' </summary>
    Sub Grubosc_Scianki_Obliczenia()
        On Error GoTo koniec
        Dim D1, En As Double
        Dim C1 As Double
        Dim Z As Double
        'OKRECLENIE TYPU RUROCIAGU D1/Di
        D1 = TextBox_D1.Text
        En = TextBox_En1.Text
        C1 = TextBox_C1.Text
        Z = ComboBox_Z.Text
        ' Example: D1 100 and en 3 give 100/94 = 1.06, which selects branch 1; en 25 gives 100/50
        ' = 2, which selects branch 2. If D1 - 2·en is 0, the Double division yields infinity and
        ' branch 2 runs.
        If D1 / (D1 - 2 * En) <= 1.7 Then
            TextBox_Condition.Text = "D1/Di<=1.7"
            Grubosc_Dla_Par_Obl_Warunek_1()
            Grubosc_Dla_Par_Proby_Warunek_1()
        End If
        If D1 / (D1 - 2 * En) > 1.7 Then
            TextBox_Condition.Text = "D1/Di>1.7"
            Grubosc_Dla_Par_Obl_Warunek_2()
            Grubosc_Dla_Par_Proby_Warunek_2()
        End If
koniec:
    End Sub
    ''' <summary>
    ''' Design check for a ratio of at most 1.7. The required thickness comes from the design
    ''' pressure divided by 10 and from F_TS, and en must strictly exceed that thickness plus C0, C1
    ''' and C2.
    ''' </summary>
    Sub Grubosc_Dla_Par_Obl_Warunek_1()
        'WARUNEK 1: OBWOD ZEWNETRZNY D1/Di <= 1,7
        Dim warunek_02 As String = "", F63Calc As Double = 0
        Dim D1, GrPoRo, GrDodZu, C0, C1, C2 As Double
        Dim Tol1, Z As Double : Dim Procent_01 As Double = 0
        Dim error_msg As New Label
        ' A conversion error jumps to BLAD inside the Else block, so bad input shows the same
        ' failure state as a wall that is too thin.
        On Error GoTo BLAD
        D1 = TextBox_D1.Text : Tol1 = TextBox_En1.Text
        C0 = TextBox_C0.Text : C1 = TextBox_C1.Text : C2 = TextBox_C2.Text : Z = ComboBox_Z.Text
        GrDodZu = Tol1 - C0 - C1 - C2
        'WYZEROWANIE GRUBOSCI WYMAGANEJ
        TextBox_DesignCondition.BackColor = Control.DefaultBackColor
        TextBox_DesignCondition.ForeColor = Control.DefaultForeColor
        ' Example: pressure 16, D1 100, F_TS 200 and Z 1 give 1.6·100/(400 + 1.6) = 0.40.
        F63Calc = TextBox_DesignPressure.Text / 10 * D1 / (2 * F_TS * Z + TextBox_DesignPressure.Text / 10)
        ' emin_obl keeps the unrounded value; only the box shows the formatted one.
        emin_obl = F63Calc : TextBox_EminDesign.Text = Trim(Format(F63Calc, Print_Form.Accuracy_02))
        GrPoRo = F63Calc + C0 + C1 + C2 : eord_obl = GrPoRo : TextBox_EordDesign.Text = Trim(Format(GrPoRo, Print_Form.Accuracy_02))
        ' The comparison is strict, so en equal to the required thickness fails. With C0 0.3, C1
        ' 0.5 and C2 1 the required value is 2.20, so en 3 passes at about 73%.
        If Tol1 > GrPoRo Then
            TextBox_DesignCondition.BackColor = OK_Color_Back
            warunek_02 = "Condition en > eord is done"
            ' A localized text replaces the English default only when the lookup returns a
            ' non-empty string.
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
            TextBox_DesignCondition.Text = warunek_02
            Procent_01 = GrPoRo * 100 / Tol1 : Procent_obl = Procent_01
            Label_ProcDesign.Text = Format(Procent_01, Print_Form.Accuracy_00) + "%"
            ' This is the thin-wall formula solved for pressure, p = 2*f*z*e/(D1 - e), with e
            ' taken as en less C0, C1 and C2. The result is multiplied by 10 to return to the
            ' pressure field's unit. It is set only when the design check passes;
            ' FormCalculationUpdate resets it to 0.
            PIPE_MOP = (GrDodZu * 2 * F_TS * Z) / (D1 - GrDodZu) : PIPE_MOP = PIPE_MOP * 10
        Else
BLAD:
            TextBox_DesignCondition.BackColor = NO_Color_Back
            TextBox_DesignCondition.ForeColor = NO_Color_Fore
            warunek_02 = "Correct or complete data"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
            TextBox_DesignCondition.Text = warunek_02
            TextBox_EminDesign.Text = "" : TextBox_EordDesign.Text = ""
            Label_ProcDesign.Text = ""
            ' Calling Klawisze here disables OK at once rather than at the next text change.
            Klawisze()
        End If
    End Sub
    ''' <summary>
    ''' Test-case twin of the design check. P_Test_Hydro and F_Test replace the design pressure and
    ''' F_TS, results go to the test boxes, and no pressure is back-calculated.
    ''' </summary>
    Sub Grubosc_Dla_Par_Proby_Warunek_1()
        'WARUNEK 1: OBWOD ZEWNETRZNY D1/Di <= 1,7
        Dim warunek_02 As String = "", F63Calc As Double = 0
        Dim D1, GrPoRo, C0, C1, C2 As Double
        Dim Tol1, Z As Double : Dim Procent_01 As Double = 0
        Dim error_msg As New Label
        On Error GoTo BLAD
        D1 = TextBox_D1.Text : Tol1 = TextBox_En1.Text
        C0 = TextBox_C0.Text : C1 = TextBox_C1.Text : C2 = TextBox_C2.Text : Z = ComboBox_Z.Text
        'WYZEROWANIE GRUBOSCI WYMAGANEJ
        TextBox_TestCondition.BackColor = Control.DefaultBackColor
        TextBox_TestCondition.ForeColor = Control.DefaultForeColor
        ' Example: test pressure 22.88, D1 100, F_Test 337.25 and Z 1 give 2.288·100/(674.5 +
        ' 2.288) = 0.34.
        F63Calc = P_Test_Hydro / 10 * D1 / (2 * F_Test * Z + P_Test_Hydro / 10)
        emin_test = F63Calc
        TextBox_EminTest.Text = Trim(Format(F63Calc, Print_Form.Accuracy_02))
        GrPoRo = F63Calc + C0 + C1 + C2 : eord_test = GrPoRo : TextBox_EordTest.Text = Trim(Format(GrPoRo, Print_Form.Accuracy_02))
        If Tol1 > GrPoRo Then
            TextBox_TestCondition.BackColor = OK_Color_Back
            warunek_02 = "Condition en > eord is done"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
            TextBox_TestCondition.Text = warunek_02
            Procent_01 = GrPoRo * 100 / Tol1 : Procent_test = Procent_01
            Label_ProcTest.Text = Format(Procent_01, Print_Form.Accuracy_00) + "%"
        Else
BLAD:
            TextBox_TestCondition.BackColor = NO_Color_Back
            TextBox_TestCondition.ForeColor = NO_Color_Fore
            warunek_02 = "Correct or complete data"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
            TextBox_TestCondition.Text = warunek_02
            TextBox_EminTest.Text = "" : TextBox_EordTest.Text = ""
            Label_ProcTest.Text = ""
            Klawisze()
        End If
    End Sub
    ''' <summary>
    ''' Design check for a ratio above 1.7, using D1/2·(1 - sqrt((f - p)/(f + p))) with f = F_TS and
    ''' p = the design pressure divided by 10.
    ''' </summary>
    Sub Grubosc_Dla_Par_Obl_Warunek_2()
        'WARUNEK 2: D1/Di > 1,7
        Dim warunek_02 As String = "", F63Calc As Double = 0
        Dim D1, GrPoRo, GrDodZu, C0, C1, C2 As Double
        Dim Tol1, Z As Double : Dim Procent_01 As Double = 0
        Dim error_msg As New Label
        On Error GoTo BLAD
        D1 = TextBox_D1.Text : Tol1 = TextBox_En1.Text
        C0 = TextBox_C0.Text : C1 = TextBox_C1.Text : C2 = TextBox_C2.Text : Z = ComboBox_Z.Text
        GrDodZu = Tol1 - C0 - C1 - C2
        'WYZEROWANIE GRUBOSCI WYMAGANEJ
        TextBox_DesignCondition.BackColor = Control.DefaultBackColor
        TextBox_DesignCondition.ForeColor = Control.DefaultForeColor
        ' Example: D1 100, pressure 400 and F_TS 200 give sqrt(160/240) = 0.816, so the minimum is
        ' 50·0.184 = 9.18. When pressure/10 exceeds F_TS, Math.Sqrt gets a negative argument and
        ' returns NaN; NaN fails the en comparison, so the failure branch runs.
        F63Calc = D1 / 2 * (1 - Math.Sqrt((F_TS - TextBox_DesignPressure.Text / 10) / (F_TS + TextBox_DesignPressure.Text / 10)))
        emin_obl = F63Calc : TextBox_EminDesign.Text = Trim(Format(F63Calc, Print_Form.Accuracy_02))
        GrPoRo = F63Calc + C0 + C1 + C2 : eord_obl = GrPoRo : TextBox_EordDesign.Text = Trim(Format(GrPoRo, Print_Form.Accuracy_02))
        If Tol1 > GrPoRo Then
            TextBox_DesignCondition.BackColor = OK_Color_Back
            warunek_02 = "Condition en > eord is done"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
            TextBox_DesignCondition.Text = warunek_02
            Procent_01 = GrPoRo * 100 / Tol1 : Procent_obl = Procent_01
            Label_ProcDesign.Text = Format(Procent_01, Print_Form.Accuracy_00) + "%"
            ' The thick-wall formula above solved for pressure, p = f*(D1^2 - (D1-2e)^2)/(D1^2 +
            ' (D1-2e)^2), with e taken as en less C0, C1 and C2, times 10 as in branch 1.
            PIPE_MOP = F_TS * (D1 ^ 2 - (D1 - 2 * GrDodZu) ^ 2) / (D1 ^ 2 + (D1 - 2 * GrDodZu) ^ 2) : PIPE_MOP = PIPE_MOP * 10
        Else
BLAD:
            TextBox_DesignCondition.BackColor = NO_Color_Back
            TextBox_DesignCondition.ForeColor = NO_Color_Fore
            warunek_02 = "Correct or complete data"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
            TextBox_DesignCondition.Text = warunek_02
            TextBox_EminDesign.Text = "" : TextBox_EordDesign.Text = ""
            Label_ProcDesign.Text = ""
            Klawisze()
        End If
    End Sub
    ''' <summary>
    ''' Test-case twin for a ratio above 1.7, using P_Test_Hydro and F_Test.
    ''' </summary>
    Sub Grubosc_Dla_Par_Proby_Warunek_2()
        'WARUNEK 2: D1/Di > 1,7
        Dim warunek_02 As String = "", F63Calc As Double = 0
        Dim D1, GrPoRo, C0, C1, C2 As Double
        Dim Tol1, Z As Double : Dim Procent_01 As Double = 0
        Dim error_msg As New Label
        On Error GoTo BLAD
        D1 = TextBox_D1.Text : Tol1 = TextBox_En1.Text
        C0 = TextBox_C0.Text : C1 = TextBox_C1.Text : C2 = TextBox_C2.Text : Z = ComboBox_Z.Text
        'WYZEROWANIE GRUBOSCI WYMAGANEJ
        TextBox_TestCondition.BackColor = Control.DefaultBackColor
        TextBox_TestCondition.ForeColor = Control.DefaultForeColor
        F63Calc = D1 / 2 * (1 - Math.Sqrt((F_Test - P_Test_Hydro / 10) / (F_Test + P_Test_Hydro / 10)))
        emin_test = F63Calc
        TextBox_EminTest.Text = Trim(Format(F63Calc, Print_Form.Accuracy_02))
        GrPoRo = F63Calc + C0 + C1 + C2
        eord_test = GrPoRo
        TextBox_EordTest.Text = Trim(Format(GrPoRo, Print_Form.Accuracy_02))
        If Tol1 > GrPoRo Then
            TextBox_TestCondition.BackColor = OK_Color_Back
            warunek_02 = "Condition en > eord is done"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
            TextBox_TestCondition.Text = warunek_02
            Procent_01 = GrPoRo * 100 / Tol1 : Procent_test = Procent_01
            Label_ProcTest.Text = Format(Procent_01, "###0") + "%"
        Else
BLAD:
            TextBox_TestCondition.BackColor = NO_Color_Back
            TextBox_TestCondition.ForeColor = NO_Color_Fore
            warunek_02 = "Correct or complete data"
            If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then warunek_02 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
            TextBox_TestCondition.Text = warunek_02
            TextBox_EminTest.Text = "" : TextBox_EordTest.Text = ""
            Label_ProcTest.Text = ""
            Klawisze()
        End If
    End Sub
#End Region

#Region "KONTROLA DUPLIKATOW"
    ''' <summary>
    ''' Returns True when another grid row has the same Item_Description as TextBox_Item. For "Add"
    ''' every row counts, and for "Edit" the grid's first selected row is skipped. Any other status
    ''' returns False.
    ''' </summary>
    Function DuplicateChecker(ByVal FormStatus As String) As Boolean
        Dim row_idx As Integer = 0
        For row_idx = 0 To Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
            If FormStatus = "Add" Then If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", row_idx).Value = TextBox_Item.Text Then Return True
            If FormStatus = "Edit" And row_idx <> Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected) Then If Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Description", row_idx).Value = TextBox_Item.Text Then Return True
        Next
        Return False
    End Function
#End Region

#Region "KOREKTA DANYCH FORMULARZA"
    ''' <summary>
    ''' Central recalculation, run on every change to the main inputs. It clears all stored results
    ''' first, so a failed pass leaves zeros for Add, then validates the entries and runs the stress
    ''' step, the thickness step and Klawisze in that order. A non-numeric entry throws on
    ''' conversion and, like a failed range test, lands at koniec, which paints both condition boxes
    ''' as failed.
    ''' </summary>
    Sub FormCalculationUpdate()
        Dim Di As Double : Dim en As Double : Dim c1 As Double
        Dim RpPokojowa As Double : Dim RpObliczeniowa As Double : Dim RmPokojowa As Double : Dim kAElongation As Double
        Dim txt_01 As String = ""
        Dim error_msg As New Label
        On Error GoTo koniec
        'KASOWANIE TRESCI B£EDU
        P_Test_W1 = 0 : P_Test_W2 = 0
        P_Test_Hydro = 0 : P_Test_Pneum = 0
        emin_obl = 0 : eord_obl = 0 : Procent_obl = 0
        emin_test = 0 : eord_test = 0 : Procent_test = 0
        PIPE_MOP = 0
        '============================================================================WARUNEK WYTRZYMALOSCI
        TextBox_DesignCondition.BackColor = Control.DefaultBackColor
        TextBox_DesignCondition.ForeColor = Control.DefaultForeColor
        TextBox_TestCondition.BackColor = Control.DefaultBackColor
        TextBox_TestCondition.ForeColor = Control.DefaultForeColor
        'SPRADZAMY CZY WPISANE NOMINALNE GRUBOS¦CI DL CSO RURY SA WIEKSZE OD ZERA
        Di = TextBox_D1.Text : en = TextBox_En1.Text
        'SPRADZAMY CZY PODATNOSC C1 NIE MEJDZIE MNIEJSZ¥ OD ZERA
        c1 = TextBox_C1.Text
        'SPRADZAMY CZY WPISANE WARTOSCI NAPREZEN SA WIEKSZE OD ZERA
        RpPokojowa = TextBox_RPPokojowa.Text : RpObliczeniowa = TextBox_RPObliczeniowa.Text : RmPokojowa = TextBox_Rm.Text
        '============================================================================A2-A10
        kAElongation = TextBox_AElongation.Text
        '=================================================================================
        If Di <= 0 Then GoTo koniec
        If en <= 0 Then GoTo koniec
        'SPRADZAMY UBYTKI RUROCIAGOW I PODATNOSC
        If c1 < 0 Then GoTo koniec
        'SPRADZAMY CZY WPISANE WARTOSCI NAPREZEN SA WIEKSZE OD ZERA
        If RpPokojowa <= 0 Then GoTo koniec
        If RpObliczeniowa <= 0 Then GoTo koniec
        If RmPokojowa <= 0 Then GoTo koniec
        If kAElongation <= 0 Then GoTo koniec
        '============================================================================UKONCZENIE PROCEDURY
        Liczymy_Naprezenia_I_Cisnienie()
        Grubosc_Scianki_Obliczenia()
        Klawisze()
        Exit Sub
koniec:
        txt_01 = "Correct or complete data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then txt_01 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
        'WR¶CENIE TRE¦CI B£EDU
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = txt_01
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""
        'WR¶CENIE TRE¦CI B£EDU
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = txt_01
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""
        '============================================================================
        Klawisze()
    End Sub
#End Region

#Region "EDIT/ADD SUB"
    ''' <summary>
    ''' These changes cannot alter the calculation, and that includes the two percentage labels, so
    ''' they only refresh the OK button.
    ''' </summary>
    Private Sub TextBox_Item_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Item.TextChanged, Label_ProcDesign.TextChanged, Label_ProcTest.TextChanged, TextBox_ItemStandard.TextChanged, TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged
        Klawisze()
    End Sub
    ''' <summary>
    ''' Every input that feeds the calculation reruns it in full.
    ''' </summary>
    Private Sub TextBox_D1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_D1.TextChanged, TextBox_En1.TextChanged, _
      TextBox_C1.TextChanged, TextBox_AElongation.TextChanged, _
      ComboBox_Z.SelectedIndexChanged, ComboBox_MaterialType.SelectedIndexChanged, _
      TextBox_RPPokojowa.TextChanged, TextBox_RPObliczeniowa.TextChanged, TextBox_Rm.TextChanged
        FormCalculationUpdate()
    End Sub
    ''' <summary>
    ''' Loads a grid row into the form after Start resets it. Each assignment below fires the change
    ''' handlers, so the calculation reruns after each field, and only the run after the last field
    ''' sees the whole row.
    ''' </summary>
    Sub Edit(ByVal SelRow As Integer)
        Obliczenia_Rura_Language()
        Form_Event = "Edit"
        RowSelect = SelRow
        Start()
        With Master_Form.Active_Form
            '=============================================================================================DANE OGOLNE
            TextBox_Item.Text = .DataGridView_PipeItems.Item("Item_Description", SelRow).Value
            TextBox_ItemStandard.Text = .DataGridView_PipeItems.Item("Item_Standard", SelRow).Value
            TextBox_D1.Text = .DataGridView_PipeItems.Item("Dim_01", SelRow).Value
            TextBox_En1.Text = .DataGridView_PipeItems.Item("Dim_02", SelRow).Value
            ' C1 is rounded to Print_Form.Accuracy_02 for display, so saving stores it back at
            ' that precision.
            TextBox_C1.Text = Format(CDbl(.DataGridView_PipeItems.Item("C1", SelRow).Value), Print_Form.Accuracy_02).Trim()
            ' Z and the material type are stored as list indices, so the lists filled in Start
            ' must keep the order used when the row was saved.
            ComboBox_Z.SelectedIndex = .DataGridView_PipeItems.Item("Z", SelRow).Value
            TextBox_MaterialStandard.Text = .DataGridView_PipeItems.Item("Material_Standard", SelRow).Value
            TextBox_MaterialName.Text = .DataGridView_PipeItems.Item("Material_Name", SelRow).Value
            TextBox_RPPokojowa.Text = .DataGridView_PipeItems.Item("RPPokojowa", SelRow).Value
            TextBox_RPObliczeniowa.Text = .DataGridView_PipeItems.Item("RPObliczeniowa", SelRow).Value
            TextBox_Rm.Text = .DataGridView_PipeItems.Item("Material_Rm", SelRow).Value
            ComboBox_MaterialType.SelectedIndex = .DataGridView_PipeItems.Item("Material_Type", SelRow).Value
            TextBox_AElongation.Text = .DataGridView_PipeItems.Item("AElongation", SelRow).Value
        End With
        Klawisze()
    End Sub
    ''' <summary>
    ''' Writes the form into the grid: a new last row when Form_Event is "Add", otherwise row
    ''' SelRow. Every column from index 1 is first set to "0", with status cleared and utilization
    ''' set to Utilization_Failed, so columns not written below keep those defaults.
    ''' </summary>
    Sub Add(ByVal SelRow As Integer)
        Dim row_idx As Integer = 0 : Dim col_idx As Integer = 0
        If Form_Event = "Add" Then
            With Master_Form.Active_Form
                .DataGridView_PipeItems.Rows.Add() : row_idx = .DataGridView_PipeItems.Rows.Count - 1
            End With
        Else : row_idx = SelRow : End If
        With Master_Form.Active_Form.DataGridView_PipeItems
            For col_idx = 1 To .ColumnCount - 1
                .Item(col_idx, row_idx).Value = "0"
                .Item("Item_Status", row_idx).Value = ""
                .Item("Item_Utilization", row_idx).Value = Utilization_Failed
            Next : End With
        With Master_Form.Active_Form.DataGridView_PipeItems
            .Item("Item_Type", row_idx).Value = Item_Type
            ' The display name appends the two dimensions, for example "Pipe (ø100x3)", and the
            ' sort in Button_OK_Click runs on this column.
            .Item("Item_Name", row_idx).Value = TextBox_Item.Text + " (ø" + CDbl(TextBox_D1.Text).ToString() + "x" + CDbl(TextBox_En1.Text).ToString() + ")"
            .Item("Item_Description", row_idx).Value = TextBox_Item.Text
            .Item("Item_Standard", row_idx).Value = TextBox_ItemStandard.Text
            .Item("Dim_01", row_idx).Value = CDbl(TextBox_D1.Text)
            .Item("Dim_02", row_idx).Value = CDbl(TextBox_En1.Text)
            .Item("C1", row_idx).Value = CDbl(TextBox_C1.Text)
            .Item("Z", row_idx).Value = ComboBox_Z.SelectedIndex
            .Item("Material_Standard", row_idx).Value = TextBox_MaterialStandard.Text
            .Item("Material_Name", row_idx).Value = TextBox_MaterialName.Text
            .Item("RPPokojowa", row_idx).Value = CDbl(TextBox_RPPokojowa.Text)
            .Item("RPObliczeniowa", row_idx).Value = CDbl(TextBox_RPObliczeniowa.Text)
            .Item("Material_Rm", row_idx).Value = CDbl(TextBox_Rm.Text)
            .Item("Material_Type", row_idx).Value = ComboBox_MaterialType.SelectedIndex
            .Item("AElongation", row_idx).Value = CDbl(TextBox_AElongation.Text)
            ' The stored test pressure is the larger formula value, not P_Test_Hydro, so the
            ' master form's test-pressure entry does not affect it.
            .Item("Test_Pressure", row_idx).Value = Math.Max(P_Test_W1, P_Test_W2)
            ' Utilization is the higher of the design and test percentages, so 73 and 61 give
            ' "73%". When both are 0, Utilization_Failed stays.
            If Math.Max(Procent_obl, Procent_test) > 0 Then .Item("Item_Utilization", row_idx).Value = Format(Math.Max(Procent_obl, Procent_test), "###0").Trim() + "%"
        End With
        ' Selecting the written row lets Button_OK_Click read its name back for re-selection after
        ' sorting; when the form is hidden, the selection is left as it was.
        If Me.Visible Then Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection() : Master_Form.Active_Form.DataGridView_PipeItems.Rows(row_idx).Selected = True
    End Sub
#End Region

#Region "PRZYCISK OK"
    ''' <summary>
    ''' Rejects a duplicate name, saves the row, re-sorts the grid by Item_Name and keeps the saved
    ''' row selected and in view. The master form then renumbers and recalculates before this form
    ''' closes.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Dim sr As String = ""
        Dim row_idx As Integer = 0
        Dim txt_01 As String = "" : txt_01 = "Item exist. Change data"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox") <> "" Then txt_01 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox")
        If Form_Event = "Add" Then If DuplicateChecker("Add") = True Then MsgBox(txt_01, MsgBoxStyle.Critical, "Information") : Exit Sub
        ' The Else pairs with the inner If. When no duplicate is found, the row to overwrite
        ' becomes the grid's first selected row, replacing the index given to Edit.
        If Form_Event = "Edit" Then If DuplicateChecker("Edit") = True Then MsgBox(txt_01, MsgBoxStyle.Critical, "Information") : Exit Sub Else RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        Add(RowSelect)
        'SORTOWANIE
        With Master_Form.Active_Form.DataGridView_PipeItems
            ' Item_Name is remembered because sorting moves rows; afterwards the first visible row
            ' with the same name is selected.
            sr = .Item("Item_Name", .Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
            .Sort(.Columns("Item_Name"), System.ComponentModel.ListSortDirection.Ascending)
            For row_idx = 0 To .RowCount - 1
                If .Rows(row_idx).Visible = True Then
                    If .Item("Item_Name", row_idx).Value = sr Then .Rows(row_idx).Selected = True : GoTo pozycja
                End If
            Next
pozycja:
            ' Runs whether or not a match was found and scrolls to the first selected row.
            .FirstDisplayedScrollingRowIndex = .Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End With
        '=====================================================================================NUMEROWANIE DANYCH RUROCIAGU
        With Master_Form.Active_Form : .Numbering_Lista() : .DNCalculation() : .Change_Status = True : .Klawisze() : End With
        '=====================================================================================
        Button_NO.PerformClick()
    End Sub
#End Region

#Region "PRZYCISK NO"
    Private Sub Button_NO_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Close()
    End Sub
#End Region

#Region "FORMULARZ WYBOU NORMY RURY"
    Private Sub Button_ItemStandard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ItemStandard.Click
        Norma_Rura_Language()
        ' Norma_Rura is told which form sent it and loads its pipe norm names before it is shown
        ' modally.
        With Norma_Rura : .Form_Sender = MeToForm_Sender : .Start() : .Load_Pipe_NormName() : .ShowDialog() : End With
    End Sub
#End Region

#Region "1.DODAWANIE DNAA MATERIALU"
    ''' <summary>
    ''' Passes the current material standard, name and nominal thickness to Norma_Material and
    ''' prepares it; the caller then shows it.
    ''' </summary>
    Sub Add_Material()
        With Norma_Material
            .Standard_Set = TextBox_MaterialStandard.Text : .Name_Set = TextBox_MaterialName.Text : .en = TextBox_En1.Text
            Norma_Material_Language() : .Form_Sender = MeToForm_Sender : .Start()
        End With
    End Sub
#End Region

#Region "PRZYCISK WYBORU MATERIALU"
    Private Sub Button_Material_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_MaterialStandard.Click
        Dim txt_01 As String = "" : Dim error_msg As New Label
        On Error GoTo BLAD
        'SPRADZAMY CZY WPISANE NOMINALNE GRUBOS¦CI DL CSO RURY SA WIEKSZE OD ZERA
        If TextBox_En1.Text > 0 Then Add_Material() : Norma_Material.ShowDialog() : Exit Sub
BLAD:
        txt_01 = "Update nominal thickness"
        If Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox") <> "" Then txt_01 = Language_STD.LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox")
        ' The word en is appended to either the localized or the default text.
        txt_01 += " en"
        MsgBox(txt_01, MsgBoxStyle.Critical, "Information")
    End Sub
#End Region

#Region "PRZYCISK ZFACTOR HELP"
    Private Sub Button_ZFactorHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_ZFactorHelp.Click
        ' Opens the shared list dialog in its Z-factor help mode.
        With Lista_Norm : With Lista_Norm : .Form_Sender = MeToForm_Sender : .Form_Type = "ZFactorHelp" : .Start() : .ShowDialog() : End With : End With
    End Sub
#End Region

#Region "ZMNIANA KOLORU NAPISOW-DLA PODSWIETLENIA -GOTFOCUS,LOSTFOCUS"
    ''' <summary>
    ''' Each GotFocus and LostFocus pair below bolds the label of the focused input and restores the
    ''' normal font when focus leaves.
    ''' </summary>
    Private Sub ElementStandardTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.GotFocus
        Label_ItemStandard.Font = Form_STD_BoldFont : End Sub
    Private Sub ElementStandardTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_ItemStandard.LostFocus
        Label_ItemStandard.Font = Form_STD_NormalFont : End Sub
    Private Sub DoTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont : End Sub
    Private Sub DoTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont : End Sub
    Private Sub enTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont : End Sub
    Private Sub enTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont : End Sub
    Private Sub C1TextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_C1.GotFocus
        Label_C1.Font = Form_STD_BoldFont : End Sub
    Private Sub C1TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_C1.LostFocus
        Label_C1.Font = Form_STD_NormalFont : End Sub
    Private Sub ZComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Z.GotFocus
        Label_Z.Font = Form_STD_BoldFont : End Sub
    Private Sub ZComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Z.LostFocus
        Label_Z.Font = Form_STD_NormalFont : End Sub
    Private Sub MaterialStandardTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.GotFocus
        Label_MaterialStandard.Font = Form_STD_BoldFont : End Sub
    Private Sub MaterialStandardTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MaterialStandard.LostFocus
        Label_MaterialStandard.Font = Form_STD_NormalFont : End Sub
    Private Sub MaterialNameTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.GotFocus
        Label_MaterialName.Font = Form_STD_BoldFont : End Sub
    Private Sub MaterialNameTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_MaterialName.LostFocus
        Label_MaterialName.Font = Form_STD_NormalFont : End Sub
    Private Sub RPPokojowaTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPPokojowa.GotFocus
        Label_RPPokojowa.Font = Form_STD_BoldFont : End Sub
    Private Sub RPPokojowaTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPPokojowa.LostFocus
        Label_RPPokojowa.Font = Form_STD_NormalFont : End Sub
    Private Sub RPObliczeniowaTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPObliczeniowa.GotFocus
        Label_RPObliczeniowa.Font = Form_STD_BoldFont : End Sub
    Private Sub RPObliczeniowaTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_RPObliczeniowa.LostFocus
        Label_RPObliczeniowa.Font = Form_STD_NormalFont : End Sub
    Private Sub RmTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Rm.GotFocus
        Label_Rm.Font = Form_STD_BoldFont : End Sub
    Private Sub RmTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_Rm.LostFocus
        Label_Rm.Font = Form_STD_NormalFont : End Sub
    Private Sub MaterialTypeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_MaterialType.GotFocus
        Label_MaterialType.Font = Form_STD_BoldFont : End Sub
    Private Sub MaterialTypeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_MaterialType.LostFocus
        Label_MaterialType.Font = Form_STD_NormalFont : End Sub
    Private Sub AElongationTextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AElongation.GotFocus
        Label_AElongation.Font = Form_STD_BoldFont : End Sub
    Private Sub AElongationTextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_AElongation.LostFocus
        Label_AElongation.Font = Form_STD_NormalFont : End Sub
#End Region

End Class
