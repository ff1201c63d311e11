' Lets the user pick a material standard and then a material from it, with the choices depending
' on which form opened this one (Form_Sender). Start fills the standard list from the Normy table
' and sets up the labels and radio buttons for the calling form, then tries to select Name_Set.
' Load_MaterialNormDescription reads the chosen standard's data file into PlikLista, and
' Norm_Split turns that into the shared MaterialSTD records. Load_MaterialName and
' Load_MaterialNumber then fill ComboBox_Name_01 from those records. The arrays are grown with one
' spare slot at the end, so most loops stop at UBound - 1.
Partial Public Class Norma_Material
    Inherits System.Windows.Forms.Form

    Private Sub Norma_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' With KeyPreview on, the form's KeyDown handler sees keys before the focused control
        ' does, which Norma_KeyDown relies on.
        Me.KeyPreview = True
        Call Form_Font_Set()

        ' The button starts disabled; Norma_Shown later sets it from GetFromList.ItemCheck.
        Button_InTo.Enabled = (False)

    End Sub

    Private Sub Norma_Material_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        ' Disposal is queued with BeginInvoke, so it runs after the FormClosed handler has
        ' returned rather than during the close event.
        BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))

    End Sub

    Private Sub Norma_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Both GetFromList settings are assigned before ItemShowAcces is called, and ItemCheck is
        ' read only after that call.
        GetFromList.FormStatus = (Item_Type)
        GetFromList.Form_Sender = (Form_Sender)
        GetFromList.ItemShowAcces()
        Button_InTo.Enabled = (GetFromList.ItemCheck)

        ' The standard box gets focus with its text selected, so typing replaces the current
        ' standard name.
        ComboBox_Standard.Select()
        ComboBox_Standard.SelectAll()

    End Sub

    Private Sub Norma_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        ' Enter is turned into a Tab to move to the next control, and Escape acts as a click on
        ' Button_NO.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Me.Button_NO.PerformClick()

    End Sub

#Region "FORM STANDARD SETTINGS"

    ''' <summary>
    ''' Group boxes, combo boxes and the material value boxes get the bold font; labels, radio
    ''' buttons and the standard description box keep the normal font.
    ''' </summary>
    Public Sub Form_Font_Set()

        With Me

            .Font = Form_STD_NormalFont
            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont
            .GroupBox_Material.Font = Form_STD_BoldFont
            .RadioButton_ByNumber.Font = Form_STD_NormalFont
            .RadioButton_ByName.Font = Form_STD_NormalFont
            .Label_Name_01.Font = Form_STD_NormalFont
            .ComboBox_Name_01.Font = Form_STD_BoldFont
            .Label_Name_02.Font = Form_STD_NormalFont
            .TextBox_Name_02.Font = Form_STD_BoldFont
            .Label_RmMin.Font = Form_STD_NormalFont
            .TextBox_RmMin.Font = Form_STD_BoldFont
            .Label_RmMax.Font = Form_STD_NormalFont
            .TextBox_RmMax.Font = Form_STD_BoldFont
            .Label_TempMin.Font = Form_STD_NormalFont
            .TextBox_TempMin.Font = Form_STD_BoldFont
            .Label_TempMax.Font = Form_STD_NormalFont
            .TextBox_TempMax.Font = Form_STD_BoldFont

        End With

    End Sub

#End Region

#Region "FORM CONTROL BUTTONS"

#Region "FORM CONTROL BUTTONS ENABELED"

    ''' <summary>
    ''' The PDF button is turned on only when a file named after the current standard text exists in
    ''' the PDF folder.
    ''' </summary>
    Public Sub PDF_Button()

        'CHECK PDF FILE
        '========================================================================================================
        Dim PDFFile As String = (Master_Folder + PDF_Dir)
        Dim MaterialPDF As String = ("")
        Dim Selection As String = ("")
        Button_PDF.Enabled = (False)
        '========================================================================================================
        MaterialPDF = ComboBox_Standard.Text + ".PDF"
        ' For standard text "ABC", the path checked is Master_Folder + PDF_Dir + "ABC.PDF"; the
        ' parts are joined directly, so any separator must already be in the folder strings.
        If My.Computer.FileSystem.FileExists(PDFFile & MaterialPDF) Then Button_PDF.Enabled = (True)

    End Sub

