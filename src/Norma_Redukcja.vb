' Lets the user pick a pipe reducer from a standard's data file and hands the chosen sizes back to
' the Obliczenia_Redukcja_01 form. Start copies that form's current values into the *_Set fields,
' which every Load_ routine later uses to preselect its combo box. Choosing a standard reads the
' norm's binary file into PlikLista, and Norm_Split parses it into the ReducerSize and
' ReducerThickness tables. The SelectedIndexChanged handlers then cascade: standard, type, model,
' D1, then D2 and En1, with D2 refilling En2. Each list is filtered by the boxes above it, so they
' must be filled in that order. Button_OK writes the selection back and closes the window.
Imports System.IO

Public Class Norma_Redukcja

    ''' <summary>
    ''' One parsed row of the size table: six consecutive strings in the norm file, taken in the
    ''' order Type, Model, D1, D2, Alpha, L1.
    ''' </summary>
    Public Structure Reducer_Size
        Dim Type As Integer
        Dim Model As Integer
        Dim D1 As Double
        Dim D2 As Double
        Dim Alpha As Double
        Dim L1 As Double
    End Structure
    ''' <summary>
    ''' One parsed row of the thickness table: nine consecutive strings, a diameter D followed by
    ''' the eight wall thicknesses G1 to G8, one per column. A G of zero or less counts as no value
    ''' for that column, and the En lists skip it.
    ''' </summary>
    Public Structure Reducer_Thickness
        Dim D As Double
        Dim G1 As Double
        Dim G2 As Double
        Dim G3 As Double
        Dim G4 As Double
        Dim G5 As Double
        Dim G6 As Double
        Dim G7 As Double
        Dim G8 As Double
    End Structure

    'Deklaracja Zmiennych
    Public Form_Sender As String = "" 'Zmienna zawiera informację którą formą ma być "Wyświetlona na ekranie." domyślna wartość "".
    Public MeToForm_Sender As String = "Norma_Redukcja" 'Zmienna zawiera informację którą formą ma być "Wyświetlona na ekranie."
    Public Item_Type As String = "REDUCER"
    'Zmienne Normy
    Private PlikLista() As String
    ''' <summary>
    ''' Size rows built by Norm_Split. Valid rows run from 0 to UBound - 1 and the top slot stays
    ''' empty, which is why every loop over this array stops at UBound(ReducerSize) - 1.
    ''' </summary>
    Public ReducerSize() As Reducer_Size
    ''' <summary>
    ''' Thickness rows, kept with the same empty top slot as ReducerSize. Lookups find rows whose D
    ''' exactly equals the wanted diameter.
    ''' </summary>
    Public ReducerThickness() As Reducer_Thickness

    Public Standard_Set As String = "" 'Zmienna zawiera informację o nazwie normy kryjącej się pod danym elementem rurociągowym.
    Public TypeIndex_Set As Integer = 0 'Zmienna zawiera informację o indexie rodzaju rozmiaru elementu rurociągowego.
    ''' <summary>
    ''' Treated as a model index value. Reducer_Set fills it from the calling form's ComboBox_Model
    ''' position, and Load_Reducer_Model looks it up as an index in ReducerModel_List.
    ''' </summary>
    Public ModelIndex_Set As Integer = 0 'Zmienna zawiera informację o indexie modelu rozmiaru
    Public D1_Set As Double = 0 'Zmienna zawiera informację średnicy D1 elementu rurociągowego.
    Public En1_Set As Double = 0 'Zmienna zawiera informację grubości En1 ścianki elementu rurociągowego.
    Public D2_Set As Double = 0 'Zmienna zawiera informację średnicy D2 elementu rurociągowego.
    Public En2_Set As Double = 0 'Zmienna zawiera informację grubości En2 ścianki elementu rurociągowego.
    Public Alfa_Set As Double = 0 'Zmienna zawiera informację poł kąta przy wierzchołku
    Public L1_Set As Double = 0 'Zmienna zawiera informację Długości elementu
    ''' <summary>
    ''' Filled from the calling form's ComboBox_WeldingType position and looked up as a
    ''' WeldingType_List index value in Load_Reducer_Welding.
    ''' </summary>
    Public WeldingIndex_Set As Integer = 0 'Zmienna zawiera informację o indexie rodzaju przyłączenia końcówek elementu



    Private Sub Norma_Redukcja_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' KeyPreview makes the form's KeyDown handler see keys before the focused control does, so
        ' Enter and Escape work from any box.
        Me.KeyPreview = True
        Call Form_Font_Set()
    End Sub

    Private Sub Norma_Redukcja_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        'Ustawiawnie focusa na polu normy okna.
        Me.ComboBox_Standard.Select()
        Me.ComboBox_Standard.SelectAll()
    End Sub

    'Obsługa klawiszy okna
    Private Sub Norma_Redukcja_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        ' Enter is turned into a Tab keystroke, so the user moves to the next control instead of
        ' confirming the dialog.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
        If e.KeyCode = Keys.Escape Then
            ' Escape closes the window the same way as the cancel button, leaving the calling form
            ' unchanged.
            Button_NO.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Applies the shared normal and bold fonts. Labels start normal, and the focus handlers at the
    ''' end of the class switch a label to bold while its box has focus.
    ''' </summary>
    Public Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont
            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont

            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_ReducerType.Font = Form_STD_NormalFont
            .ComboBox_ReducerType.Font = Form_STD_BoldFont
            .Label_ReducerModel.Font = Form_STD_NormalFont
            .ComboBox_ReducerModel.Font = Form_STD_BoldFont
            .Label_D1.Font = Form_STD_NormalFont
            .ComboBox_D1.Font = Form_STD_BoldFont
            .Label_D2.Font = Form_STD_NormalFont
            .ComboBox_D2.Font = Form_STD_BoldFont
            .Label_En1.Font = Form_STD_NormalFont
            .ComboBox_En1.Font = Form_STD_BoldFont
            .Label_En2.Font = Form_STD_NormalFont
            .ComboBox_En2.Font = Form_STD_BoldFont

            .GroupBox_Tolerances.Font = Form_STD_BoldFont
            .Label_WeldingType.Font = Form_STD_NormalFont
            .ComboBox_WeldingType.Font = Form_STD_BoldFont
            .Label_D1_Tol.Font = Form_STD_NormalFont
            .TextBox_D1_Tol.Font = Form_STD_BoldFont
            .Label_En1_Tol.Font = Form_STD_NormalFont
            .TextBox_En1_Tol.Font = Form_STD_BoldFont

        End With
    End Sub

    ''' <summary>
    ''' Reducer_Set must run before any list is filled, because each Load_ routine preselects from
    ''' the *_Set fields it copies in. The welding list is filled here because no other selection
    ''' triggers it.
    ''' </summary>
    Public Sub Start()
        Me.Icon = My.Resources.Base
        Call Reducer_Set()
        Call Load_Reducer_Welding()

        Me.Button_PDF.Text = ""
        Me.Button_PDF.Image = My.Resources.PdfFile_48x48

        ' The buttons show icons only: OK gets the edit image and the cancel button the delete
        ' image.
        Me.Button_OK.Text = ""
        Me.Button_NO.Image = My.Resources.Delete_48x48

        Me.Button_NO.Text = ""
        Me.Button_OK.Image = My.Resources.Edit_48x48
    End Sub

    'Włączanie przycisku PDF, gdy plik normy istnieje
    Public Sub PDF_Button()
        Dim MyPath As String = Master_Folder + PDF_Dir
        Dim MyFile As String = ""
        Dim MyIcon As String = ""

        ' The PDF is expected under the selected standard's name plus .PDF in the PDF folder. The
        ' button stays disabled unless that file exists, and Button_PDF_Click opens the same path.
        Button_PDF.Enabled = False
        MyFile = ComboBox_Standard.Text + ".PDF"
        If My.Computer.FileSystem.FileExists(MyPath + MyFile) Then
            Button_PDF.Enabled = True
        End If

    End Sub

    'Ustalanie NormName w ComboBox
    Public Sub Load_Reducer_NormName()
        Dim MyPath As String = ""
        Dim MyIndex As Integer = 0
        ' Only norms whose NormItem equals this value are listed in this window.
        Dim MyItem As Integer = 2

        MyPath = Master_Folder
        MyPath += Data_Dir
        '
        With ComboBox_Standard
            'Czyszczenie ComboBox
            .Items.Clear()
            'Ustalanie ComboBox
            For MyIndex = 1 To UBound(Normy)
                ' A norm is listed only if its NormItem matches, its NormDim is 0 and its data
                ' file exists in the data folder, so that Load_Reducer_NormDescription can open it
                ' later. The scan starts at element 1 of Normy.
                If Normy(MyIndex).NormItem = MyItem And Normy(MyIndex).NormDim = 0 And My.Computer.FileSystem.FileExists(MyPath + Normy(MyIndex).NormFile) = True Then
                    .Items.Add(Normy(MyIndex).NormName)
                End If
            Next MyIndex

            'Ustawiawnie startowego indexu
            With ComboBox_Standard
                ' Preselects the standard named in Standard_Set and falls back to the first entry
                ' when that name is absent. Setting SelectedIndex raises SelectedIndexChanged,
                ' which starts the whole cascade of lists below.
                If .Items.Count > 0 Then
                    For MyIndex = 0 To .Items.Count - 1
                        If .Items.Item(MyIndex) = Standard_Set Then
                            .SelectedIndex = MyIndex
                            Exit Sub
                        End If
                    Next
                    .SelectedIndex = 0
                End If
            End With
        End With
    End Sub

    'Ustalanie Opisu normy
    Public Sub Load_Reducer_NormDescription()
        Dim MyIndex As Integer = 0

        ' Takes the first Normy entry whose name equals the selected standard. Because of Exit
        ' Sub, later entries with the same name are ignored.
        For MyIndex = 0 To UBound(Normy)
            If Normy(MyIndex).NormName = ComboBox_Standard.Text Then
                TextBox_Standard.Text = Normy(MyIndex).NormDescription
                Dim MyPath As String = Master_Folder + Data_Dir + Normy(MyIndex).NormFile
                'Plik Dat
                Dim PlikNorma As FileStream = New FileStream(MyPath, FileMode.Open, FileAccess.Read)
                Dim PlikNormaReader As BinaryReader = New BinaryReader(PlikNorma)
                'Lista tekstu
                ReDim PlikLista(0)
                'Czytanie danych z bazy danych.
                PlikNorma.Position = 0
                ' Reads strings in the length-prefixed format BinaryReader.ReadString expects
                ' until the stream ends. Each pass grows PlikLista first and fills the slot below
                ' the top: after three strings, UBound is 3 and slots 0 to 2 hold them.
                While PlikNorma.Length > PlikNorma.Position
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)
                    PlikLista(UBound(PlikLista) - 1) = PlikNormaReader.ReadString
                End While
                'Zamykanie bazy danych
                PlikNormaReader.Close()
                PlikNorma.Close()
                PlikNorma.Dispose()

                'Rozdzielanie Lisy PlikLista na poszczególne pola
                Call Norm_Split()
                ' Only the matched norm is parsed. Its tables replace those of the previously
                ' selected standard before Load_Reducer_Type reads them.
                Exit Sub
            End If
        Next MyIndex
    End Sub

    'Rozdzielanie Lisy PlikLista na poszczególne pola
    Public Sub Norm_Split()
        ' Cursor into PlikLista, shared by both table scans. The thickness scan continues from
        ' wherever the size scan stopped.
        Dim MyElement As Integer = 0

        ' Column counter within the current row. It wraps to 0 after the last column, and a new
        ' row is allocated each time it is 0.
        Dim MyIndex As Integer = 0
        ' Six fields per size row and nine per thickness row, matching the two structures.
        Dim MyIndexMax_01 As Integer = 6
        Dim MyIndexMax_02 As Integer = 9
        ' Marker strings in PlikLista. Size data lies between the Reducer and Tee markers, and
        ' thickness data between the Thickness and Material markers. The markers must be present,
        ' since each scan stops only when it meets one.
        Dim MyType As String = "Reducer"
        Dim MyModel As String = "Tee"
        Dim MyThickness As String = "Thickness"
        Dim MyMaterial As String = "Material"
        Dim Index As Integer = 0
        'Reducer Size - Rozmiary redukcji 
        ReDim ReducerSize(0)
        ReDim ReducerThickness(0)
        'Wyszukiwanie elementu listy
        While Not PlikLista(MyElement) = MyType
            MyElement += 1
        End While
        ' Skips the marker itself, so the first value read is the first row's Type.
        MyElement += 1
        'Sprawdzanie elementu listy
        While Not PlikLista(MyElement) = MyModel
            'Ustawianie dodatkowej rzędnej do tablicy
            If MyIndex = 0 Then
                ' Grows the array by one and writes into UBound - 1, keeping the empty top slot.
                ' For example, the first row lands in slot 0 and UBound becomes 1.
                ReDim Preserve ReducerSize(UBound(ReducerSize) + 1)
                Index = UBound(ReducerSize) - 1
            End If
            'Typ Rozmiaru 
            If MyIndex = 0 Then
                ' Values are converted with CType, so they parse with the current culture's number
                ' format, and a string that cannot be parsed raises an exception.
                ReducerSize(Index).Type = CType(PlikLista(MyElement), Integer)
            End If
            'Model Rozmiaru 
            If MyIndex = 1 Then
                ReducerSize(Index).Model = CType(PlikLista(MyElement), Integer)
            End If
            'Średnica 1 Rozmiaru
            If MyIndex = 2 Then
                ReducerSize(Index).D1 = CType(PlikLista(MyElement), Double)
            End If
            'Średnica 2 Rozmiaru
            If MyIndex = 3 Then
                ReducerSize(Index).D2 = CType(PlikLista(MyElement), Double)
            End If
            'Kąt Rozmiaru
            If MyIndex = 4 Then
                ReducerSize(Index).Alpha = CType(PlikLista(MyElement), Double)
            End If
            'Długość Rozmiaru
            If MyIndex = 5 Then
                ReducerSize(Index).L1 = CType(PlikLista(MyElement), Double)
            End If

            'Zwiększenie indexu 
            MyElement += 1
            'Sprawdzenie indexu kolumny
            If MyIndex = MyIndexMax_01 - 1 Then
                MyIndex = 0
            Else
                MyIndex += 1
            End If
        End While

        'Wyszukiwanie elementu listy
        MyIndex = 0
        ' MyIndex is reset because the size scan can end partway through a row. The search then
        ' skips everything up to the Thickness marker.
        While Not PlikLista(MyElement) = MyThickness
            MyElement += 1
        End While
        ' Skips the marker, so the first value read is the first thickness row's D.
        MyElement += 1
        'Sprawdzanie elementu listy
        While Not PlikLista(MyElement) = MyMaterial
            'Ustawianie dodatkowej rzędnej do tablicy
            If MyIndex = 0 Then
                ReDim Preserve ReducerThickness(UBound(ReducerThickness) + 1)
                Index = UBound(ReducerThickness) - 1
            End If
            'Średnica Grubość
            If MyIndex = 0 Then
                ReducerThickness(Index).D = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 01
            If MyIndex = 1 Then
                ReducerThickness(Index).G1 = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 02 
            If MyIndex = 2 Then
                ReducerThickness(Index).G2 = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 03 
            If MyIndex = 3 Then
                ReducerThickness(Index).G3 = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 04 
            If MyIndex = 4 Then
                ReducerThickness(Index).G4 = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 05 
            If MyIndex = 5 Then
                ReducerThickness(Index).G5 = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 06 
            If MyIndex = 6 Then
                ReducerThickness(Index).G6 = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 07 
            If MyIndex = 7 Then
                ReducerThickness(Index).G7 = CType(PlikLista(MyElement), Double)
            End If
            'Grubość z zakresu 08 
            If MyIndex = 8 Then
                ReducerThickness(Index).G8 = CType(PlikLista(MyElement), Double)
            End If

            'Zwiększenie indexu 
            MyElement += 1
            'Sprawdzenie indexu kolumny
            If MyIndex = MyIndexMax_02 - 1 Then
                ' Example: nine strings 100, 2, 3, 0, 0, 0, 0, 0, 0 give D 100, G1 2, G2 3 and
                ' zero in the remaining columns. The tenth string then starts the next row.
                MyIndex = 0
            Else
                MyIndex += 1
            End If
        End While

    End Sub

    'Pobieranie Nazwy Typu redukcji
    Public Function Get_Reducer_Type_Name(ByVal Index As Integer) As String
        Dim MyIndex As Integer = 0
        ' FittingType_List is read as pairs, with the name in column 0 and the index value in
        ' column 1. Returns the first name whose index matches, or an empty string when none does.
        Get_Reducer_Type_Name = ""
        For MyIndex = 0 To UBound(FittingType_List)
            If FittingType_List(MyIndex, 1) = Index Then
                Get_Reducer_Type_Name = FittingType_List(MyIndex, 0)
                Exit Function
            End If
        Next
    End Function

    'Pobieranie indexu Typu redukcji
    Public Function Get_Reducer_Type_Index(ByVal Name As String) As Integer
        Dim MyIndex As Integer = 0
        ' Reverse of Get_Reducer_Type_Name. A result of -1 means the name is not in the list, and
        ' that value matches no ReducerSize row.
        Get_Reducer_Type_Index = -1
        For MyIndex = 0 To UBound(FittingType_List)
            If FittingType_List(MyIndex, 0) = Name Then
                Get_Reducer_Type_Index = CType(FittingType_List(MyIndex, 1), Integer)
                Exit Function
            End If
        Next
    End Function

    'Ustalanie Typu redukcji
    Public Sub Load_Reducer_Type()
        Dim MyIndex As Integer = 0
        Dim Last_Type As Integer = -1

        With ComboBox_ReducerType
            'Czyszczenie ComboBox
            .Items.Clear()
            'Ustalanie ComboBox
            For MyIndex = 0 To UBound(ReducerSize) - 1
                ' A type is added only when it is larger than the last one added. This drops
                ' repeats but relies on rows being sorted by Type. Example: types 1, 1, 2, 2, 3
                ' give three entries, while a 1 appearing after the 3 would be skipped.
                If ReducerSize(MyIndex).Type > Last_Type Then
                    Last_Type = ReducerSize(MyIndex).Type
                    .Items.Add(Get_Reducer_Type_Name(Last_Type))
                End If

            Next MyIndex
        End With
        'Ustawiawnie startowego indexu
        With ComboBox_ReducerType
            If .Items.Count > 0 Then
                For MyIndex = 0 To .Items.Count - 1
                    ' Matching is by name, so the saved TypeIndex_Set is turned into its name
                    ' first. If no entry matches, the first type is selected, which still fires
                    ' the cascade.
                    If .Items.Item(MyIndex) = Get_Reducer_Type_Name(TypeIndex_Set) Then
                        .SelectedIndex = MyIndex
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    'Pobieranie Nazwy Modelu redukcji
    Public Function Get_Reducer_Model_Name(ByVal Index As Integer) As String
        Dim MyIndex As Integer = 0
        ' Same name/index pair lookup as Get_Reducer_Type_Name, but over ReducerModel_List.
        ' Returns an empty string when no index matches.
        Get_Reducer_Model_Name = ""
        For MyIndex = 0 To UBound(ReducerModel_List)
            If ReducerModel_List(MyIndex, 1) = Index Then
                Get_Reducer_Model_Name = ReducerModel_List(MyIndex, 0)
                Exit Function
            End If
        Next
    End Function

    'Pobieranie indexu Modelu redukcji
    Public Function Get_Reducer_Model_Index(ByVal Name As String) As Integer
        Dim MyIndex As Integer = 0
        Get_Reducer_Model_Index = -1
        For MyIndex = 0 To UBound(ReducerModel_List)
            If ReducerModel_List(MyIndex, 0) = Name Then
                Get_Reducer_Model_Index = CType(ReducerModel_List(MyIndex, 1), Integer)
                Exit Function
            End If
        Next
    End Function

    'Ustalanie Modelu redukcji
    Public Sub Load_Reducer_Model()
        Dim MyIndex As Integer = 0
        Dim Last_Model As Integer = -1


        With ComboBox_ReducerModel
            'Czyszczenie ComboBox
            .Items.Clear()
            'Ustalanie ComboBox
            For MyIndex = 0 To UBound(ReducerSize) - 1
                ' Only rows of the selected type are considered. Last_Model is not reset between
                ' rows, so models must ascend within the type for each one to appear once.
                If ReducerSize(MyIndex).Type = Get_Reducer_Type_Index(ComboBox_ReducerType.Text) Then
                    If ReducerSize(MyIndex).Model > Last_Model Then
                        Last_Model = ReducerSize(MyIndex).Model
                        .Items.Add(Get_Reducer_Model_Name(Last_Model))
                    End If
                End If
            Next MyIndex
        End With
        'Ustawiawnie startowego indexu
        With ComboBox_ReducerModel
            If .Items.Count > 0 Then
                For MyIndex = 0 To .Items.Count - 1
                    ' ModelIndex_Set came from the calling form's combo position and is used here
                    ' as a model index value.
                    If .Items.Item(MyIndex) = Get_Reducer_Model_Name(ModelIndex_Set) Then
                        .SelectedIndex = MyIndex
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    'Ustalanie D1
    Public Sub Load_Reducer_D1()
        Dim MyIndex As Integer = 0
        Dim Last_D As Double = 0

        With ComboBox_D1
            'Czyszczenie ComboBox 
            .Items.Clear()
            'Ustalanie ComboBox
            For MyIndex = 0 To UBound(ReducerSize) - 1
                ' The type and model indexes are recomputed for every row. They depend only on the
                ' combo texts, so each pass gives the same result.
                If ReducerSize(MyIndex).Type = Get_Reducer_Type_Index(ComboBox_ReducerType.Text) Then
                    If ReducerSize(MyIndex).Model = Get_Reducer_Model_Index(ComboBox_ReducerModel.Text) Then
                        ' A D1 is offered only if the thickness table has a row for it, so
                        ' Load_Reducer_En1 has thicknesses to list. As with types, values must
                        ' ascend within the model, or later smaller ones are skipped.
                        If ReducerThickness_DoubleCheck(ReducerSize(MyIndex).D1) = True Then
                            If ReducerSize(MyIndex).D1 > Last_D Then
                                Last_D = ReducerSize(MyIndex).D1
                                .Items.Add(Last_D)
                            End If
                        End If
                    End If
                End If
            Next MyIndex
        End With

        'Ustawiawnie startowego indexu
        With ComboBox_D1
            If .Items.Count > 0 Then
                For MyIndex = 0 To .Items.Count - 1
                    ' Items hold Doubles, so this compares numerically with D1_Set. A saved
                    ' diameter that is not in the list falls back to the first one.
                    If .Items.Item(MyIndex) = D1_Set Then
                        .SelectedIndex = MyIndex
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    'Podwójne sprawdzenie średnicy redukcji.
    Public Function ReducerThickness_DoubleCheck(ByVal D1 As Double) As Boolean
        Dim MyIndex As Integer = 0
        ' True when some thickness row has exactly this diameter. The test is exact Double
        ' equality, so both values must come out the same when parsed from the file.
        ReducerThickness_DoubleCheck = False
        Dim Last_D As Double = 0

        For MyIndex = 0 To UBound(ReducerThickness) - 1
            If ReducerThickness(MyIndex).D = D1 Then
                ReducerThickness_DoubleCheck = True
                Exit Function
            End If
        Next MyIndex
    End Function

    'Pobieranie Indexu Ścianki redukcji
    Public Function Get_Reducer_En1_Index(ByVal Reducer_D1 As String) As Integer
        Dim MyIndex As Integer = 0
        ' Finds the thickness row for the given diameter and returns the column number, 1 to 8, of
        ' the first G equal to the value shown in ComboBox_En1. Returns -1 when nothing matches.
        ' ComboBox_En1.Text must be numeric, or CType throws.
        Get_Reducer_En1_Index = -1
        For MyIndex = 0 To UBound(ReducerThickness) - 1
            If ReducerThickness(MyIndex).D = CType(Reducer_D1, Double) Then
                If ReducerThickness(MyIndex).G1 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 1
                    Exit Function
                End If
                If ReducerThickness(MyIndex).G2 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 2
                    Exit Function
                End If
                If ReducerThickness(MyIndex).G3 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 3
                    Exit Function
                End If
                If ReducerThickness(MyIndex).G4 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 4
                    Exit Function
                End If
                If ReducerThickness(MyIndex).G5 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 5
                    Exit Function
                End If
                If ReducerThickness(MyIndex).G6 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 6
                    Exit Function
                End If
                If ReducerThickness(MyIndex).G7 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 7
                    Exit Function
                End If
                If ReducerThickness(MyIndex).G8 = CType(ComboBox_En1.Text, Double) Then
                    Get_Reducer_En1_Index = 8
                    Exit Function
                End If
            End If
        Next MyIndex
    End Function

    'Pobieranie wartości Grubości redukcji
    Public Function Get_Reducer_En_Value(ByVal Reducer_D As String, ByVal Index As Integer) As Double
        Dim MyIndex As Integer = 0
        ' Returns the thickness in column Index of a row whose D matches, but only if it is
        ' positive. Otherwise the scan goes on to later rows with the same D. Returns 0 when no
        ' row has a positive value there or when Index is outside 1 to 8.
        Get_Reducer_En_Value = 0
        For MyIndex = 0 To UBound(ReducerThickness) - 1
            If ReducerThickness(MyIndex).D = CType(Reducer_D, Double) Then
                If Index = 1 And ReducerThickness(MyIndex).G1 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G1
                    Exit Function
                End If
                If Index = 2 And ReducerThickness(MyIndex).G2 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G2
                    Exit Function
                End If
                If Index = 3 And ReducerThickness(MyIndex).G3 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G3
                    Exit Function
                End If
                If Index = 4 And ReducerThickness(MyIndex).G4 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G4
                    Exit Function
                End If
                If Index = 5 And ReducerThickness(MyIndex).G5 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G5
                    Exit Function
                End If
                If Index = 6 And ReducerThickness(MyIndex).G6 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G6
                    Exit Function
                End If
                If Index = 7 And ReducerThickness(MyIndex).G7 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G7
                    Exit Function
                End If
                If Index = 8 And ReducerThickness(MyIndex).G8 > 0 Then
                    Get_Reducer_En_Value = ReducerThickness(MyIndex).G8
                    Exit Function
                End If
            End If
        Next MyIndex
    End Function

    'Ustalanie Grubość ścianki En1
    Public Sub Load_Reducer_En1()
        Dim MyIndex As Integer = 0

        With ComboBox_En1
            'Czyszczenie ComboBox 
            .Items.Clear()
            'Ustalanie ComboBox
            For MyIndex = 0 To UBound(ReducerThickness) - 1
                ' The thickness row of the selected D1 supplies the values, so ComboBox_D1.Text
                ' must be numeric here.
                If ReducerThickness(MyIndex).D = CType(ComboBox_D1.Text, Double) Then
                    ' A column is offered only if it is positive for D1 and also for D2, so both
                    ' ends have a wall thickness in the same column. Example: a D1 row with G1
                    ' 2.0, G2 2.6, G3 0 and a D2 row with G1 1.6, G2 0 lists only 2.0. Since it
                    ' reads ComboBox_D2.Text, D2 must be filled first.
                    If ReducerThickness(MyIndex).G1 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 1) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G1)
                    End If
                    If ReducerThickness(MyIndex).G2 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 2) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G2)
                    End If
                    If ReducerThickness(MyIndex).G3 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 3) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G3)
                    End If
                    If ReducerThickness(MyIndex).G4 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 4) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G4)
                    End If
                    If ReducerThickness(MyIndex).G5 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 5) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G5)
                    End If
                    If ReducerThickness(MyIndex).G6 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 6) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G6)
                    End If
                    If ReducerThickness(MyIndex).G7 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 7) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G7)
                    End If
                    If ReducerThickness(MyIndex).G8 > 0 And Get_Reducer_En_Value(ComboBox_D2.Text, 8) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G8)
                    End If

                End If
            Next MyIndex
        End With

        'Ustawiawnie startowego indexu
        With ComboBox_En1
            If .Items.Count > 0 Then
                For MyIndex = 0 To .Items.Count - 1
                    If .Items.Item(MyIndex) = En1_Set Then
                        .SelectedIndex = MyIndex
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    'Ustalanie D2 redukcji
    Public Sub Load_Reducer_D2()
        Dim MyIndex As Integer = 0
        Dim Last_D As Double = 0

        With ComboBox_D2
            'Czyszczenie ComboBox 
            .Items.Clear()
            'Ustalanie ComboBox
            For MyIndex = 0 To UBound(ReducerSize) - 1
                If ReducerSize(MyIndex).Type = Get_Reducer_Type_Index(ComboBox_ReducerType.Text) Then
                    If ReducerSize(MyIndex).Model = Get_Reducer_Model_Index(ComboBox_ReducerModel.Text) Then
                        ' Candidates are the D2 values of rows with the selected type, model and
                        ' D1. They are kept only if a thickness row exists for them and they
                        ' ascend, as in Load_Reducer_D1.
                        If ReducerSize(MyIndex).D1 = CType(ComboBox_D1.Text, Double) Then
                            If ReducerThickness_DoubleCheck(ReducerSize(MyIndex).D2) = True Then
                                If ReducerSize(MyIndex).D2 > Last_D Then
                                    Last_D = ReducerSize(MyIndex).D2
                                    .Items.Add(Last_D)
                                End If
                            End If
                        End If
                    End If
                End If
            Next MyIndex
        End With
        'Ustawiawnie startowego indexu
        With ComboBox_D2
            If .Items.Count > 0 Then
                For MyIndex = 0 To .Items.Count - 1
                    If .Items.Item(MyIndex) = D2_Set Then
                        .SelectedIndex = MyIndex
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    'Ustalanie Grubość ścianki En2
    Public Sub Load_Reducer_En2()
        Dim MyIndex As Integer = 0

        With ComboBox_En2
            'Czyszczenie ComboBox 
            .Items.Clear()
            'Ustalanie ComboBox
            For MyIndex = 0 To UBound(ReducerThickness) - 1
                ' Mirror of Load_Reducer_En1: the D2 row supplies the values, and a column is kept
                ' only if D1 also has a positive value in it.
                If ReducerThickness(MyIndex).D = CType(ComboBox_D2.Text, Double) Then
                    If ReducerThickness(MyIndex).G1 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 1) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G1)
                    End If
                    If ReducerThickness(MyIndex).G2 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 2) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G2)
                    End If
                    If ReducerThickness(MyIndex).G3 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 3) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G3)
                    End If
                    If ReducerThickness(MyIndex).G4 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 4) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G4)
                    End If
                    If ReducerThickness(MyIndex).G5 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 5) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G5)
                    End If
                    If ReducerThickness(MyIndex).G6 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 6) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G6)
                    End If
                    If ReducerThickness(MyIndex).G7 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 7) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G7)
                    End If
                    If ReducerThickness(MyIndex).G8 > 0 And Get_Reducer_En_Value(ComboBox_D1.Text, 8) > 0 Then
                        .Items.Add(ReducerThickness(MyIndex).G8)
                    End If
                End If
            Next MyIndex
        End With

        'Ustawiawnie startowego indexu
        With ComboBox_En2
            If .Items.Count > 0 Then
                For MyIndex = 0 To .Items.Count - 1
                    If .Items.Item(MyIndex) = En2_Set Then
                        .SelectedIndex = MyIndex
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    'Pobieranie indexu rodzaj przyłączenia 
    Public Function Get_Reducer_Welding_Index(ByVal Name As String) As Integer
        Dim MyIndex As Integer = 0
        ' WeldingType_List uses the same name/index pair layout as the type and model lists.
        ' Returns -1 when the name is absent.
        Get_Reducer_Welding_Index = -1
        For MyIndex = 0 To UBound(WeldingType_List)
            If WeldingType_List(MyIndex, 0) = Name Then
                Get_Reducer_Welding_Index = CType(WeldingType_List(MyIndex, 1), Integer)
                Exit Function
            End If
        Next
    End Function


    'Pobieranie Nazwy rodzaj przyłączenia 
    Public Function Get_Reducer_Welding_Name(ByVal Index As Integer) As String
        Dim MyIndex As Integer = 0
        Get_Reducer_Welding_Name = ""
        For MyIndex = 0 To UBound(WeldingType_List)
            If WeldingType_List(MyIndex, 1) = Index Then
                Get_Reducer_Welding_Name = WeldingType_List(MyIndex, 0)
                Exit Function
            End If
        Next
    End Function


    'Ustalanie rodzaj przyłączenia
    Public Sub Load_Reducer_Welding()
        Dim MyIndex As Integer = 0

        With ComboBox_WeldingType
            'Czyszczenie ComboBox 
            .Items.Clear()

            'Ustalanie ComboBox
            For MyIndex = 0 To UBound(WeldingType_List)
                ' Every welding type is listed, in list order, with no filtering by standard.
                .Items.Add(WeldingType_List(MyIndex, 0))
            Next MyIndex
        End With
        'Ustawiawnie startowego indexu
        With ComboBox_WeldingType
            If .Items.Count > 0 Then
                For MyIndex = 0 To .Items.Count - 1
                    ' WeldingIndex_Set came from the calling form's combo position. It is turned
                    ' into a name here and then matched by name.
                    If .Items.Item(MyIndex) = Get_Reducer_Welding_Name(WeldingIndex_Set) Then
                        .SelectedIndex = MyIndex
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub


    'Wczytywanie ustawień dla Redukcji
    Public Sub Reducer_Set()
        Dim MyComboBox As New Label
        ' Any failed conversion, such as an empty or non-numeric text box on the calling form,
        ' jumps to HandleError. Fields not yet assigned keep their earlier values, which start as
        ' 0 or an empty string.
        On Error GoTo HandleError

        With Obliczenia_Redukcja_01
            Standard_Set = .TextBox_ItemStandard.Text
            ' Reducer_Type_Set is read as a type index value, the same kind of value Button_OK
            ' writes back.
            TypeIndex_Set = .Reducer_Type_Set
            ModelIndex_Set = .ComboBox_Model.SelectedIndex
            D1_Set = CType(.TextBox_D1.Text, Double)
            En1_Set = CType(.TextBox_En1.Text, Double)
            D2_Set = CType(.TextBox_D2.Text, Double)
            En2_Set = CType(.TextBox_En2.Text, Double)
            WeldingIndex_Set = .ComboBox_WeldingType.SelectedIndex
        End With
        Exit Sub

        'Zapisanie Błędu programu 
