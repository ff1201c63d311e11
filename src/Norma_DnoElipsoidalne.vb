''' <summary>
''' Lets the user pick a dished-end standard, then D1 and En1 values from that standard's size
''' table, and writes the derived geometry back to Obliczenia_DnoElipsoidalne_01. Start copies the
''' earlier choices from that form into Standard_Set, D1_Set and En1_Set through Dished_Set, and
''' each combo box load reselects those values. Choosing a standard reads its data file into
''' PlikLista and parses it into DishedSize. It then fills the D1 list, and choosing D1 fills the
''' En1 list. Button_OK runs Dished_Variebles_Set, copies the results to the calculation form and
''' closes this one.
''' </summary>
Public Class Norma_DnoElipsoidalne

#Region "Variables"

    Public Form_Sender As String = ""
    Public MeToForm_Sender As String = "Norma_DnoElipsoidalne"
    Public Item_Type As String = "DISHEDEND"
    ''' <summary>
    ''' One row of the size table; Norm_Split fills its four numbers in the order D1, En1, h1, M.
    ''' </summary>
    Public Structure Dished_Size
        Dim D1 As Double
        Dim En1 As Double
        Dim h1 As Double
        Dim M As Double
    End Structure
    ''' <summary>
    ''' Strings read from the selected data file. The array is grown before each read and filled at
    ''' UBound - 1, so its last slot is always left empty.
    ''' </summary>
    Dim PlikLista() As String
    ''' <summary>
    ''' Parsed size rows. Like PlikLista, the last element is a spare, so every reader loops only to
    ''' UBound - 1.
    ''' </summary>
    Dim DishedSize() As Dished_Size
    Public Standard_Set As String = ""
    ''' <summary>
    ''' Earlier choices to reselect when the lists reload. Nothing assigned to a Double is 0.
    ''' </summary>
    Public D1_Set As Double = Nothing
    Public En1_Set As Double = Nothing

    ''' <summary>
    ''' Results of Dished_Variebles_Set, which Button_OK_Click formats into the calculation form.
    ''' </summary>
    Public D1 As Double = Nothing
    Public En1 As Double = Nothing
    Public h1 As Double = Nothing
    Public M As Double = Nothing
    Public R1 As Double = Nothing
    Public R2 As Double = Nothing
    Public h2 As Double = Nothing
    Public C1 As Double = Nothing

#End Region

#Region "Form Load"

    Private Sub Norma_DnoElipsoidalne_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' KeyPreview lets the form's KeyDown see Enter and Escape before the focused control does.
        Me.KeyPreview = True
        Call Form_Font_Set()


    End Sub
#End Region

#Region "Form Shown"

    Private Sub Norma_DnoElipsoidalne_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ComboBox_Standard.Select()
        ComboBox_Standard.SelectAll()
    End Sub

#End Region

#Region "Form Keydown Event"

    Private Sub Norma_DnoElipsoidalne_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown

        If (e.KeyCode = Keys.Enter) Then
            ' Enter acts like Tab to move to the next control, and Escape closes through the same
            ' path as the NO button.
            SendKeys.Send("{tab}")
        End If
        If (e.KeyCode = Keys.Escape) Then
            Button_NO.PerformClick()
        End If
    End Sub
#End Region

#Region "Form Font Setting"

    Sub Form_Font_Set()
        With Me


            .Font = Form_STD_NormalFont
            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont

            .GroupBox_Dimension.Font = Form_STD_BoldFont
            .Label_D1.Font = Form_STD_NormalFont
            .ComboBox_D1.Font = Form_STD_BoldFont
            .Label_En1.Font = Form_STD_NormalFont
            .ComboBox_En1.Font = Form_STD_BoldFont
        End With
    End Sub

#End Region

#Region "Form Start Button"

    Sub Start()

        'Buttons Icon
        Me.Icon = My.Resources.Base

        ' Dished_Set has to run before the combo boxes are loaded, because they compare their
        ' items with the fields it fills.
        Call Dished_Set()

        Button_PDF.Text = ""
        Me.Button_PDF.Image = My.Resources.PdfFile_48x48

        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
    End Sub

#End Region

