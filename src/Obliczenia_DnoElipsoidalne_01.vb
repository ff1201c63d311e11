' Implements a dialog that checks the wall thickness of a dished end against design pressure and
' test pressure, then writes the item into the active master form's DataGridView_PipeItems grid.
' Editing any dimension, factor or material input calls FormCalculationUpdate. It resets the
' shared public result fields and checks geometry in Warunki_Geometryczne, which also sets Di. It
' then runs Liczymy_Naprezenia_I_Cisnienie, Factor_Calculation, Grubosc_Dla_Par_Obl and
' Grubosc_Dla_Par_Proby in that order, because each reads fields the previous one set. Klawisze
' re-evaluates the OK button after each pass. Edit loads a grid row into the boxes, and
' Button_OK_Click rejects duplicate names, saves through Add and re-sorts the grid.
Imports Pipe_Count_V7_DEMO.Language_STD
Imports Pipe_Count_V7_DEMO.Module_STD

Public Class Obliczenia_DnoElipsoidalne_01
    ''' <summary>
    ''' Holds "Add" or "Edit". Button_OK_Click runs the duplicate check only for these two values.
    ''' Add appends a new grid row only for "Add"; for any other value it overwrites the row given
    ''' by SelRow.
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Handed as Form_Sender to the standard, material and help dialogs, identifying this form to
    ''' them.
    ''' </summary>
    Public MeToForm_Sender As String = "Obliczenia_DnoElipsoidalne_01"
    ''' <summary>
    ''' Written into the Item_Type column of every row this form saves.
    ''' </summary>
    Public Item_Type As String = "DISHED_END"
    Public Item_Calculation_Std As String = "EN 13480-3"

    ''' <summary>
    ''' Maximum length that Start gives most input boxes; TextBox_Item gets 50 instead.
    ''' </summary>
    Const MaxText As Integer = 20       'Default TextBox Lenght
    ''' <summary>
    ''' Grid row being edited. Edit sets it, and Button_OK_Click replaces it with the currently
    ''' selected row just before calling Add.
    ''' </summary>
    Private RowSelect As Integer = 0    'Selected Row number

    ''' <summary>
    ''' F_20, F_TS and F_Test are allowable stresses set by Liczymy_Naprezenia_I_Cisnienie. The
    ''' ratio F_20 / F_TS scales test pressure W1. F_TS drives the design thickness and F_Test
    ''' drives the test thickness.
    ''' </summary>
    Public F_20 As Double = 0                           'Wytrzymałość materiału w 20 stopniach Celsiusza
    Public F_TS As Double = 0                           'Wytrzymałość materiału w temperaturze obliczeniowej
    Public F_Test As Double = 0                         'Wytrzymałość materiału podczas próby ciśnieniowej
    ''' <summary>
    ''' P_Test_W1 and P_Test_W2 hold the two candidate test pressures, rounded through a string
    ''' formatted with Print_Form.Accuracy_02. Add stores the larger one in the Test_Pressure
    ''' column.
    ''' </summary>
    Public P_Test_W1 As Double = 0                      'Obliczony Ciśnienie próby W1
    Public P_Test_W2 As Double = 0                      'Obliczony Ciśnienie próby W2
    ''' <summary>
    ''' Governing test pressure. It is shown in TextBox_TestPressure and divided by 10 in
    ''' Grubosc_Dla_Par_Proby before use.
    ''' </summary>
    Public P_Test_Hydro As Double = 0                   'Ciśnienie próby Maksymalne
    Public P_Test_Pneum As Double = 0                   'Ciśnienie próby Pneum
    ''' <summary>
    ''' Di = D1 - 2·En1. It is set only inside Warunki_Geometryczne, so that method must run before
    ''' Factor_Calculation and both thickness methods, which all divide or scale by Di.
    ''' </summary>
    Public Di As Double = 0                             'Internal Diameter
    ''' <summary>
    ''' Flags W1 to W8 are recomputed on every Warunki_Geometryczne call. Geometry is accepted when
    ''' W1 to W5 all hold, or when K_Factor &gt; 0 and both W7 and W8 hold. W6 only changes the
    ''' message text.
    ''' </summary>
    Public Geometry_W1 As Boolean = False               'Geometry condition
    Public Geometry_W2 As Boolean = False               'Geometry condition
    Public Geometry_W3 As Boolean = False               'Geometry condition
    Public Geometry_W4 As Boolean = False               'Geometry condition
    Public Geometry_W5 As Boolean = False               'Geometry condition
    Public Geometry_W6 As Boolean = False               'Geometry condition
    Public Geometry_W7 As Boolean = False               'Geometry condition
    Public Geometry_W8 As Boolean = False               'Geometry condition
    ''' <summary>
    ''' Interpolated in Factor_Calculation from the three fixed-point values below, according to
    ''' X_Factor. When X_Factor lies outside 0.06 to 0.2, no branch assigns it and it keeps the 0
    ''' written by FormCalculationUpdate.
    ''' </summary>
    Public Beta_Factor As Double = 0                    'Beta Factor
    Public Beta006_Factor As Double = 0                 'Beta Factor 0.06
    Public Beta01_Factor As Double = 0                  'Beta Factor 0.1
    Public Beta02_Factor As Double = 0                  'Beta Factor 0.2
    Public Y_Factor As Double = 0                       'Y Factor
    Public Z_Factor As Double = 0                       'Z Factor
    Public X_Factor As Double = 0                       'X Factor
    Public N_Factor As Double = 0                       'N Factor
    ''' <summary>
    ''' K_Factor = Di / H2. FormCalculationUpdate sets it before the geometry check, because W7 and
    ''' W8 need it, and Factor_Calculation sets it again to the same value.
    ''' </summary>
    Public K_Factor As Double = 0                       'K Factor
    ''' <summary>
    ''' Shell and two knuckle thicknesses at design conditions. The largest of the three becomes
    ''' emin_obl, and emin_obl plus C0 + C1 + C2 gives eord_obl.
    ''' </summary>
    Public es_TS As Double = 0                          'ELEMENTARY SHELL - Calculated Thickness
    Public ekny_TS As Double = 0                        'ELEMENTARY KNUCKLE (Lamell-1) Calculated Thickness
    Public eknb_TS As Double = 0                        'ELEMENTARY KNUCKLE (Lamell-2) Calculated Thickness
    Public emin_obl As Double = 0                       'Calculated Emin 
    Public eord_obl As Double = 0                       'Calculated Eord 
    ''' <summary>
    ''' Procent_obl and Procent_test are assigned only when the check passes (En1 &gt; eord).
    ''' Otherwise they keep the 0 set by FormCalculationUpdate.
    ''' </summary>
    Public Procent_obl As Double = 0                    'Number of Utilization [%] = eord/en.
    Public es_20 As Double = 0                          'ELEMENTARY SHELL - Calculated Thickness
    Public ekny_20 As Double = 0                        'ELEMENTARY KNUCKLE (Lamell-1) Calculated Thickness
    Public eknb_20 As Double = 0                        'ELEMENTARY KNUCKLE (Lamell-2) Calculated Thickness
    Public emin_test As Double = 0                      'Calculated Emin 
    Public eord_test As Double = 0                      'Calculated Eord 
    Public Procent_test As Double = 0                   'Number of Utilization [%]  = eord/en.
    ''' <summary>
    ''' Permissible pressures, computed only in the passing branch of Grubosc_Dla_Par_Obl.
    ''' DISHED_MOP is the smallest of the three, multiplied by 10 to return to the unit of
    ''' TextBox_DesignPressure.
    ''' </summary>
    Public DISHED_PS As Double = 0                       'SHELL PERMISSIBLE PRESSURE
    Public DISHED_Pkny As Double = 0                     'KNUCKLE PERMISSIBLE PRESSURE (Lamell-1)
    Public DISHED_Pknb As Double = 0                     'KNUCKLE PERMISSIBLE PRESSURE (Lamell-2)
    Public DISHED_MOP As Double = 0                      'DISHED END MAXIMUM PERMISSIBLE PRESSURE

    ''' <summary>
    ''' On load, the form sets fonts, evaluates the OK button, then enables the two standard buttons
    ''' only if matching standard files exist on disk.
    ''' </summary>
    Private Sub Obliczenia_DnoElipsoidalne_01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Use this property to enable or disable event firing for the form. ... 
        'You can still use this event even when the KeyPreview property is set to False.
        Me.KeyPreview = True

        Form_Font_Set()         'Nadanie Czcionek
        Klawisze()              'Ustawienie "Enabled" dla przycisku OK"
        ' Each check first disables its button and re-enables it only when a matching file is
        ' found, so the buttons reflect the files present when the form loads.
        DishedEnd_Norm_Check()  'Check if DishedEnd Standard Exist
        Material_Norm_Check()   'Check if Material Standard Exist
    End Sub
    Private Sub Obliczenia_DnoElipsoidalne_01_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Gives focus to the item name with its text selected, so typing replaces the existing
        ' name.
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
        '--------------------------------------------------
    End Sub
    Private Sub Obliczenia_DnoElipsoidalne_01_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Because KeyPreview is set in Load, these keys reach the form before the focused control:
        ' Enter moves focus forward like Tab, and Escape closes the form through Button_NO.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")    'To Tab to next control
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub '------------------------------------------------
    ''' <summary>
    ''' Fills the Z combo from Z_Factor_List in array order. Setting SelectedIndex 0 raises
    ''' SelectedIndexChanged, which starts a recalculation. The combo's Text is parsed as the number
    ''' Z in the thickness methods, while the grid stores only the index, so the list order must
    ''' match between saving and Edit.
    ''' </summary>
    Public Sub Load_Z()
        Dim i As Integer = 0

        With ComboBox_Z
            .Items.Clear()

            For i = 0 To UBound(Z_Factor_List)
                .Items.Add(Z_Factor_List(i))
            Next

            .SelectedIndex = 0
        End With
    End Sub
    ''' <summary>
    ''' Fills the material-type combo from column 0 of MaterialType_List.
    ''' Liczymy_Naprezenia_I_Cisnienie recognises only indexes 0 and 1 when choosing stress rules,
    ''' and the grid stores the index.
    ''' </summary>
    Public Sub Load_MType()
        Dim i As Integer = 0

        With ComboBox_MaterialType
            .Items.Clear()

            For i = 0 To UBound(MaterialType_List)
                .Items.Add(MaterialType_List(i, 0))
            Next

            .SelectedIndex = 0
        End With
    End Sub

    ''' <summary>
    ''' Group boxes and input controls get the bold font and labels the normal one. The focus
    ''' handlers at the end of the class switch a label to bold while its input has focus. The
    ''' percentage labels use Form_STD_Proc.
    ''' </summary>
    Public Sub Form_Font_Set()
        With Me
            'General
            .Font = Form_STD_NormalFont
            'GroupBox_Item
            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont
            'GroupBox_Dimension
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_ItemStandard.Font = Form_STD_NormalFont
            .TextBox_ItemStandard.Font = Form_STD_BoldFont
            .Label_D1.Font = Form_STD_NormalFont
            .TextBox_D1.Font = Form_STD_BoldFont
            .Label_En1.Font = Form_STD_NormalFont
            .TextBox_En1.Font = Form_STD_BoldFont
            .Label_R1.Font = Form_STD_NormalFont
            .TextBox_R1.Font = Form_STD_BoldFont
            .Label_R2.Font = Form_STD_NormalFont
            .TextBox_R2.Font = Form_STD_BoldFont
            .Label_H1.Font = Form_STD_NormalFont
            .TextBox_H1.Font = Form_STD_BoldFont
            .TextBox_H2.Font = Form_STD_BoldFont
            .TextBox_Condition.Font = Form_STD_BoldFont
            'GroupBox_Factor
            .GroupBox_Factor.Font = Form_STD_BoldFont
            .Label_C0.Font = Form_STD_NormalFont
            .TextBox_C0.Font = Form_STD_BoldFont
            .Label_C1.Font = Form_STD_NormalFont
            .TextBox_C1.Font = Form_STD_BoldFont
            .Label_C2.Font = Form_STD_NormalFont
            .TextBox_C2.Font = Form_STD_BoldFont
            .Label_Z.Font = Form_STD_NormalFont
            .ComboBox_Z.Font = Form_STD_BoldFont
            'GroupBox_MaterialType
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
            'GroupBox_DesignCalc
            .GroupBox_DesignCalc.Font = Form_STD_BoldFont
            .Label_DesignPressure.Font = Form_STD_NormalFont
            .TextBox_DesignPressure.Font = Form_STD_BoldFont
            .Label_EminDesign.Font = Form_STD_NormalFont
            .TextBox_EminDesign.Font = Form_STD_BoldFont
            .Label_EordDesign.Font = Form_STD_NormalFont
            .TextBox_EordDesign.Font = Form_STD_BoldFont
            .Label_ProcDesign.Font = Form_STD_Proc
            .TextBox_DesignCondition.Font = Form_STD_BoldFont
            'GroupBox_Testcalc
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
    ''' Clears every input and result, caps text lengths and loads C0, C2 and the design pressure
    ''' from the active master form. Each Text assignment raises TextChanged, so calculations fire
    ''' while fields are still blank and end in the error display until the user fills them in.
    ''' </summary>
    Public Sub Start()

        Call Load_Z()
        Call Load_MType()

        TextBox_Item.MaxLength = 50

        TextBox_ItemStandard.Text = ""
        TextBox_ItemStandard.MaxLength = MaxText

        TextBox_D1.Text = ""
        TextBox_D1.MaxLength = MaxText

        TextBox_En1.Text = ""
        TextBox_En1.MaxLength = MaxText

        TextBox_R1.Text = ""
        TextBox_R1.MaxLength = MaxText

        TextBox_R2.Text = ""
        TextBox_R2.MaxLength = MaxText

        TextBox_H1.Text = ""
        TextBox_H1.MaxLength = MaxText

        TextBox_H2.Text = ""
        TextBox_H2.MaxLength = MaxText

        Button_ItemStandard.Text = ""
        Button_ItemStandard.Image = My.Resources.Base_48x48

        ' Add saves only C1 for this item, so C0 and C2 are taken from the master form each time
        ' Start runs.
        TextBox_C0.Text = Trim(Format(Master_Form.Active_Form.Get_C0, Print_Form.Accuracy_02))
        TextBox_C1.Text = ""
        TextBox_C1.MaxLength = MaxText

        TextBox_C2.Text = Trim(Format(Master_Form.Active_Form.Get_C2, Print_Form.Accuracy_02))

        Button_ZFactorHelp.Text = ""                        'Button_ZFactorHelp
        Button_ZFactorHelp.Image = My.Resources.Help_32x32

        TextBox_MaterialStandard.Text = ""
        TextBox_MaterialStandard.MaxLength = MaxText

        TextBox_MaterialName.Text = ""
        TextBox_MaterialName.MaxLength = MaxText

        TextBox_RPPokojowa.Text = ""
        TextBox_RPPokojowa.MaxLength = MaxText

        TextBox_RPObliczeniowa.Text = ""
        TextBox_RPObliczeniowa.MaxLength = MaxText

        TextBox_AElongation.Text = ""
        TextBox_AElongation.MaxLength = MaxText

        TextBox_Rm.Text = ""
        TextBox_Rm.MaxLength = MaxText

        Button_MaterialStandard.Text = ""
        Button_MaterialStandard.Image = My.Resources.Base_48x48

        TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS, Print_Form.Accuracy_02))
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        ' Both condition boxes start in the failing colour, and Klawisze enables OK only when both
        ' are OK_Color_Back, so a fresh form cannot be saved before both checks pass.
        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        Label_ProcDesign.Text = ""

        TextBox_TestPressure.Text = ""
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        Label_ProcTest.Text = ""

        'Button_OK
        Button_OK.Text = ""
        'Button_NO
        Button_NO.Image = My.Resources.Delete_48x48
        Button_NO.Text = ""
        'Button_OK
        Button_OK.Image = My.Resources.Edit_48x48


    End Sub
    ''' <summary>
    ''' Enables the OK button only when the inputs are complete and both checks have passed. It
    ''' disables OK first, then compares each box's text with a number through late-bound
    ''' conversion. A blank or non-numeric box raises a conversion error that jumps to Koniec,
    ''' leaving OK disabled.
    ''' </summary>
    Public Sub Klawisze()

        Dim lbl As New Label

        On Error GoTo Koniec
        Button_OK.Enabled = False

        'Check if minimum Requirements are done
        If TextBox_D1.Text <= 0 Then Exit Sub
        If TextBox_En1.Text <= 0 Then Exit Sub
        If TextBox_R1.Text <= 0 Then Exit Sub
        If TextBox_R2.Text <= 0 Then Exit Sub
        If TextBox_H1.Text <= 0 Then Exit Sub
        If TextBox_H2.Text <= 0 Then Exit Sub
        If TextBox_C0.Text < 0 Then Exit Sub
        If TextBox_C1.Text < 0 Then Exit Sub
        If TextBox_C2.Text < 0 Then Exit Sub
        If TextBox_RPPokojowa.Text <= 0 Then Exit Sub
        If TextBox_RPObliczeniowa.Text <= 0 Then Exit Sub
        If TextBox_Rm.Text <= 0 Then Exit Sub
        If TextBox_AElongation.Text <= 0 Then Exit Sub

        '- Jesli nazwa elementu nie jest pusta, to w tabeli "Rura" mozna "zapisać" to pole.
        '- Jesli norma elementu nie jest pusta, to w tabeli "Rura" mozna "zapisać" to pole.
        '- Jesli nazwa materialu nie jest pusta, to w tabeli "Rura" mozna "zapisać" to pole.
        '- Jesli norma materialu nie jest pusta, to w tabeli "Rura" mozna "zapisać" to pole.
        If TextBox_Item.Text <> "" And TextBox_ItemStandard.Text <> "" And _
            TextBox_MaterialStandard.Text <> "" And TextBox_MaterialName.Text <> "" And _
            TextBox_DesignCondition.BackColor = OK_Color_Back And TextBox_TestCondition.BackColor = OK_Color_Back Then
            Button_OK.Enabled = True
        End If
Koniec:
    End Sub
    ''' <summary>
    ''' Scans Normy entries 0 to UBound(Normy) - 1 for one with NormItem 8 and NormDim 0 whose file
    ''' exists under Master_Folder + Data_Dir. The first match enables the button. When Normy_Event
    ''' is False, nothing is scanned and the button stays disabled.
    ''' </summary>
    Public Sub DishedEnd_Norm_Check()
        Dim Str As String
        Dim Item As Integer
        Dim Item_Number As Integer

        'Set Directiory for Cross Data
        Str = Master_Folder + Data_Dir
        Item = 8
        Item_Number = 0

        Button_ItemStandard.Enabled = False

        If Normy_Event = False Then Exit Sub

        For Item_Number = 0 To UBound(Normy) - 1

            If Normy(Item_Number).NormItem = Item And _
                Normy(Item_Number).NormDim = 0 And _
                My.Computer.FileSystem.FileExists(Str & Normy(Item_Number).NormFile) Then
                Button_ItemStandard.Enabled = True
                Exit Sub
            End If
        Next
    End Sub
    ''' <summary>
    ''' Enables the material-standard button on the first entry with NormItem below 6 and
    ''' NormMaterial 0 whose file exists in the data folder. The scan range and the Normy_Event
    ''' guard match DishedEnd_Norm_Check.
    ''' </summary>
    Public Sub Material_Norm_Check()

        Dim Str As String
        Dim MItem As Integer
        Dim MaterialNumber As Integer

        'Set Directiory for Cross Data
        Str = Master_Folder + Data_Dir
        MItem = 6
        Button_MaterialStandard.Enabled = False

        If Normy_Event = False Then Exit Sub

        For MaterialNumber = 0 To UBound(Normy) - 1

            If Normy(MaterialNumber).NormItem < MItem And _
                Normy(MaterialNumber).NormMaterial = 0 Then
                If My.Computer.FileSystem.FileExists(Str & Normy(MaterialNumber).NormFile) Then
                    Button_MaterialStandard.Enabled = True
                    Exit Sub
                End If
            End If
        Next
    End Sub
    ''' <summary>
    ''' Sets F_20, F_TS and F_Test from the material type and elongation A5, then the candidate test
    ''' pressures and the governing P_Test_Hydro. A parse error jumps to Koniec with the stresses
    ''' and P_Test_Hydro still at the 0 assigned at the start. For a material index other than 0 or
    ''' 1, the stresses also stay 0.
    ''' </summary>
    Public Sub Liczymy_Naprezenia_I_Cisnienie()

        Dim DESIGN_20_01 As Double = 0   'Obliczenie 01
        Dim DESIGN_20_02 As Double = 0   'Obliczenie 02 dla RmA
        Dim DESIGN_20_03 As Double = 0   'Obliczenie 03 dla A5

        'Liczymy dla temperatury obliczeniowej (T.S.)
        Dim TS_01 As Double = 0          'Obliczenie 01
        Dim TS_02 As Double = 0          'Obliczenie 02

        'Dla próby hydraulicznej

        Dim Test_01 As Double = 0
        Dim Test_02 As Double = 0
        Dim Test_03 As Double = 0

        Dim lbl As New Label

        On Error GoTo Koniec

        F_20 = 0
        F_TS = 0
        F_Test = 0
        P_Test_Hydro = 0

        'Sprawdzenie wymaganej normy
        'Liczenie dla: Metałów żelaznych o A5 < 30 %
        If ComboBox_MaterialType.SelectedIndex = 0 Then

            'Liczymy dla temperatury pokojowej
            DESIGN_20_01 = CDbl(TextBox_RPPokojowa.Text) / 1.5 'Obliczenie 01
            ' Example for index 0: Rp = 235 and Rm = 360 give 235 / 1.5 = 156.67 and 360 / 2.4 =
            ' 150, so F_20 = 150.
            DESIGN_20_02 = CDbl(TextBox_Rm.Text) / 2.4

            F_20 = Math.Min(DESIGN_20_01, DESIGN_20_02)

            'Liczymy dla temperatury obliczeniowej (T.S.)
            TS_01 = CDbl(TextBox_RPObliczeniowa.Text) / 1.5
            ' The design-temperature stress uses only the value from TextBox_RPObliczeniowa. For
            ' example, 200 / 1.5 = 133.33.
            F_TS = TS_01

            'Dla próby Wodnej 
            F_Test = CDbl(TextBox_RPPokojowa.Text) * 0.95

        End If

        'Sprawdzenie wymaganej normy
        'Liczenie dla: Metałów żelaznych
        If ComboBox_MaterialType.SelectedIndex = 1 Then

            '35 % =< A5
            If CDbl(TextBox_AElongation.Text) >= 35 Then

                'Liczymy dla temperatury pokojowej
                F_20 = (CDbl(TextBox_RPPokojowa.Text) / 1.5)

                ' The Rm guard leaves DESIGN_20_02 and DESIGN_20_03 at 0 when Rm is not positive.
                ' In that case the Max below falls back to Rp / 1.5.
                If CDbl(TextBox_Rm.Text) > 0 Then
                    DESIGN_20_02 = CDbl(TextBox_Rm.Text) / 3
                    DESIGN_20_03 = CDbl(TextBox_RPPokojowa.Text) / 1.2
                End If

                ' Example with A5 ≥ 35, Rp = 220 and Rm = 520: 220 / 1.5 = 146.67, and min(520 / 3
                ' = 173.33, 220 / 1.2 = 183.33) = 173.33, so F_20 = 173.33.
                F_20 = Math.Max(F_20, Math.Min(DESIGN_20_02, DESIGN_20_03))

                'Liczymy dla temperatury obliczeniowej
                TS_01 = (CDbl(TextBox_RPObliczeniowa.Text) / 1.5)
                F_TS = TS_01

                'Dla próby Wodnej 
                Test_01 = CDbl(TextBox_RPPokojowa.Text) * 0.95
                Test_02 = CDbl(TextBox_Rm.Text) * 0.45
                ' In this band the test stress is the larger of 0.95·Rp and 0.45·Rm. In the 30–35
                ' % band below it is the smaller of the same two values.
                F_Test = Math.Max(Test_01, Test_02)



            End If

            '30% =< A5 < 35% 
            If CDbl(TextBox_AElongation.Text) < 35 And
               CDbl(TextBox_AElongation.Text) >= 30 Then

                'Liczymy dla temperatury pokojowej
                DESIGN_20_02 = CDbl(TextBox_Rm.Text) / 2.4 'Obliczenie 02 dla RmA
                DESIGN_20_03 = CDbl(TextBox_RPPokojowa.Text) / 1.5 'Obliczenie 03 dla A5
                ' The three elongation bands (≥ 35, 30 to < 35, < 30) do not overlap, so exactly
                ' one of the three If blocks sets the stresses for index 1.
                F_20 = Math.Min(DESIGN_20_02, DESIGN_20_03)

                'Liczymy dla temperatury obliczeniowej
                DESIGN_20_03 = CDbl(TextBox_RPObliczeniowa.Text) / 1.5 'Obliczenie 03 dla A5
                F_TS = DESIGN_20_03

                'Dla próby Wodnej 
                Test_01 = CDbl(TextBox_RPPokojowa.Text) * 0.95
                Test_02 = CDbl(TextBox_Rm.Text) * 0.45
                F_Test = Math.Min(Test_01, Test_02)

            End If

            'Sprawdzenie wymaganej normy
            'Liczenie dla: Metałów żelaznych o A5 < 30 %
            If CDbl(TextBox_AElongation.Text) < 30 Then

                'Liczymy dla temperatury pokojowej
                DESIGN_20_01 = CDbl(TextBox_RPPokojowa.Text) / 1.5 'Obliczenie 01
                DESIGN_20_02 = CDbl(TextBox_Rm.Text) / 2.4 'Obliczenie 02 dla RmA
                F_20 = Math.Min(DESIGN_20_01, DESIGN_20_02)

                'Liczymy dla temperatury obliczeniowej (T.S.)
                TS_01 = CDbl(TextBox_RPObliczeniowa.Text) / 1.5 'Obliczenie 01
                F_TS = TS_01

                'Dla próby Wodnej 
                F_Test = CDbl(TextBox_RPPokojowa.Text) * 0.95

            End If

        End If

        'Dla "Due to production tests according to 7.4.2, including the cases when the component is 
        'insulated by the manufacturer:"

        'Sprawdzane Ciśnienie testowe [ 7.4.2.1-0 ]
        'Skorygowane Ciśnienie Hydrostatyczne 
        TS_01 = ((1.25 * CDbl(TextBox_DesignPressure.Text) * (F_20 / F_TS)))
        ' Example: design pressure 16, F_20 = 150 and F_TS = 133.33 give 1.25 · 16 · 1.125 = 22.5.
        ' Assigning the formatted string to a Double rounds the value to the Accuracy_02
        ' precision.
        P_Test_W1 = Trim(Format(TS_01, Print_Form.Accuracy_02))

        'Dla "Tests according to 7.4.3 due to repair, modification and at installation:"

        'Sprawdzane Ciśnienie testowe [7.4.3.2-0] 
        'Nieskorygowane Ciśnienie Hydrostatyczne
        'Must be the rateds PS
        TS_02 = (1.43 * CDbl(TextBox_DesignPressure.Text))
        ' Example: 1.43 · 16 = 22.88. This candidate does not depend on the material.
        P_Test_W2 = Trim(Format(TS_02, Print_Form.Accuracy_02))

        'Pressure test (3.14.3)
        Test_03 = CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text)

        ' The maximum here uses the unrounded TS_01 and TS_02, while P_Test_W1 and P_Test_W2 hold
        ' the rounded values.
        TS_01 = Math.Max(TS_01, TS_02)
        ' The governing value is the larger of the computed pressure and the master form's test
        ' pressure. For example, max(22.88, 20) = 22.88. A non-numeric master value raises an
        ' error that jumps to Koniec.
        P_Test_Hydro = Math.Max(TS_01, Test_03)

        ' For a pneumatic test with pneumatic type index 1, the master form's test pressure alone
        ' replaces the maximum.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test And _
            Master_Form.Active_Form.ComboBox_PneumaticType.SelectedIndex = 1 Then
            P_Test_Hydro = Trim(Format(Test_03, Print_Form.Accuracy_02))
        End If

        ' Display only; Grubosc_Dla_Par_Proby reads the field P_Test_Hydro, not this box.
        TextBox_TestPressure.Text = Trim(Format(P_Test_Hydro, Print_Form.Accuracy_02))

Koniec:

    End Sub
    ''' <summary>
    ''' Sets Di and the W flags and colours TextBox_Condition. Returns True with a passing message
    ''' when either acceptance rule holds. Otherwise, or on any conversion error, it shows the red
    ''' error text, calls Klawisze and returns False.
    ''' </summary>
    Public Function Warunki_Geometryczne() As Boolean

        Dim D1 As Double
        Dim En1 As Double
        Dim h01 As Double
        Dim R01 As Double
        Dim H1 As Double

        Dim Condtition_done As String = ""
        Dim lbl As New Label

        On Error GoTo Koniec

        D1 = TextBox_D1.Text
        En1 = TextBox_En1.Text
        R01 = TextBox_R1.Text
        ' The value named H1 here comes from TextBox_R2 and h01 from TextBox_H1. The conditions
        ' below use H1.
        H1 = TextBox_R2.Text
        h01 = TextBox_H1.Text

        TextBox_Condition.BackColor = DefaultBackColor
        TextBox_Condition.ForeColor = DefaultForeColor

        Geometry_W1 = False
        Geometry_W2 = False
        Geometry_W3 = False
        Geometry_W4 = False
        Geometry_W5 = False
        Geometry_W6 = False
        Geometry_W7 = False
        Geometry_W8 = False

        ' Example: D1 = 1000 and En1 = 10 give Di = 980. W1 then needs H1 ≤ 196, W2 H1 ≥ 58.8, W3
        ' H1 ≥ 20, W4 0.98 < En1 ≤ 78.4 and W5 R01 ≤ 1000. W6 is false, since 10 is not below
        ' 2.94.
        Di = D1 - (2 * En1)

        'Warunek W1
        If (H1 <= 0.2 * Di) Then Geometry_W1 = True
        'Warunek W2
        If (H1 >= 0.06 * Di) Then Geometry_W2 = True
        'Warunek W3
        If (H1 >= 2 * En1) Then Geometry_W3 = True
        'Warunek W4
        If ((0.001 * Di) < En1 And En1 <= (0.08 * Di)) Then Geometry_W4 = True
        'Warunek W5 - http://pl.wikipedia.org/wiki/D%C5%84o_elipsoidalne
        If R01 <= D1 Then Geometry_W5 = True
        'W6 teoria z EN 13480- 3.6.1.4
        If En1 < (0.003 * Di) Then Geometry_W6 = True

        'DP_300 page 33
        If (1.7 < K_Factor And K_Factor < 2.2) Then
            ' W7 and W8 use exact Double equality, so only inputs matching the formulas exactly
            ' pass. For example, K = 2 requires H1 = 0.17·Di and R01 = 0.9·Di.
            If H1 = (Di * (0.5 / K_Factor - 0.08)) Then Geometry_W7 = True
            If R01 = (Di * (0.44 * K_Factor + 0.02)) Then Geometry_W8 = True
        End If

        ' When W1 and W2 hold, H1 / Di lies between 0.06 and 0.2. That is the range
        ' Factor_Calculation interpolates Beta over.
        If (Geometry_W1 And Geometry_W2 And Geometry_W3 And Geometry_W4 And Geometry_W5) Then

            TextBox_Condition.BackColor = OK_Color_Back

            Condtition_done = "Dimmension fulfilled"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "DimensionFullFilled") <> "" Then
                Condtition_done = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "DimensionFullFilled")
            End If

            TextBox_Condition.Text = Condtition_done

            ' A thin wall (W6) still passes, but the fulfilled text is replaced by a restriction
            ' message.
            If Geometry_W6 Then
                Condtition_done = "Only Carbon Steel and Austenitic Stainless Steel ends, and"
                If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "CarbonSteelOnly") <> "" Then
                    Condtition_done = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "CarbonSteelOnly")
                End If
                ' ChrW(176) is the degree sign, so the message ends with " TS<100 [°C]".
                Condtition_done = Condtition_done + " TS<100 [" + ChrW(176) + "C]"
                TextBox_Condition.Text = Condtition_done
            End If

            Return True

        ElseIf K_Factor > 0 And Geometry_W7 And Geometry_W8 Then

            ' The second rule accepts geometry only when K_Factor is positive and both exact-match
            ' conditions hold. Its message has no W6 note.
            TextBox_Condition.BackColor = OK_Color_Back

            Condtition_done = "Dimmension fulfilled"
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "DimensionFullFilled") <> "" Then
                Condtition_done = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "DimensionFullFilled")
            End If

            TextBox_Condition.Text = Condtition_done

            Return True

        End If

