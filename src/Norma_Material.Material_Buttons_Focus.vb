' Drives a material-picking dialog. Choosing an entry fills the paired name or number box, runs
' the T20 routine for the chosen standard, then the matching TS routine, and the OK button copies
' the results into whichever calling form matches Form_Sender. Data moves between steps only
' through shared fields such as RPPokojowa, RPObliczeniowa, RmObliczeniowa, Rp_Min, Rm_Min and
' T_Min, so the order inside the selection handler matters: load the table, look up the
' counterpart, run T20, set minima, run the checks, reset the outputs, then run TS. The radio
' buttons choose whether the combo lists names or numbers, and the focus handlers bold the label
' of the active control.
Imports System.Math
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' One material record: Name, Number and Thickness are text, the numeric limits are Double and
    ''' Type is an Integer.
    ''' </summary>
    Public Structure Material
        Dim Name As String
        Dim Number As String
        Dim Thickness As String
        Dim Temp As Double
        Dim Rp02 As Double
        Dim RmMin As Double
        Dim RmMax As Double
        Dim Al As Double
        Dim At As Double
        Dim Type As Integer
    End Structure

    ''' <summary>
    ''' Runs each time the selection changes, so every pick recomputes all values from scratch
    ''' rather than reusing results from the previous pick.
    ''' </summary>
    Private Sub ComboBox_Name_01_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Name_01.SelectedIndexChanged
        Dim i As Integer = 0

        ' Reloads the table before each lookup, so the search below always works on the current
        ' table contents.
        Call GetMaterialTable() 'Tabela materiałowa - Uchwyty

        ' In name mode the combo holds a name and the second box shows the matching number; number
        ' mode below does the reverse. If nothing matches, TextBox_Name_02 keeps whatever it
        ' showed before.
        If RadioButton_ByName.Checked = True Then

            ' Linear search that stops at the first match, so a duplicate name only ever yields
            ' the number of its earliest entry.
            For i = 0 To UBound(MaterialTable) - 1
                If (MaterialTable(i).Name = ComboBox_Name_01.Text) Then
                    TextBox_Name_02.Text = MaterialTable(i).Number
                    Exit For
                End If
            Next
        End If

        If RadioButton_ByNumber.Checked = True Then
            For i = 0 To UBound(MaterialTable) - 1
                If (MaterialTable(i).Number = ComboBox_Name_01.Text) Then
                    TextBox_Name_02.Text = MaterialTable(i).Name
                    Exit For
                End If
            Next
        End If

        ' Each standard is accepted in both its PN-EN and EN spellings and maps to the same
        ' routine. The checks are separate Ifs, but since a text equals at most one value, at most
        ' one routine runs; an unknown standard runs none.
        If ComboBox_Standard.Text = "PN-EN 10028-2" _
            Or ComboBox_Standard.Text = "EN 10028-2" Then Call PN_EN_10028_2_T20()
        If ComboBox_Standard.Text = "PN-EN 10028-3" _
            Or ComboBox_Standard.Text = "EN 10028-3" Then Call PN_EN_10028_3_T20()
        If ComboBox_Standard.Text = "PN-EN 10028-5" _
            Or ComboBox_Standard.Text = "EN 10028-5" Then Call PN_EN_10028_5_T20()
        If ComboBox_Standard.Text = "PN-EN 10028-6" _
            Or ComboBox_Standard.Text = "EN 10028-6" Then Call PN_EN_10028_6_T20()
        If ComboBox_Standard.Text = "PN-EN 10088-2" _
            Or ComboBox_Standard.Text = "EN 10088-2" Then Call PN_EN_10088_2_T20()

        If ComboBox_Standard.Text = "PN-EN 10216-1" _
            Or ComboBox_Standard.Text = "EN 10216-1" Then Call PN_EN_10216_1_T20()
        If ComboBox_Standard.Text = "PN-EN 10216-2" _
            Or ComboBox_Standard.Text = "EN 10216-2" Then Call PN_EN_10216_2_T20()
        If ComboBox_Standard.Text = "PN-EN 10216-3" _
            Or ComboBox_Standard.Text = "EN 10216-3" Then Call PN_EN_10216_3_T20()
        If ComboBox_Standard.Text = "PN-EN 10216-5" _
            Or ComboBox_Standard.Text = "EN 10216-5" Then Call PN_EN_10216_5_T20()
        If ComboBox_Standard.Text = "PN-EN 10217-1" _
            Or ComboBox_Standard.Text = "EN 10217-1" Then Call PN_EN_10217_1_T20()
        If ComboBox_Standard.Text = "PN-EN 10217-2" _
            Or ComboBox_Standard.Text = "EN 10217-2" Then Call PN_EN_10217_2_T20()
        If ComboBox_Standard.Text = "PN-EN 10217-3" _
            Or ComboBox_Standard.Text = "EN 10217-3" Then Call PN_EN_10217_3_T20()

        If ComboBox_Standard.Text = "PN-EN 10217-5" _
            Or ComboBox_Standard.Text = "EN 10217-5" Then Call PN_EN_10217_5_T20() 'NEW

        If ComboBox_Standard.Text = "PN-EN 10217-7" _
            Or ComboBox_Standard.Text = "EN 10217-7" Then Call PN_EN_10217_7_T20()
        If ComboBox_Standard.Text = "PN-EN 10222-2" _
            Or ComboBox_Standard.Text = "EN 10222-2" Then Call PN_EN_10222_2_T20()
        If ComboBox_Standard.Text = "PN-EN 10222-4" _
            Or ComboBox_Standard.Text = "EN 10222-4" Then Call PN_EN_10222_4_T20()
        If ComboBox_Standard.Text = "PN-EN 10222-5" _
            Or ComboBox_Standard.Text = "EN 10222-5" Then Call PN_EN_10222_5_T20()

        If ComboBox_Standard.Text = "PN-EN ISO 898-1" _
            Or ComboBox_Standard.Text = "EN ISO 898-1" Then Call PN_EN_ISO_898_1_T20()
        ' The 3506-1 texts are routed to the same 898-1 routine as the line above, in this chain
        ' and in the TS chain.
        If ComboBox_Standard.Text = "PN-EN ISO 3506-1" _
            Or ComboBox_Standard.Text = "EN ISO 3506-1" Then Call PN_EN_ISO_898_1_T20()

        ' IXTEVO and GAMBIT share one routine in both chains.
        If ComboBox_Standard.Text = "IXTEVO" Then Call IXTEVO_T20() 'NEW
        If ComboBox_Standard.Text = "GAMBIT" Then Call IXTEVO_T20()  'NEW

        ' Takes RPPokojowa as it stands after the T20 dispatch; if no standard matched, it is
        ' whatever value the field held before.
        Rp_Min = RPPokojowa
        ' CDbl parses with the current culture and throws if the box is empty or not numeric,
        ' which aborts the rest of this handler.
        Rm_Min = CDbl(TextBox_RmMin.Text)

        ' T_Min is fixed at 20 and set before both checks, which are called only after it and the
        ' two minima are in place.
        T_Min = 20
        Call TS_Check()
        Call TMax_Check()

        ' The four outputs are zeroed before the TS dispatch, so if no standard matches below, Add
        ' later passes zeros instead of values left over from an earlier selection.
        Rp_Max = 0 'Initialization
        RPObliczeniowa = 0 'Initialization

        Rm_Max = 0 'Initialization
        RmObliczeniowa = 0 'Initialization

        ' Second dispatch, in the same order as the first, with each standard paired to its TS
        ' routine; it runs after the checks so it sees the values they leave.
        If ComboBox_Standard.Text = "PN-EN 10028-2" _
            Or ComboBox_Standard.Text = "EN 10028-2" Then Call PN_EN_10028_2_TS()
        If ComboBox_Standard.Text = "PN-EN 10028-3" _
            Or ComboBox_Standard.Text = "EN 10028-3" Then Call PN_EN_10028_3_TS()
        If ComboBox_Standard.Text = "PN-EN 10028-5" _
            Or ComboBox_Standard.Text = "EN 10028-5" Then Call PN_EN_10028_5_TS()

        If ComboBox_Standard.Text = "PN-EN 10028-6" _
            Or ComboBox_Standard.Text = "EN 10028-6" Then Call PN_EN_10028_6_TS()

        If ComboBox_Standard.Text = "PN-EN 10088-2" _
            Or ComboBox_Standard.Text = "EN 10088-2" Then Call PN_EN_10088_2_TS()

        If ComboBox_Standard.Text = "PN-EN 10216-1" _
            Or ComboBox_Standard.Text = "EN 10216-1" Then Call PN_EN_10216_1_TS()
        If ComboBox_Standard.Text = "PN-EN 10216-2" _
            Or ComboBox_Standard.Text = "EN 10216-2" Then Call PN_EN_10216_2_TS()
        If ComboBox_Standard.Text = "PN-EN 10216-3" _
            Or ComboBox_Standard.Text = "EN 10216-3" Then Call PN_EN_10216_3_TS()
        If ComboBox_Standard.Text = "PN-EN 10216-5" _
            Or ComboBox_Standard.Text = "EN 10216-5" Then Call PN_EN_10216_5_TS()
        If ComboBox_Standard.Text = "PN-EN 10217-1" _
            Or ComboBox_Standard.Text = "EN 10217-1" Then Call PN_EN_10217_1_TS()
        If ComboBox_Standard.Text = "PN-EN 10217-2" _
            Or ComboBox_Standard.Text = "EN 10217-2" Then Call PN_EN_10217_2_TS()
        If ComboBox_Standard.Text = "PN-EN 10217-3" _
            Or ComboBox_Standard.Text = "EN 10217-3" Then Call PN_EN_10217_3_TS()

        If ComboBox_Standard.Text = "PN-EN 10217-5" _
            Or ComboBox_Standard.Text = "EN 10217-5" Then Call PN_EN_10217_5_TS() 'NEW

        If ComboBox_Standard.Text = "PN-EN 10217-7" _
            Or ComboBox_Standard.Text = "EN 10217-7" Then Call PN_EN_10217_7_TS()
        If ComboBox_Standard.Text = "PN-EN 10222-2" _
            Or ComboBox_Standard.Text = "EN 10222-2" Then Call PN_EN_10222_2_TS()
        If ComboBox_Standard.Text = "PN-EN 10222-4" _
            Or ComboBox_Standard.Text = "EN 10222-4" Then Call PN_EN_10222_4_TS()
        If ComboBox_Standard.Text = "PN-EN 10222-5" _
            Or ComboBox_Standard.Text = "EN 10222-5" Then Call PN_EN_10222_5_TS()

        If ComboBox_Standard.Text = "PN-EN ISO 898-1" _
            Or ComboBox_Standard.Text = "EN ISO 898-1" Then Call PN_EN_ISO_898_1_TS()
        If ComboBox_Standard.Text = "PN-EN ISO 3506-1" _
            Or ComboBox_Standard.Text = "EN ISO 3506-1" Then Call PN_EN_ISO_898_1_TS()

        If ComboBox_Standard.Text = "IXTEVO" Then Call IXTEVO_TS() 'NEW
        If ComboBox_Standard.Text = "GAMBIT" Then Call IXTEVO_TS()  'NEW

    End Sub

    ''' <summary>
    ''' Runs the interpolation first, so RmObliczeniowa and RPObliczeniowa hold interpolated values
    ''' before any form receives them. The Form_Sender tests are independent Ifs, so any form whose
    ''' MeToForm_Sender equals it gets filled, and none is filled if nothing matches.
    ''' </summary>
    Public Sub Add() 'Uchwyty

        Call Interpolacja()               'Interpolacja

        If Form_Sender = Pipe_Count_V7_DEMO.Obliczenia_Rura_01.MeToForm_Sender Then
            With Obliczenia_Rura_01
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                ' The Double fields are assigned straight to Text, so they are formatted with the
                ' current culture's decimal separator.
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                ' SelectedIndex takes MaterialType as a list position, so the value must lie
                ' within the target combo's item range or the assignment throws.
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

        If Form_Sender = Pipe_Count_V7_DEMO.Obliczenia_Luk_01.MeToForm_Sender Then
            With Obliczenia_Luk_01
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

        If Form_Sender = Pipe_Count_V7_DEMO.Obliczenia_Trojnik_01.MeToForm_Sender Then
            With Obliczenia_Trojnik_01
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

        If Form_Sender = Pipe_Count_V7_DEMO.Obliczenia_Redukcja_01.MeToForm_Sender Then
            With Obliczenia_Redukcja_01
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

        If Form_Sender = Pipe_Count_V7_DEMO.Obliczenia_DnoElipsoidalne_01.MeToForm_Sender Then
            With Obliczenia_DnoElipsoidalne_01
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

        If Form_Sender = Pipe_Count_V7_DEMO.Wymiary_Kolnierz.MeToForm_Sender Then
            With Wymiary_Kolnierz
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

        ' The gasket form gets no strengths. The text of the RmMin and RmMax boxes goes as-is into
        ' its m and y fields.
        If Form_Sender = Pipe_Count_V7_DEMO.Wymiary_Uszczelka.MeToForm_Sender Then
            With Wymiary_Uszczelka
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_mGasket.Text = TextBox_RmMin.Text
                .TextBox_yGasket.Text = TextBox_RmMax.Text
            End With
        End If

        ' The Sruba form receives the strength values only, with no elongation and no material
        ' type.
        If Form_Sender = Pipe_Count_V7_DEMO.Wymiary_Sruba.MeToForm_Sender Then
            With Wymiary_Sruba
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
            End With
        End If

        If Form_Sender = Pipe_Count_V7_DEMO.Obliczenia_DnoPlaskieUDT_01.MeToForm_Sender Then
            With Obliczenia_DnoPlaskieUDT_01
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

        If Form_Sender = Pipe_Count_V7_DEMO.Obliczenia_DnoPlaskieUDT_02.MeToForm_Sender Then
            With Obliczenia_DnoPlaskieUDT_02
                .TextBox_MaterialStandard.Text = ComboBox_Standard.Text
                .TextBox_MaterialName.Text = ComboBox_Name_01.Text
                .TextBox_Rm.Text = RmObliczeniowa
                .TextBox_RPPokojowa.Text = RPPokojowa
                .TextBox_RPObliczeniowa.Text = RPObliczeniowa
                .TextBox_AElongation.Text = AElongation 'NEW
                .ComboBox_MaterialType.SelectedIndex = MaterialType
            End With
        End If

    End Sub

    ''' <summary>
    ''' The document path is built as Master_Folder, then PDF_Dir, then the standard text plus
    ''' ".PDF". No separator is inserted, so the folder part must already end with one. The file
    ''' name follows the exact spelling in the combo, e.g. "EN 10028-2.PDF".
    ''' </summary>
    Private Sub Button_PDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PDF.Click

        Dim y As String        'Plik PDF

        Dim x As String = Master_Folder + PDF_Dir

        y = ComboBox_Standard.Text + ".PDF" 'FileName

        Call Open_Document(x + y)

    End Sub

    ''' <summary>
    ''' OK pushes the values through Add and then reuses the NO button's handler to close the form,
    ''' so both buttons close the dialog the same way.
    ''' </summary>
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        Add() ' Obliczeniowa

        ' Zakonczenie formy
        Button_NO.PerformClick()

    End Sub

    ''' <summary>
    ''' The list form's FormStatus and Form_Sender are set before Start, and its language is applied
    ''' before ShowDialog, so it opens already configured. ShowDialog is modal and returns only once
    ''' that form closes.
    ''' </summary>
    Private Sub InToButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_InTo.Click

        GetFromList.FormStatus = Item_Type
        GetFromList.Form_Sender = Form_Sender
        GetFromList.Start()
        Call Language_STD.GetFromList_Language()

        GetFromList.ShowDialog()

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the button being cleared and the one being set, so the Checked
    ''' guard makes only the newly selected mode relabel and reload.
    ''' </summary>
    Private Sub MaterialNumberRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_ByNumber.CheckedChanged
        Dim s As String = ""

        If RadioButton_ByNumber.Checked = True Then

            ' The English text is the fallback, replaced only when the language lookup returns a
            ' non-empty translation; the lookup is called twice, once to test and once to use.
            s = "Material number"
            If LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialNumber") <> "" Then s = LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialNumber")
            Label_Name_01.Text = s 'Number
            s = "Material name"
            If LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialName") <> "" Then s = LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialName")
            Label_Name_02.Text = s 'Name

            ' Refills the combo with material numbers, matching the number-mode lookup in the
            ' selection handler.
            Call Load_MaterialNumber()

        End If

    End Sub

    ''' <summary>
    ''' Mirror of the number-mode handler: the labels swap and the combo is refilled with names.
    ''' </summary>
    Private Sub MaterialNameRB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton_ByName.CheckedChanged
        Dim s As String = ""

        If RadioButton_ByName.Checked = True Then

            s = "Material name"
            If LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialName") <> "" Then s = LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialName")
            Label_Name_01.Text = s 'Name
            s = "Material number"
            If LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialNumber") <> "" Then s = LanguageMain_Get_Word("Norma_MaterialNumberRB", "MaterialNumber")
            Label_Name_02.Text = s 'Number

            Call Load_MaterialName()

        End If

    End Sub

    Private Sub NOButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The bold label marks which input has focus; the LostFocus handler below restores the normal
    ''' font.
    ''' </summary>
    Private Sub StandardComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.GotFocus
        Label_Standard.Font = Form_STD_BoldFont
    End Sub

    Private Sub StandardComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.LostFocus
        Label_Standard.Font = Form_STD_NormalFont
    End Sub

    ''' <summary>
    ''' Same focus highlighting as for the standard combo, applied to the material combo's label.
    ''' </summary>
    Private Sub MaterialComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Name_01.GotFocus
        Label_Name_01.Font = Form_STD_BoldFont
    End Sub

    Private Sub MaterialComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Name_01.LostFocus
        Label_Name_01.Font = Form_STD_NormalFont
    End Sub


End Class