#Region "PDF Button"

    ''' <summary>
    ''' Enables the PDF button only when a file named after the standard text plus ".PDF" exists in
    ''' the PDF folder, e.g. "DIN 28011" gives "DIN 28011.PDF".
    ''' </summary>
    Sub PDF_Button()

        Dim PDF_Dir As String = Master_Folder + Module_STD.PDF_Dir
        Dim PDF_File As String = ""
        Dim Path_File_Name As String = ""

        Button_PDF.Enabled = False


        PDF_File = ComboBox_Standard.Text + ".PDF"

        If My.Computer.FileSystem.FileExists(PDF_Dir + PDF_File) Then
            Button_PDF.Enabled = True
        End If

    End Sub

    Private Sub Button_PDF_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button_PDF.Click
        ' Same path rule as PDF_Button.
        Call Open_Document(Master_Folder + Module_STD.PDF_Dir + ComboBox_Standard.Text + ".PDF")
    End Sub

#End Region

#Region "Material Properities ComboBox"

    ''' <summary>
    ''' Lists the standards that have an existing data file, then selects Standard_Set if it is
    ''' listed, else the first item. Setting SelectedIndex after Clear raises SelectedIndexChanged,
    ''' which loads the chosen standard.
    ''' </summary>
    Sub Load_NormName()

        Dim Data_Dir As String = ""
        Dim I As Integer = 0
        Dim N2 As Integer = 8

        'Uout examine each file present in the directory and check if it is the item you want to search for

        Data_Dir = Master_Folder
        Data_Dir += Module_STD.Data_Dir

        '---------------------------
        'ComboBox_Standard Load
        '---------------------------

        With ComboBox_Standard
            .Items.Clear()


            'Track search item and add to comboBoxStandard
            For I = 1 To UBound(Normy)
                ' Only entries with NormItem 8 and NormDim 0 are listed, and the scan starts at
                ' index 1.
                If Normy(I).NormItem = N2 And _
                Normy(I).NormDim = 0 And _
                My.Computer.FileSystem.FileExists(Data_Dir + Normy(I).NormFile) Then

                    .Items.Add(Normy(I).NormName)
                End If
            Next I



            'Setting ComboBox_Standard to first item of comboboxStandard
            With ComboBox_Standard
                If .Items.Count > 0 Then

                    For I = 0 To .Items.Count - 1
                        If .Items(I) = Standard_Set Then
                            .SelectedIndex = I
                            Exit Sub
                        End If
                    Next

                    .SelectedIndex = 0

                End If

            End With

        End With

    End Sub

#End Region

#Region "Load and Split Dished Standard"

    ''' <summary>
    ''' Uses the first Normy entry whose name equals the standard text, shows its description and
    ''' reads the whole file as BinaryReader length-prefixed strings. If no entry matches, the
    ''' description, PlikLista and DishedSize are left as they were.
    ''' </summary>
    Sub Load_Dished_NormDescription()

        Dim I As Integer = 0
        Dim Data_Dir As String = ""
        Dim stmL As System.IO.FileStream

        For I = 0 To UBound(Normy)
            If Normy(I).NormName = ComboBox_Standard.Text Then

                TextBox_Standard.Text = Normy(I).NormDescription

                Data_Dir = Master_Folder + Module_STD.Data_Dir + Normy(I).NormFile

                stmL = New IO.FileStream(Data_Dir, IO.FileMode.Open, IO.FileAccess.Read)
                Dim readerL As New IO.BinaryReader(stmL)


                ReDim PlikLista(0)

                stmL.Position = 0
                ' Reads until the position reaches the stream length; each ReadString consumes one
                ' prefix and its text.
                Do While stmL.Length > stmL.Position
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)
                    PlikLista(UBound(PlikLista) - 1) = readerL.ReadString
                Loop

                readerL.Close()
                stmL.Close()
                stmL.Dispose()

                Call Norm_Split()

                Exit Sub
            End If

        Next I

    End Sub

    ''' <summary>
    ''' Skips to the line "Size", then reads values in groups of four until the line "Material".
    ''' Each group becomes a new DishedSize row, with the strings converted to Double on assignment.
    ''' Both markers must be present, because the loops have no other stop. Example: after "Size"
    ''' come "500","6","125","15","600"..., so row 0 is D1 500, En1 6, h1 125, M 15.
    ''' </summary>
    Sub Norm_Split()

        Dim I As Integer = 0


        Dim N1 As Integer = 0
        Dim N2 As Integer = 4
        Dim N3 As Integer = 9
        Dim N4 As String = "Size"
        Dim N5 As String = "Material"
        Dim N6 As Integer = 0

        ReDim DishedSize(0)


        'Serach to Size Line
        Do Until PlikLista(I) = N4
            I = I + 1
        Loop
        I = I + 1

        Do Until PlikLista(I) = N5

            ' A row is appended only when N1 is back at 0. A trailing group of fewer than four
            ' values leaves that row's remaining fields at 0.
            If N1 = 0 Then
                ReDim Preserve DishedSize(UBound(DishedSize) + 1)
                N6 = UBound(DishedSize) - 1
            End If

            If N1 = 0 Then DishedSize(N6).D1 = PlikLista(I)
            If N1 = 1 Then DishedSize(N6).En1 = PlikLista(I)
            If N1 = 2 Then DishedSize(N6).h1 = PlikLista(I)
            If N1 = 3 Then DishedSize(N6).M = PlikLista(I)


            I = I + 1

            ' N1 cycles 0, 1, 2, 3 because N2 is 4.
            If N1 = N2 - 1 Then
                N1 = 0
            Else
                N1 = N1 + 1
            End If


        Loop


    End Sub