#End Region

#End Region

#Region "START"

    ''' <summary>
    ''' The standard list is filled first, then the labels and radio buttons are reset to their
    ''' defaults and adjusted for the calling form, and FindSelectedMaterial runs last so it sees
    ''' the final radio button state.
    ''' </summary>
    Public Sub Start()

        Call Load_MaterialNormName()

        Call TS_Check()
        Call TMax_Check()

        'RADIOBUTTON
        Me.Icon = My.Resources.Base

        Me.RadioButton_ByNumber.Enabled = (True)
        Me.RadioButton_ByNumber.Checked = (True)
        Me.Label_Name_01.Enabled = (True)
        Me.Label_Name_02.Enabled = (True)
        Me.TextBox_Name_02.Enabled = (True)
        Me.Label_RmMin.Text = ("Rm MIN [MPa]")
        Me.Label_RmMin.Enabled = (True)
        Me.TextBox_RmMin.Enabled = (True)
        Me.Label_RmMax.Text = ("Rm MAX [MPa]")
        Me.Label_RmMax.Enabled = (True)
        Me.TextBox_RmMax.Enabled = (True)

        Me.Label_TempMin.Text = ("Temp MIN [°C]")
        Me.Label_TempMin.Enabled = (True)
        Me.TextBox_TempMin.Enabled = (True)
        Me.Label_TempMax.Text = ("Temp MAX [°C]")
        Me.Label_TempMax.Enabled = (True)
        Me.TextBox_TempMax.Enabled = (True)

        'PICTURE AND TEXT

        Me.Button_PDF.Text = ("")
        Me.Button_PDF.Image = My.Resources.PdfFile_48x48

        Me.Button_OK.Text = ("")

        Me.Button_NO.Image = My.Resources.Delete_48x48
        Me.Button_NO.Text = ("")

        Me.Button_OK.Image = My.Resources.Edit_48x48

        Me.Button_InTo.Text = ("")
        Me.Button_InTo.Image = My.Resources.InTo_48x48

        Dim TypeStr As String = ("")

        ' For the Wymiary_Uszczelka caller, search by number is turned off, the two Rm boxes are
        ' relabelled as factors m and y, and the temperature boxes are disabled.
        If Form_Sender = Wymiary_Uszczelka.MeToForm_Sender Then

            Me.RadioButton_ByNumber.Enabled = (False)
            Me.RadioButton_ByName.Checked = (True)
            Me.Label_Name_02.Enabled = (False)
            Me.TextBox_Name_02.Enabled = (False)

            TypeStr = ("Factor")
            ' "Factor" is kept as the label whenever the language lookup returns an empty string,
            ' giving for example "Factor m".
            If Language_STD.LanguageMain_Get_Word("Norma_Sender_Check", "FactorM") <> "" Then TypeStr = Language_STD.LanguageMain_Get_Word("Norma_Sender_Check", "FactorM")
            TypeStr = TypeStr & " m"
            Me.Label_RmMin.Text = (TypeStr)

            TypeStr = ("Factor")
            If Language_STD.LanguageMain_Get_Word("Norma_Sender_Check", "FactorY") <> "" Then TypeStr = Language_STD.LanguageMain_Get_Word("Norma_Sender_Check", "FactorY")
            TypeStr = TypeStr & " y [MPa]"
            Me.Label_RmMax.Text = (TypeStr)

            Me.Label_TempMin.Enabled = (False)
            Me.TextBox_TempMin.Enabled = (False)
            Me.Label_TempMax.Enabled = (False)
            Me.TextBox_TempMax.Enabled = (False)

        End If

        ' The Wymiary_Sruba caller also loses search by number, but its Rm and temperature fields
        ' keep their default labels and stay enabled.
        If Form_Sender = Wymiary_Sruba.MeToForm_Sender Then

            Me.RadioButton_ByNumber.Enabled = (False)
            Me.RadioButton_ByName.Checked = (True)
            Me.Label_Name_02.Enabled = (False)
            Me.TextBox_Name_02.Enabled = (False)

        End If

        Call FindSelectedMaterial()

    End Sub

#End Region

#Region "MATERIAL CHECK"

#Region "FIND SELECTION MATERIAL"

    ''' <summary>
    ''' Selects the material Name_Set in ComboBox_Name_01, trying material numbers first when search
    ''' by number is enabled and falling back to names.
    ''' </summary>
    Public Sub FindSelectedMaterial()

        Dim i As Integer = (0)
        Dim j As Integer = (0)

        If Me.RadioButton_ByNumber.Enabled = True Then

            ' The last MaterialSTD slot is the spare one left by the ReDim Preserve growth, so it
            ' is skipped.
            For i = 0 To (UBound(MaterialSTD) - 1)

                If MaterialSTD(i).Number = Name_Set Then

                    Me.RadioButton_ByNumber.Checked = (True)

                    With Me.ComboBox_Name_01

                        For j = 0 To (.Items.Count - 1)
                            ' The method exits at the first combo item equal to Name_Set; if a
                            ' number matches but no item equals it, the scan goes on and can end
                            ' in the name search.
                            If .Items(j) = Name_Set Then
                                .SelectedIndex = (j)
                                Exit Sub
                            End If
                        Next

                    End With

                End If

            Next

        End If

        ' The name search runs when the number search found nothing or is disabled, and nothing is
        ' selected if neither search matches.
        For i = 0 To (UBound(MaterialSTD) - 1)
            If MaterialSTD(i).Name = Name_Set Then

                Me.RadioButton_ByName.Checked = (True)

                With Me.ComboBox_Name_01

                    For j = 0 To (.Items.Count - 1)
                        If .Items(j) = Name_Set Then
                            .SelectedIndex = (j)
                            Exit Sub
                        End If
                    Next

                End With

            End If
        Next

    End Sub

#End Region

#Region "LOAD MATERIAL NEME GROUP"

    ''' <summary>
    ''' Only consecutive duplicates are dropped, because each name is compared with the previous one
    ''' only: names A, A, B, A give the items A, B, A.
    ''' </summary>
    Public Sub Load_MaterialName()

        Dim MaterialStr As String = ("")
        Dim Index As Integer = (0)

        With Me.ComboBox_Name_01

            .Items.Clear()

            For Index = 0 To (UBound(MaterialSTD) - 1)
                If MaterialSTD(Index).Name <> MaterialStr Then
                    MaterialStr = MaterialSTD(Index).Name
                    .Items.Add(MaterialStr)
                End If
            Next

        End With

        With Me.ComboBox_Name_01
            ' The first material is selected when there is one.
            If .Items.Count > 0 Then .SelectedIndex = (0)
        End With

    End Sub

    ''' <summary>
    ''' Works like Load_MaterialName but lists material numbers, with the same consecutive-only
    ''' duplicate removal.
    ''' </summary>
    Public Sub Load_MaterialNumber()

        Dim MaterialStr As String = ("")
        Dim Index As Integer = (0)

        With Me.ComboBox_Name_01

            .Items.Clear()

            For Index = 0 To (UBound(MaterialSTD) - 1)
                If MaterialSTD(Index).Number <> MaterialStr Then
                    MaterialStr = MaterialSTD(Index).Number
                    .Items.Add(MaterialStr)
                End If
            Next

        End With

        With Me.ComboBox_Name_01
            If .Items.Count > 0 Then .SelectedIndex = (0)
        End With

    End Sub

#End Region

#End Region

#Region "MATERIAL LIST LOAD"

#Region "LOAD MATERIAL NORM NAME"

    ''' <summary>
    ''' Fills the standard list with the Normy entries that fit the calling form and whose data file
    ''' exists in the data folder.
    ''' </summary>
    Public Sub Load_MaterialNormName()

        Dim i As Integer = (0)
        Dim MaD As String = (Master_Folder + Data_Dir)
        Dim NormItem_Code As Integer = (0)

        Me.ComboBox_Standard.Items.Clear()
        NormItem_Code = (6)

        ' The calculation and flange forms get material standards with NormItem below 6.
        If Form_Sender = Obliczenia_Rura_01.MeToForm_Sender _
            Or Form_Sender = Obliczenia_Luk_01.MeToForm_Sender _
            Or Form_Sender = Obliczenia_Redukcja_01.MeToForm_Sender _
            Or Form_Sender = Obliczenia_Trojnik_01.MeToForm_Sender _
            Or Form_Sender = Wymiary_Kolnierz.MeToForm_Sender _
            Or Form_Sender = Obliczenia_DnoElipsoidalne_01.MeToForm_Sender _
            Or Form_Sender = Obliczenia_DnoPlaskieUDT_01.MeToForm_Sender _
            Or Form_Sender = Obliczenia_DnoPlaskieUDT_02.MeToForm_Sender Then

            ' Index 0 and the spare last slot of Normy are not examined.
            For i = 1 To (UBound(Normy) - 1)
                If Normy(i).NormMaterial = (0) And Normy(i).NormItem < NormItem_Code And My.Computer.FileSystem.FileExists(MaD + Normy(i).NormFile) Then
                    Me.ComboBox_Standard.Items.Add(Normy(i).NormName)
                End If
            Next

        End If

        NormItem_Code = (6)

        ' The Wymiary_Uszczelka caller gets only standards with NormItem 6.
        If Form_Sender = Wymiary_Uszczelka.MeToForm_Sender Then
            For i = 1 To (UBound(Normy) - 1)
                If Normy(i).NormMaterial = (0) And Normy(i).NormItem = NormItem_Code And My.Computer.FileSystem.FileExists(MaD + Normy(i).NormFile) Then
                    Me.ComboBox_Standard.Items.Add(Normy(i).NormName)
                End If
            Next
        End If

        NormItem_Code = (7)

        ' The Wymiary_Sruba caller gets only standards with NormItem 7, and Button_InTo is also
        ' turned off here.
        If Form_Sender = Wymiary_Sruba.MeToForm_Sender Then
            For i = 1 To (UBound(Normy) - 1)
                If Normy(i).NormMaterial = (0) And Normy(i).NormItem = NormItem_Code And My.Computer.FileSystem.FileExists(MaD + Normy(i).NormFile) Then
                    Me.ComboBox_Standard.Items.Add(Normy(i).NormName)
                End If
            Next
            Me.Button_InTo.Enabled = (False)
        End If

        ' The standard passed in by the caller is reselected if it is still in the list. Otherwise
        ' the first entry is used; with no entry the material list is emptied too.
        With Me.ComboBox_Standard
            For i = 0 To (.Items.Count - 1)
                If Me.ComboBox_Standard.Items(i) = Standard_Set Then
                    Me.ComboBox_Standard.SelectedIndex = (i)
                    Exit Sub
                End If
            Next
        End With

        If Me.ComboBox_Standard.Items.Count > 0 Then Me.ComboBox_Standard.SelectedIndex = (0) Else ReDim MaterialSTD(0)

    End Sub

#End Region

#Region "LOAD MATERIAL NORM DESCRIPTION"

    ''' <summary>
    ''' Shows the description of the standard named in ComboBox_Standard and loads its data file,
    ''' stopping at the first matching Normy entry; with no match, nothing changes.
    ''' </summary>
    Public Sub Load_MaterialNormDescription()

        Dim i As Integer = (0)

        Dim FS As System.IO.FileStream
        Dim PlikTMP As String
        Dim FileReader As System.IO.BinaryReader

        ' Unlike the other loops, this one includes the last Normy slot.
        For i = 0 To (UBound(Normy))

            If Normy(i).NormName = Me.ComboBox_Standard.Text Then

                Me.TextBox_Standard.Text = Normy(i).NormDescription

                'Reading Norm file

                PlikTMP = ((Master_Folder + Data_Dir + Normy(i).NormFile))
                FS = New System.IO.FileStream(PlikTMP, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                FileReader = New System.IO.BinaryReader(FS)

                'Reading Data
                ReDim PlikLista(0)
                FS.Position = 0

                ' Each ReadString reads one length-prefixed string; after three strings PlikLista
                ' has UBound 3, entries 0 to 2 are filled and entry 3 is the spare slot.
                While (FS.Length > FS.Position)
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)
                    PlikLista(UBound(PlikLista) - 1) = FileReader.ReadString
                End While

                FileReader.Close()
                FS.Close()
                FS.Dispose()

                ' The reader and stream are closed before parsing, because Norm_Split works only
                ' on PlikLista.
                Call Norm_Split()

                Exit Sub

            End If

        Next

    End Sub

#End Region

#Region "LOAD MATERIAL NORMS"

    ''' <summary>
    ''' Rebuilds MaterialSTD from PlikLista, skipping the header up to the "Material" marker and
    ''' then reading groups of ten strings per material.
    ''' </summary>
    Public Sub Norm_Split()

        Dim j As Integer = (0)
        Dim Index As Integer = (0)
        Dim Enter As Integer = (0)
        Dim Wartosc As Integer = (10)
        Dim ZnacznikDi As String = ("Material")

        ReDim MaterialSTD(0)

        ' The marker must be present, because this scan has no bound other than the marker itself.
        While PlikLista(j) <> ZnacznikDi
            j = (j + 1)
        End While

        j = (j + 1)

        ' The scan stops when j reaches UBound(PlikLista) - 1, the index of the last string that
        ' was read.
        While j <> (UBound(PlikLista) - 1)

            ' A new record slot is added at the start of each group of ten, and the record just
            ' before the spare slot is filled.
            If Enter = (0) Then
                ReDim Preserve MaterialSTD(UBound(MaterialSTD) + 1)
                Index = (UBound(MaterialSTD) - 1)
            End If

            If Enter = (0) Then MaterialSTD(Index).Name = PlikLista(j)
            If Enter = (1) Then MaterialSTD(Index).Number = PlikLista(j)
            If Enter = (2) Then MaterialSTD(Index).Thickness = PlikLista(j)

            If Enter = (3) Then MaterialSTD(Index).Temp = PlikLista(j)
            If Enter = (4) Then MaterialSTD(Index).Rp02 = PlikLista(j)

            If Enter = (5) Then MaterialSTD(Index).RmMin = PlikLista(j)
            If Enter = (6) Then MaterialSTD(Index).RmMax = PlikLista(j)

            If Enter = (7) Then MaterialSTD(Index).Al = PlikLista(j)
            If Enter = (8) Then MaterialSTD(Index).At = PlikLista(j)
            If Enter = (9) Then MaterialSTD(Index).Type = PlikLista(j)

            j = (j + 1)

            ' Enter cycles through 0 to 9, so strings 1 to 10 after the marker fill the fields
            ' from Name to Type of the first material, and string 11 starts the second.
            If Enter = (Wartosc - 1) Then
                Enter = (0)
            Else
                Enter = (Enter + 1)
            End If

        End While

    End Sub

#End Region

#End Region

End Class