' Reached when neither rule accepts, or through On Error when a box does not convert. Klawisze
' runs here so OK is disabled at once.
Koniec:

        TextBox_Condition.BackColor = NO_Color_Back
        TextBox_Condition.ForeColor = NO_Color_Fore

        Condtition_done = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then
            Condtition_done = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
        End If

        TextBox_Condition.Text = Condtition_done
        Klawisze()
        Return False
    End Function
    ''' <summary>
    ''' Computes Y, Z, X, N, K and the interpolated Beta_Factor from the current boxes and the field
    ''' Di. It has no error handler, so a conversion error propagates to FormCalculationUpdate,
    ''' whose handler jumps to its Koniec.
    ''' </summary>
    Public Sub Factor_Calculation()
        Dim En1 As Double = TextBox_En1.Text
        Dim H2 As Double
        Dim R01 As Double = TextBox_R1.Text
        Dim H1 As Double = TextBox_R2.Text
        H2 = TextBox_H2.Text

        'Parametr1
        'Y_Factor = min(En1/R01 oraz 0.04)
        Y_Factor = Math.Min(En1 / R01, 0.04)
        'Parametr2
        Z_Factor = Math.Log10(1 / Y_Factor)
        'Parametr3
        X_Factor = (H1 / Di)
        'Parametr4
        N_Factor = (1.006 - (1 / (6.2 + (90 * Y_Factor) ^ 4)))

        'Parametr A 
        K_Factor = Di / H2

        'Liczymy współczynnik Beta
        'Współczynnik Beta dla X_Factor = 0,06
        Beta006_Factor = N_Factor * (((-0.3635) * (Z_Factor ^ 3)) + ((2.2124) * (Z_Factor ^ 2)) - ((3.2937) * Z_Factor) + 1.8873)
        'Współczynnik Beta dla X_Factor = 0,1
        Beta01_Factor = N_Factor * (((-0.1833) * (Z_Factor ^ 3)) + ((1.0383) * (Z_Factor ^ 2)) - ((1.2943) * Z_Factor) + (0.837))
        'Współczynnik Beta dla X_Factor = 0,2
        Beta02_Factor = Math.Max(((0.532 - 1.843 * Y_Factor) - (78.375 * (Y_Factor ^ 2))), 0.5)

        'Interpolacja współczynnika Beta
        If X_Factor = 0.06 Then Beta_Factor = Beta006_Factor
        ' Linear interpolation; the weights add to 1 because 25 · 0.04 = 1. Example: X = 0.08
        ' gives 0.5·0.847 + 0.5·0.697 ≈ 0.772.
        If 0.06 < X_Factor And X_Factor < 0.1 Then Beta_Factor = 25 * ((0.1 - X_Factor) * Beta006_Factor + (X_Factor - 0.06) * Beta01_Factor)
        If X_Factor = 0.1 Then Beta_Factor = Beta01_Factor
        ' Same interpolation over the 0.1 to 0.2 span (10 · 0.1 = 1). Example: X = 0.15 gives
        ' 0.5·0.697 + 0.5·0.5 ≈ 0.598.
        If 0.1 < X_Factor And X_Factor < 0.2 Then Beta_Factor = 10 * ((0.2 - X_Factor) * Beta01_Factor + (X_Factor - 0.1) * Beta02_Factor)
        If X_Factor = 0.2 Then Beta_Factor = Beta02_Factor

    End Sub
    ''' <summary>
    ''' Design check. It needs F_TS from Liczymy_Naprezenia_I_Cisnienie, and Beta_Factor and Di from
    ''' the earlier steps. It passes only when En1 &gt; Eord, and then also computes the permissible
    ''' pressures. A failing check falls through to Koniec and is shown exactly like invalid input.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Obl()

        Dim Condtition_done As String = ""
        Dim Emin As Double = 0
        Dim Eord As Double = 0
        Dim Procent As Double = 0
        Dim lbl As New Label

        On Error GoTo Koniec

        'http://pl.wikipedia.org/wiki/Dno_wypuk%C5%82e
        '1) Sprawdzenie "PS"

        Dim En1 As Double = TextBox_En1.Text
        Dim R01 As Double = TextBox_R1.Text
        Dim H1 As Double = TextBox_R2.Text
        Dim C0 As Double = TextBox_C0.Text
        Dim C1 As Double = TextBox_C1.Text
        Dim C2 As Double = TextBox_C2.Text

        Dim Z As Double = ComboBox_Z.Text
        ' The design pressure is divided by 10 here; DISHED_MOP is multiplied by 10 to return to
        ' the same unit.
        Dim P01 As Double = TextBox_DesignPressure.Text / 10

        '1.1) - Calculation - First Step
        '1.2) - Calculation - Verification
        'PS = MEOP

        es_TS = ((P01 * R01) / (2 * F_TS * Z - (0.5 * P01)))                  'ELEMENTARY SHELL - Calculated Thickness (CYLINDER)

        '2) ELEMENTARY KNUCKLE (Lamell-1)
        '2.1 First Opening - Calculation - Minimum Required Thickness
        ekny_TS = Beta_Factor * P01 * (0.75 * R01 + 0.2 * Di) / F_TS          'ELEMENTARY KNUCKLE (Lamell-1) Calculated Thickness

        '3) ELEMENTARY KNUCKLE (Lamell-2)
        '3.1 First Opening - Calculation - Minimum Required Thickness
        eknb_TS = (0.75 * R01 + 0.2 * Di) * ((P01 / (111 * F_TS)) * ((Di / H1) ^ 0.825)) ^ 0.6666666666666666 'ELEMENTARY KNUCKLE (Lamell-2) Calculated Thickness

        TextBox_DesignCondition.BackColor = DefaultBackColor
        TextBox_DesignCondition.ForeColor = DefaultForeColor

        ' The governing minimum thickness is the largest of the three: max(3.01, 5.29, 5.20) =
        ' 5.29 in the example.
        Emin = Math.Max(es_TS, ekny_TS)
        Emin = Math.Max(Emin, eknb_TS)
        emin_obl = Emin

        TextBox_EminDesign.Text = Trim(Format(Emin, Print_Form.Accuracy_02))

        'Wyliczenia eord
        Eord = Emin + C0 + C1 + C2
        eord_obl = Eord

        TextBox_EordDesign.Text = Trim(Format(Eord, Print_Form.Accuracy_02))

        ' The comparison is strict, so En1 equal to Eord fails.
        If (En1 > Eord) Then
            'Wyliczenia procenytowego npr (92%)
            TextBox_DesignCondition.BackColor = OK_Color_Back

            Condtition_done = "Condition en > eord is done"
            If LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then
                Condtition_done = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
            End If

            TextBox_DesignCondition.Text = Condtition_done

            ' Example: 6.29 · 100 / 10 = 62.9, displayed as a rounded percentage through
            ' Accuracy_00.
            Procent = Eord * 100 / En1
            Procent_obl = Procent
            Label_ProcDesign.Text = Format(Procent, Print_Form.Accuracy_00) + "%"

            '1.2) - Calculation - Verification
            DISHED_PS = 2 * F_TS * En1 * Z / (R01 + 0.5 * En1)
            ' Example: 133.33·10 / (0.772·571) ≈ 3.03.
            DISHED_Pkny = F_TS * En1 / (Beta_Factor * (0.75 * R01 + 0.2 * Di))
            ' Example: 14800 · (10 / 571)^1.5 · (78.4 / 980)^0.825 ≈ 4.27.
            DISHED_Pknb = (111 * F_TS) * ((En1) / (0.75 * R01 + 0.2 * Di)) ^ 1.5 * (H1 / Di) ^ 0.825
            DISHED_MOP = Math.Min(DISHED_PS, DISHED_Pkny)
            DISHED_MOP = Math.Min(DISHED_MOP, DISHED_Pknb)
            ' Example: min(5.28, 3.03, 4.27) = 3.03, times 10 = 30.3 in the design-pressure unit.
            DISHED_MOP = DISHED_MOP * 10

            Exit Sub
        End If

' Reached both on conversion errors and when En1 does not exceed Eord. It paints the design result
' red, clears its numbers and refreshes the OK button.
Koniec:

        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore

        Condtition_done = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then
            Condtition_done = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
        End If

        TextBox_DesignCondition.Text = Condtition_done
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""
        Klawisze()
    End Sub
    ''' <summary>
    ''' Test-pressure check. It mirrors Grubosc_Dla_Par_Obl but uses F_Test and P_Test_Hydro / 10,
    ''' and computes no permissible pressures. It depends on Liczymy_Naprezenia_I_Cisnienie having
    ''' set both values.
    ''' </summary>
    Public Sub Grubosc_Dla_Par_Proby()

        Dim Condtition_done As String = ""
        Dim Emin As Double = 0
        Dim Eord As Double = 0
        Dim Procent As Double = 0
        Dim lbl As New Label

        On Error GoTo Koniec

        'http://pl.wikipedia.org/wiki/Dno_wypuk%C5%82e
        'Sprawdzenie "PT"

        Dim En1 As Double = TextBox_En1.Text
        Dim R01 As Double = TextBox_R1.Text
        Dim H1 As Double = TextBox_R2.Text
        Dim C0 As Double = TextBox_C0.Text
        Dim C1 As Double = TextBox_C1.Text
        Dim C2 As Double = TextBox_C2.Text

        Dim Z As Double = ComboBox_Z.Text

        'Tests according to 7.4.2 due to production:
        Dim PZ As Double = P_Test_Hydro / 10

        '2.1) - Calculation - First Step
        es_20 = ((PZ * R01) / (2 * F_Test * Z - (0.5 * PZ)))                'ELEMENTARY SHELL - Calculated Thickness (CYLINDER)

        '2.3) ELEMENTARY KNUCKLE (Lamell-1)
        '2.3.1 First Opening - Calculation - Minimum Required Thickness
        ekny_20 = (Beta_Factor * PZ * (0.75 * R01 + 0.2 * Di)) / F_Test    'ELEMENTARY KNUCKLE (Lamell-1) Calculated Thickness

        '3.3) ELEMENTARY KNUCKLE (Lamell-2)
        '3.3.1 First Opening - Calculation - Minimum Required Thickness
        eknb_20 = ((0.75 * R01 + 0.2 * Di) * ((PZ / (111 * F_Test)) * ((Di / H1) ^ 0.825)) ^ 0.6666666666666666) 'ELEMENTARY KNUCKLE (Lamell-2) Calculated Thickness

        TextBox_TestCondition.BackColor = DefaultBackColor
        TextBox_TestCondition.ForeColor = DefaultForeColor

        ' Example: P_Test_Hydro = 22.88 gives PZ = 2.288. With F_Test = 223.25, es_20 = 1144 /
        ' (446.5 − 1.144) ≈ 2.57, and Emin is again the largest of the three thicknesses.
        Emin = Math.Max(es_20, ekny_20)
        Emin = Math.Max(Emin, eknb_20)
        emin_test = Emin

        TextBox_EminTest.Text = Trim(Format(Emin, Print_Form.Accuracy_02))

        'Wyliczenia eord
        Eord = Emin + C0 + C1 + C2
        eord_test = Eord
        TextBox_EordTest.Text = Trim(Format(Eord, Print_Form.Accuracy_02))

        ' The same strict En1 > Eord rule as the design check.
        If (En1 > Eord) Then
            'Wyliczenia procenytowego npr (92%)
            TextBox_TestCondition.BackColor = OK_Color_Back

            Condtition_done = "Condition en > eord is done"
            If LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE") <> "" Then
                Condtition_done = LanguageMain_Get_Word("Obliczenia_Rura_Warunek_1", "DONE")
            End If

            TextBox_TestCondition.Text = Condtition_done

            Procent = Eord * 100 / En1
            Procent_test = Procent
            Label_ProcTest.Text = Format(Procent, Print_Form.Accuracy_00) + "%"

            Exit Sub
        End If