#End Region

#Region "Load Collumn D1"

    ''' <summary>
    ''' Adds a D1 value only when it is larger than the last one added. With rows 500, 500, 600, 550
    ''' the list becomes 500, 600. It then selects D1_Set or the first item, which fires
    ''' ComboBox_D1_SelectedIndexChanged to load the En1 list.
    ''' </summary>
    Sub Load_Dished_D1()
        Dim I As Integer = 0

        Dim D1_Temp As Double = 0

        With ComboBox_D1
            .Items.Clear()

            For I = 0 To UBound(DishedSize) - 1

                If DishedSize(I).D1 > D1_Temp Then
                    D1_Temp = DishedSize(I).D1
                    .Items.Add(D1_Temp)

                End If

            Next I

            With ComboBox_D1
                If .Items.Count > 0 Then

                    For I = 0 To .Items.Count - 1
                        If .Items(I) = D1_Set Then
                            .SelectedIndex = I
                            Exit Sub
                        End If
                    Next

                    .SelectedIndex = 0

                End If

            End With

        End With


    End Sub

#End Region

#Region "Load Collumn En"

    ''' <summary>
    ''' Same rising-value rule, limited to rows whose D1 equals the chosen D1 text.
    ''' </summary>
    Sub Load_Dished_En1()
        Dim I As Integer = 0

        Dim En1_temp As Double = 0

        With ComboBox_En1
            .Items.Clear()

            For I = 0 To UBound(DishedSize) - 1
                If DishedSize(I).D1 = ComboBox_D1.Text Then

                    If DishedSize(I).En1 > En1_temp Then
                        En1_temp = DishedSize(I).En1
                        .Items.Add(En1_temp)

                    End If
                End If
            Next I

            With ComboBox_En1
                If .Items.Count > 0 Then

                    For I = 0 To .Items.Count - 1
                        If .Items(I) = En1_Set Then
                            .SelectedIndex = I
                            Exit Sub
                        End If
                    Next

                    .SelectedIndex = 0

                End If

            End With

        End With

    End Sub

#End Region

