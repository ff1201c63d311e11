' Lets the user choose an elbow's standard, type, model, diameter D1, wall thickness En1, bending
' radius R1 and welding type through a chain of combo boxes, then copies the choice into the
' Obliczenia_Luk_01 form. Start pulls the previous values from that form into the *_Set fields,
' and the combo loaders refill one combo each and reselect the matching *_Set value or fall back
' to the first item. Choosing a standard reads its data file into PlikLista, and Norm_Split parses
' it into ElbowSize and ElbowThickness. Each SelectedIndexChanged handler then refills the next
' combo, so one change cascades down to the tolerance boxes. Both tables are form-level state that
' is rebuilt on every standard change.
Imports System.Math
Imports System.IO

Public Class Norma_Luk

    Public Form_Sender As String = ""
    ''' <summary>
    ''' Passed to GetFromList as its Form_Sender when the InTo button opens it.
    ''' </summary>
    Public MeToForm_Sender As String = "Norma_Luk"
    ''' <summary>
    ''' Passed to GetFromList as FormStatus, both on load and before the dialog is shown.
    ''' </summary>
    Public Item_Type As String = "ELBOW"

    ''' <summary>
    ''' Raw strings read from the selected standard's data file, kept in file order; filled by
    ''' Load_Elbow_NormDescription and consumed by Norm_Split. After n strings it holds n + 1 slots,
    ''' and the last one is unset.
    ''' </summary>
    Private PlikLista() As String
    ' Przechowywanie informacji
    Structure Elbow_Size                                         'FITTING DIMENSION (1st Level)
        Dim Type As Integer                                     'Elbow Type
        Dim Model As Integer                                    'Elbow Model
        Dim D1 As Double                                        'Main Direction Fitting Diameter
        Dim R1 As Double                                        'Main Direction Bending Radius
    End Structure
    ''' <summary>
    ''' After Norm_Split the last element is an unfilled trailing slot left by the grow-then-fill
    ''' pattern, so every reader loops only to UBound - 1.
    ''' </summary>
    Public ElbowSize() As Elbow_Size

    ''' <summary>
    ''' One thickness row, read from nine consecutive strings: diameter D followed by eight
    ''' thickness classes. Load_Elbow_En1 treats a class of zero or less as absent.
    ''' </summary>
    Structure Elbow_Thickness                                    'FITTING DIMENSION (2nd Level)
        Dim D As Double                                         'Main Direction Fitting Diameter
        Dim G1 As Double                                        '1st Thickness Class for D
        Dim G2 As Double                                        '2nd Thickness Class for D
        Dim G3 As Double                                        '3rd Thickness Class for D
        Dim G4 As Double                                        '4th Thickness Class for D
        Dim G5 As Double                                        '5th Thickness Class for D
        Dim G6 As Double                                        '6th Thickness Class for D
        Dim G7 As Double                                        '7th Thickness Class for D
        Dim G8 As Double                                        '8th Thickness Class for D
    End Structure
    ''' <summary>
    ''' Parsed thickness rows, with the same unfilled trailing slot as ElbowSize.
    ''' </summary>
    Public ElbowThickness() As Elbow_Thickness

    ''' <summary>
    ''' These values are taken over from Obliczenia_Luk_01 by Elbow_Set. The loaders compare them
    ''' with combo items to restore the previous selection.
    ''' </summary>
    Public Standard_Set As String = ""
    Public TypeIndex_Set As Integer = 0
    Public ModelIndex_Set As Integer = 0
    Public D1_Set As Double = 0
    Public En1_Set As Double = 0
    Public R1_Set As Double = 0
    ''' <summary>
    ''' Holds the other form's welding SelectedIndex. Load_Elbow_Welding maps it through column 1 of
    ''' WeldingType_List to find the name it should select.
    ''' </summary>
    Public WeldingIndex_Set As Integer = 0

    Private Sub Norma_Luk_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.KeyPreview = True        'Włącz obsługe przechwytywania klawiszy przez procedurę Norma_Luk_KeyDown

        Form_Font_Set()

        ' FormStatus is set to Item_Type before ItemShowAcces and ItemCheck are used. ItemCheck's
        ' result decides whether Button_InTo can be clicked.
        GetFromList.FormStatus = Item_Type
        GetFromList.ItemShowAcces()

        'Sprawdź możliwości załadowania danych z zewnąrz (z innych rysunków)
        Button_InTo.Enabled = GetFromList.ItemCheck

    End Sub

    Private Sub Norma_Luk_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        'Ustaw stan formatki - wybierz ComboBox_Standard
        ComboBox_Standard.Select()
        ' Selecting all the text means the first keystroke replaces the standard name instead of
        ' appending to it.
        ComboBox_Standard.SelectAll()

    End Sub

    ''' <summary>
    ''' Runs before the focused control sees the key, because Load turns on KeyPreview. Enter
    ''' becomes a Tab press through SendKeys, and Escape goes through Button_NO, which closes the
    ''' form.
    ''' </summary>
    Private Sub Norma_Luk_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        'Wykonaj następujące czynności
        If e.KeyCode = Keys.Enter Then      'Gdy użytkownik naciśnie Enter to wykona się
            SendKeys.Send("{tab}")          '"Naciśnij tab" => Chcemy żeby ENTER przenosił do następnego pola
        End If
        If e.KeyCode = Keys.Escape Then     'Gdy użytkownik naciśnie Escape to wykona się
            Button_NO.PerformClick()        '"Naciśnij Button_NO" => Chcemy żeby ESC zamykał formatkę
        End If
    End Sub

#Region "Form Settings"

    ''' <summary>
    ''' Labels get the normal font, while input boxes and group boxes get the bold one. The focus
    ''' handlers later switch a label to bold while its combo has focus and switch it back when
    ''' focus leaves.
    ''' </summary>
    Public Sub Form_Font_Set()
        With Me                                                         'Oszczędzamy czas i pracę (10 formatek heh)
            .Font = Form_STD_NormalFont
            '------------------------------------------------------
            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont
            '------------------------------------------------------
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_ElbowType.Font = Form_STD_NormalFont
            .ComboBox_ElbowType.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_ElbowModel.Font = Form_STD_NormalFont
            .ComboBox_ElbowModel.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_D1.Font = Form_STD_NormalFont
            .ComboBox_D1.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_En1.Font = Form_STD_NormalFont
            .ComboBox_En1.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_R1.Font = Form_STD_NormalFont
            .ComboBox_R1.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .GroupBox_Tolerances.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_WeldingType.Font = Form_STD_NormalFont
            .ComboBox_WeldingType.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_D1_Tol.Font = Form_STD_NormalFont
            .TextBox_D1_Tol.Font = Form_STD_BoldFont
            '------------------------------------------------------
            .Label_En1_Tol.Font = Form_STD_NormalFont
            .TextBox_En1_Tol.Font = Form_STD_BoldFont
            '------------------------------------------------------
        End With
    End Sub

    ''' <summary>
    ''' Elbow_Set must run before the loaders, so that the *_Set fields already hold the previous
    ''' values the loaders try to reselect.
    ''' </summary>
    Public Sub Start()
        'Icon
        Me.Icon = My.Resources.Base

        'Wczytaj ustawienia z poprzedniej operacji
        Elbow_Set()

        'Przygotuj formatkę
        Load_Elbow_Welding()

        'Buttons Picture
        Button_PDF.Text = ""
        Button_PDF.Image = My.Resources.PdfFile_48x48
        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
        Button_InTo.Text = ""
        Button_InTo.Image = My.Resources.InTo_48x48

    End Sub