' Covers conversion errors and a failed test check alike.
Koniec:

        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore

        Condtition_done = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then
            Condtition_done = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
        End If

        TextBox_TestCondition.Text = Condtition_done
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""
        Klawisze()
    End Sub
    ''' <summary>
    ''' Returns True when another grid row already has the same Item_Description as TextBox_Item. In
    ''' "Add" mode every row is compared.
    ''' </summary>
    Public Function DuplicateChecker(FormStatus As String) As Boolean
        Dim i As Integer = 0

        For i = 0 To (Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1)

            If FormStatus = "Add" Then
                If Master_Form.Active_Form.DataGridView_PipeItems("Item_Description", i).Value = TextBox_Item.Text Then
                    Return True
                End If
            End If

            ' In "Edit" mode the currently selected row is skipped, so saving a row under its own
            ' name is not a duplicate. GetFirstRow returns -1 when nothing is selected, and then
            ' every row is compared.
            If FormStatus = "Edit" And (i <> Master_Form.Active_Form.DataGridView_PipeItems. _
                                       Rows.GetFirstRow(DataGridViewElementStates.Selected)) Then

                If Master_Form.Active_Form.DataGridView_PipeItems("Item_Description", i).Value = TextBox_Item.Text Then
                    Return True
                End If
            End If
        Next

        Return False

    End Function
    ''' <summary>
    ''' Central recalculation, run on every relevant input change. It resets all shared results,
    ''' checks geometry, validates the numbers and runs the four calculation steps in order. Any
    ''' conversion error or rejected value sends both result areas to the red error state.
    ''' </summary>
    Public Sub FormCalculationUpdate()

        Dim en As Double
        Dim D1 As Double
        Dim R01 As Double
        Dim R02 As Double
        Dim H01 As Double
        Dim H02 As Double
        Dim C1 As Double

        Dim RP As Double
        Dim Az As Double
        Dim RM As Double
        Dim AElongation As Double

        Dim Geometry_Condition As Boolean

        Dim Condtition_done As String = ""
        Dim lbl As New Label

        On Error GoTo Koniec

        ' Resetting first keeps results from earlier inputs out of the display and out of a later
        ' Add.
        P_Test_W1 = 0
        P_Test_W2 = 0
        P_Test_Hydro = 0
        P_Test_Pneum = 0
        Di = 0
        Geometry_W1 = False
        Geometry_W2 = False
        Geometry_W3 = False
        Geometry_W4 = False
        Geometry_W5 = False
        Geometry_W6 = False
        Geometry_W7 = False
        Geometry_W8 = False
        Beta_Factor = 0
        Beta006_Factor = 0
        Beta01_Factor = 0
        Beta02_Factor = 0
        Y_Factor = 0
        Z_Factor = 0
        N_Factor = 0
        K_Factor = 0
        es_TS = 0
        eknb_TS = 0
        ekny_TS = 0
        emin_obl = 0
        eord_obl = 0
        Procent_obl = 0
        es_20 = 0
        eknb_20 = 0
        ekny_20 = 0
        emin_test = 0
        eord_test = 0
        Procent_test = 0
        DISHED_PS = 0
        DISHED_Pknb = 0
        DISHED_Pkny = 0
        DISHED_MOP = 0

        TextBox_DesignCondition.BackColor = DefaultBackColor
        TextBox_DesignCondition.ForeColor = DefaultForeColor
        TextBox_TestCondition.BackColor = DefaultBackColor
        TextBox_TestCondition.ForeColor = DefaultForeColor

        D1 = TextBox_D1.Text
        en = TextBox_En1.Text
        R01 = TextBox_R1.Text
        R02 = TextBox_R2.Text
        H01 = TextBox_H1.Text
        H02 = TextBox_H2.Text
        C1 = TextBox_C1.Text
        ' K_Factor must be set before Warunki_Geometryczne, because conditions W7 and W8 read it.
        K_Factor = (D1 - (2 * en)) / H02
        ' Besides returning the verdict, this call sets Di for all later steps and updates
        ' TextBox_Condition, even when the material fields below are still invalid.
        Geometry_Condition = Warunki_Geometryczne()

        RP = TextBox_RPPokojowa.Text
        Az = TextBox_RPObliczeniowa.Text
        RM = TextBox_Rm.Text
        AElongation = TextBox_AElongation.Text

        If D1 <= 0 Then
            GoTo Koniec
        ElseIf en <= 0 Then
            GoTo Koniec
        ElseIf R01 <= 0 Then
            GoTo Koniec
        ElseIf R02 <= 0 Then
            GoTo Koniec
        ElseIf H01 <= 0 Then
            GoTo Koniec
        ElseIf H02 <= 0 Then
            GoTo Koniec
        ElseIf C1 < 0 Then
            GoTo Koniec
        ElseIf Geometry_Condition = False Then
            GoTo Koniec
        ElseIf RP <= 0 Then
            GoTo Koniec
        ElseIf Az <= 0 Then
            GoTo Koniec
        ElseIf RM <= 0 Then
            GoTo Koniec
        ElseIf AElongation <= 0 Then
            GoTo Koniec
        End If

        'Calculation
        Liczymy_Naprezenia_I_Cisnienie()
        ' Order matters: stresses and test pressure come first, then the factors (which need Di),
        ' then the design check and the test check, each reading fields set by the previous step.
        Factor_Calculation()
        Grubosc_Dla_Par_Obl()
        Grubosc_Dla_Par_Proby()

        ' Called last, so OK reflects the colours both checks have just set.
        Klawisze()
        Exit Sub

' Paints both result areas red and clears their numbers. TextBox_Condition keeps whatever
' Warunki_Geometryczne wrote.
Koniec:

        Condtition_done = "Correct or complete data"
        If LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text") <> "" Then
            Condtition_done = LanguageMain_Get_Word("Obliczenia_Rura_Language", "Me.WarunekTextBox1_ERROR.Text")
        End If

        TextBox_DesignCondition.BackColor = NO_Color_Back
        TextBox_DesignCondition.ForeColor = NO_Color_Fore
        TextBox_DesignCondition.Text = Condtition_done
        TextBox_EminDesign.Text = ""
        TextBox_EordDesign.Text = ""
        Label_ProcDesign.Text = ""

        TextBox_TestCondition.BackColor = NO_Color_Back
        TextBox_TestCondition.ForeColor = NO_Color_Fore
        TextBox_TestCondition.Text = Condtition_done
        TextBox_EminTest.Text = ""
        TextBox_EordTest.Text = ""
        Label_ProcTest.Text = ""

        Klawisze()
    End Sub
    ''' <summary>
    ''' Changes that do not affect the calculation (names, standards) only re-evaluate OK. The
    ''' percentage labels are included because their text changes whenever a check passes or is
    ''' cleared.
    ''' </summary>
    Private Sub TextBox_Item_TextChanged(sender As Object, e As EventArgs) Handles _
        Label_ProcTest.TextChanged, _
        Label_ProcDesign.TextChanged, TextBox_MaterialStandard.TextChanged, TextBox_MaterialName.TextChanged, _
         TextBox_ItemStandard.TextChanged, TextBox_Item.TextChanged
        Klawisze()    'Ustawienie "Enabled" dla przycisku OK"
    End Sub
    ''' <summary>
    ''' Every input that feeds the calculation triggers a full recalculation on each keystroke or
    ''' selection change.
    ''' </summary>
    Private Sub TextBox_D1_TextChanged(sender As Object, e As EventArgs) Handles _
        TextBox_R2.TextChanged, _
        TextBox_H2.TextChanged, _
        ComboBox_Z.SelectedIndexChanged, _
        TextBox_C1.TextChanged, _
        TextBox_H1.TextChanged, _
        TextBox_R1.TextChanged, _
        TextBox_D1.TextChanged, TextBox_En1.TextChanged, _
       TextBox_Rm.TextChanged, TextBox_RPObliczeniowa.TextChanged, TextBox_RPPokojowa.TextChanged, _
       TextBox_AElongation.TextChanged, ComboBox_MaterialType.SelectedIndexChanged

        Call FormCalculationUpdate()
    End Sub

    ''' <summary>
    ''' Loads grid row SelRow into the form for editing. Start clears everything first, then each
    ''' field is copied from the row. Each assignment raises a recalculation, so the final state
    ''' comes from the last assignment, when all fields are filled. Z and the material type are
    ''' restored by combo index.
    ''' </summary>
    Public Sub Edit(SelRow As Integer)

        ' Loads the localised texts before Start fills the controls.
        Obliczenia_DnoElipsoidalne_Language()

        Form_Event = "Edit"
        RowSelect = SelRow

        Start()

        'Zapis Do TextBox
        TextBox_Item.Text = Master_Form.Active_Form.DataGridView_PipeItems _
            ("Item_Description", SelRow).Value
        '--------------------------------------------------
        TextBox_ItemStandard.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Item_Standard", SelRow).Value
        '--------------------------------------------------
        'Dimension
        'h01 / d01
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_D1.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Dim_01", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_En1.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Dim_02", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_R1.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Dim_03", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_R2.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Dim_04", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_H1.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Dim_05", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_H2.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Dim_06", SelRow).Value
        '--------------------------------------------------
        'Factors C0 is same as Rura
        '--------------------------------------------------
        TextBox_C1.Text = Format(CDbl(Master_Form.Active_Form. _
            DataGridView_PipeItems("C1", SelRow).Value), Print_Form.Accuracy_02).Trim
        '--------------------------------------------------
        '--------------------------------------------------
        ComboBox_Z.SelectedIndex = Master_Form.Active_Form.DataGridView_PipeItems("Z", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_MaterialStandard.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Material_Standard", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_MaterialName.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Material_Name", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_RPPokojowa.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("RPPokojowa", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_RPObliczeniowa.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("RPObliczeniowa", SelRow).Value
        '--------------------------------------------------
        '--------------------------------------------------
        TextBox_Rm.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("Material_Rm", SelRow).Value
        '--------------------------------------------------
        ComboBox_MaterialType.SelectedIndex = Master_Form.Active_Form. _
            DataGridView_PipeItems("Material_Type", SelRow).Value
        '--------------------------------------------------
        TextBox_AElongation.Text = Master_Form.Active_Form. _
            DataGridView_PipeItems("AElongation", SelRow).Value
        '--------------------------------------------------
        Klawisze()
    End Sub
    ''' <summary>
    ''' Writes the form's values into a grid row: a new row in "Add" mode, otherwise row SelRow.
    ''' Item_Name joins the name with the outer diameter and thickness. For example, "End A" with D1
    ''' = 1000 and En1 = 10 becomes "End A (ø1000x10)". Button_OK_Click later uses this to find the
    ''' row again after sorting.
    ''' </summary>
    Public Sub Add(SelRow As Integer)

        Dim Row As Integer = 0
        Dim Cell As Integer = 0

        'If form in "ADD" mode?
        If Form_Event = "Add" Then
            Master_Form.Active_Form.DataGridView_PipeItems.Rows.Add()
            ' The new row is the last one, because Rows.Add appends it.
            Row = Master_Form.Active_Form.DataGridView_PipeItems.Rows.Count - 1
        Else
            'if form in "EDIT" mode?
            Row = SelRow
        End If

        'All To re-calculated
        With Master_Form.Active_Form.DataGridView_PipeItems
            ' Column 0 is left untouched. Every other column is first set to "0", then overwritten
            ' below for the columns this form owns. Item_Status is blanked, and Item_Utilization
            ' stays Utilization_Failed unless a percentage is written at the end.
            For Cell = 1 To .ColumnCount - 1
                .Item(Cell, Row).Value = "0"
                .Item("Item_Status", Row).Value = ""
                .Item("Item_Utilization", Row).Value = Utilization_Failed
            Next
        End With

        'Dane trzeba zapisać ręcznie
        'Z TextBox do DataGridView

        With Master_Form.Active_Form.DataGridView_PipeItems

            'Type

            .Item("Item_Type", Row).Value = Item_Type

            'Opis elementu jest dla ludzi
            .Item("Item_Name", Row).Value = TextBox_Item.Text + " (ø" + _
                CDbl(TextBox_D1.Text).ToString + "x" + _
                CDbl(TextBox_En1.Text).ToString + ")"
            '--------------------------------------------------
            'Opis elementu jest dla programu
            .Item("Item_Description", Row).Value = TextBox_Item.Text
            '--------------------------------------------------
            'Standard elementu
            .Item("Item_Standard", Row).Value = TextBox_ItemStandard.Text
            '--------------------------------------------------
            'Dimension
            'h01 / d01
            '--------------------------------------------------
            .Item("Dim_01", Row).Value = CDbl(TextBox_D1.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Dim_02", Row).Value = CDbl(TextBox_En1.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Dim_03", Row).Value = CDbl(TextBox_R1.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Dim_04", Row).Value = CDbl(TextBox_R2.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Dim_05", Row).Value = CDbl(TextBox_H1.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Dim_06", Row).Value = CDbl(TextBox_H2.Text)
            '--------------------------------------------------
            'Factors C0 is same as Rura
            '--------------------------------------------------
            .Item("C1", Row).Value = CDbl(TextBox_C1.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Z", Row).Value = ComboBox_Z.SelectedIndex
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Material_Standard", Row).Value = TextBox_MaterialStandard.Text
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Material_Name", Row).Value = TextBox_MaterialName.Text
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("RPPokojowa", Row).Value = CDbl(TextBox_RPPokojowa.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("RPObliczeniowa", Row).Value = CDbl(TextBox_RPObliczeniowa.Text)
            '--------------------------------------------------
            '--------------------------------------------------
            .Item("Material_Rm", Row).Value = CDbl(TextBox_Rm.Text)
            '--------------------------------------------------
            .Item("Material_Type", Row).Value = ComboBox_MaterialType.SelectedIndex
            '--------------------------------------------------
            .Item("AElongation", Row).Value = CDbl(TextBox_AElongation.Text)
            '--------------------------------------------------

            'Procenty  procent
            '--------------------------------------------------
            'Pobranie tylko "najgorszego" procentu "PS" lub "PT" i zapis do DataGridGrid
            .Item("Test_Pressure", Row).Value = Math.Max(P_Test_W1, P_Test_W2)

            'Some times there is no needed for Hydraulic test calculation
            'Needing final test pressure set up in Rura

            'Pobranie tylko "najgorszego" procentu "PS" lub "PT" i zapis do DataGridGrid
            If (Math.Max(Procent_obl, Procent_test)) > 0 Then
                ' The worse of the two utilisations is written when either is positive, rounded by
                ' "###0". For example, 62.9 becomes "63%".
                .Item("Item_Utilization", Row).Value = Format(Math.Max(Procent_obl, Procent_test), "###0").Trim + "%"
            End If
            '--------------------------------------------------

        End With

        'Visual Retrun
        If Me.Visible = True Then
            ' Selects the saved row only while this form is visible. Button_OK_Click reads the
            ' first selected row immediately afterwards.
            Master_Form.Active_Form.DataGridView_PipeItems.ClearSelection()
            Master_Form.Active_Form.DataGridView_PipeItems.Rows(Row).Selected = True
        End If

    End Sub
    ''' <summary>
    ''' Rejects duplicate names, saves through Add, sorts the grid by Item_Name and reselects the
    ''' saved row. It then refreshes the master form and closes this dialog.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click

        Dim Item_Name As String
        Dim MyName As String = ""
        Dim RowsCount As Integer = 0

        Item_Name = ""

        MyName = "Item exist. Change data"
        If LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox") <> "" Then
            MyName = LanguageMain_Get_Word("Obliczenia_Rura_OKButton_Click", "MsgBox")
        End If

        'Check if Item exist in "Data Base" and prevent re-write.

        If Form_Event = "Add" Then
            If DuplicateChecker("Add") Then
                MsgBox(MyName, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
        End If

        If Form_Event = "Edit" Then
            If DuplicateChecker("Edit") Then
                MsgBox(MyName, MsgBoxStyle.Critical, "Information")
                Exit Sub
            Else
                ' In edit mode the row that gets overwritten is whichever grid row is selected
                ' when OK is pressed.
                RowSelect = Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            End If
        End If

        Call Add(RowSelect)


        'Sortujemy po przeliczeniu
        With Master_Form.Active_Form.DataGridView_PipeItems
            ' Records the saved row's Item_Name before sorting, because the sort moves rows.
            Item_Name = Master_Form.Active_Form.DataGridView_PipeItems("Item_Name",
                Master_Form.Active_Form.DataGridView_PipeItems.Rows.
                GetFirstRow(DataGridViewElementStates.Selected)).Value
            Master_Form.Active_Form.DataGridView_PipeItems.Sort(
                Master_Form.Active_Form.DataGridView_PipeItems.Columns("Item_Name"),
                System.ComponentModel.ListSortDirection.Ascending)

            RowsCount = 0
            ' Reselects the first visible row whose Item_Name matches, so with identical names the
            ' first one after sorting is chosen.
            While (RowsCount <= Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1)
                If Master_Form.Active_Form.DataGridView_PipeItems.Rows(RowsCount).Visible = True _
                    AndAlso _
                Master_Form.Active_Form.DataGridView_PipeItems("Item_Name", RowsCount).Value = Item_Name Then
                    Master_Form.Active_Form.DataGridView_PipeItems.Rows(RowsCount).Selected = True
                    Exit While
                End If
                RowsCount = RowsCount + 1
            End While

            'Make sure that Selected Row will still visual
            Master_Form.Active_Form.DataGridView_PipeItems.FirstDisplayedScrollingRowIndex = _
                Master_Form.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        End With

        'Numbering visible rows.
        With Master_Form.Active_Form
            ' Renumbers the list, reruns the master form's calculation, marks it as changed and
            ' refreshes its buttons before this dialog closes.
            .Numbering_Lista()
            .DNCalculation()
            .Change_Status = True
            .Klawisze()
        End With

        'Enabling the Done Button click
        Button_NO.PerformClick()

    End Sub

    ''' <summary>
    ''' Also reached from Escape and at the end of Button_OK_Click.
    ''' </summary>
    Private Sub Button_NO_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Me.Close()  'Normal closing of the form
    End Sub

    ''' <summary>
    ''' Loads the localised texts, then opens the dished-end standard picker modally, passing this
    ''' form's identifier as sender.
    ''' </summary>
    Private Sub Button_ItemStandard_Click(sender As Object, e As EventArgs) Handles Button_ItemStandard.Click
        Norma_DnoElipsoidalne_Language()

        With Norma_DnoElipsoidalne
            .Form_Sender = MeToForm_Sender
            .Start()
            .Load_NormName()
            .ShowDialog()
        End With
    End Sub
    ''' <summary>
    ''' Prepares Norma_Material with the current material standard, name and nominal thickness. CDbl
    ''' raises an error for a non-numeric thickness, which the caller's On Error turns into a
    ''' message.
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
    ''' Opens the material dialog only for a positive thickness; a thickness of 0 or less does
    ''' nothing. A blank or non-numeric thickness jumps to Koniec and shows the localised "update
    ''' nominal thickness" message followed by " en".
    ''' </summary>
    Private Sub Button_MaterialStandard_Click(sender As Object, e As EventArgs) Handles Button_MaterialStandard.Click
        Dim TS As String = ""
        Dim lbl As New Label

        On Error GoTo Koniec

        If TextBox_En1.Text > 0 Then
            Add_Material()
            Norma_Material.ShowDialog()
        End If

        Exit Sub

Koniec:
        TS = "Update nominal thickness"
        If LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox") <> "" Then
            TS = LanguageMain_Get_Word("Obliczenia_Rura_MaterialButton_Click", "MsgBox")
        End If

        TS = TS + " en"
        MsgBox(TS, MsgBoxStyle.Critical, "Information")
    End Sub

    ''' <summary>
    ''' Opens the shared list dialog in "ZFactorHelp" mode, modally, identified by this form's
    ''' sender name.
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
    ''' The handlers from here on pair a label with its input, showing the label bold while the
    ''' input has focus and normal once focus leaves.
    ''' </summary>
    Private Sub ElementStandardTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_ItemStandard.GotFocus
        Label_ItemStandard.Font = Form_STD_BoldFont
    End Sub
    Private Sub ElementStandardTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_ItemStandard.LostFocus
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
    Private Sub R1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_R1.GotFocus
        Label_R1.Font = Form_STD_BoldFont
    End Sub
    Private Sub R1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_R1.LostFocus
        Label_R1.Font = Form_STD_NormalFont
    End Sub
    Private Sub R2TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_R2.GotFocus
        Label_R2.Font = Form_STD_BoldFont
    End Sub
    Private Sub R2TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_R2.LostFocus
        Label_R2.Font = Form_STD_NormalFont
    End Sub
    Private Sub H1TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H1.GotFocus
        Label_H1.Font = Form_STD_BoldFont
    End Sub
    Private Sub H1TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H1.LostFocus
        Label_H1.Font = Form_STD_NormalFont
    End Sub
    Private Sub H2TextBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H2.GotFocus
        Label_H2.Font = Form_STD_BoldFont
    End Sub
    Private Sub H2TextBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_H2.LostFocus
        Label_H2.Font = Form_STD_NormalFont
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