HandleError:
        Call ErrorMsg()
    End Sub

    Private Sub ErrorMsg()
        ' Writes the error description to the trace listeners only. The dialog then continues with
        ' whatever values were copied before the error.
        Trace.WriteLine("Norma_Redukcja: " & Err.Description)
    End Sub


    'Ustalanie Długość redukcji
    Public Function Get_Reducer_Length() As Double
        Dim MyIndex As Integer = 0
        Get_Reducer_Length = 0
        For MyIndex = 0 To UBound(ReducerSize) - 1
            ' Matches on the selected type and model, D1 and D2. The first such row wins, and 0
            ' is returned when none matches.
            If ReducerSize(MyIndex).Type = Get_Reducer_Type_Index(ComboBox_ReducerType.Text) AndAlso ReducerSize(MyIndex).Model = Get_Reducer_Model_Index(ComboBox_ReducerModel.Text) AndAlso ReducerSize(MyIndex).D1 = CType(ComboBox_D1.Text, Double) AndAlso ReducerSize(MyIndex).D2 = CType(ComboBox_D2.Text, Double) Then
                Get_Reducer_Length = ReducerSize(MyIndex).L1
                Exit Function
            End If
        Next MyIndex
    End Function

    'Ustalanie Kąt przy wierzchołku redukcji
    Public Function Get_Reducer_Alpha() As Double
        Dim MyIndex As Integer = 0
        Get_Reducer_Alpha = 0
        For MyIndex = 0 To UBound(ReducerSize) - 1
            ' Uses the same four-way match as Get_Reducer_Length but returns Alpha. Because
            ' AndAlso stops at the first failed test, the diameter texts are converted only for
            ' rows of the selected type and model.
            If ReducerSize(MyIndex).Type = Get_Reducer_Type_Index(ComboBox_ReducerType.Text) AndAlso ReducerSize(MyIndex).Model = Get_Reducer_Model_Index(ComboBox_ReducerModel.Text) AndAlso ReducerSize(MyIndex).D1 = CType(ComboBox_D1.Text, Double) AndAlso ReducerSize(MyIndex).D2 = CType(ComboBox_D2.Text, Double) Then
                Get_Reducer_Alpha = ReducerSize(MyIndex).Alpha
                Exit Function
            End If
        Next MyIndex
    End Function

    'Ustalanie opisu i typu redukcji
    Private Sub ComboBox_Standard_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_Standard.SelectedIndexChanged
        ' Order matters here. The PDF button and the description depend only on the standard name,
        ' but Load_Reducer_NormDescription must rebuild the tables before Load_Reducer_Type reads
        ' them.
        Call PDF_Button()
        Call Load_Reducer_NormDescription()
        Call Load_Reducer_Type()
    End Sub
    'Ustalanie rozmiarów redukcji ReducerSize
    Private Sub ComboBox_ReducerType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ReducerType.SelectedIndexChanged
        Call Load_Reducer_Model()
    End Sub
    'Ustalanie rozmiarów redukcji ReducerSize
    Private Sub ComboBox_ReducerModel_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ReducerModel.SelectedIndexChanged
        Call Load_Reducer_D1()
    End Sub

    'Ustalanie D2 i Grubości ścianki redukcji
    Private Sub ComboBox_D1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_D1.SelectedIndexChanged
        ' D2 is filled before En1 because Load_Reducer_En1 filters by ComboBox_D2.Text. Selecting
        ' a D2 also fires its own handler, which refills En2.
        Call Load_Reducer_D2()
        Call Load_Reducer_En1()
    End Sub

    'Ustalanie tolerancji redukcji
    Private Sub ComboBox_En1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_En1.SelectedIndexChanged
        ' The third argument is True for any welding type other than the first in the list. Both
        ' boxes are recomputed when the En1 or welding type selection changes.
        Me.TextBox_D1_Tol.Text = FittingDiameterTolerance(CType(Me.ComboBox_D1.Text, Double), CType(Me.ComboBox_En1.Text, Double), Not Me.ComboBox_WeldingType.SelectedIndex = 0)
        Me.TextBox_En1_Tol.Text = FittingThicknessTolerance(CType(Me.ComboBox_D1.Text, Double), CType(Me.ComboBox_En1.Text, Double), Not Me.ComboBox_WeldingType.SelectedIndex = 0)
    End Sub

    'Ustalanie tolerancji redukcji po zmianie rodzaju przyłączenia
    Private Sub ComboBox_WeldingType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.SelectedIndexChanged
        ' Tolerances are recomputed only when an En1 value is selected, because that handler
        ' converts ComboBox_En1.Text to Double.
        If Me.ComboBox_En1.SelectedIndex >= 0 Then
            Call ComboBox_En1_SelectedIndexChanged(sender, e)
        End If
    End Sub

    'Ustalanie Grubość ścianki redukcji
    Private Sub ComboBox_D2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_D2.SelectedIndexChanged
        ' Only En2 is refilled when D2 changes; the En1 list stays as it was.
        Call Load_Reducer_En2()
    End Sub

    'Wyświetlenie pliku PDF
    Private Sub Button_PDF_Click(sender As Object, e As EventArgs) Handles Button_PDF.Click
        Dim MyPath As String = Master_Folder + PDF_Dir
        Dim MyFile As String = ComboBox_Standard.Text + ".PDF"

        ' Opens the same path that PDF_Button checked before enabling the button.
        Call Open_Document(MyPath + MyFile)
    End Sub

    'Wczytywanie rozmiaru redukcji
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        ' Writes the selection back as texts and index values. The calling form's ComboBox_Model
        ' and ComboBox_WeldingType positions are set to index values, the inverse of what
        ' Reducer_Set read. A name that is not found gives -1, which clears that combo's
        ' selection.
        With Obliczenia_Redukcja_01
            'Normy
            .TextBox_ItemStandard.Text = ComboBox_Standard.Text
            'Type
            .Reducer_Type_Set = Get_Reducer_Type_Index(ComboBox_ReducerType.Text)
            'Model
            .ComboBox_Model.SelectedIndex = Get_Reducer_Model_Index(ComboBox_ReducerModel.Text)
            'D1
            .TextBox_D1.Text = ComboBox_D1.Text
            'En1
            .TextBox_En1.Text = ComboBox_En1.Text
            'D2
            .TextBox_D2.Text = ComboBox_D2.Text
            'En2
            .TextBox_En2.Text = ComboBox_En2.Text
            'Alfa
            .TextBox_Alpha.Text = Get_Reducer_Alpha()
            'L1
            .TextBox_L1.Text = Get_Reducer_Length()
            'Rodzaj przyłączenia
            .ComboBox_WeldingType.SelectedIndex = Get_Reducer_Welding_Index(ComboBox_WeldingType.Text)
            'Tolerancja C1
            .TextBox_C1.Text = TextBox_En1_Tol.Text

        End With
        ' Closing goes through the cancel button, so both exits end in the same Close call.
        Me.Button_NO.PerformClick()
    End Sub

    'Zamknięcie okna bez zapisywania
    Private Sub NOButton_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    'Zmiana właściwości etykiety
    Private Sub StandardComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.GotFocus
        ' Each box's label turns bold while the box has focus and returns to normal when focus
        ' leaves, marking the active field.
        Label_Standard.Font = Form_STD_BoldFont
    End Sub
    Private Sub StandardComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.LostFocus
        Label_Standard.Font = Form_STD_NormalFont
    End Sub
    Private Sub FittingTypeComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_ReducerType.GotFocus
        Label_ReducerType.Font = Form_STD_BoldFont
    End Sub
    Private Sub FittingTypeComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_ReducerType.LostFocus
        Label_ReducerType.Font = Form_STD_NormalFont
    End Sub
    Private Sub ReducerModelComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_ReducerModel.GotFocus
        Label_ReducerModel.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerModelComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_ReducerModel.LostFocus
        Label_ReducerModel.Font = Form_STD_NormalFont
    End Sub

    'Rozmiar Średnicy D1 redukcji
    Private Sub ReducerDiameter1ComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerDiameter1ComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont
    End Sub

    'Grubość ścianki En1 redukcji
    Private Sub ReducerThickness1ComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerThickness1ComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub

    'Grubość ścianki En2 redukcji
    Private Sub ReducerThickness2ComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_En2.GotFocus
        Label_En2.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerThickness2ComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_En2.LostFocus
        Label_En2.Font = Form_STD_NormalFont
    End Sub

    'Rozmiar Średnicy D2 redukcji
    Private Sub ReducerDiameter2ComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_D2.GotFocus
        Label_D2.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerDiameter2ComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_D2.LostFocus
        Label_D2.Font = Form_STD_NormalFont
    End Sub

    'Rodzaj przyłączenia elementu
    Private Sub ReducerWeldingComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.GotFocus
        Label_WeldingType.Font = Form_STD_BoldFont
    End Sub
    Private Sub ReducerWeldingComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.LostFocus
        Label_WeldingType.Font = Form_STD_NormalFont
    End Sub


End Class
