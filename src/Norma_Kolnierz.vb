''' <summary>
''' Lets the user pick a flange size from a standard's data file and copies that size's dimensions
''' into Wymiary_Kolnierz. Choosing a standard reads its binary file into PlikLista, and Norm_Split
''' parses the file into FlangeSize rows. Those rows fill the PN list, then the DN list for the
''' chosen PN. Choosing a DN copies the matching row into the public Flange* fields, which Add
''' writes out on OK. Behaviour depends on shared state: Form_Sender and
''' Wymiary_Kolnierz.Form_Sender name the calling form; Wymiary_Kolnierz.Form_Event is "Add" or
''' "Edit"; and the global tables Normy, FlangeType_List and FaceType_List supply the lists.
''' </summary>
Public Class Norma_Kolnierz

    '---Data Variable---

    Public Form_Sender As String = ""

    ''' <summary>
    ''' Identifier this form exposes so that other forms can recognise it as their caller in the
    ''' same way.
    ''' </summary>
    Public MeToForm_Sender As String = "Norma_Kolnierz"

    Public Item_Type As String = "FLANGE"

    ''' <summary>
    ''' Preferred PN and DN. Load_Flange_PN and Load_Flange_DN preselect the list item equal to
    ''' these values and fall back to the first item when none matches.
    ''' </summary>
    Public PN_Set As Double = 0

    Public DN_Set As Double = 0

    '-----Local variable-----

    Private PlikLista() As String

    ''' <summary>
    ''' Parsed table rows built by Norm_Split. The last element is always an unfilled spare, which
    ''' is why Load_Flange_PN, Load_Flange_DN and Flange_Set stop at UBound - 1.
    ''' </summary>
    Private FlangeSize() As Flange_Size

    ''' <summary>
    ''' One row of the standard's size table. Norm_Split fills its 18 members strictly in the order
    ''' declared here, one string per member, so the file layout must follow this order.
    ''' </summary>
    Structure Flange_Size 'Variables struct

        Dim PN As Double

        Dim DN As Double

        Dim D As Double

        Dim K As Double

        Dim L As Double

        Dim n As Double

        Dim M As String

        Dim A As Double

        Dim B1 As Double

        Dim C1 As Double

        Dim C2 As Double

        Dim C4 As Double

        Dim H2 As Double

        Dim H3 As Double

        Dim N1 As Double

        Dim S As Double

        Dim d1 As Double

        Dim f1 As Double

    End Structure

    ''' <summary>
    ''' Copy of the row chosen by PN and DN, written by Flange_Variables_Set and read by Add. The
    ''' values stay unchanged when no row matches.
    ''' </summary>
    Public FlangePN As Double = 0

    Public FlangeDN As Double = 0

    Public FlangeD As Double = 0

    Public FlangeK As Double = 0

    Public FlangeL As Double = 0

    Public Flangen As Double = 0

    Public FlangeM As String = ""

    Public FlangeA As Double = 0

    Public FlangeB1 As Double = 0

    Public FlangeC1 As Double = 0

    Public FlangeC2 As Double = 0

    Public FlangeC4 As Double = 0

    Public FlangeH2 As Double = 0

    Public FlangeH3 As Double = 0

    Public FlangeN1 As Double = 0

    Public FlangeS As Double = 0

    Public Flanged1 As Double = 0

    Public Flangef1 As Double = 0

    '-----Form event-----

    Private Sub Norma_Kolnierz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' KeyPreview makes the form see key presses before the focused control, so the Enter and
        ' Escape handling below works from any field.
        KeyPreview = True 'Включаем функции нажатия клавиш

        Form_Font_Set()

    End Sub

    Private Sub Norma_Kolnierz_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        ' Focus starts on the standard list, with its text selected so typing replaces it.
        ComboBox_Standard.Select()

        ComboBox_Standard.SelectAll()

    End Sub

    Private Sub Norma_Kolnierz_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        If (e.KeyCode = Keys.Enter) Then

            ' Enter moves focus to the next control, as Tab would.
            SendKeys.Send("{tab}")

        End If

        If (e.KeyCode = Keys.Escape) Then

            ' Escape closes the form through the Cancel button, without calling Add.
            Button_NO.PerformClick()

        End If

    End Sub

    '-----Form sub-----

    Public Sub Form_Font_Set()

        With Me

            .Font = Form_STD_NormalFont

            .GroupBox_Standard.Font = Form_STD_BoldFont

            .Label_Standard.Font = Form_STD_NormalFont

            .ComboBox_Standard.Font = Form_STD_BoldFont

            .TextBox_Standard.Font = Form_STD_NormalFont

            .GroupBox_Dimension.Font = Form_STD_BoldFont

            .Label_PN.Font = Form_STD_NormalFont

            .ComboBox_PN.Font = Form_STD_BoldFont

            .Label_FlangeType.Font = Form_STD_NormalFont

            .ComboBox_FlangeType.Font = Form_STD_BoldFont

            .Label_DN.Font = Form_STD_NormalFont

            .ComboBox_DN.Font = Form_STD_BoldFont

            .Label_FaceType.Font = Form_STD_NormalFont

            .ComboBox_FaceType.Font = Form_STD_BoldFont

        End With

    End Sub

    Public Sub Start()

        ' Form_Sender and Wymiary_Kolnierz must already be set up here, because Load_Flange_Type
        ' filters and preselects using them.
        Me.Icon = My.Resources.Base

        Load_Flange_Type() 'Загрузка типов фланцев

        Load_Flange_FaceType() 'Загрузка типов уплотнительной поверхности

        Button_PDF.Text = ""

        Button_PDF.Image = My.Resources.PdfFile_48x48

        Button_OK.Text = ""

        Button_NO.Image = My.Resources.Delete_48x48

        Button_NO.Text = ""

        Button_OK.Image = My.Resources.Edit_48x48

    End Sub

    Public Sub PDF_Button()

        Dim Norm_PDF_File As String = Master_Folder + PDF_Dir

        Dim PDF_File As String = ""

        Dim FilePath As String = ""

        ' The PDF button stays disabled unless a file named after the selected standard plus
        ' ".PDF" exists in the PDF folder.
        Button_PDF.Enabled = False

        PDF_File = ComboBox_Standard.Text + ".PDF"

        If My.Computer.FileSystem.FileExists(Norm_PDF_File + PDF_File) = True Then 'Если файл присутствует загрузка

            Button_PDF.Enabled = True

        End If

    End Sub

    Public Sub Load_Flange_NormName()

        Dim i As Integer = 0

        Dim NormDataPath As String = Master_Folder + Data_Dir

        ' Only Normy entries with item type 5 and dimension 0 are offered, and only when their
        ' data file actually exists.
        Dim NormType As Integer = 5 'Определяем тип Norm.Typ=5 Flange

        Dim NormDim As Integer = 0 'Определяем размер Norm.Dim=

        With ComboBox_Standard

            .Items.Clear()

            ' The scan starts at index 1, so entry 0 of Normy is never offered here.
            For i = 1 To UBound(Normy) 'Цикл определения файлов

                If Normy(i).NormItem = NormType And Normy(i).NormDim = NormDim And My.Computer.FileSystem.FileExists(NormDataPath + Normy(i).NormFile) Then

                    .Items.Add(Normy(i).NormName) 'Заполняем список

                End If

            Next

        End With

        With ComboBox_Standard

            If .Items.Count > 0 Then

                For i = 0 To .Items.Count - 1

                    ' Preselects the standard already recorded on the item in Wymiary_Kolnierz.
                    ' Assigning SelectedIndex starts the whole cascade through
                    ' ComboBox_Standard_SelectedIndexChanged.
                    If .Items(i) = Wymiary_Kolnierz.TextBox_ItemStandard.Text Then

                        .SelectedIndex = i

                        Exit Sub

                    End If

                Next

                .SelectedIndex = 0

            End If

        End With

    End Sub

    ''' <summary>
    ''' Finds the first Normy entry whose name matches the chosen standard, shows its description
    ''' and loads its whole data file into PlikLista before parsing it.
    ''' </summary>
    Public Sub Load_Flange_NormDescription()

        Dim i As Integer = 0

        For i = 0 To UBound(Normy)

            If Normy(i).NormName = ComboBox_Standard.Text Then

                TextBox_Standard.Text = Normy(i).NormDescription

                Dim Path As String = Master_Folder + Data_Dir + Normy(i).NormFile

                Dim BinReader As System.IO.FileStream = New System.IO.FileStream(Path, System.IO.FileMode.Open, System.IO.FileAccess.Read)

                Dim Reader As New System.IO.BinaryReader(BinReader)

                ReDim PlikLista(0)

                BinReader.Position = 0

                ' BinaryReader.ReadString reads one length-prefixed string at a time until the
                ' stream position reaches the file length. The file is therefore expected to be a
                ' plain sequence of such strings.
                Do While BinReader.Length > BinReader.Position

                    ' The array grows by one before each read and the string goes into the slot
                    ' below the new top. For example, 3 strings give an array of 4 elements, with
                    ' indices 0 to 2 filled and 3 left empty.
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)

                    PlikLista(UBound(PlikLista) - 1) = Reader.ReadString()

                Loop

                Reader.Close()

                BinReader.Close()

                BinReader.Dispose()

                ' Parsing runs only when a match is found. With no match, FlangeSize keeps the
                ' rows of the previous standard.
                Norm_Split()

                Exit Sub

            End If

        Next

    End Sub

    ''' <summary>
    ''' Skips the strings up to the "Size" marker, then takes groups of 18 values as rows until the
    ''' "Weight" marker. For example, 36 values between the markers give two rows, and FlangeSize
    ''' ends with 3 elements, the last one unused.
    ''' </summary>
    Public Sub Norm_Split() 'Split loaded norm data into sizes

        Dim Norm_Item As Integer

        Dim LoadData_Item As Integer

        Dim n As Integer

        Dim a As Integer

        Dim IndexLoad As Integer = 0

        Dim Array_Item As Integer = 0

        a = 0

        n = 18

        Dim Start As String = "Size" 'Augment to found

        Dim Finish As String = "Weight" 'End to found

        ReDim FlangeSize(0)

        ' Both marker scans assume the markers are present. The loops have no other stop condition
        ' than reaching them.
        While Not (PlikLista(LoadData_Item) = Start)

            LoadData_Item = LoadData_Item + 1

        End While

        ' Steps past the "Size" marker itself, so the first value read becomes field 0 of the
        ' first row.
        LoadData_Item = LoadData_Item + 1

        Do While Not (PlikLista(LoadData_Item) = Finish)

            ' A new row is added only when the field counter wraps back to 0. The row's index is
            ' the slot below the new top, following the same spare-slot scheme as PlikLista.
            If a = 0 Then

                ReDim Preserve FlangeSize(UBound(FlangeSize) + 1)

                Array_Item = UBound(FlangeSize) - 1

            End If

            ' The strings are converted implicitly to Double for every member except M, which
            ' stays a string.
            If a = 0 Then FlangeSize(Array_Item).PN = PlikLista(LoadData_Item)

            If a = 1 Then FlangeSize(Array_Item).DN = PlikLista(LoadData_Item)

            If a = 2 Then FlangeSize(Array_Item).D = PlikLista(LoadData_Item)

            If a = 3 Then FlangeSize(Array_Item).K = PlikLista(LoadData_Item)

            If a = 4 Then FlangeSize(Array_Item).L = PlikLista(LoadData_Item)

            If a = 5 Then FlangeSize(Array_Item).n = PlikLista(LoadData_Item)

            If a = 6 Then FlangeSize(Array_Item).M = PlikLista(LoadData_Item)

            If a = 7 Then FlangeSize(Array_Item).A = PlikLista(LoadData_Item)

            If a = 8 Then FlangeSize(Array_Item).B1 = PlikLista(LoadData_Item)

            If a = 9 Then FlangeSize(Array_Item).C1 = PlikLista(LoadData_Item)

            If a = 10 Then FlangeSize(Array_Item).C2 = PlikLista(LoadData_Item)

            If a = 11 Then FlangeSize(Array_Item).C4 = PlikLista(LoadData_Item)

            If a = 12 Then FlangeSize(Array_Item).H2 = PlikLista(LoadData_Item)

            If a = 13 Then FlangeSize(Array_Item).H3 = PlikLista(LoadData_Item)

            If a = 14 Then FlangeSize(Array_Item).N1 = PlikLista(LoadData_Item)

            If a = 15 Then FlangeSize(Array_Item).S = PlikLista(LoadData_Item)

            If a = 16 Then FlangeSize(Array_Item).d1 = PlikLista(LoadData_Item)

            If a = 17 Then FlangeSize(Array_Item).f1 = PlikLista(LoadData_Item)

            LoadData_Item = LoadData_Item + 1

            ' The counter cycles from 0 to 17. If the value count is not a multiple of 18, the
            ' last row is only partly filled and its remaining members stay 0.
            If a = n - 1 Then

                a = 0

            Else

                a = a + 1

            End If

        Loop

    End Sub

    ''' <summary>
    ''' Looks up the type code in column 1 of FlangeType_List for a display name in column 0.
    ''' Returns -1 when the name is not listed.
    ''' </summary>
    Public Function Get_Flange_Type_Index(ByVal Name As String) As Integer

        Dim IndexLoad As Integer = 0

        Dim NewName As Integer = -1

        For IndexLoad = 0 To UBound(FlangeType_List) 'Cycle select

            If FlangeType_List(IndexLoad, 0) = Name Then

                NewName = FlangeType_List(IndexLoad, 1)

                Exit For

            End If

        Next

        Return NewName

    End Function

    ''' <summary>
    ''' Reverse lookup from type code to display name. Returns an empty string when the code is not
    ''' listed.
    ''' </summary>
    Public Function Get_Flange_Type_Name(ByVal Index As String) As String

        Dim IndexLoad As Integer = 0

        Dim NewName As String = ""

        For IndexLoad = 0 To UBound(FlangeType_List) 'Cycle select

            If FlangeType_List(IndexLoad, 1) = Index Then

                NewName = FlangeType_List(IndexLoad, 0)

                Exit For

            End If

        Next

        Return NewName

    End Function

    Public Sub Load_Flange_Type()

        Dim IndexLoad As Integer = 0

        Dim IndexRow As Integer = 0

        With ComboBox_FlangeType

            .Items.Clear()

            For IndexLoad = 0 To UBound(FlangeType_List) 'Cycle select

                ' When called from Obliczenia_Kolnierz_01, every type except code 1 is offered.
                If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then

                    If FlangeType_List(IndexLoad, 1) <> 1 Then

                        .Items.Add(FlangeType_List(IndexLoad, 0)) 'Filling list Loose[1] not PN1

                    End If

                End If

                If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then

                    If Wymiary_Kolnierz.Form_Event = "Add" Then

                        ' When adding from Obliczenia_Kolnierz_05 and the two status values sum to
                        ' -1, only row 1 of the table is offered, and the loop stops after that
                        ' single entry.
                        If (Obliczenia_Kolnierz_05.Flange_01_Status + Obliczenia_Kolnierz_05.Flange_11_Status) = -1 Then

                            .Items.Add(FlangeType_List(1, 0)) 'Filling list Edge1

                            Exit For

                        ElseIf (Obliczenia_Kolnierz_05.Flange_01_Status + Obliczenia_Kolnierz_05.Flange_11_Status) = 0 Or Obliczenia_Kolnierz_05.Flange_05_Status = True Then

                            If FlangeType_List(IndexLoad, 1) <> 1 Then .Items.Add(FlangeType_List(IndexLoad, 0))

                        End If

                    End If

                    If Wymiary_Kolnierz.Form_Event = "Edit" Then

                        ' In edit mode the choice comes from the "Z" cell of the first selected
                        ' grid row. Values 0 and 2 give every type except code 1, and value 1
                        ' gives only row 1.
                        IndexRow = Obliczenia_Kolnierz_05.DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                        If Obliczenia_Kolnierz_05.DataGridView_ItemList.Item("Z", IndexRow).Value = 0 Then

                            If FlangeType_List(IndexLoad, 1) <> 1 Then .Items.Add(FlangeType_List(IndexLoad, 0))

                        End If

                        If Obliczenia_Kolnierz_05.DataGridView_ItemList.Item("Z", IndexRow).Value = 2 Then

                            If FlangeType_List(IndexLoad, 1) <> 1 Then .Items.Add(FlangeType_List(IndexLoad, 0))

                        End If

                        If Obliczenia_Kolnierz_05.DataGridView_ItemList.Item("Z", IndexRow).Value = 1 Then

                            .Items.Add(FlangeType_List(1, 0))

                            Exit For

                        End If

                    End If

                End If

            Next

        End With

        With ComboBox_FlangeType

            If .Items.Count > 0 Then

                For IndexLoad = 0 To .Items.Count - 1

                    ' Preselection compares type codes rather than texts, so the item whose code
                    ' matches the type already shown in Wymiary_Kolnierz is chosen. Otherwise the
                    ' first item is selected.
                    If Get_Flange_Type_Index(.Items(IndexLoad)) = Get_Flange_Type_Index(Wymiary_Kolnierz.ComboBox_FlangeType.Text) Then

                        .SelectedIndex = IndexLoad

                        Exit Sub

                    End If

                Next

                .SelectedIndex = 0

            End If

        End With

    End Sub

    Public Sub Load_Flange_PN()

        Dim IndexLoad As Integer = 0

        Dim oldPN As Double = 0

        With ComboBox_PN

            .Items.Clear()

            For IndexLoad = 0 To UBound(FlangeSize) - 1

                ' An item is added only when its PN exceeds the largest PN seen so far. With rows
                ' ordered by PN this gives each value once; for example, PN 6, 6, 10, 16, 10
                ' produce the items 6, 10, 16.
                If FlangeSize(IndexLoad).PN > oldPN Then

                    oldPN = FlangeSize(IndexLoad).PN

                    .Items.Add(oldPN)

                End If

            Next

        End With

        With ComboBox_PN

            If .Items.Count > 0 Then

                For IndexLoad = 0 To .Items.Count - 1

                    ' The items were added as Doubles, so CDbl gives back the number for an exact
                    ' comparison with PN_Set.
                    If CDbl(.Items(IndexLoad)) = PN_Set Then

                        .SelectedIndex = IndexLoad

                        Exit Sub

                    End If

                Next

                .SelectedIndex = 0

            End If

        End With

    End Sub

    Public Sub Load_Flange_DN()

        Dim IndexLoad As Integer = 0

        Dim oldDN As Double = 0

        With ComboBox_DN

            .Items.Clear()

            For IndexLoad = 0 To UBound(FlangeSize) - 1

                ' Only rows of the selected PN count. The Double is compared with the list text,
                ' which is converted to a number for the comparison.
                If FlangeSize(IndexLoad).PN = ComboBox_PN.Text Then

                    ' Uses the same rule as the PN list: a DN is listed only if it is larger than
                    ' every DN listed before it for this PN.
                    If FlangeSize(IndexLoad).DN > oldDN Then

                        oldDN = FlangeSize(IndexLoad).DN

                        .Items.Add(oldDN)

                    End If

                End If

            Next

        End With

        With ComboBox_DN

            If .Items.Count > 0 Then

                For IndexLoad = 0 To .Items.Count - 1

                    If CDbl(.Items(IndexLoad)) = DN_Set Then

                        .SelectedIndex = IndexLoad

                        Exit Sub

                    End If

                Next

                .SelectedIndex = 0

            End If

        End With

    End Sub

    Public Function Get_Face_Type_Index(ByVal Name As String) As Integer

        Dim IndexLoad As Integer = 0

        Dim NewName As Integer = -1

        ' Same lookup as Get_Flange_Type_Index, applied to FaceType_List. Returns -1 when the name
        ' is missing.
        For IndexLoad = 0 To UBound(FaceType_List) 'Cycle select

            If FaceType_List(IndexLoad, 0) = Name Then

                NewName = FaceType_List(IndexLoad, 1)

                Exit For

            End If

        Next

        Return NewName

    End Function

    ''' <summary>
    ''' Face-type counterpart of Get_Flange_Type_Name. Returns an empty string when the code is
    ''' missing.
    ''' </summary>
    Public Function Get_Face_Type_Name(ByVal Index As String) As String

        Dim IndexLoad As Integer = 0

        Dim NewName As String = ""

        For IndexLoad = 0 To UBound(FaceType_List) 'Cycle select

            If FaceType_List(IndexLoad, 1) = Index Then

                NewName = FaceType_List(IndexLoad, 0)

                Exit For

            End If

        Next

        Return NewName

    End Function

    Public Sub Load_Flange_FaceType()

        Dim IndexLoad As Integer = 0

        With ComboBox_FaceType

            .Items.Clear()

            ' Every face type is offered, whatever the caller or mode.
            For IndexLoad = 0 To UBound(FaceType_List)

                .Items.Add(FaceType_List(IndexLoad, 0))

            Next

        End With

        With ComboBox_FaceType

            If .Items.Count > 0 Then

                For IndexLoad = 0 To .Items.Count - 1

                    ' Preselects by code the face type currently shown in Wymiary_Kolnierz, or the
                    ' first entry when none matches.
                    If Get_Face_Type_Index(.Items(IndexLoad)) = Get_Face_Type_Index(Wymiary_Kolnierz.ComboBox_FaceType.Text) Then

                        .SelectedIndex = IndexLoad

                        Exit Sub

                    End If

                Next

                .SelectedIndex = 0

            End If

        End With

    End Sub

    ''' <summary>
    ''' Decides PN_Set and DN_Set before the PN and DN lists are rebuilt. In Add mode they come from
    ''' the calling form; in Edit mode they come from the first table row whose D, K and L equal the
    ''' values in Wymiary_Kolnierz's text boxes.
    ''' </summary>
    Public Sub Flange_Set()

        Dim IndexLoad As Integer = 0

        Dim doubleLabel As New Label

        ' Any runtime error, such as a text box that cannot be converted to a number, jumps to the
        ' end. PN_Set and DN_Set then keep their earlier values.
        On Error GoTo ErrorCheck

        If Wymiary_Kolnierz.Form_Event = "Add" Then

            If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then

                PN_Set = Obliczenia_Kolnierz_01.Flange_PN

                DN_Set = Obliczenia_Kolnierz_01.Flange_DN

            ElseIf Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then

                PN_Set = Obliczenia_Kolnierz_05.Flange_PN

                DN_Set = Obliczenia_Kolnierz_05.Flange_DN

            End If

        End If

        If Wymiary_Kolnierz.Form_Event = "Edit" Then

            ' If no row matches all three dimensions, PN_Set and DN_Set are left as they were.
            For IndexLoad = 0 To UBound(FlangeSize) - 1

                If FlangeSize(IndexLoad).D <> Wymiary_Kolnierz.TextBox_D.Text Then Continue For

                If FlangeSize(IndexLoad).K <> Wymiary_Kolnierz.TextBox_K.Text Then Continue For

                If FlangeSize(IndexLoad).L <> Wymiary_Kolnierz.TextBox_L.Text Then Continue For

                PN_Set = FlangeSize(IndexLoad).PN

                DN_Set = FlangeSize(IndexLoad).DN

                Exit Sub

            Next

        End If

ErrorCheck:

    End Sub

    '-----Button and list event-----

    Private Sub ComboBox_Standard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Standard.SelectedIndexChanged

        ' The order matters. The description step reads the file into FlangeSize, Flange_Set needs
        ' those rows in Edit mode, and Load_Flange_PN needs the PN_Set chosen by Flange_Set.
        PDF_Button() 'Функция доступности кнопки вызова PDF

        Load_Flange_NormDescription() 'Функция подгрузки описания

        Flange_Set() 'Установка нового выбора

        Load_Flange_PN() 'Функция подгрузки номинального давления

    End Sub

    ''' <summary>
    ''' Shared by the PN and flange-type lists, so changing either one rebuilds the DN list for the
    ''' current PN.
    ''' </summary>
    Private Sub ComboBox_FlangeType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_PN.SelectedIndexChanged, ComboBox_FlangeType.SelectedIndexChanged

        Load_Flange_DN() 'Функция подгрузки типоразметки

    End Sub

    Private Sub ComboBox_DN_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_DN.SelectedIndexChanged

        ' A new DN refreshes the face-type choice and then copies the matching table row into the
        ' Flange* fields.
        Load_Flange_FaceType()

        Flange_Variables_Set()

    End Sub

    Public Sub Flange_Variables_Set()

        Dim IndexLoad As Integer = 0

        For IndexLoad = 0 To UBound(FlangeSize)

            ' The rows are matched by the texts of their PN and DN. The list items were added as
            ' these same Doubles, so a row's ToString equals the text shown for it.
            If FlangeSize(IndexLoad).PN.ToString = ComboBox_PN.Text Then

                If FlangeSize(IndexLoad).DN.ToString = ComboBox_DN.Text Then

                    FlangePN = FlangeSize(IndexLoad).PN

                    FlangeDN = FlangeSize(IndexLoad).DN

                    FlangeD = FlangeSize(IndexLoad).D

                    FlangeK = FlangeSize(IndexLoad).K

                    FlangeL = FlangeSize(IndexLoad).L

                    Flangen = FlangeSize(IndexLoad).n

                    FlangeM = FlangeSize(IndexLoad).M

                    FlangeA = FlangeSize(IndexLoad).A

                    FlangeB1 = FlangeSize(IndexLoad).B1

                    FlangeC1 = FlangeSize(IndexLoad).C1

                    FlangeC2 = FlangeSize(IndexLoad).C2

                    FlangeC4 = FlangeSize(IndexLoad).C4

                    FlangeH2 = FlangeSize(IndexLoad).H2

                    FlangeH3 = FlangeSize(IndexLoad).H3

                    FlangeN1 = FlangeSize(IndexLoad).N1

                    FlangeS = FlangeSize(IndexLoad).S

                    Flanged1 = FlangeSize(IndexLoad).d1

                    Flangef1 = FlangeSize(IndexLoad).f1

                    Exit Sub

                End If

            End If

        Next

    End Sub

    '-----Button event-----

    Public Sub Add()

        Dim NewItemName As String = ""

        Dim IndexAdd As Integer = 0

        NewItemName = "Flange"

        ' The item label defaults to "Flange" and is replaced by the translated word when the
        ' language table returns a non-empty one.
        If LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ItemTextBox.Text") <> "" Then NewItemName = LanguageMain_Get_Word("Wymiary_Kolnierz_Language", "Me.ItemTextBox.Text")

        ' The chosen PN and DN are written back to whichever calculation form Wymiary_Kolnierz
        ' names as its caller.
        If Wymiary_Kolnierz.Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then

            With Obliczenia_Kolnierz_01

                .Flange_PN = FlangePN

                .Flange_DN = FlangeDN

            End With

        End If

        If Wymiary_Kolnierz.Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then

            With Obliczenia_Kolnierz_05

                .Flange_PN = FlangePN

                .Flange_DN = FlangeDN

            End With

        End If

        With Wymiary_Kolnierz

            ' Mid(…, 6) drops the first five characters of the type and face names. For example,
            ' "Type 11" and "Form B" with DN 50 and PN 16 give "Flange 11/B/DN50/PN16".
            .TextBox_Item.Text = NewItemName + " " + Mid(ComboBox_FlangeType.Text, 6) + "/" + Mid(ComboBox_FaceType.Text, 6) + "/DN" + ComboBox_DN.Text + "/PN" + ComboBox_PN.Text

            .TextBox_ItemStandard.Text = ComboBox_Standard.Text

            .ComboBox_FlangeType.Text = ComboBox_FlangeType.Text

            .TextBox_D.Text = FlangeD

            .TextBox_K.Text = FlangeK

            .TextBox_L.Text = FlangeL

            .TextBox_BoltNumber.Text = Flangen

            .TextBox_BoltSize.Text = FlangeM

            ' Each type code fills only its own dimension boxes: code 0 sets B1, C1 and A; code 1
            ' sets C4; code 2 sets A, C2, H2, H3, N1 and S. Other boxes keep whatever they held.
            If Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 0 Then

                .TextBox_B1.Text = FlangeB1

                .TextBox_C1.Text = FlangeC1

                .TextBox_A.Text = FlangeA

            End If

            If Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 1 Then

                .TextBox_C4.Text = FlangeC4

            End If

            If Get_Flange_Type_Index(ComboBox_FlangeType.Text) = 2 Then

                .TextBox_A.Text = FlangeA

                .TextBox_C2.Text = FlangeC2

                .TextBox_H2.Text = FlangeH2

                .TextBox_H3.Text = FlangeH3

                .TextBox_N1.Text = FlangeN1

                .TextBox_S.Text = FlangeS

                ' Code 2 rebuilds the label with S after the DN. For example, DN 50 with S 2.9
                ' gives "…/DN50x2.9/PN16".
                .TextBox_Item.Text = NewItemName + " " + Mid(ComboBox_FlangeType.Text, 6) + "/" + Mid(ComboBox_FaceType.Text, 6) + "/DN" + ComboBox_DN.Text + "x" + FlangeS.ToString + "/PN" + ComboBox_PN.Text

            End If

            .ComboBox_FaceType.Text = ComboBox_FaceType.Text

            ' Face dimensions d1 and f1 are written only when the selected face type is not the
            ' first list entry.
            If Not (ComboBox_FaceType.SelectedIndex = 0) Then

                .TextBox_FaceD1.Text = Flanged1

                .TextBox_FaceF1.Text = Flangef1

            End If

        End With

    End Sub

    Private Sub Button_PDF_Click(sender As Object, e As EventArgs) Handles Button_PDF.Click

        Dim Norm_PDF_File As String = Master_Folder + PDF_Dir

        Dim PDF_File As String = ComboBox_Standard.Text + ".PDF"

        ' Opens the PDF in the same folder and with the same name that PDF_Button checked before
        ' enabling this button.
        Call Open_Document(Norm_PDF_File + PDF_File)

    End Sub

    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles Button_OK.Click

        Add()

        ' The selection is written out first, then the form closes through the same path that
        ' Escape uses.
        Button_NO.PerformClick()

    End Sub

    Private Sub Button_NO_Click(sender As Object, e As EventArgs) Handles Button_NO.Click

        Me.Close()

    End Sub

    '-----Text fokus event-----

    Private Sub StandardComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.GotFocus

        ' The label of the focused list is shown in bold and returns to normal on LostFocus. The
        ' same pairing is repeated for each list below.
        Label_Standard.Font = Form_STD_BoldFont

    End Sub

    Private Sub StandardComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.LostFocus

        Label_Standard.Font = Form_STD_NormalFont

    End Sub

    Private Sub PNComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_PN.GotFocus

        Label_PN.Font = Form_STD_BoldFont

    End Sub

    Private Sub PNComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_PN.LostFocus

        Label_PN.Font = Form_STD_NormalFont

    End Sub

    Private Sub FlangeTypeComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_FlangeType.GotFocus

        Label_FlangeType.Font = Form_STD_BoldFont

    End Sub

    Private Sub FlangeTypeComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_FlangeType.LostFocus

        Label_FlangeType.Font = Form_STD_NormalFont

    End Sub

    Private Sub FlangeDNComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_DN.GotFocus

        Label_DN.Font = Form_STD_BoldFont

    End Sub

    Private Sub FlangeDNComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_DN.LostFocus

        Label_DN.Font = Form_STD_NormalFont

    End Sub

    Private Sub FaceTypeComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_FaceType.GotFocus

        Label_FaceType.Font = Form_STD_BoldFont

    End Sub

    Private Sub FaceTypeComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_FaceType.LostFocus

        Label_FaceType.Font = Form_STD_NormalFont

    End Sub

End Class
