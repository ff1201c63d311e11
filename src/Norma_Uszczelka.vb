''' <summary>
''' Lets the user pick a gasket from a standard and returns its dimensions to the form that opened
''' it. The chosen standard's data file is read into a string list, split into size records and
''' thickness values, and offered through a chain of combo boxes: standard, PN, type, DN, thickness.
''' Each SelectedIndexChanged handler refills the next box, so picking a standard cascades down to
''' thickness, and the *_Set fields decide which entry each box preselects. Gasket_Set fills those
''' fields from the calling flange form in Add mode, or from Wymiary_Uszczelka's text boxes in Edit
''' mode. On OK, Get_Gasket_Variable finds the matching size record and the result is written to
''' whichever form Form_Sender names.
''' </summary>
Public Class Norma_Uszczelka

    '= DATA DECLARATION =================================================================================
    Public Form_Sender As String = "" 'Nazwa formy wywołujaceg
    ''' <summary>
    ''' Other forms compare their Form_Sender with this value to tell that this dialog called them;
    ''' this form does the same with the callers' MeToForm_Sender values.
    ''' </summary>
    Public MeToForm_Sender As String = "Norma_Uszczelka" 'Nazwa formy, używana przez formę wywołująca

    Public Item_Type As String = "GASKET"

    ''' <summary>
    ''' Preselection inputs, filled by Gasket_Set: each Load_ routine selects the item equal to its
    ''' *_Set value, or the first item when none matches.
    ''' </summary>
    Public Standard_Set As String = ""
    Public PN_Set As Double = 0
    Public TypeName_Set As String = ""
    Public DN_Set As Double = 0
    Public Uz_Set As Double = 0
    Public Uw_Set As Double = 0
    Public gu_set As Double = 0

    ''' <summary>
    ''' GasketSize holds one PN/type/DN/Uz/Uw record per group read from the Size section, and
    ''' GasketThickness uses only gu. Both keep an empty spare slot at the end, so every loop over
    ''' them stops at UBound - 1.
    ''' </summary>
    Private GasketSize() As Gasket
    Private GasketThickness() As Gasket

    ''' <summary>
    ''' Strings read from the standard's data file, also with one empty slot at the end.
    ''' </summary>
    Private PlikLista() As String
    ''' <summary>
    ''' Results filled by Get_Gasket_Variable and read by OKButton_Click; they keep their previous
    ''' values when no record matches the selection.
    ''' </summary>
    Public GasketPN As Double = 0
    Public GasketDN As Double = 0
    Public GasketType As String = ""
    Public GasketUz As Double = 0
    Public GasketUw As Double = 0
    Public Gasketgu As Double = 0

    ''' <summary>
    ''' Only GasketSize fills PN, GasketType, DN, Uz and Uw, and only GasketThickness fills gu.
    ''' </summary>
    Public Structure Gasket
        Dim PN As Double
        Dim GasketType As String
        Dim DN As Double
        Dim Uz As Double
        Dim Uw As Double
        Dim gu As Double
    End Structure

    '= FORM MAIN ROUTINES =================================================================================
    '-- ładowania fromy
    Private Sub Norma_Uszczelka_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' KeyPreview lets the form receive KeyDown before the focused combo box, so Enter and
        ' Escape work from any control.
        KeyPreview = True

        Call Form_Font_Set()

    End Sub

    Private Sub Norma_Uszczelka_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ComboBox_Standard.Select()
        ComboBox_Standard.SelectAll()

    End Sub

    '-- zamykania formy =====================================
    Private Sub Norma_Uszczelka_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    '-- sprawdza czy został naciśnięty ENTER lub ESCAPE
    Private Sub Norma_Uszczelka_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        'jesli nacisnieto "ENTER", traktowane jest to jak TAB
        If e.KeyCode = Keys.Enter Then
            ' Enter acts as Tab, so the user can step through the boxes with the keyboard.
            SendKeys.Send("{tab}")
        End If

        'jesli nacisnieto "ESC", zamykana jest forma
        If e.KeyCode = Keys.Escape Then
            ' Escape takes the same path as the cancel button.
            Button_NO.PerformClick()
        End If

    End Sub

    '-- ustawienie czcionki na całym formularzu
    Public Sub Form_Font_Set()

        With Me
            ' Labels use the normal font while group boxes and combo boxes use bold; the GotFocus
            ' handlers later bold a label while its combo box has focus.
            .Font = Form_STD_NormalFont

            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_PN.Font = Form_STD_NormalFont
            .ComboBox_PN.Font = Form_STD_BoldFont
            .Label_GasketType.Font = Form_STD_NormalFont
            .ComboBox_GasketType.Font = Form_STD_BoldFont
            .Label_GasketDN.Font = Form_STD_NormalFont
            .ComboBox_GasketDN.Font = Form_STD_BoldFont
            .Label_GasketThickness.Font = Form_STD_NormalFont
            .ComboBox_GasketThickness.Font = Form_STD_BoldFont
        End With

    End Sub

    ''' <summary>
    ''' Swaps the button captions for icons. Nothing in this class calls it, so the opener has to.
    ''' </summary>
    Public Sub Start()

        Me.Icon = My.Resources.Base

        Button_PDF.Text = ""
        Button_PDF.Image = My.Resources.PdfFile_48x48

        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48

        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48

    End Sub

    '= PDF BUTTON ROUTINE =================================================================================
    Public Sub PDF_Button()

        Dim PDF_Path As String = Master_Folder + PDF_Dir
        Dim PDF_File As String = ""
        Dim Message As String = ""

        ' Disabled first, so it ends enabled only when a file named after the standard plus ".PDF"
        ' exists under Master_Folder + PDF_Dir.
        Button_PDF.Enabled = False
        PDF_File = ComboBox_Standard.Text + ".PDF"

        If My.Computer.FileSystem.FileExists(PDF_Path + PDF_File) Then
            Button_PDF.Enabled = True
        End If

    End Sub

    '= NORM COMBOBOX ROUTINES =================================================================================
    '-- ładowanie normy uszczelki z ComboBox
    Public Sub Load_Gasket_NormName()

        Dim FileName As String = ""
        Dim ComboVal As Integer = 0
        ' Only Normy entries whose NormItem equals this value are listed.
        Dim TypeVal As Integer = 6

        FileName = Master_Folder
        FileName += Data_Dir

        ' Lists Normy entries 1 to UBound - 1 whose NormItem equals TypeVal, whose NormDim is 0
        ' and whose data file exists under Master_Folder + Data_Dir.
        With ComboBox_Standard
            .Items.Clear()
            'jeślio nie nalezy do wybranego typu, pobierana jest kolejna wartosc
            For i = 1 To UBound(Normy) - 1
                'jeśli lista posiada odpowiednie normy dla rodzaju przedmiotu, wartosci dodawane są do listy]
                If Normy(i).NormItem = TypeVal And Normy(i).NormDim = 0 And My.Computer.FileSystem.FileExists(FileName + Normy(i).NormFile) Then
                    .Items.Add(Normy(i).NormName)
                End If
            Next

            With ComboBox_Standard
                ' After Items.Clear the index is -1, so setting it here fires
                ' StandardComboBox_SelectedIndexChanged and loads the whole chain. An empty list
                ' selects nothing, and the chain does not run.
                If .Items.Count > 0 Then
                    For i = 0 To .Items.Count - 1
                        If .Items.Item(i) = Standard_Set Then
                            .SelectedIndex = i
                            Exit Sub
                        End If
                    Next
                    .SelectedIndex = 0
                End If
            End With
        End With

    End Sub

    '= ŁADOWANIE WYMIARÓW USZCZELKI Z PLIKŁU NF =================================================================================
    '-- ładowanie opisu normy
    Public Sub Load_Gasket_NormDescription()

        Dim Counter As Integer = 0
        Dim FileName As String

        ' Only the first entry whose name equals the combo text is loaded. If none matches, the
        ' description and gasket arrays keep their previous content.
        For i = 0 To UBound(Normy)
            If Normy(i).NormName = ComboBox_Standard.Text Then                  'jeśli wartosc jest zgodna z ComboBox'em wybrana z tablicy nazwa normy
                Me.TextBox_Standard.Text = Normy(i).NormDescription    'normy załadowany do pola tekstowego z ComboBoxa

                '-- ładowanie pliku z tablicy załadowany zostaje plik NF
                FileName = ""
                FileName = Master_Folder
                FileName += Data_Dir
                FileName += Normy(i).NormFile

                ' Opening throws if the file is absent; Load_Gasket_NormName lists only standards
                ' whose file exists.
                Dim MyStream As New System.IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)   'ładuj plik
                Dim MyBinary As New System.IO.BinaryReader(MyStream)                                        'czytaj plik
                ReDim PlikLista(0)                                                                          'Wymiarowanie tablicy do odczytu

                MyStream.Position = 0                                                                       'Ustawienie pozyji na poczatek pliku
                ' Reads length-prefixed strings with BinaryReader.ReadString until the end of the
                ' stream. Each pass grows the array first and writes to the second-last slot:
                ' after three strings UBound is 3, slots 0 to 2 hold them and slot 3 stays empty.
                Do While MyStream.Length > MyStream.Position
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)
                    PlikLista(UBound(PlikLista) - 1) = MyBinary.ReadString()
                Loop

                MyBinary.Close()                                                                            'Plik zamykany
                MyStream.Close()
                MyStream.Dispose()

                ' Must run right after reading, because the PN, type, DN and thickness lists and
                ' Gasket_Set all read the arrays it builds.
                Call Norm_Split()

                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' Expects a "Size" marker, then groups of five values (PN, type, DN, Uz, Uw), then
    ''' "Thickness", then one thickness per value, then "Material". If a marker is missing, the
    ''' index runs past the array and throws.
    ''' </summary>
    Public Sub Norm_Split()

        Dim i As Integer = 0
        Dim y As Integer = 0

        ReDim GasketSize(0)
        ReDim GasketThickness(0)

        'Sprawdzane czy obecna wartość to słowo kluczowe - sygnalizujące rodzaj dozwolonego rodzaju materiału
        While PlikLista(i) <> "Size"
            i += 1
        End While
        i += 1

        While PlikLista(i) <> "Thickness"

            ' y is the position inside a group of five, and a new record is allocated only at y =
            ' 0. The strings 16, A, 50 fill PN 16, type A and DN 50, and y returns to 0 after Uw.
            If y = 0 Then ReDim Preserve GasketSize(UBound(GasketSize) + 1)
            If y = 0 Then GasketSize(UBound(GasketSize) - 1).PN = CDbl(PlikLista(i))
            If y = 1 Then GasketSize(UBound(GasketSize) - 1).GasketType = CStr(PlikLista(i))
            If y = 2 Then GasketSize(UBound(GasketSize) - 1).DN = CDbl(PlikLista(i))
            If y = 3 Then GasketSize(UBound(GasketSize) - 1).Uz = CDbl(PlikLista(i))
            If y = 4 Then GasketSize(UBound(GasketSize) - 1).Uw = CDbl(PlikLista(i))

            'liczniki
            i += 1
            If y = 4 Then
                y = 0
            Else
                y += 1
            End If

        End While

        ' The index already rests on "Thickness", so this loop does not move; the next step skips
        ' the marker.
        While PlikLista(i) <> "Thickness"
            i += 1
        End While

        i += 1
        While PlikLista(i) <> "Material"
            ' y is not changed in this loop. A value becomes a thickness only because the Size
            ' section ended with y back at 0, that is, it held whole groups of five.
            If y = 0 Then ReDim Preserve GasketThickness(UBound(GasketThickness) + 1)
            If y = 0 Then GasketThickness(UBound(GasketThickness) - 1).gu = CDbl(PlikLista(i))
            i += 1
        End While

    End Sub


    '= ŁADOWANIE WARTOŚCI Z TABLICY DO COMBOBOX'A =================================================================================
    '-- ładowanie wartości PN uszczelek
    Public Sub Load_GasketPN()

        Dim PrefPN As Double = 0
        Dim ComboVal As Integer = 0

        With ComboBox_PN
            .Items.Clear()
            For i = 0 To UBound(GasketSize) - 1
                ' A PN is added only when larger than the last one added, so records must be in
                ' ascending PN order; a lower PN after a higher one is not listed. PrefPN is
                ' Double, so a fractional PN such as 6.3 is listed as it is.
                If GasketSize(i).PN > PrefPN Then
                    PrefPN = GasketSize(i).PN
                    .Items.Add(PrefPN)
                End If
            Next

            With ComboBox_PN
                If .Items.Count > 0 Then
                    ' In Add mode the first record with PN >= PN_Set and DN = DN_Set wins: with
                    ' PN_Set 10, DN_Set 50 and records (6, 50) and (16, 50), PN 16 is shown. In
                    ' Edit mode the record with the same Uz and Uw wins, and DN_Set is restored
                    ' from it so Load_GasketDN preselects that DN.
                    For i = 0 To UBound(GasketSize) - 1
                        If Wymiary_Uszczelka.Form_Event = "Add" Then
                            If GasketSize(i).PN >= PN_Set And GasketSize(i).DN = DN_Set Then
                                .Text = GasketSize(i).PN
                                Exit Sub
                            End If
                        End If

                        If Wymiary_Uszczelka.Form_Event = "Edit" Then
                            If GasketSize(i).Uz = Uz_Set And GasketSize(i).Uw = Uw_Set Then
                                .Text = GasketSize(i).PN
                                DN_Set = GasketSize(i).DN
                                Exit Sub
                            End If
                        End If
                    Next
                    ' No record matched, so the lowest PN is selected.
                    .SelectedIndex = 0
                End If
            End With


        End With

    End Sub

    '-- ładowanie typu uszczelki
    Public Sub Load_GasketType()

        Dim PrefMat As Integer = 0
        Dim ItemDN As String = ""
        Dim ComboVal As Integer = 0

        With ComboBox_GasketType
            .Items.Clear()
            ' Lists the types of the selected PN. Each type is compared only with the last one
            ' added, so the order A, A, B, A gives A, B, A.
            For i = 0 To UBound(GasketSize) - 1
                ' The combo text is converted to Double for the comparison.
                If GasketSize(i).PN = ComboBox_PN.Text Then
                    If GasketSize(i).GasketType <> ItemDN Then
                        ItemDN = GasketSize(i).GasketType
                        .Items.Add(ItemDN)
                    End If
                End If
            Next

            With ComboBox_GasketType
                If .Items.Count > 0 Then
                    For i = 0 To .Items.Count - 1
                        If .Items.Item(i) = TypeName_Set Then
                            .SelectedIndex = i
                            Exit Sub
                        End If
                    Next
                    .SelectedIndex = 0

                End If
            End With
        End With

    End Sub

    '-- ładowanie wartości DN uszczelek
    Public Sub Load_GasketDN()

        Dim PrefVal As Double = 0
        Dim ComboVal As Integer = 0

        With ComboBox_GasketDN
            .Items.Clear()
            For i = 0 To UBound(GasketSize) - 1                                         'sprawdza czy obecna wartość jest wieksza od wartości poprzedniej
                ' DN values come only from records matching both the selected PN and type, and
                ' they follow the same ascending rule as PN.
                If GasketSize(i).PN = ComboBox_PN.Text Then
                    If GasketSize(i).GasketType = ComboBox_GasketType.Text Then
                        If GasketSize(i).DN > PrefVal Then
                            PrefVal = GasketSize(i).DN
                            .Items.Add(PrefVal)
                        End If
                    End If
                End If
            Next

            With ComboBox_GasketDN
                If .Items.Count > 0 Then
                    For i = 0 To .Items.Count - 1
                        ' A DN_Set restored by Load_GasketPN or Gasket_Set reselects the saved DN
                        ' here.
                        If .Items.Item(i) = DN_Set Then
                            .SelectedIndex = i
                            Exit Sub
                        End If
                    Next
                    .SelectedIndex = 0

                End If
            End With
        End With

    End Sub

    Public Sub Load_GasketThickness()

        Dim ComboVal As Integer = 0

        '-- ładowanie wartości grubości uszczelek
        With ComboBox_GasketThickness
            .Items.Clear()
            ' Thickness does not depend on PN, type or DN. Every value from the Thickness section
            ' is listed in file order.
            For i = 0 To UBound(GasketThickness) - 1
                .Items.Add(GasketThickness(i).gu)
            Next

            With ComboBox_GasketThickness
                If .Items.Count > 0 Then
                    For i = 0 To .Items.Count - 1
                        If .Items.Item(i) = gu_set Then
                            .SelectedIndex = i
                            Exit Sub
                        End If
                    Next
                    .SelectedIndex = 0

                End If
            End With
        End With

    End Sub

    ''' <summary>
    ''' Fills the *_Set preselection fields for the chosen caller and mode. It needs GasketSize
    ''' already filled, which is why the standard handler calls Load_Gasket_NormDescription first.
    ''' </summary>
    Public Sub Gasket_Set()

        Dim Counter As Integer = 0

        Dim DN_Label As New Label

        ' Any error, such as non-numeric text in the Uz box, ends the routine silently and keeps
        ' whatever *_Set values were already assigned.
        On Error GoTo L0

        '-- ustawiany skapna wartośc DN
        With Wymiary_Uszczelka
            ' In Add mode, PN and DN come from whichever flange calculation form opened this one.
            ' Any other caller leaves the previous values.
            If .Form_Event = "Add" Then
                If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
                    PN_Set = Obliczenia_Kolnierz_01.Flange_PN
                    DN_Set = Obliczenia_Kolnierz_01.Flange_DN
                    Exit Sub
                End If

                If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
                    PN_Set = Obliczenia_Kolnierz_05.Flange_PN
                    DN_Set = Obliczenia_Kolnierz_05.Flange_DN
                    Exit Sub
                End If
            End If
        End With

        With Wymiary_Uszczelka
            ' In Edit mode, the saved gasket is read back from Wymiary_Uszczelka. PN and DN are
            ' not stored there, so they are found through the first record with the same Uz and Uw
            ' pair.
            If .Form_Event = "Edit" Then
                Standard_Set = .TextBox_ItemStandard.Text
                TypeName_Set = .TextBox_GasketType.Text
                Uz_Set = .TextBox_Uz.Text
                Uw_Set = .TextBox_Uw.Text
                gu_set = .TextBox_gu.Text

                For Counter = 0 To UBound(GasketSize) - 1
                    If GasketSize(Counter).Uz = Uz_Set And GasketSize(Counter).Uw = Uw_Set Then
                        PN_Set = GasketSize(Counter).PN
                        DN_Set = GasketSize(Counter).DN
                        Exit For
                    End If
                Next
            End If
        End With

        Exit Sub
L0:
    End Sub

    Private Sub StandardComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Standard.SelectedIndexChanged
        ' The PDF button and the description do not depend on the arrays. Gasket_Set does, so it
        ' must follow Load_Gasket_NormDescription, and Load_GasketPN needs both.
        Call PDF_Button()
        Call Load_Gasket_NormDescription()
        Call Gasket_Set()
        ' Selecting a PN fires the PN handler, which refills type, then DN, then thickness in
        ' turn.
        Call Load_GasketPN()
    End Sub

    Private Sub PNComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_PN.SelectedIndexChanged
        Call Load_GasketType()
    End Sub

    Private Sub GasketTypeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_GasketType.SelectedIndexChanged
        Call Load_GasketDN()
    End Sub

    Private Sub GasketDNTypeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_GasketDN.SelectedIndexChanged
        Call Load_GasketThickness()
    End Sub

    Private Sub GasketThickenssTypeComboBox_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_GasketThickness.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Copies the first size record matching the selected PN, type and DN into the public Gasket*
    ''' results.
    ''' </summary>
    Public Sub Get_Gasket_Variable()

        Dim Counter As Integer = 0

        For Counter = 0 To UBound(GasketSize) - 1
            If GasketSize(Counter).PN = ComboBox_PN.Text Then
                If GasketSize(Counter).GasketType = ComboBox_GasketType.Text Then
                    If GasketSize(Counter).DN = ComboBox_GasketDN.Text Then

                        GasketPN = GasketSize(Counter).PN
                        GasketDN = GasketSize(Counter).DN
                        GasketType = GasketSize(Counter).GasketType
                        GasketUz = GasketSize(Counter).Uz
                        GasketUw = GasketSize(Counter).Uw
                        ' Thickness is taken from its own combo box, because it is not part of a
                        ' size record.
                        Gasketgu = ComboBox_GasketThickness.Text

                        Exit Sub
                    End If
                End If
            End If
        Next

    End Sub

    '= PDF BUTTON AND PDF ROUTINE =================================================================================
    '-- otwieranie pliku PDF
    Private Sub Button_PDF_Click(sender As Object, e As EventArgs) Handles Button_PDF.Click
        Dim PDF_Path As String = Master_Folder + PDF_Dir
        Dim PDF_File As String = ComboBox_Standard.Text + ".PDF"

        Call Open_Document(PDF_Path + PDF_File)
    End Sub

    '= OK AND NO BUTTON ROUTINE =================================================================================
    '-- zapis uszczelki i zamknięcie formularza
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles Button_OK.Click

        Dim GasketName As String = ""
        GasketName = "Gasket"
        ' The label comes from the language table, falling back to "Gasket" when the lookup
        ' returns an empty string.
        If LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ItemTextBox.Text") <> "" Then GasketName = LanguageMain_Get_Word("Wymiary_Uszczelka_Language", "Me.ItemTextBox.Text")

        ' The results must be refreshed before they are written to any caller.
        Call Get_Gasket_Variable()

        If Form_Sender = Wymiary_Uszczelka.Form_Sender Then
            With Wymiary_Uszczelka
                ' With the default name, type A, DN 50, PN 16 and thickness 2, the text becomes
                ' "Gasket A, DN50, PN16, 2mm".
                .TextBox_Item.Text = GasketName & " " & GasketType & ", DN" & GasketDN & ", PN" & GasketPN & ", " & Gasketgu & "mm"
                .TextBox_ItemStandard.Text = ComboBox_Standard.Text
                .TextBox_GasketType.Text = GasketType
                .TextBox_Uz.Text = GasketUz
                .TextBox_Uw.Text = GasketUw
                .TextBox_gu.Text = Gasketgu
            End With
        End If

        ' This caller takes only the Uz and Uw dimensions.
        If Form_Sender = Obliczenia_DnoPlaskieUDT_02.MeToForm_Sender Then
            With Obliczenia_DnoPlaskieUDT_02
                .TextBox_Uz.Text = GasketUz
                .TextBox_Uw.Text = GasketUw
            End With
        End If

        ' Closes through Button_NO, so OK and cancel share one closing path.
        Button_NO.PerformClick()

    End Sub

    '-- zamknięcie formularza
    Private Sub NOButton_Click(sender As Object, e As EventArgs) Handles Button_NO.Click

        Me.Close()

    End Sub

    '= ZMIANA POGRUBIENIA ETYKIET PRZY ZMIANIE FOCUX'U =================================================================================
    Private Sub StandardComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.GotFocus
        ' While a combo box has focus its label is bold, and LostFocus returns it to the normal
        ' font.
        Me.Label_Standard.Font = Form_STD_BoldFont
    End Sub

    Private Sub StandardComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.LostFocus
        Me.Label_Standard.Font = Form_STD_NormalFont
    End Sub

    Private Sub PNComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_PN.GotFocus
        Me.Label_PN.Font = Form_STD_BoldFont
    End Sub

    Private Sub PNComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_PN.LostFocus
        Me.Label_PN.Font = Form_STD_NormalFont
    End Sub

    Private Sub GasketTypeComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_GasketType.GotFocus
        Me.Label_GasketType.Font = Form_STD_BoldFont
    End Sub

    Private Sub GasketTypeComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_GasketType.LostFocus
        Me.Label_GasketType.Font = Form_STD_NormalFont
    End Sub

    Private Sub GasketDNComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_GasketDN.GotFocus
        Me.Label_GasketDN.Font = Form_STD_BoldFont
    End Sub

    Private Sub GasketDNComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_GasketDN.LostFocus
        Me.Label_GasketDN.Font = Form_STD_NormalFont
    End Sub

    Private Sub GasketThicknessComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_GasketThickness.GotFocus
        Me.Label_GasketThickness.Font = Form_STD_BoldFont
    End Sub

    Private Sub GasketThicknessComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_GasketThickness.LostFocus
        Me.Label_GasketThickness.Font = Form_STD_NormalFont
    End Sub


End Class