#End Region

#Region "Button Visibility Properies"
    ''' <summary>
    ''' Enables Button_PDF only if a file named after the selected standard plus ".PDF" exists. The
    ''' path is joined with +, so any separators it needs must already be part of Master_Folder and
    ''' PDF_Dir.
    ''' </summary>
    Public Sub PDF_Button()
        ' Standard | Norm Pdf
        Dim PDF_Dir_Norm As String = Master_Folder + PDF_Dir
        Dim PDF_Item_File As String = ""
        Dim PDF_Item_File_See As String = ""

        Button_PDF.Enabled = False

        PDF_Item_File = ComboBox_Standard.Text + ".PDF"
        If My.Computer.FileSystem.FileExists(PDF_Dir_Norm + PDF_Item_File) Then
            Button_PDF.Enabled = True
        End If
    End Sub
#End Region

#Region "Load & Change Procedures"

    ''' <summary>
    ''' Fills ComboBox_Standard with the names of Normy entries from index 1 upward whose NormItem
    ''' is 1, whose NormDim is 0 and whose data file exists under Master_Folder + Data_Dir. It then
    ''' reselects Standard_Set, or the first name if that is not found. After the Clear, setting
    ''' SelectedIndex is a change, so it raises SelectedIndexChanged and starts the whole cascade.
    ''' </summary>
    Public Sub Load_Elbow_NormName()
        Dim DataFolder As String = ""
        DataFolder = Master_Folder + Data_Dir

        Dim ItemCount As Integer = 0

        Dim IsFile As Integer = 1           'Plik ma być kodem 1    Katalog tutaj nie ma postawić żadnego kodu bo nie ma
        Const IsDimF As Integer = 0         'Katalog nie ma prawa mieć żadnego kodu

        With ComboBox_Standard
            .Items.Clear()              'Reset Combo Box

            For ItemCount = 1 To UBound(Normy)
                If Normy(ItemCount).NormItem = IsFile And Normy(ItemCount).NormDim = IsDimF And My.Computer.FileSystem.FileExists(DataFolder + Normy(ItemCount).NormFile) Then
                    .Items.Add(Normy(ItemCount).NormName)
                End If
            Next
        End With

        With ComboBox_Standard
            'Ustaw ComboBox_Standard.text
            If .Items.Count > 0 Then
                For ItemCount = 0 To (.Items.Count - 1)
                    ' A match exits the whole Sub, so the fallback to item 0 is reached only when
                    ' Standard_Set is not in the list; every loader below uses the same pattern.
                    If .Items(ItemCount) = Standard_Set Then
                        .SelectedIndex = ItemCount
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Finds the first Normy entry whose name equals the selected standard, shows its description,
    ''' reads its data file and hands the strings to Norm_Split. If no name matches, PlikLista and
    ''' both tables are left unchanged.
    ''' </summary>
    Public Sub Load_Elbow_NormDescription()
        Dim ItemCount As Integer = 0            'ITEM FILE         Sprawdź Status

        For ItemCount = 0 To UBound(Normy)

            If Normy(ItemCount).NormName = ComboBox_Standard.Text Then

                TextBox_Standard.Text = Normy(ItemCount).NormDescription

                Dim DescriptionFile As String = Master_Folder + Data_Dir + Normy(ItemCount).NormFile

                ' The file is read as a run of BinaryReader length-prefixed strings until the
                ' position reaches the stream length. FileMode.Open throws if the file does not
                ' exist, and a truncated string throws from ReadString.
                Dim FSS As FileStream = New FileStream(DescriptionFile, FileMode.Open, FileAccess.Read)
                Dim BRR As New BinaryReader(FSS)

                ' Worked example: ReDim leaves one slot. The first pass grows the array to two
                ' slots and writes index 0, and the second grows it to three and writes index 1.
                ' Three strings therefore leave four slots, with the last one unset.
                ReDim PlikLista(0)
                FSS.Position = 0

                Do While FSS.Length > FSS.Position
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)
                    PlikLista(UBound(PlikLista) - 1) = BRR.ReadString
                Loop

                BRR.Close()
                FSS.Close()
                FSS.Dispose()

                ' Exit Sub stops at the first matching entry, so later Normy entries with the same
                ' name are ignored.
                Call Norm_Split()
                Exit Sub
            End If

        Next
    End Sub

    ''' <summary>
    ''' Parses PlikLista by marker strings. It skips to the Elbow marker and reads groups of four
    ''' values into ElbowSize until the Reducer marker. It then skips to the Thickness marker and
    ''' reads groups of nine values into ElbowThickness until the Material marker. The markers must
    ''' appear in that order.
    ''' </summary>
    Public Sub Norm_Split()

        Dim NumItem As Integer = 0

        Dim AddTypeNumber As Integer = 0

        Dim s As Integer = 0
        Dim DimCounter As Integer = 4           'Better control program (4 dimensions)
        Dim ThickCounter As Integer = 9         'Better control program (8 thickneses + 1 dimensions)

        Dim FittingType As String = "Elbow"                 'Zawsze dodawaj nowy typ na końcu
        Dim FittingSet As String = "Reducer"
        Dim ThicknessSet As String = "Thickness"
        Dim MaterialSet As String = "Material"

        'Resize before
        ReDim ElbowSize(0)
        ReDim ElbowThickness(0)

        ' Markers are found by exact string equality, so a marker with different case or spacing
        ' does not match.
        Do Until PlikLista(NumItem) = FittingType
            NumItem = NumItem + 1
        Loop

        NumItem = NumItem + 1

        Do Until PlikLista(NumItem) = FittingSet   'Reducer Key Start

            ' s counts the field within the current group. At s = 0 a new slot is appended and the
            ' record is written into the slot before it. Example: the values 1, 2, 50, 75, 1, 2,
            ' 60, 90 followed by Reducer produce records at indices 0 and 1 and leave UBound at 2.
            If s = 0 Then
                ReDim Preserve ElbowSize(UBound(ElbowSize) + 1)
                AddTypeNumber = UBound(ElbowSize) - 1
            End If

            ' Each string is converted implicitly to Integer or Double using the current culture,
            ' so a non-numeric value throws InvalidCastException. If a marker arrives in the
            ' middle of a group, the last record keeps zero in the fields that were not reached.
            If s = 0 Then ElbowSize(AddTypeNumber).Type = PlikLista(NumItem)
            If s = 1 Then ElbowSize(AddTypeNumber).Model = PlikLista(NumItem)
            If s = 2 Then ElbowSize(AddTypeNumber).D1 = PlikLista(NumItem)
            If s = 3 Then ElbowSize(AddTypeNumber).R1 = PlikLista(NumItem)

            NumItem = NumItem + 1

            ' s cycles through 0..3 here and through 0..8 in the thickness loop.
            If s = DimCounter - 1 Then s = 0 Else s = s + 1
        Loop

        ' Resetting s makes thickness parsing start on the D field even if the size section ended
        ' in the middle of a group.
        s = 0

        Do Until PlikLista(NumItem) = ThicknessSet
            NumItem = NumItem + 1
        Loop

        NumItem = NumItem + 1

        ' The same append-then-fill pattern as above, with nine fields per row, so a row is
        ' complete only after G8.
        Do Until PlikLista(NumItem) = MaterialSet  'Dimension Key Start

            If s = 0 Then
                ReDim Preserve ElbowThickness(UBound(ElbowThickness) + 1)
                AddTypeNumber = UBound(ElbowThickness) - 1
            End If

            If s = 0 Then ElbowThickness(AddTypeNumber).D = PlikLista(NumItem)
            If s = 1 Then ElbowThickness(AddTypeNumber).G1 = PlikLista(NumItem)
            If s = 2 Then ElbowThickness(AddTypeNumber).G2 = PlikLista(NumItem)
            If s = 3 Then ElbowThickness(AddTypeNumber).G3 = PlikLista(NumItem)
            If s = 4 Then ElbowThickness(AddTypeNumber).G4 = PlikLista(NumItem)
            If s = 5 Then ElbowThickness(AddTypeNumber).G5 = PlikLista(NumItem)
            If s = 6 Then ElbowThickness(AddTypeNumber).G6 = PlikLista(NumItem)
            If s = 7 Then ElbowThickness(AddTypeNumber).G7 = PlikLista(NumItem)
            If s = 8 Then ElbowThickness(AddTypeNumber).G8 = PlikLista(NumItem)

            NumItem = NumItem + 1

            If s = ThickCounter - 1 Then s = 0 Else s = s + 1
        Loop

    End Sub

    ''' <summary>
    ''' Linear search of FittingType_List, where column 1 holds the type code and column 0 its name.
    ''' It returns the name of the first row whose code matches, or the initial empty Name if no row
    ''' matches.
    ''' </summary>
    Public Function Get_Elbow_Type_Name(ByVal Index As Integer) As String
        ' Uwaga Funkci zwraca wartość 

        Dim NumItem As Integer = 0
        Dim Name As String = ""

        For NumItem = 0 To UBound(FittingType_List)
            If FittingType_List(NumItem, 1) = Index Then
                Name = FittingType_List(NumItem, 0)
                Exit For
            End If
        Next NumItem

        Return Name
    End Function

    ''' <summary>
    ''' Reverse of Get_Elbow_Type_Name. It returns -1 when the name is absent, so a type filter
    ''' built on it then matches only records whose Type is -1.
    ''' </summary>
    Public Function Get_Elbow_Type_Index(ByVal Name As String) As Integer
        ' Uwaga ta funkcja zwraca wartość 

        Dim NumItem As Integer = 0
        Dim Index As Integer = -1

        For NumItem = 0 To UBound(FittingType_List)
            If FittingType_List(NumItem, 0) = Name Then
                Index = FittingType_List(NumItem, 1)
                Exit For
            End If
        Next NumItem

        Return Index
    End Function

    ''' <summary>
    ''' Adds one name per distinct Type, but only when the records come in ascending Type order: a
    ''' Type is added only if it is greater than the last one added. Types 1, 1, 2, 2, 3 give three
    ''' names, while a 1 appearing after a 2 would be skipped.
    ''' </summary>
    Public Sub Load_Elbow_Type()            'Load Combobox 

        Dim NumItem As Integer = 0

        Dim First As Integer = -1

        With ComboBox_ElbowType
            .Items.Clear()              'Reset Combo Box
            For NumItem = 0 To (UBound(ElbowSize) - 1)

                If ElbowSize(NumItem).Type > First Then                         'Pobieramy tylko jeden wpis bo pobieral 9 razy
                    First = ElbowSize(NumItem).Type
                    .Items.Add(Get_Elbow_Type_Name(First))
                End If
            Next
        End With

        With ComboBox_ElbowType
            'Ustaw ComboBox_ElbowType.text
            If .Items.Count > 0 Then
                For NumItem = 0 To (.Items.Count - 1)
                    If .Items(NumItem) = Get_Elbow_Type_Name(TypeIndex_Set) Then
                        .SelectedIndex = NumItem
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Same lookup as Get_Elbow_Type_Name, but over ElbowModel_List.
    ''' </summary>
    Public Function Get_Elbow_Model_Name(ByVal Index As Integer) As String

        Dim NumItem As Integer = 0
        Dim Name As String = ""

        For NumItem = 0 To UBound(ElbowModel_List)
            If ElbowModel_List(NumItem, 1) = Index Then
                Name = ElbowModel_List(NumItem, 0)
                Exit For
            End If
        Next NumItem

        Return Name
    End Function

    ''' <summary>
    ''' Reverse model lookup; returns -1 when the name is not in ElbowModel_List.
    ''' </summary>
    Public Function Get_Elbow_Model_Index(ByVal Name As String) As Integer

        Dim NumItem As Integer = 0
        Dim Index As Integer = -1

        For NumItem = 0 To UBound(ElbowModel_List)
            If ElbowModel_List(NumItem, 0) = Name Then
                Index = ElbowModel_List(NumItem, 1)
                Exit For
            End If
        Next NumItem

        Return Index
    End Function

    ''' <summary>
    ''' Returns the Model of the first record whose R1 exactly equals Radius, ignoring Type and D1,
    ''' or -1 if no record matches.
    ''' </summary>
    Public Function Get_Elbow_Model_Acc_Radius(ByVal Radius As Double) As Integer  'Load Combobox
        Dim NumItem As Integer = 0
        Dim ModelIndex As Integer = -1

        For NumItem = 0 To (UBound(ElbowSize) - 1)

            If ElbowSize(NumItem).R1 = Radius Then
                ModelIndex = ElbowSize(NumItem).Model
                Exit For
            End If
        Next NumItem

        Return ModelIndex
    End Function

    ''' <summary>
    ''' Uses the same ascending running-maximum dedup as Load_Elbow_Type, limited to records of the
    ''' selected type. Get_Elbow_Type_Index is evaluated again for every record.
    ''' </summary>
    Public Sub Load_Elbow_Model()           'Load Combobox 
        Dim NumItem As Integer = 0
        Dim First As Integer = -1

        With ComboBox_ElbowModel
            .Items.Clear()              'Reset Combo Box
            For NumItem = 0 To (UBound(ElbowSize) - 1)

                If ElbowSize(NumItem).Type = Get_Elbow_Type_Index(ComboBox_ElbowType.Text) Then
                    If ElbowSize(NumItem).Model > First Then                         'Pobieramy tylko jeden wpis bo pobieral 9 razy
                        First = ElbowSize(NumItem).Model
                        .Items.Add(Get_Elbow_Model_Name(First))
                    End If
                End If
            Next
        End With

        With ComboBox_ElbowModel
            'Ustaw ComboBox_Set.text
            If .Items.Count > 0 Then
                For NumItem = 0 To (.Items.Count - 1)
                    If .Items(NumItem) = Get_Elbow_Model_Name(ModelIndex_Set) Then
                        .SelectedIndex = NumItem
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Lists the D1 values for the selected type and model that also have a thickness row. First
    ''' starts at 0, so only positive diameters that come in ascending order are added.
    ''' </summary>
    Public Sub Load_Elbow_D1()             'Load Combobox 
        Dim NumItem As Integer = 0
        Dim First As Double = 0.0

        With ComboBox_D1
            .Items.Clear()              'Reset Combo Box
            For NumItem = 0 To (UBound(ElbowSize) - 1)

                If ElbowSize(NumItem).Type = Get_Elbow_Type_Index(ComboBox_ElbowType.Text) Then
                    If ElbowSize(NumItem).Model = Get_Elbow_Model_Index(ComboBox_ElbowModel.Text) Then
                        If ElbowThickness_DoubleCheck(ElbowSize(NumItem).D1) = True Then
                            If ElbowSize(NumItem).D1 > First Then                         'Pobieramy tylko jeden wpis bo pobieral 9 razy
                                First = ElbowSize(NumItem).D1
                                .Items.Add(First)
                            End If
                        End If
                    End If
                End If
            Next
        End With

        With ComboBox_D1
            'Ustaw ComboBox_Set.text
            If .Items.Count > 0 Then
                For NumItem = 0 To (.Items.Count - 1)
                    ' Items are boxed Doubles compared with a Double, so a match needs exact
                    ' numeric equality with D1_Set.
                    If .Items(NumItem) = D1_Set Then
                        .SelectedIndex = NumItem
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Compares D1 exactly against each thickness row's D. This keeps diameters without thickness
    ''' data out of ComboBox_D1.
    ''' </summary>
    Public Function ElbowThickness_DoubleCheck(ByVal D1 As Double) As Boolean  'Double check if thicknes for D1 exists
        Dim NumItem As Integer = 0
        Dim DoubleCheck As Boolean = False

        For NumItem = 0 To UBound(ElbowThickness) - 1                           'UWAGA!!! "-1" - Dlatego bo 1 Deklaracja + 11 Zakres Danych
            If ElbowThickness(NumItem).D = D1 Then
                DoubleCheck = True
                Exit For
            End If
        Next
        Return DoubleCheck
    End Function

    ''' <summary>
    ''' Lists the positive thickness classes G1..G8 of every row whose D equals the chosen diameter,
    ''' in class order and without deduplication. A zero marks an unused class.
    ''' </summary>
    Public Sub Load_Elbow_En1()         'Load Combobox 
        Dim NumItem As Integer = 0
        Dim First As Double = 0.0

        With ComboBox_En1
            .Items.Clear()              'Reset Combo Box
            For NumItem = 0 To (UBound(ElbowThickness) - 1)
                ' The Text is converted to Double under the current culture for this comparison,
                ' so a row matches only when that conversion gives back exactly its D value.
                If ElbowThickness(NumItem).D = ComboBox_D1.Text Then        'Żeby porównać wartość z Combobox należy użyć .Text.
                    If ElbowThickness(NumItem).G1 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G1)
                    End If
                    If ElbowThickness(NumItem).G2 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G2)
                    End If
                    If ElbowThickness(NumItem).G3 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G3)
                    End If
                    If ElbowThickness(NumItem).G4 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G4)
                    End If
                    If ElbowThickness(NumItem).G5 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G5)
                    End If
                    If ElbowThickness(NumItem).G6 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G6)
                    End If
                    If ElbowThickness(NumItem).G7 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G7)
                    End If
                    If ElbowThickness(NumItem).G8 > 0 Then
                        .Items.Add(ElbowThickness(NumItem).G8)
                    End If
                End If
            Next
        End With

        With ComboBox_En1
            'Ustaw ComboBox_Set.text
            If .Items.Count > 0 Then
                For NumItem = 0 To (.Items.Count - 1)
                    If .Items(NumItem) = En1_Set Then
                        .SelectedIndex = NumItem
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Lists R1 for the selected type, model and diameter, again skipping any value that is not
    ''' greater than the last one added.
    ''' </summary>
    Public Sub Load_Elbow_R1()             'Load Combobox 
        Dim NumItem As Integer = 0
        Dim First As Double = 0.0

        With ComboBox_R1
            .Items.Clear()              'Reset Combo Box
            For NumItem = 0 To (UBound(ElbowSize) - 1)

                If ElbowSize(NumItem).Type = Get_Elbow_Type_Index(ComboBox_ElbowType.Text) Then
                    If ElbowSize(NumItem).Model = Get_Elbow_Model_Index(ComboBox_ElbowModel.Text) Then
                        If ElbowSize(NumItem).D1 = ComboBox_D1.Text Then
                            If ElbowSize(NumItem).R1 > First Then                         'Pobieramy tylko jeden wpis bo pobieral 9 razy
                                First = ElbowSize(NumItem).R1
                                .Items.Add(First)
                            End If
                        End If
                    End If
                End If
            Next
        End With

        With ComboBox_R1
            'Ustaw ComboBox_Set.text
            If .Items.Count > 0 Then
                For NumItem = 0 To (.Items.Count - 1)
                    If .Items(NumItem) = R1_Set Then
                        .SelectedIndex = NumItem
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub

#End Region

#Region "Welding Type"

    ''' <summary>
    ''' Name-to-code lookup in WeldingType_List; returns -1 when the name is not found.
    ''' </summary>
    Public Function Get_Elbow_Welding_Index(ByVal Name As String) As Integer

        Dim NumItem As Integer = 0
        Dim Index As Integer = -1

        For NumItem = 0 To UBound(WeldingType_List)
            If WeldingType_List(NumItem, 0) = Name Then
                Index = WeldingType_List(NumItem, 1)
                Exit For
            End If
        Next NumItem

        Return Index
    End Function

    ''' <summary>
    ''' Code-to-name lookup in WeldingType_List; returns the initial empty Name when the code is not
    ''' found.
    ''' </summary>
    Public Function Get_Elbow_Welding_Name(ByVal Index As Integer) As String
        ' Uwaga Funkci zwraca wartość 

        Dim NumItem As Integer = 0
        Dim Name As String = ""

        For NumItem = 0 To UBound(WeldingType_List)
            If WeldingType_List(NumItem, 1) = Index Then
                Name = WeldingType_List(NumItem, 0)
                Exit For
            End If
        Next NumItem

        Return Name
    End Function

    ''' <summary>
    ''' Lists every WeldingType_List name in array order, with no filtering by standard. The
    ''' selection is restored by mapping WeldingIndex_Set to a name.
    ''' </summary>
    Public Sub Load_Elbow_Welding()         'Load Combobox 
        Dim NumItem As Integer = 0

        With ComboBox_WeldingType
            .Items.Clear()              'Reset Combo Box
            For NumItem = 0 To UBound(WeldingType_List)
                .Items.Add(WeldingType_List(NumItem, 0))
            Next
        End With

        With ComboBox_WeldingType
            'Ustaw ComboBox_Set.text
            If .Items.Count > 0 Then
                For NumItem = 0 To (.Items.Count - 1)
                    If .Items(NumItem) = Get_Elbow_Welding_Name(WeldingIndex_Set) Then
                        .SelectedIndex = NumItem
                        Exit Sub
                    End If
                Next
                .SelectedIndex = 0
            End If
        End With
    End Sub
#End Region

#Region " Odziedziczanie z ostatniej operacji "
    ''' <summary>
    ''' Copies the last used values from Obliczenia_Luk_01. Because of On Error GoTo Skip, the first
    ''' failing conversion (for example non-numeric text in TextBox_D1) stops the copying there.
    ''' Fields assigned before the failure keep their new values, and later ones keep their previous
    ''' values.
    ''' </summary>
    Public Sub Elbow_Set()

        Dim Label As New Label

        On Error GoTo Skip                          'Error handler - bez tego się wysypie program

        With Obliczenia_Luk_01                      'Zaimportuj dane z poprzedniego okna
            Standard_Set = .TextBox_ItemStandard.Text
            TypeIndex_Set = .Elbow_TypeIndex_Set
            ModelIndex_Set = .Elbow_ModelIndex_Set
            D1_Set = .TextBox_D1.Text
            En1_Set = .TextBox_En1.Text
            R1_Set = .TextBox_R1.Text
            ' Stores the other form's SelectedIndex. OKButton_Click writes a WeldingType_List code
            ' back as that index, so the value read here is that code.
            WeldingIndex_Set = .ComboBox_WeldingType.SelectedIndex

        End With

Skip:
    End Sub
#End Region

#Region "Button Menu"

    ''' <summary>
    ''' Order matters: the PDF button and description are updated and the data file is parsed into
    ''' the tables, and only then is the type combo refilled from those tables.
    ''' </summary>
    Private Sub ComboBox_Standard_SelectedindexChange(sender As Object, e As EventArgs) Handles ComboBox_Standard.SelectedIndexChanged
        Call PDF_Button()
        Call Load_Elbow_NormDescription()
        Call Load_Elbow_Type()

    End Sub

    ''' <summary>
    ''' Each handler refills the next combo. That loader's SelectedIndex assignment raises the next
    ''' combo's own SelectedIndexChanged, carrying the change down to R1 and the tolerances.
    ''' </summary>
    Private Sub ComboBox_ElbowType_SelectedindexChange(sender As Object, e As EventArgs) Handles ComboBox_ElbowType.SelectedIndexChanged
        Call Load_Elbow_Model()
    End Sub

    Private Sub ComboBox_ElbowModel_SelectedindexChange(sender As Object, e As EventArgs) Handles ComboBox_ElbowModel.SelectedIndexChanged
        Call Load_Elbow_D1()
    End Sub

    Private Sub ComboBox_D1_SelectedindexChange(sender As Object, e As EventArgs) Handles ComboBox_D1.SelectedIndexChanged
        Call Load_Elbow_En1()
    End Sub

    ''' <summary>
    ''' Refills R1 and recomputes both tolerances from the D1 and En1 text. The third argument is
    ''' True for any welding index except 0.
    ''' </summary>
    Private Sub ComboBox_En1_SelectedindexChange(sender As Object, e As EventArgs) Handles ComboBox_En1.SelectedIndexChanged
        Call Load_Elbow_R1()
        'PobranieInfo
        TextBox_D1_Tol.Text = FittingDiameterTolerance(ComboBox_D1.Text, ComboBox_En1.Text, Not (ComboBox_WeldingType.SelectedIndex = 0))
        TextBox_En1_Tol.Text = FittingThicknessTolerance(ComboBox_D1.Text, ComboBox_En1.Text, Not (ComboBox_WeldingType.SelectedIndex = 0))
    End Sub

    Private Sub ComboBox_WeldingType_SelectedindexChange(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.SelectedIndexChanged
        ' Tolerances depend on the welding type, so they follow it once a thickness is chosen.
        If ComboBox_En1.SelectedIndex < 0 Then Exit Sub
        TextBox_D1_Tol.Text = FittingDiameterTolerance(ComboBox_D1.Text, ComboBox_En1.Text, Not (ComboBox_WeldingType.SelectedIndex = 0))
        TextBox_En1_Tol.Text = FittingThicknessTolerance(ComboBox_D1.Text, ComboBox_En1.Text, Not (ComboBox_WeldingType.SelectedIndex = 0))
    End Sub

    ''' <summary>
    ''' Opens the same path that PDF_Button checked; the button stays disabled while that file is
    ''' missing.
    ''' </summary>
    Private Sub Button_PDF_Click(sender As Object, e As EventArgs) Handles Button_PDF.Click
        Dim PDF_Dir_Norm As String = Master_Folder + PDF_Dir
        Dim PDF_Item_File As String

        PDF_Item_File = ComboBox_Standard.Text + ".PDF"

        Call Open_Document(PDF_Dir_Norm + PDF_Item_File)
    End Sub

    ''' <summary>
    ''' Writes the selection back to Obliczenia_Luk_01: type and model as codes, dimensions as combo
    ''' text, welding as a WeldingType_List code used as SelectedIndex, and the En1 tolerance text
    ''' into TextBox_C1. It then closes through Button_NO.
    ''' </summary>
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        With Obliczenia_Luk_01
            .TextBox_ItemStandard.Text = ComboBox_Standard.Text
            .Elbow_TypeIndex_Set = Get_Elbow_Type_Index(ComboBox_ElbowType.Text)
            .Elbow_ModelIndex_Set = Get_Elbow_Model_Index(ComboBox_ElbowModel.Text)
            .TextBox_D1.Text = ComboBox_D1.Text
            .TextBox_En1.Text = ComboBox_En1.Text
            .TextBox_R1.Text = ComboBox_R1.Text
            .ComboBox_WeldingType.SelectedIndex = Get_Elbow_Welding_Index(ComboBox_WeldingType.Text)
            .TextBox_C1.Text = TextBox_En1_Tol.Text
        End With

        Button_NO.PerformClick()                    '"Naciśnij Button_NO"
    End Sub

    ''' <summary>
    ''' Opens GetFromList modally after setting its status and sender and calling its Start.
    ''' GetFromList_Language runs between Start and ShowDialog.
    ''' </summary>
    Private Sub InToButton_Click(sender As Object, e As EventArgs) Handles Button_InTo.Click

        With GetFromList                            'FITTING DIMENSION (3rd Level)
            .FormStatus = Item_Type
            .Form_Sender = MeToForm_Sender
            .Start()
            GetFromList_Language()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Escape, the OK button and this button all close the form through this handler.
    ''' </summary>
    Private Sub NOButton_Click(sender As Object, e As EventArgs) Handles Button_NO.Click

        Me.Close()

    End Sub

#End Region

#Region "Focus Action Event Colors"

    ''' <summary>
    ''' Each GotFocus/LostFocus pair bolds the matching label on entry and restores the normal font
    ''' on leaving, matching the fonts set in Form_Font_Set.
    ''' </summary>
    Private Sub StandardComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.GotFocus
        'Działanie po uzyskaniu focusa
        Label_Standard.Font = Form_STD_BoldFont
    End Sub

    Private Sub StandardComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_Standard.LostFocus
        'Działanie po utracie focusa
        Label_Standard.Font = Form_STD_NormalFont
    End Sub

    Private Sub FittingTypeComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_ElbowType.GotFocus
        'Działanie po uzyskaniu focusa
        Label_ElbowType.Font = Form_STD_BoldFont
    End Sub

    Private Sub FittingTypeComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_ElbowType.LostFocus
        'Działanie po utracie focusa
        Label_ElbowType.Font = Form_STD_NormalFont
    End Sub

    Private Sub ElbowModelComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_ElbowModel.GotFocus
        'Działanie po uzyskaniu focusa
        Label_ElbowModel.Font = Form_STD_BoldFont
    End Sub

    Private Sub ElbowModelComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_ElbowModel.LostFocus
        'Działanie po utracie focusa
        Label_ElbowModel.Font = Form_STD_NormalFont
    End Sub

    Private Sub ElbowDiameterComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_D1.GotFocus
        'Działanie po uzyskaniu focusa
        Label_D1.Font = Form_STD_BoldFont
    End Sub

    Private Sub ElbowDiameterComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_D1.LostFocus
        'Działanie po utracie focusa
        Label_D1.Font = Form_STD_NormalFont
    End Sub

    Private Sub ElbowThicknessComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_En1.GotFocus
        'Działanie po uzyskaniu focusa
        Label_En1.Font = Form_STD_BoldFont
    End Sub

    Private Sub ElbowThicknessComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_En1.LostFocus
        'Działanie po utracie focusa
        Label_En1.Font = Form_STD_NormalFont
    End Sub

    Private Sub ElbowRadiusComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_R1.GotFocus
        'Działanie po uzyskaniu focusa
        Label_R1.Font = Form_STD_BoldFont
    End Sub

    Private Sub ElbowRadiusComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_R1.LostFocus
        'Działanie po utracie focusa
        Label_R1.Font = Form_STD_NormalFont
    End Sub

    Private Sub ElbowWeldingComboBox_GotFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.GotFocus
        'Działanie po uzyskaniu focusa
        Label_WeldingType.Font = Form_STD_BoldFont
    End Sub

    ''' <summary>
    ''' Like the other focus handlers, it changes only the label's font and leaves the combo and the
    ''' data untouched.
    ''' </summary>
    Private Sub ElbowWeldingComboBox_LostFocus(sender As Object, e As EventArgs) Handles ComboBox_WeldingType.LostFocus
        'Działanie po utracie focusa
        Label_WeldingType.Font = Form_STD_NormalFont
    End Sub

#End Region

End Class
