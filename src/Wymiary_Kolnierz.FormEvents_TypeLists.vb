' Sets up a flange dimension dialog and fills its type combo boxes from the shared list arrays. On
' load, the form turns on key preview and runs its font and norm checks in a fixed order. Once
' shown, it focuses the item box and calls Klawisze. A form-level KeyDown handler makes Enter act
' as Tab and Escape act as the NO button. Load_FlangeType picks which flange types to offer from
' Form_Sender and Form_Event, and in some cases also from the status fields and selected grid row
' of Obliczenia_Kolnierz_05. Load_FaceType and Load_MType copy their lists without any filtering.
Partial Public Class Wymiary_Kolnierz
    Inherits System.Windows.Forms.Form

    Private Sub Wymiary_Kolnierz_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Without key preview, keys pressed inside a focused control would never reach
        ' Wymiary_Kolnierz_KeyDown, so Enter and Escape would lose their special handling.
        KeyPreview = True

        Form_Font_Set()
        Flange_Norm_Check()
        Material_Norm_Check()

    End Sub

    Private Sub Wymiary_Kolnierz_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        ' Selecting all of the item text means the first keystroke replaces the old value instead
        ' of adding to it.
        TextBox_Item.Select()
        TextBox_Item.SelectAll()
        Klawisze()

    End Sub

    Private Sub Wymiary_Kolnierz_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed

        Me.Dispose()

    End Sub

    Private Sub Wymiary_Kolnierz_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter moves focus to the next control in tab order, just as Tab would.
            SendKeys.Send("{tab}")
        End If

        If e.KeyCode = Keys.Escape Then
            ' Escape goes through the same code path as clicking the NO button.
            Button_NO.PerformClick()
        End If

    End Sub

#Region "Funckja ładowania listy połączeń do ComboBox - Flange_Type"

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' Funckja ładowania listy połączeń do ComboBox - Flange_Type
    ''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Load_FlangeType()

#Region "Zmienne podfunkcji"
        Dim i As Integer = 0
        Dim Row As Integer = 0
#End Region

        ' The opening form decides which filtering rules apply, so a sender that matches neither
        ' form leaves the combo untouched.
        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then

            Dim ComboBox_C As ComboBox
            ComboBox_C = Me.ComboBox_FlangeType
            ComboBox_C.Items.Clear()
            For i = 0 To UBound(FlangeType_List)   ' Wczytanie wszystkich dostępnych połączeń
                ' Column 0 holds the display text and column 1 is a flag, so rows flagged 1 are
                ' hidden. SelectedIndex 0 below throws if no row passes this filter.
                If FlangeType_List(i, 1) <> 1 Then
                    ComboBox_C.Items.Add(FlangeType_List(i, 0))
                End If
            Next

            ComboBox_C.SelectedIndex = 0
            ComboBox_C = Nothing
        End If

        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then

            Row = Obliczenia_Kolnierz_05.DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)


            Dim ComboBox_C As ComboBox
            ComboBox_C = Me.ComboBox_FlangeType
            ComboBox_C.Items.Clear()

            If Form_Event = "Add" Then

                ' The two statuses are summed. For example, 0 and -1 give -1, which offers only
                ' entry 1. A sum of 0 offers the full filtered list. Any other sum leaves the
                ' combo empty with nothing selected.
                If Obliczenia_Kolnierz_05.Flange_01_Status + Obliczenia_Kolnierz_05.Flange_11_Status = -1 Then

                    ' Entry 1 is added directly, without checking its column-1 flag.
                    ComboBox_C.Items.Add(FlangeType_List(1, 0))
                    ComboBox_C.SelectedIndex = 0

                    Exit Sub
                End If

                If Obliczenia_Kolnierz_05.Flange_01_Status + Obliczenia_Kolnierz_05.Flange_11_Status = 0 Then

                    For i = 0 To UBound(FlangeType_List)
                        If FlangeType_List(i, 1) <> 1 Then
                            ComboBox_C.Items.Add(FlangeType_List(i, 0))
                        End If
                    Next

                    ComboBox_C.SelectedIndex = 0

                    Exit Sub
                End If
            End If

            If Form_Event = "Edit" Then

                ' The first selected grid row is needed here, because GetFirstRow returns -1 when
                ' no row is selected. Its column "Z" chooses the list: "0" or "2" give the full
                ' filtered list, "1" gives only entry 1, and any other value leaves the combo
                ' empty.
                Row = Obliczenia_Kolnierz_05.DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ''' Podpora lub Kołnierz testowy
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                If Obliczenia_Kolnierz_05.DataGridView_ItemList.Item("Z", Row).Value = "0" Or _
                    Obliczenia_Kolnierz_05.DataGridView_ItemList.Item("Z", Row).Value = "2" Then

                    For i = 0 To UBound(FlangeType_List)
                        If FlangeType_List(i, 1) <> 1 Then
                            ComboBox_C.Items.Add(FlangeType_List(i, 0))
                        End If
                    Next

                    ComboBox_C.SelectedIndex = 0
                    Exit Sub
                End If

                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                ''' Kołnierz ZamiennikII
                ''''''''''''''''''''''''''''''''''''''''''''''''''''''
                If Obliczenia_Kolnierz_05.DataGridView_ItemList.Item("Z", Row).Value = "1" Then

                    ComboBox_C.Items.Add(FlangeType_List(1, 0))
                    ComboBox_C.SelectedIndex = 0
                    Exit Sub
                End If

            End If

            ' Control reaches this line only when no branch above exited early.
            ComboBox_C = Nothing

        End If

    End Sub

#End Region

#Region "Funckja ładowania listy rodzaju powierzchni do ComboBox - Face_Type"

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' Funckja ładowania listy rodzaju powierzchni do ComboBox - Face_Type
    ''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Load_FaceType()

#Region "Zmienne podfunkcji"
        Dim i As Integer = 0
#End Region

        Dim ComboBox_C As ComboBox
        ComboBox_C = Me.ComboBox_FaceType
        ComboBox_C.Items.Clear()
        ' Unlike the flange types, every row of FaceType_List is offered, and only column 0 is
        ' shown.
        For i = 0 To UBound(FaceType_List)   ' Wczytanie wszystkich dostępnych rodzajow powierzchni
            ComboBox_C.Items.Add(FaceType_List(i, 0))
        Next

        ComboBox_C.SelectedIndex = 0
        ComboBox_C = Nothing
    End Sub

#End Region

#Region "Funckja ładowania listy rodzajow materialow do ComboBox - Material_Type"

    ''''''''''''''''''''''''''''''''''''''''''''''''''
    ''' Funckja ładowania listy rodzajow materialow do ComboBox - Material_Type
    ''''''''''''''''''''''''''''''''''''''''''''''''''

    Public Sub Load_MType()

#Region "Zmienne podfunkcji"
        Dim i As Integer = 0
#End Region

        Dim ComboBox_C As ComboBox
        ComboBox_C = Me.ComboBox_MaterialType
        ComboBox_C.Items.Clear()
        ' Every row of MaterialType_List is added, and the first one is then preselected.
        For i = 0 To UBound(MaterialType_List)   ' Wczytanie wszystkich dostępnych typow materiałów
            ComboBox_C.Items.Add(MaterialType_List(i, 0))
        Next

        ComboBox_C.SelectedIndex = 0
        ComboBox_C = Nothing
    End Sub

#End Region

End Class
