' Lets the user pick a bolt from a standard's size table (standard, then grade, then size) and
' hands the chosen dimensions back to Wymiary_Sruba. Start stores preselections from the calling
' form in Standard_Set, Grade_Set and M_Set, and the three list loaders look for those values.
' Filling the standard list selects an entry, and each combo's SelectedIndexChanged refills the
' next one in turn. The standard's data file is read into PlikLista and split into BoltSize rows;
' grades are listed from those rows, then sizes for the chosen grade, and the matching row is
' copied into the public Bolt* strings. OK writes those strings into Wymiary_Sruba and closes the
' form.
Imports System.IO

Public Class Norma_Sruba
    ''' <summary>
    ''' One row of a standard's size table, filled by Norm_Split from seven consecutive strings of
    ''' the data file; the Double fields get the strings converted on assignment.
    ''' </summary>
    Structure Sruba
        Dim BoltM As String
        Dim BoltGrade As String
        Dim BoltPt As Double
        Dim Boltdb As Double
        Dim Boltk As Double
        Dim BoltS As Double
        Dim BoltAs As Double
    End Structure

    ''' <summary>
    ''' Name of the form that opened this one; Bolt_Set compares it with
    ''' Obliczenia_Kolnierz_01.MeToForm_Sender.
    ''' </summary>
    Public Form_Sender As String = ""
    Public MeToForm_Sender As String = "Norma_Sruba"

    Public Item_Type As String = "BOLT"

    ''' <summary>
    ''' Parsed table rows; like PlikLista it keeps one unused slot at the end, so valid rows are 0
    ''' to UBound - 1.
    ''' </summary>
    Dim BoltSize() As Sruba
    ''' <summary>
    ''' Every length-prefixed string read from the selected standard's file, in file order.
    ''' </summary>
    Dim PlikLista() As String

    ''' <summary>
    ''' Preselections looked up when the three lists are refilled; when no item equals the stored
    ''' value, the first item is selected instead.
    ''' </summary>
    Public Standard_Set As String = ""
    Public M_Set As String = ""
    Public Grade_Set As String = ""
    ''' <summary>
    ''' Values of the selected row kept as strings; Bolt_Variable_Set fills them and OKButton_Click
    ''' copies them to Wymiary_Sruba. Boltk and BoltS are not filled here.
    ''' </summary>
    Public BoltM As String = ""
    Public BoltGrade As String = ""
    Public BoltPt As String = ""
    Public Boltdb As String = ""
    Public Boltk As String = ""
    Public BoltS As String = ""
    Public BoltAs As String = ""

    '-------------------------------------------------------------------------- OTWARCIE FORMY
    Private Sub Norma_Sruba_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' KeyPreview lets Norma_Sruba_KeyDown see Enter and Escape before the focused control
        ' does.
        Me.KeyPreview = True

        ' Ustawienia czcionki dla formy
        Form_Font_Set()
    End Sub

    '-------------------------------------------------------------------------- OTWARCIE FORMY
    Private Sub Norma_Sruba_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus starts on the first of the cascading lists with its text selected, ready to be
        ' typed over.
        Me.ComboBox_Standard.Select()
        Me.ComboBox_Standard.SelectAll()
    End Sub

    '-------------------------------------------------------------------------- ZAMKNIĘCIE FORMY
    Private Sub Norma_Sruba_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Dispose()
    End Sub

    '-------------------------------------------------------------------------- KLAWISZE FORMY
    Private Sub Norma_Sruba_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter moves focus to the next control as Tab would; Escape closes the form through
        ' Button_NO's handler.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub

    '-------------------------------------------------------------------------- UST CZCIONEK FORMA
    Sub Form_Font_Set()

        With Me

            .Font = Form_STD_NormalFont
            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .ComboBox_BoltGrade.Font = Form_STD_BoldFont
            .ComboBox_BoltSize.Font = Form_STD_BoldFont

        End With

    End Sub

    '-------------------------------------------------------------------------- OTWARCIE STARTU
    Sub Start()
        ' Must run before the standard list is filled, because Bolt_Set stores the preselections
        ' the list loaders look for.
        Me.Icon = My.Resources.Base

        ' Ustawienia domyślne
        Bolt_Set()

        ' Opisy przycisków
        Me.Button_PDF.Text = ""
        Me.Button_PDF.Image = My.Resources.PdfFile_48x48
        Me.Button_OK.Text = ""
        Me.Button_NO.Image = My.Resources.Delete_48x48
        Me.Button_NO.Text = ""
        Me.Button_OK.Image = My.Resources.Edit_48x48

    End Sub

    '-------------------------------------------------------------------------- START PDF BUTTON
    Sub PDF_Button()
        ' The button is enabled only when a PDF named after the selected standard plus ".PDF"
        ' exists in the PDF folder; Button_PDF_Click opens the same path.
        Dim filePath As String = Master_Folder + PDF_Dir
        Dim filename As String = ""
        Dim fullPath As String = ""

        Me.Button_PDF.Enabled = False

        filename = Me.ComboBox_Standard.Text + ".PDF"
        If My.Computer.FileSystem.FileExists(filePath & filename) Then Me.Button_PDF.Enabled = True
    End Sub

    '-------------------------------------------------------------------------- ŁADOWANIE LISTY NAZW NORM DLA ŚRUB 
    Sub Load_BoltNormName()
        Dim filePath As String = ""
        ' Only Normy entries with NormItem equal to Norm_Dimension, NormDim equal to Norm_Catalog
        ' and an existing data file are offered.
        Const Norm_Catalog As Integer = 0
        Dim Norm_Dimension As Integer = 7

        Dim Ix As Integer = 0

        filePath = Master_Folder
        filePath += Data_Dir

        With Me.ComboBox_Standard
            .Items.Clear()

            ' The first and last entries of Normy are never considered.
            For Ix = 1 To (UBound(Normy) - 1)
                If Normy(Ix).NormItem = Norm_Dimension And Normy(Ix).NormDim = Norm_Catalog And My.Computer.FileSystem.FileExists(filePath + Normy(Ix).NormFile) Then

                    .Items.Add(Normy(Ix).NormName)

                End If
            Next

        End With

        ' ustawienie domyślne
        With Me.ComboBox_Standard
            ' Reselects the previously used standard if it is listed, otherwise the first;
            ' changing SelectedIndex raises SelectedIndexChanged, which loads that standard's data
            ' and grades.
            If .Items.Count > 0 Then
                Dim Max_Count As Integer = .Items.Count - 1
                For Ix = 0 To Max_Count
                    If .Items.Item(Ix) = Standard_Set Then
                        ' ustawione na ostatnio wybraną
                        .SelectedIndex = Ix
                        ' Leaving here keeps the fallback to index 0 from overriding the match.
                        Exit Sub
                    End If
                Next

                ' ustawione na pierwszą
                .SelectedIndex = 0
            End If
        End With

    End Sub

    '-------------------------------------------------------------------------- ŁADOWANIE OPISU NORMY DLA ŚRUB 
    Sub Load_BoltNormDescription()
        Dim Ix As Integer = 0

        ' Uses the first Normy entry whose name equals the combo text; if none matches,
        ' TextBox_Standard, PlikLista and BoltSize keep their previous contents.
        For Ix = 0 To UBound(Normy)
            If Normy(Ix).NormName = Me.ComboBox_Standard.Text Then
                Me.TextBox_Standard.Text = Normy(Ix).NormDescription

                ' ŁADOWANIE LISTY WARTOŚCI PLIKÓW ŚRUB
                Dim filePath As String = ""
                filePath = Master_Folder
                filePath += Data_Dir
                filePath += Normy(Ix).NormFile

                Dim FStr As New FileStream(filePath, FileMode.Open, FileAccess.Read)
                Dim DataIn As New BinaryReader(FStr)

                ' Each read grows the array first and stores into the second-to-last slot, so n
                ' strings leave n+1 elements with the last one empty; for three strings, indices 0
                ' to 2 are filled and 3 stays empty.
                ReDim PlikLista(0)

                FStr.Position = CLng(0)
                ' Reads strings until the stream position reaches the file length.
                While FStr.Length > FStr.Position
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)
                    PlikLista(UBound(PlikLista) - 1) = DataIn.ReadString()
                End While

                DataIn.Close()
                FStr.Close()
                FStr.Dispose()

                ' ROZDZIELENIE LIST NA ELEMENTY
                Norm_Split()

                Exit Sub

            End If
        Next

    End Sub

    '-------------------------------------------------------------------------- SPLIT TABELI
    Sub Norm_Split()
        Dim Lista_Index As Integer = 0
        Dim Colon_Index As Integer = 0

        ReDim BoltSize(0)

        ' The file must hold a "Size" string and, somewhere after it, a "Length" string;
        ' everything up to "Size" is skipped and the values between the two markers form the
        ' table.
        While PlikLista(Lista_Index) <> "Size"
            Lista_Index = Lista_Index + 1
        End While

        Lista_Index = Lista_Index + 1

        While PlikLista(Lista_Index) <> "Length"

            ' Colon_Index cycles 0 to 6 through the columns M, grade, Pt, db, k, S, As; at column
            ' 0 a new slot is appended and the row being filled is UBound - 1. For example,
            ' fourteen values between the markers give two rows and leave BoltSize with three
            ' elements.
            If Colon_Index = 0 Then
                ReDim Preserve BoltSize(UBound(BoltSize) + 1)
            End If

            If Colon_Index = 0 Then BoltSize(UBound(BoltSize) - 1).BoltM = PlikLista(Lista_Index)
            If Colon_Index = 1 Then BoltSize(UBound(BoltSize) - 1).BoltGrade = PlikLista(Lista_Index)
            If Colon_Index = 2 Then BoltSize(UBound(BoltSize) - 1).BoltPt = PlikLista(Lista_Index)
            If Colon_Index = 3 Then BoltSize(UBound(BoltSize) - 1).Boltdb = PlikLista(Lista_Index)
            If Colon_Index = 4 Then BoltSize(UBound(BoltSize) - 1).Boltk = PlikLista(Lista_Index)
            If Colon_Index = 5 Then BoltSize(UBound(BoltSize) - 1).BoltS = PlikLista(Lista_Index)
            If Colon_Index = 6 Then BoltSize(UBound(BoltSize) - 1).BoltAs = PlikLista(Lista_Index)

            Lista_Index = Lista_Index + 1
            ' Kolumny Rozmiar
            If Colon_Index = 6 Then
                Colon_Index = 0
            Else
                Colon_Index = Colon_Index + 1
            End If

        End While

    End Sub

    '-------------------------------------------------------------------------- ŁADOWANIE LISTY RODZAJÓW MATERIAŁÓW DLA ŚRUB 
    Sub Load_BoltGrade()
        Dim Ix As Integer = 0
        Dim ComboText As String = ""

        With Me.ComboBox_BoltGrade
            .Items.Clear()

            ' A grade is skipped only when it equals the one added just before, so repeats are
            ' removed only when rows of one grade are adjacent; grades 8.8, 8.8, 10.9, 8.8 give
            ' the items 8.8, 10.9, 8.8.
            For Ix = 0 To (UBound(BoltSize) - 1)
                If BoltSize(Ix).BoltGrade <> ComboText Then
                    ComboText = BoltSize(Ix).BoltGrade
                    .Items.Add(ComboText)
                End If
            Next

        End With

        ' ustawienie domyślne
        With Me.ComboBox_BoltGrade
            ' Selecting a grade raises SelectedIndexChanged, which refills the size list for that
            ' grade.
            If .Items.Count > 0 Then
                Dim Max_Count As Integer = .Items.Count - 1
                For Ix = 0 To Max_Count
                    If .Items.Item(Ix) = Grade_Set Then
                        ' ustawione na ostatnio wybraną
                        .SelectedIndex = Ix
                        Exit Sub
                    End If
                Next

                ' ustawione na pierwszą
                .SelectedIndex = 0
            End If
        End With

    End Sub

    '-------------------------------------------------------------------------- ŁADOWANIE LISTY ROZMIARÓW DLA ŚRUB 
    Sub Load_BoltSize()
        Dim Ix As Integer = 0
        Dim ComboText As String = ""

        With Me.ComboBox_BoltSize
            .Items.Clear()

            ' Only rows of the grade shown in ComboBox_BoltGrade are listed, with the same
            ' adjacent-repeat rule applied to the size.
            For Ix = 0 To (UBound(BoltSize) - 1)
                If BoltSize(Ix).BoltGrade = Me.ComboBox_BoltGrade.Text Then
                    If BoltSize(Ix).BoltM <> ComboText Then
                        ComboText = BoltSize(Ix).BoltM
                        .Items.Add(ComboText)
                    End If
                End If
            Next

        End With

        ' ustawienie domyślne
        With Me.ComboBox_BoltSize
            ' Selecting a size raises SelectedIndexChanged, which copies the matching row into the
            ' public fields.
            If .Items.Count > 0 Then
                Dim Max_Count As Integer = .Items.Count - 1
                For Ix = 0 To Max_Count
                    If .Items.Item(Ix) = M_Set Then
                        ' ustawione na ostatnio wybraną
                        .SelectedIndex = Ix
                        Exit Sub
                    End If
                Next

                ' ustawione na pierwszą
                .SelectedIndex = 0
            End If
        End With

    End Sub

    '-------------------------------------------------------------------------- ZMIENNE POCZĄTKOWE
    Sub Bolt_Set()
        Dim Ix As Integer = 0
        Dim look As Label = New Label
        ' Any error jumps to With_Err and leaves the preselections as they were.
        On Error GoTo With_Err

        ' When adding from the flange calculation form, only the size is preselected, taken from
        ' its Flange_Bs; standard and grade keep their current values.
        If Wymiary_Sruba.Form_Event = "Add" Then
            If Me.Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
                Me.M_Set = Obliczenia_Kolnierz_01.Flange_Bs
                Exit Sub
            End If
        End If

        '---------------------------------------- PODSTAWIENIA
        If Wymiary_Sruba.Form_Event = "Edit" Then
            Me.Standard_Set = Wymiary_Sruba.TextBox_ItemStandard.Text
            Me.Grade_Set = Wymiary_Sruba.BoltGrade
            Me.M_Set = Wymiary_Sruba.TextBox_BoltSize.Text
            Exit Sub
        End If

        ' Any other Form_Event sets no preselection.
        Exit Sub

With_Err:

    End Sub

    '-------------------------------------------------------------------------- ZMIANA INDEKSU STANDARDU ŚRUBY
    Private Sub StandardComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.SelectedIndexChanged

        ' Order matters: the PDF state and description depend only on the standard text, but
        ' Load_BoltGrade reads BoltSize, which Load_BoltNormDescription rebuilds.
        Call PDF_Button()

        Call Load_BoltNormDescription()

        Call Load_BoltGrade()

    End Sub

    '-------------------------------------------------------------------------- ZMIANA INDEKSU GATUNKU
    Private Sub BoltGradeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BoltGrade.SelectedIndexChanged
        Call Load_BoltSize()
    End Sub

    '-------------------------------------------------------------------------- ZMIANA INDEKSU ROZMIARU
    Private Sub BoltSizeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BoltSize.SelectedIndexChanged
        Call Bolt_Variable_Set()
    End Sub

    '-------------------------------------------------------------------------- ZMIENNE OBLICZEN
    Sub Bolt_Variable_Set()
        Dim Ix As Integer = 0

        ' Takes the first row matching both size and grade; if none matches, the public fields
        ' keep their previous values.
        For Ix = 0 To UBound(BoltSize) - 1
            If BoltSize(Ix).BoltM = Me.ComboBox_BoltSize.Text And BoltSize(Ix).BoltGrade = Me.ComboBox_BoltGrade.Text Then
                Me.BoltM = BoltSize(Ix).BoltM
                Me.BoltGrade = BoltSize(Ix).BoltGrade
                Me.Boltdb = BoltSize(Ix).Boltdb
                Me.BoltAs = BoltSize(Ix).BoltAs
                Me.BoltPt = BoltSize(Ix).BoltPt
                Exit Sub
            End If
        Next


    End Sub

    '-------------------------------------------------------------------------- PRZYCISK PDF
    Private Sub Button_PDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PDF.Click
        Dim filePath As String = Master_Folder + PDF_Dir
        Dim filename As String = ComboBox_Standard.Text + ".PDF"
        Call Open_Document(filePath & filename)
    End Sub

    '-------------------------------------------------------------------------- PRZYCISK OK
    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click

        Dim Item_Text As String = ""
        Item_Text = "Bolt"

        ' Falls back to "Bolt" when the language lookup returns an empty string.
        If Language_STD.LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ItemTextBox.Text") <> "" Then
            Item_Text = Language_STD.LanguageMain_Get_Word("Wymiary_Sruba_Language", "Me.ItemTextBox.Text")
        End If

        With Wymiary_Sruba
            ' The item name is that word, a space and the selected size.
            .TextBox_Item.Text = Item_Text + " " + Me.ComboBox_BoltSize.Text
            .TextBox_ItemStandard.Text = Me.ComboBox_Standard.Text
            .BoltGrade = Me.BoltGrade
            .TextBox_BoltSize.Text = Me.BoltM
            .TextBox_Boltdb.Text = Me.Boltdb
            .TextBox_BoltAs.Text = Me.BoltAs
            .TextBox_BoltPt.Text = Me.BoltPt
        End With

        ' Closes through Button_NO's handler, which only closes the form.
        Me.Button_NO.PerformClick()
    End Sub

    '-------------------------------------------------------------------------- PRZYCISK NO
    Private Sub NOButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    '-------------------------------------------------------------------------- ZMIANA FOCUSA NA Standard
    Private Sub StandardComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.GotFocus
        ' The label is shown bold while its list has focus and normal again when focus leaves.
        Me.Label_Standard.Font = Form_STD_BoldFont
    End Sub
    Private Sub StandardComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.LostFocus
        Me.Label_Standard.Font = Form_STD_NormalFont
    End Sub

    '-------------------------------------------------------------------------- ZMIANA FOCUSA NA Gatunek
    Private Sub BoltGradeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BoltGrade.GotFocus
        Me.Label_BoltGrade.Font = Form_STD_BoldFont
    End Sub
    Private Sub BoltGradeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BoltGrade.LostFocus
        Me.Label_BoltGrade.Font = Form_STD_NormalFont
    End Sub

    '-------------------------------------------------------------------------- ZMIANA FOCUSA NA Rozmiar
    Private Sub BoltSizeComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BoltSize.GotFocus
        Me.Label_BoltSize.Font = Form_STD_BoldFont
    End Sub
    Private Sub BoltSizeComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_BoltSize.LostFocus
        Me.Label_BoltSize.Font = Form_STD_NormalFont
    End Sub

End Class