#Region "Set Dished Variebles"

    ''' <summary>
    ''' Takes h1 and M from the first row matching both chosen values. If no row matches, h1 and M
    ''' keep their previous values. R1, R2 and h2 come from EllipticalHead, using the standard name
    ''' and a selector string.
    ''' </summary>
    Sub Dished_Variebles_Set()

        Dim I As Integer = 0

        D1 = ComboBox_D1.Text
        En1 = ComboBox_En1.Text

        For I = 0 To UBound(DishedSize) - 1
            If DishedSize(I).D1 = ComboBox_D1.Text Then
                If DishedSize(I).En1 = ComboBox_En1.Text Then
                    h1 = DishedSize(I).h1
                    Exit For
                End If
            End If
        Next

        For I = 0 To UBound(DishedSize) - 1
            If DishedSize(I).D1 = ComboBox_D1.Text Then
                If DishedSize(I).En1 = ComboBox_En1.Text Then
                    M = DishedSize(I).M
                    Exit For
                End If
            End If
        Next


        R1 = EllipticalHead(D1, En1, h1, ComboBox_Standard.Text, "R1")
        R2 = EllipticalHead(D1, En1, h1, ComboBox_Standard.Text, "R2")
        h2 = EllipticalHead(D1, En1, h1, ComboBox_Standard.Text, "h2")

        ' C1 is set only for these two standards, by En1 band: up to 10 gives 0.3, up to 30 gives
        ' 0.5, up to 50 gives 0.8, above 50 gives 1. For example, En1 12 gives 0.5. For any other
        ' standard, C1 keeps its previous value, which starts at 0.
        If ComboBox_Standard.Text = "DIN 28011" Or ComboBox_Standard.Text = "DIN 28013" Then

            If En1 <= 10 Then
                C1 = 0.3
            ElseIf 10 < En1 And En1 <= 30 Then
                C1 = 0.5
            ElseIf 30 < En1 And En1 <= 50 Then
                C1 = 0.8
            ElseIf En1 > 50 Then
                C1 = 1

            Else

            End If
        Else

        End If
    End Sub
#End Region

#Region "Read Dished Set"

    Sub Dished_Set()

        Dim Dished_Temp_Label As New Label

        ' If a text fails to convert, control jumps to L0 and the later fields are not read. For
        ' example, an empty TextBox_D1 keeps D1_Set at 0 and leaves En1_Set unread.
        On Error GoTo L0

        With Obliczenia_DnoElipsoidalne_01
            Standard_Set = .TextBox_ItemStandard.Text
            D1_Set = .TextBox_D1.Text
            En1_Set = .TextBox_En1.Text

        End With
        Exit Sub
L0:
    End Sub

#End Region

#Region "ComboBox Standard"

    ''' <summary>
    ''' The order matters: the PDF state, then loading and parsing, which fills DishedSize, then the
    ''' D1 list, which reads DishedSize.
    ''' </summary>
    Private Sub ComboBox_Standard_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.SelectedIndexChanged
        Call PDF_Button()
        Call Load_Dished_NormDescription()
        Call Load_Dished_D1()
    End Sub

#End Region

#Region "ComboBox_D1"

    Private Sub ComboBox_D1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_D1.SelectedIndexChanged
        Call Load_Dished_En1()

    End Sub

#End Region

#Region "Button_OK"

    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Dim ItemName As String = ""

        ItemName = "Dished end"

        ' Uses the translated item name when the language table returns non-empty text, otherwise
        ' "Dished end".
        If LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "OKButton_Click") <> "" Then
            ItemName = LanguageMain_Get_Word("Norma_DnoElipsoidalne_Language", "OKButton_Click")
        End If

        Call Dished_Variebles_Set()

        With Obliczenia_DnoElipsoidalne_01

            ' For example, "Dished end 500x6".
            .TextBox_Item.Text = ItemName + " " + ComboBox_D1.Text + "x" + ComboBox_En1.Text
            .TextBox_ItemStandard.Text = ComboBox_Standard.Text
            .TextBox_D1.Text = ComboBox_D1.Text
            .TextBox_En1.Text = ComboBox_En1.Text
            .TextBox_R1.Text = Format(R1, Print_Form.Accuracy_01).Trim
            .TextBox_R2.Text = Format(R2, Print_Form.Accuracy_01).Trim
            .TextBox_H1.Text = Format(h1, Print_Form.Accuracy_01).Trim
            .TextBox_H2.Text = Format(h2, Print_Form.Accuracy_01).Trim
            .TextBox_C1.Text = Format(C1, Print_Form.Accuracy_01).Trim
            ' Klawisze is called only after every text box has been written.
            .Klawisze()

        End With

        Button_NO.PerformClick()
    End Sub
#End Region

#Region "Button_No"
    Private Sub Button_NO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub
#End Region

#Region "Standard ComboBox Focus"

    ''' <summary>
    ''' Each combo box's label is bold while that box has focus and normal again when it loses
    ''' focus.
    ''' </summary>
    Private Sub StandardComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.GotFocus
        Label_Standard.Font = Form_STD_BoldFont
    End Sub

    Private Sub StandardComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.LostFocus
        Label_Standard.Font = Form_STD_NormalFont
    End Sub
#End Region

#Region "ComboBox D1 Focus"

    Private Sub DoComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont
    End Sub

    Private Sub DoComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont
    End Sub
#End Region

#Region "ComboBox En1 Focus"


    Private Sub EnComboBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub

    Private Sub EnComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub
#End Region
End Class
