' Shows a dialog for choosing a pipe: a standard, an outside diameter D1 and a wall thickness En1.
' It works out the diameter and thickness tolerances and writes the choice back to whichever
' calculation form opened it. The list of standards comes from the shared Normy table. The chosen
' standard's binary data file is read into PlikLista and split into PipeSize and PipeMaterial.
' Those records fill the D1 and En1 combo boxes. SelectedIndexChanged handlers chain the steps:
' standard, then sizes, then tolerance classes, then tolerance values. Pipe_Set must run before
' the lists are loaded so the caller's current values can be preselected.
Imports System.IO
Imports Pipe_Count_V7_DEMO.Language_STD

Public Class Norma_Rura

    ''' <summary>
    ''' Compared with "Add" and "Edit" in Pipe_Set and with "Add" in Button_OK_Click. It decides
    ''' whether a flange form gets a new grid row or its selected row is overwritten.
    ''' </summary>
    Public Form_Event As String = ""
    ''' <summary>
    ''' Identity of the calling form, matched against each caller's MeToForm_Sender to choose which
    ''' form is read from in Pipe_Set and written to on OK.
    ''' </summary>
    Public Form_Sender As String = ""
    ''' <summary>
    ''' Identity this form would present to other forms, on the same pattern as the callers'
    ''' MeToForm_Sender fields.
    ''' </summary>
    Public MeToForm_Sender As String = "Norma_Rura"
    ''' <summary>
    ''' Passed to GetFromList as its FormStatus and written into the "Z" column of flange grid rows.
    ''' OK later searches that column for this value to reselect the row.
    ''' </summary>
    Public Item_Type As String = "PIPE"
    ''' <summary>
    ''' One size record from the data file. The Size section stores values in D1, En1 pairs, and
    ''' Norm_Split fills them in that order.
    ''' </summary>
    Structure Pipe_Size
        Dim D1 As Double
        Dim En1 As Double
    End Structure

    ''' <summary>
    ''' Raw strings read from the standard's data file. The array is grown before each read, so its
    ''' last slot is always left unfilled and Norm_Split stops one short of UBound.
    ''' </summary>
    Private PlikLista() As String
    ''' <summary>
    ''' Size records built by Norm_Split. Element UBound is always an empty spare, so readers loop
    ''' only to UBound - 1.
    ''' </summary>
    Public PipeSize() As Pipe_Size
    ''' <summary>
    ''' One material record. Norm_Split fills the ten fields in declaration order, from ten
    ''' consecutive strings after the "Material" marker.
    ''' </summary>
    Structure Pipe_Material
        Dim Name As String
        Dim Number As String
        Dim Thickness As String
        Dim Temp As String
        Dim Rp02 As String
        Dim RmMin As String
        Dim RmMax As String
        Dim Al As String
        Dim At As String
        Dim Type As String
    End Structure
    Public PipeMaterial() As Pipe_Material

    '=== This Form Variables to read from other forms.
    Public Standard_Set As String = ""
    ''' <summary>
    ''' Along with Standard_Set, these hold the caller's current values. The Load_Pipe_* methods
    ''' compare each combo item with them to preselect a match, falling back to the first item.
    ''' </summary>
    Public D1_Set As Double = 0.0
    Public En1_Set As Double = 0.0
    '=== Form Load.
    Private Sub Norma_Rura_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Lets the form receive key presses before the focused control, so the Enter and Escape
        ' handling below works from any field.
        Me.KeyPreview = True
        Form_Font_Set()


        ' FormStatus must be set before ItemShowAcces runs, because ItemCheck is read right after
        ' to enable or disable the InTo button.
        GetFromList.FormStatus = Item_Type                                                          '=== Set variable to read Form - To check Buttons visibility.
        GetFromList.ItemShowAcces()                                                                 '=== Run Sub Form to check Buttons visibility.

        Button_InTo.Enabled = GetFromList.ItemCheck                                                 '=== Set form buttons To status.
    End Sub
    '=== Form Shown.
    Private Sub Norma_Rura_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Puts focus on the standard list with its text selected, so typing or arrow keys act on
        ' it straight away.
        ComboBox_Standard.Select()
        ComboBox_Standard.SelectAll()
    End Sub
    '=== Form Key Down.
    Private Sub Norma_Rura_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' Enter behaves like Tab and moves to the next control. Escape closes the form through the
        ' same path as the NO button.
        If e.KeyCode = Keys.Enter Then
            SendKeys.Send("{tab}")
        End If
        If e.KeyCode = Keys.Escape Then
            Button_NO.PerformClick()
        End If
    End Sub
    '=== Set controlls fonts
    Public Sub Form_Font_Set()
        ' Labels get the normal font and inputs and group boxes the bold one; the focus handlers
        ' at the end toggle each label between the two.
        With Me
            .Font = Form_STD_NormalFont
            '=== GroupBox Standard
            .GroupBox_Standard.Font = Form_STD_BoldFont
            .Label_Standard.Font = Form_STD_NormalFont
            .ComboBox_Standard.Font = Form_STD_BoldFont
            .TextBox_Standard.Font = Form_STD_NormalFont
            '=== GroupBox Dimension
            .GroupBox_Dimension.Font = Form_STD_BoldFont
            '=== D1 label and combobox
            .Label_D1.Font = Form_STD_NormalFont
            .ComboBox_D1.Font = Form_STD_BoldFont
            '=== En label and combobox
            .Label_En1.Font = Form_STD_NormalFont
            .ComboBox_En1.Font = Form_STD_BoldFont
            '=== GroupBox Tolerances
            .GroupBox_Tolerances.Font = Form_STD_BoldFont
            '=== D1 toleracne label, combobox and textbox
            .Label_D1_TolClass.Font = Form_STD_NormalFont
            .ComboBox_D1_Tol.Font = Form_STD_BoldFont
            .Label_D1_Tol.Font = Form_STD_NormalFont
            .TextBox_D1_Tol.Font = Form_STD_BoldFont
            '=== En tolerance label, combobox and textbox
            .Label_En1_TolClass.Font = Form_STD_NormalFont
            .ComboBox_En1_Tol.Font = Form_STD_BoldFont
            .Label_En1_Tol.Font = Form_STD_NormalFont
            .TextBox_En1_Tol.Font = Form_STD_BoldFont
        End With
    End Sub
    '=== Form start.
    Public Sub Start()
        ' Reads the caller's values first, then replaces button captions with icons. It is
        ' separate from Load, so a caller is expected to set Form_Sender and Form_Event before
        ' calling it.
        Me.Icon = My.Resources.Base
        Pipe_Set()                                                                                  '=== Read from other forms.

        '=== Set buttons

        Button_PDF.Text = ""                                                                        ' Set text to PDF button
        Button_PDF.Image = My.Resources.PdfFile_48x48                                               ' Set PDF button image

        Button_OK.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
        Button_NO.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
        Button_InTo.Text = ""
        Button_InTo.Image = My.Resources.InTo_48x48
    End Sub
    '=== PDF button - Set visability.
    Public Sub PDF_Button()
        Dim ExcelFilesDir As String
        Dim FileName As String

        ' A standard's PDF is looked up by its combo text plus ".PDF" in Master_Folder + PDF_Dir.
        ' The button is enabled only when that exact file exists, e.g. "EN 10216-2" needs "EN
        ' 10216-2.PDF".
        ExcelFilesDir = Master_Folder + PDF_Dir                                                     '=== Excel files directory.
        FileName = ""                                                                               '=== File name.
        Dim Tekst_Opis1 As String = ""
        Button_PDF.Enabled = False
        FileName = ComboBox_Standard.Text + ".PDF"
        If My.Computer.FileSystem.FileExists(ExcelFilesDir + FileName) Then
            Button_PDF.Enabled = True
        End If
    End Sub
    '=== Load pipe norms names list.
    Public Sub Load_Pipe_NormName()
        Dim DataFilesDir As String                                                                  '=== Data files dir.
        Dim i As Integer = 0
        Dim i1 As Integer = 0

        '=== Folder where program files.

        DataFilesDir = Master_Folder + Data_Dir
        ComboBox_Standard.Items.Clear()
        ' Skips Normy index 0 and the last index. It lists only entries with NormItem and NormDim
        ' both 0 whose data file exists under Master_Folder + Data_Dir, so a missing file silently
        ' hides a standard.
        For i = 1 To UBound(Normy) - 1                                                              '=== Form STD_Normy structure read and add names to ComboBox.
            If Normy(i).NormItem = i1 And Normy(i).NormDim = 0 And My.Computer.FileSystem.FileExists(DataFilesDir + Normy(i).NormFile) Then

                ComboBox_Standard.Items.Add(Normy(i).NormName)                                      ' And check file exist - if true - add to list.
            End If
        Next
        ' Selecting by index fires SelectedIndexChanged and starts the whole load chain. If
        ' Standard_Set matches an item, that item is chosen; otherwise the first is, and an empty
        ' list selects nothing.
        With ComboBox_Standard
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    If .Items(i) = Standard_Set Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '=== Load pipe norms description.
    Public Sub Load_Pipe_NormDescription()
        Dim i As Integer = 0
        ' The first Normy entry whose name equals the combo text supplies the description and the
        ' data file; if none match, nothing is loaded and PipeSize keeps its previous contents.
        For i = 0 To UBound(Normy)                                                                  '=== Search the same name, show Norm Description from NormDescription 
            If Normy(i).NormName = ComboBox_Standard.Text Then                                      '=== variable in STD_Normy, TextBox_Standard.
                TextBox_Standard.Text = Normy(i).NormDescription

                Dim Norma_Rura_Nazwa As String = ""                                                 '=== Read file with norm standards.
                Norma_Rura_Nazwa = Master_Folder
                Norma_Rura_Nazwa = Norma_Rura_Nazwa + Data_Dir + Normy(i).NormFile
                Dim Norma_Rura_Fstream As New FileStream(Norma_Rura_Nazwa, FileMode.Open, FileAccess.Read)
                Dim Norma_Rura_BR As New BinaryReader(Norma_Rura_Fstream)
                ' Each pass adds a slot and then fills the one before it. The strings are read
                ' with BinaryReader.ReadString, which expects length-prefixed strings, until the
                ' stream position reaches its length.
                ReDim PlikLista(0)                                                                  '=== Create tempory working table.
                Norma_Rura_Fstream.Position = 0
                While Norma_Rura_Fstream.Length > Norma_Rura_Fstream.Position
                    ReDim Preserve PlikLista(UBound(PlikLista) + 1)                                 ' Read from file and split in to data table.
                    PlikLista(UBound(PlikLista) - 1) = Norma_Rura_BR.ReadString()
                End While
                Norma_Rura_BR.Close()                                                               '=== File close.
                Norma_Rura_Fstream.Close()
                Norma_Rura_Fstream.Dispose()

                ' Norm_Split depends on PlikLista having just been refilled here, so the two calls
                ' must stay in this order.
                Norm_Split()                                                                        '=== Split table - Run Sub
                Exit Sub
            End If
        Next
    End Sub
    '=== Spliting pipes norm standards str.
    Public Sub Norm_Split()
        Dim i As Integer = 0
        Dim Res As Integer = 0
        Dim j As Integer = 0
        Dim Er As Integer = 2
        Dim Eur As Integer = 10
        Dim TextToSearch_Size As String = "Size"
        Dim TextToSearch_Material As String = "Material"
        ' Both arrays start with one spare element; each new record adds a slot and fills the one
        ' before it, matching the PlikLista layout.
        ReDim PipeSize(0)
        ReDim PipeMaterial(0)
        ' Everything before the "Size" marker is skipped. The marker must be present, or the index
        ' runs past the end of PlikLista.
        While PlikLista(i) <> TextToSearch_Size                                                     '=== Search Text Size
            i = i + 1
        End While
        i = i + 1
        '=== Read "Size" to end sign.
        While PlikLista(i) <> TextToSearch_Material                                                 '=== Search Text Material
            ' Res cycles 0, 1, 0, 1 with Er = 2: on 0 a new record is opened and gets D1, on 1 the
            ' same record gets En1. The string values are converted to Double by Visual Basic's
            ' implicit conversion.
            If Res = 0 Then
                ReDim Preserve PipeSize(UBound(PipeSize) + 1)                                       '=== Add record to structure.
                j = UBound(PipeSize) - 1                                                            '=== j is number of last record.
            End If
            If Res = 0 Then                                                                         '=== Add value to pipe D1 number data tables.
                PipeSize(j).D1 = PlikLista(i)
            End If
            If Res = 1 Then                                                                         '=== Add value to pipe En1 number data tables.
                PipeSize(j).En1 = PlikLista(i)
            End If
            i = i + 1
            ' Example: "Size", "21.3", "2", "26.9", "2.3", "Material" gives PipeSize(0) = 21.3 x 2
            ' and PipeSize(1) = 26.9 x 2.3, leaving PipeSize(2) as the spare.
            If Res = Er - 1 Then Res = 0 Else Res = Res + 1
        End While
        Res = 0
        i = i + 1
        ' Material data is read only if strings remain after the "Material" marker. Reading stops
        ' at UBound - 1, so PlikLista's unfilled last slot is never used.
        If i < UBound(PlikLista) Then
            While i <= UBound(PlikLista) - 1
                If Res = 0 Then
                    ReDim Preserve PipeMaterial(UBound(PipeMaterial) + 1)                           '=== Add record to structure.
                    j = UBound(PipeMaterial) - 1                                                    '=== j is number of last record.
                End If
                If Res = 0 Then PipeMaterial(j).Name = PlikLista(i)
                If Res = 1 Then PipeMaterial(j).Number = PlikLista(i)
                If Res = 2 Then PipeMaterial(j).Thickness = PlikLista(i)
                If Res = 3 Then PipeMaterial(j).Temp = PlikLista(i)
                If Res = 4 Then PipeMaterial(j).Rp02 = PlikLista(i)
                If Res = 5 Then PipeMaterial(j).RmMin = PlikLista(i)
                If Res = 6 Then PipeMaterial(j).RmMax = PlikLista(i)
                If Res = 7 Then PipeMaterial(j).Al = PlikLista(i)
                If Res = 8 Then PipeMaterial(j).At = PlikLista(i)
                If Res = 9 Then PipeMaterial(j).Type = PlikLista(i)
                i = i + 1
                ' Eur = 10 makes Res run from 0 to 9, one field per string, before a new material
                ' record is opened. A trailing group shorter than ten leaves the remaining fields
                ' of the last record empty.
                If Res = Eur - 1 Then Res = 0 Else Res = Res + 1
            End While
        End If

    End Sub
    '=== Load pipe D1.
    Public Sub Load_Pipe_D1()
        Dim i As Integer = 0
        Dim d As Double = 0.0
        With ComboBox_D1
            .Items.Clear()
            ' A diameter is added only if it is larger than the last one added. With a table
            ' sorted by D1, repeats collapse, e.g. 21.3, 21.3, 26.9 gives 21.3 and 26.9; any
            ' smaller value after a larger one is skipped.
            For i = 0 To UBound(PipeSize) - 1                                                       '=== Read diameter from Pipe_Diameter array structure to combobox
                If PipeSize(i).D1 > d Then                                                          '=== if bigger than last readed - add to combobox.
                    d = PipeSize(i).D1
                    ComboBox_D1.Items.Add((d))
                End If
            Next i
            ' D1_Set is preselected if present, else the first diameter. The index change fires
            ' the D1 handler, which rebuilds thicknesses and tolerances.
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    If .Items(i) = D1_Set Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '=== Load pipe En1.
    Public Sub Load_Pipe_En1()
        Dim i As Integer = 0
        Dim d As Double = 0.0
        With ComboBox_En1
            .Items.Clear()
            For i = 0 To UBound(PipeSize) - 1                                                       '=== Read thickness from Pipe_Diameter array structure to combobox
                ' Only records whose D1 equals the chosen diameter are considered, and the same
                ' rising-value filter removes repeated thicknesses, e.g. 2, 2.3, 2.3, 2.6 gives 2,
                ' 2.3 and 2.6.
                If PipeSize(i).D1 = CDbl(ComboBox_D1.Text) Then                                     '=== bigger than last readed - add to combobox.
                    If PipeSize(i).En1 > d Then
                        d = PipeSize(i).En1
                        ComboBox_En1.Items.Add((d))
                    End If
                End If
            Next i
            If .Items.Count > 0 Then
                For i = 0 To .Items.Count - 1
                    If .Items(i) = En1_Set Then
                        .SelectedIndex = i
                        Exit Sub
                    End If
                Next i
                .SelectedIndex = 0
            End If
        End With
    End Sub
    '=== Set pipe tolerance.
    Public Sub Load_Pipe_Tolerance()
        ' Rebuilds the tolerance-class lists for the current standard and diameter. Everything
        ' starts cleared and disabled, and only 10216-5 and 10217-7 enable the class boxes; other
        ' standards use fixed formulas in Tolerances.
        ComboBox_D1_Tol.Items.Clear()                                                               '=== Clear tolerance combobox content.
        ComboBox_En1_Tol.Items.Clear()
        Label_D1_TolClass.Enabled = False                                                           '=== Set tolerances to visible false
        ComboBox_D1_Tol.Enabled = False
        Label_En1_TolClass.Enabled = False
        ComboBox_En1_Tol.Enabled = False

        If ComboBox_Standard.Text = "PN-EN 10216-1" Or ComboBox_Standard.Text = "EN 10216-1" Then   '=== Clear textbox, add string to combobox and set to visible true.
        End If
        If ComboBox_Standard.Text = "PN-EN 10216-2" Or ComboBox_Standard.Text = "EN 10216-2" Then
        End If
        If ComboBox_Standard.Text = "PN-EN 10216-3" Or ComboBox_Standard.Text = "EN 10216-3" Then
        End If
        If ComboBox_Standard.Text = "PN-EN 10216-4" Or ComboBox_Standard.Text = "EN 10216-4" Then
        End If

        If ComboBox_Standard.Text = "PN-EN 10216-5" Or ComboBox_Standard.Text = "EN 10216-5" Then
            Label_D1_TolClass.Enabled = True
            ComboBox_D1_Tol.Enabled = True
            Label_En1_TolClass.Enabled = True
            ComboBox_En1_Tol.Enabled = True
            ComboBox_D1_Tol.Items.Add("D1")
            ComboBox_D1_Tol.Items.Add("D2")
            ComboBox_En1_Tol.Items.Add("T1")
            ComboBox_En1_Tol.Items.Add("T2")
            ' For diameters up to 219.1 the finer classes are offered too. Example: D1 = 168.3
            ' lists D1 to D4 and T1 to T5, while D1 = 273 lists only D1, D2, T1 and T2.
            If CDbl(ComboBox_D1.Text) <= 219.1 Then
                ComboBox_D1_Tol.Items.Add("D3")
                ComboBox_D1_Tol.Items.Add("D4")
                ComboBox_En1_Tol.Items.Add("T3")
                ComboBox_En1_Tol.Items.Add("T4")
                ComboBox_En1_Tol.Items.Add("T5")
            End If
            ' Setting the index fires the tolerance-class handlers, which call Tolerances, so the
            ' shown values always follow the first class.
            ComboBox_D1_Tol.SelectedIndex = 0
            ComboBox_En1_Tol.SelectedIndex = 0
        End If

        If ComboBox_Standard.Text = "PN-EN 10217-7" Or ComboBox_Standard.Text = "EN 10217-7" Then
            Label_D1_TolClass.Enabled = True
            ComboBox_D1_Tol.Enabled = True
            Label_En1_TolClass.Enabled = True
            ComboBox_En1_Tol.Enabled = True
            ' For 10217-7, diameters up to 168.3 offer D3 and D4 and larger ones only D2.
            ' Thickness always has the single class T3, which Tolerances does not read for this
            ' standard.
            If CDbl(ComboBox_D1.Text) <= 168.3 Then
                ComboBox_D1_Tol.Items.Add("D3")
                ComboBox_D1_Tol.Items.Add("D4")
            Else
                ComboBox_D1_Tol.Items.Add("D2")
            End If
            ComboBox_En1_Tol.Items.Add("T3")
            ComboBox_D1_Tol.SelectedIndex = 0
            ComboBox_En1_Tol.SelectedIndex = 0
        End If
    End Sub
    '=== Tolerances Pipe_Diameter calculating + read to combobox.
    Public Sub Tolerances()
        Dim Tolerance_D_TextBox As New Label
        Dim D As Double = 0, en As Double = 0                                                       '=== Toleranvces result variables double 
        Dim D1 As Double = 0, en1 As Double = 0                                                     '=== Toleranvces result variables to string. 

        ' Any runtime error, such as empty or non-numeric combo text, jumps to the display label.
        ' The boxes then show whatever D and en held at that moment, 0 if they were never set.
        On Error GoTo Tolerances_error_01

        D1 = ComboBox_D1.Text                                                                       '=== Convert to number from combobox.
        en1 = ComboBox_En1.Text
        If ComboBox_Standard.Text = "PN-EN 10216-1" Or ComboBox_Standard.Text = "EN 10216-1" Then   '=== Normal table.
            ' Diameter tolerance is 1% of D1 with a floor of 0.5, e.g. D1 = 60.3 gives 0.603 and
            ' D1 = 33.7 gives 0.5. Up to 219.1 the wall tolerance is 12.5% of en1 with a floor of
            ' 0.4, e.g. en1 = 3.6 gives 0.45.
            D = Math.Max((D1 / 100), 0.5)                                                           '=== Tolerance formuals.
            If D1 <= 219.1 Then
                en = Math.Max((en1 * 12.5 / 100), 0.4)
            Else
                ' Above 219.1 the wall percentage depends on the ratio en1/D1: up to 0.025 it is
                ' 20%, up to 0.05 15%, up to 0.1 12.5%, and above that 10%. Example: 273 x 6.3 has
                ' a ratio of 0.0231, giving 1.26.
                If en1 / D1 <= 0.025 Then en = en1 * 20 / 100
                If en1 / D1 > 0.025 And en1 / D1 <= 0.05 Then en = en1 * 15 / 100
                If en1 / D1 > 0.05 And en1 / D1 <= 0.1 Then en = en1 * 12.5 / 100
                If en1 / D1 > 0.1 Then en = en1 * 10 / 100
            End If
        End If

        If ComboBox_Standard.Text = "PN-EN 10216-2" Or ComboBox_Standard.Text = "EN 10216-2" Then   '=== Normal table.
            D = Math.Max((D1 / 100), 0.5)                                                           '=== Tolerance formuals.
            If D1 <= 219.1 Then
                en = Math.Max((en1 * 12.5 / 100), 0.4)
            Else
                If en1 / D1 <= 0.025 Then en = en1 * 20 / 100
                If en1 / D1 > 0.025 And en1 / D1 <= 0.05 Then en = en1 * 15 / 100
                If en1 / D1 > 0.05 And en1 / D1 <= 0.1 Then en = en1 * 12.5 / 100
                If en1 / D1 > 0.1 Then en = en1 * 10 / 100
            End If
        End If

        If ComboBox_Standard.Text = "PN-EN 10216-3" Or ComboBox_Standard.Text = "EN 10216-3" Then   '=== Normal table.
            D = Math.Max((D1 / 100), 0.5)                                                           '=== Tolerance formuals.
            If D1 <= 219.1 Then
                en = Math.Max((en1 * 12.5 / 100), 0.4)
            Else
                If en1 / D1 <= 0.025 Then en = en1 * 20 / 100
                If en1 / D1 > 0.025 And en1 / D1 <= 0.05 Then en = en1 * 15 / 100
                If en1 / D1 > 0.05 And en1 / D1 <= 0.1 Then en = en1 * 12.5 / 100
                If en1 / D1 > 0.1 Then en = en1 * 10 / 100
            End If
        End If

        If ComboBox_Standard.Text = "PN-EN 10216-4" Or ComboBox_Standard.Text = "EN 10216-4" Then   '=== Normal table.
            D = Math.Max((D1 / 100), 0.5)                                                           '=== Tolerance formuals.
            If D1 <= 219.1 Then
                en = Math.Max((en1 * 12.5 / 100), 0.4)
            Else
                If en1 / D1 <= 0.025 Then en = en1 * 20 / 100
                If en1 / D1 > 0.025 And en1 / D1 <= 0.05 Then en = en1 * 15 / 100
                If en1 / D1 > 0.05 And en1 / D1 <= 0.1 Then en = en1 * 12.5 / 100
                If en1 / D1 > 0.1 Then en = en1 * 10 / 100
            End If
        End If

        If ComboBox_Standard.Text = "PN-EN 10216-5" Or ComboBox_Standard.Text = "EN 10216-5" Then
            ' For 10216-5 each class has its own percentage and floor. D1 to D4 are 1.5%, 1%,
            ' 0.75% and 0.5% of D1; T1 to T5 are 15% to 5% of en1. Example: class D3 at D1 = 168.3
            ' gives 1.262.
            If ComboBox_D1_Tol.Text = "D1" Then
                D = Math.Max(((D1 * 1.5) / 100), 0.75)
            End If
            If ComboBox_D1_Tol.Text = "D2" Then
                D = Math.Max((D1 / 100), 0.5)
            End If
            If ComboBox_D1_Tol.Text = "D3" Then
                D = Math.Max(((D1 * 0.75) / 100), 0.3)
            End If
            If ComboBox_D1_Tol.Text = "D4" Then
                D = Math.Max(((D1 * 0.5) / 100), 0.1)
            End If

            If ComboBox_En1_Tol.Text = "T1" Then
                en = Math.Max(((en1 * 15) / 100), 0.6)
            End If
            If ComboBox_En1_Tol.Text = "T2" Then
                en = Math.Max(((en1 * 12.5) / 100), 0.4)
            End If
            If ComboBox_En1_Tol.Text = "T3" Then
                en = Math.Max(((en1 * 10) / 100), 0.2)
            End If
            If ComboBox_En1_Tol.Text = "T4" Then
                en = Math.Max(((en1 * 7.5) / 100), 0.15)
            End If
            If ComboBox_En1_Tol.Text = "T5" Then
                en = Math.Max(((en1 * 5) / 100), 0.1)
            End If
        End If


        If ComboBox_Standard.Text = "PN-EN 10217-1" Or ComboBox_Standard.Text = "EN 10217-1" Then   '=== Normal table.
            If D1 <= 219.1 Then                                                                     '=== Tolerance formuals.
                D = Math.Max(D1 / 100, 0.5)
            Else
                ' Above 219.1 the floor is 6, so D1 = 323.9 gives max(2.429, 6) = 6 and D1 = 1000
                ' gives 7.5.
                D = Math.Max(((D1 * 0.75) / 100), 6)
            End If
            If en1 <= 5 Then en = Math.Max(en1 * 10 / 100, 0.3)
            ' Walls up to 5 use 10% with a floor of 0.3, and walls over 5 up to 40 use 8% with a
            ' floor of 2. For en1 above 40 neither branch applies and en keeps its earlier value.
            If en1 > 5 And en1 <= 40 Then en = Math.Max(en1 * 8 / 100, 2)
        End If

        If ComboBox_Standard.Text = "PN-EN 10217-2" Or ComboBox_Standard.Text = "EN 10217-2" Then   '=== Normal table.
            If D1 <= 219.1 Then
                D = Math.Max(D1 / 100, 0.5)
            Else
                D = (D1 * 0.75) / 100
            End If
            If en1 <= 5 Then en = Math.Max(en1 * 10 / 100, 0.3)
            If en1 > 5 And en1 <= 16 Then en = en1 * 8 / 100
        End If

        If ComboBox_Standard.Text = "PN-EN 10217-3" Or ComboBox_Standard.Text = "EN 10217-3" Then   '=== Normal table.
            If D1 <= 219.1 Then                                                                     '=== Tolerance formuals.
                D = Math.Max(D1 * 1 / 100, 0.5)
            Else
                D = Math.Max(((D1 * 0.75) / 100), 6)
            End If
            If en1 <= 5 Then en = Math.Max(en1 * 10 / 100, 0.3)
            If en1 > 5 And en1 <= 40 Then en = Math.Max(en1 * 8 / 100, 2)
        End If

        If ComboBox_Standard.Text = "PN-EN 10217-5" Or ComboBox_Standard.Text = "EN 10217-5" Then   '=== Normal table.
            ' 10217-5 applies the large-diameter formula for every D1, so any diameter up to 800
            ' gets 6.
            D = Math.Max(((D1 * 0.75) / 100), 6)                                                    '=== Tolerance formuals.
            If en1 <= 5 Then en = Math.Max(en1 * 10 / 100, 0.3)
            If en1 > 5 And en1 <= 40 Then en = Math.Max(en1 * 8 / 100, 2)
        End If

        If ComboBox_Standard.Text = "PN-EN 10217-7" Or ComboBox_Standard.Text = "EN 10217-7" Then   '=== Normal table.
            ' D2 is a plain 1% of D1 with no floor. The thickness tolerance for this standard is
            ' always 10% of en1 with a floor of 0.2, whatever thickness class is shown.
            If "D2" = ComboBox_D1_Tol.Text Then                                                     '=== Tolerance formuals.
                D = D1 / 100
            End If
            If "D3" = ComboBox_D1_Tol.Text Then
                D = Math.Max((D1 * 0.75) / 100, 0.3)
            End If
            If "D4" = ComboBox_D1_Tol.Text Then
                D = Math.Max((D1 * 0.5) / 100, 0.1)
            End If
            en = Math.Max(en1 * 10 / 100, 0.2)
        End If

' Reached both by normal flow and by the error jump, so the text boxes are always rewritten. A
' standard not matched above shows 0 for both values.
Tolerances_error_01:
        ' Print_Form.Accuracy_02 is used as the numeric format string, and TextBox_En1_Tol is
        ' later copied to the caller as C1.
        TextBox_D1_Tol.Text = Trim(Format(D, Print_Form.Accuracy_02))                               '=== Read to combobox.
        TextBox_En1_Tol.Text = Trim(Format(en, Print_Form.Accuracy_02))                             '
    End Sub
    '=== Procedure from other forms read Standard.
    Public Sub Pipe_Set()
        ' Copies the caller's current standard, diameter and thickness into the *_Set fields,
        ' depending on which form opened this one and whether it is adding or editing. Any error
        ' ends the method quietly, keeping the previous values.
        Dim Set_Unit As New Label
        On Error GoTo Unit_error_02
        If Form_Sender = Obliczenia_Rura_01.MeToForm_Sender Then
            Standard_Set = Obliczenia_Rura_01.TextBox_ItemStandard.Text
            D1_Set = CDbl(Obliczenia_Rura_01.TextBox_D1.Text)
            En1_Set = CDbl(Obliczenia_Rura_01.TextBox_En1.Text)
            Exit Sub
        ElseIf Form_Event = "Add" Then
            If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
                D1_Set = Obliczenia_Kolnierz_01.Flange_A
                Exit Sub
            End If
            If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
                D1_Set = Obliczenia_Kolnierz_05.Flange_A
                Exit Sub
            End If
        ElseIf Form_Event = "Edit" Then
            If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
                Standard_Set = Obliczenia_Kolnierz_01.Pipe_Standard
                D1_Set = Obliczenia_Kolnierz_01.Pipe_Do
                En1_Set = Obliczenia_Kolnierz_01.Pipe_en
                Exit Sub
            End If
            If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
                Standard_Set = Obliczenia_Kolnierz_05.Pipe_Standard
                D1_Set = Obliczenia_Kolnierz_05.Pipe_Do
                En1_Set = Obliczenia_Kolnierz_05.Pipe_en
                Exit Sub
            End If
        End If
' Empty error target. Control just leaves the sub, so a failed CDbl on the caller's text leaves
' the *_Set fields only partly updated.
Unit_error_02:
    End Sub
    '=== Standatricles.
    Private Sub StandardComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.SelectedIndexChanged
        ' The order matters: the description step reloads PipeSize, and only then can the D1 list
        ' be built. Load_Pipe_D1 also fires the D1 handler, so tolerance classes are rebuilt again
        ' here for the new standard.
        PDF_Button()                                                                                '=== PDF button set visibility.
        Load_Pipe_NormDescription()                                                                 '=== Run Sub.
        Load_Pipe_D1()                                                                              '=== Run Sub.
        Load_Pipe_Tolerance()                                                                       '=== Run Sub.
    End Sub
    '=== Diameters.
    Private Sub DiameterComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_D1.SelectedIndexChanged
        ' New thicknesses must be loaded before Tolerances reads ComboBox_En1. Load_Pipe_Tolerance
        ' also selects the first class, which already runs Tolerances once before this final call.
        Load_Pipe_En1()                                                                            '=== Run Sub.
        Load_Pipe_Tolerance()
        Tolerances()                                                                                '=== Run Sub.
    End Sub
    '=== Thickness
    Private Sub ThicknesComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_En1.SelectedIndexChanged
        Tolerances()                                                                                '=== Run Sub.
    End Sub
    '=== Diameter Tolerance
    Private Sub DiameterTolComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_D1_Tol.SelectedIndexChanged
        Tolerances()                                                                                '=== Run Sub.
    End Sub

    Private Sub ThicknessTolComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_En1_Tol.SelectedIndexChanged
        Tolerances()                                                                                '=== Run Sub.
    End Sub

    '=== Buttons
    ' OK
    Public Function PipeNormCheck() As Boolean
        ' Returns True only if some Normy entry from index 1 up has this standard's name,
        ' NormItem, NormMaterial and NormDim all 0, and an existing data file. OK uses this as a
        ' gate before offering material selection.
        Dim DataFilesDir As String                                                                  '=== Databases files dir.
        Dim i As Integer = 0

        '=== Folder where program files.

        DataFilesDir = Master_Folder + Data_Dir
        For i = 1 To UBound(Normy)                                                                  '=== Form STD_Normy structure read and check whether the standard has materials.
            If _
                (Normy(i).NormName = ComboBox_Standard.Text And
                Normy(i).NormItem = 0 And
                Normy(i).NormMaterial = 0 And
                Normy(i).NormDim = 0 And
                My.Computer.FileSystem.FileExists(DataFilesDir + Normy(i).NormFile)) Then

                Return True
            End If
        Next
        Return False
    End Function


    Private Sub Button_PDF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_PDF.Click
        Dim ExcelFilesDir As String
        Dim FileName As String

        ExcelFilesDir = Master_Folder + PDF_Dir                                                     '=== Excel files directory.

        FileName = ComboBox_Standard.Text + ".PDF"
        Call Open_Document(ExcelFilesDir + FileName)


    End Sub
    Private Sub Button_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_OK.Click
        Dim RowNumber As Integer = 0
        Dim Col As Integer
        Dim f As Integer
        Dim Row As Integer
        Dim Tekst_Opis1 As String = ""
        RowNumber = 0
        Tekst_Opis1 = "Pipe"
        '======= Pipe ==
        If LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Pipe") <> "" Then
            Tekst_Opis1 = LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Pipe")
        End If
        '***** Obliczenia - Rury **************************************
        If Form_Sender = Obliczenia_Rura_01.MeToForm_Sender Then

            ' Material selection is offered only when the calling pipe form has neither a material
            ' standard nor a material name. The standard and thickness are passed into
            ' Norma_Material before its Start and modal ShowDialog.
            If PipeNormCheck() = True Then
                '======= TextBox_MaterialStandard and TextBox_MaterialName == "" --> Add Material ==
                If _
                   Obliczenia_Rura_01.TextBox_MaterialStandard.Text = "" And
                   Obliczenia_Rura_01.TextBox_MaterialName.Text = "" Then

                    Tekst_Opis1 = "Standard contain materials. You can choose."
                    If LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Text_String_01_Material") <> "" Then
                        Tekst_Opis1 = LanguageMain_Get_Word("Norma_Rura_OKButton_Click", "Text_String_01_Material")
                    End If
                    If MsgBox(Tekst_Opis1, MsgBoxStyle.Question + MsgBoxStyle.YesNo) = vbYes Then
                        With Norma_Material
                            .Form_Sender = Obliczenia_Rura_01.MeToForm_Sender
                            .Load_MaterialNormName()                                                '=== Read Norm_Names.
                            .Standard_Set = ComboBox_Standard.Text
                            .en = CDbl(ComboBox_En1.Text)
                            .Start()
                            Norma_Material_Language()
                            .ShowDialog()
                        End With

                    End If
                End If
            End If
            ' Runs whether or not a material was picked. The calculation form receives the
            ' standard, D1, En1 and the computed wall tolerance as C1.
            With Obliczenia_Rura_01
                .TextBox_ItemStandard.Text = ComboBox_Standard.Text                                '=== Read form "Norma_Rura" load tab D1 to form "Obliczenia_Rura_01".
                .TextBox_D1.Text = ComboBox_D1.Text
                .TextBox_En1.Text = ComboBox_En1.Text
                .TextBox_C1.Text = TextBox_En1_Tol.Text
            End With
        End If
        '***** Obliczenia - Kolnierze **************************************
        If Form_Sender = Obliczenia_Kolnierz_01.MeToForm_Sender Then
            ' "Add" appends a new grid row. Any other event overwrites the first selected row.
            With Obliczenia_Kolnierz_01
                If Form_Event = "Add" Then
                    .DataGridView_ItemList.Rows.Add()                                               '=== Add new row.
                    RowNumber = .DataGridView_ItemList.RowCount - 1                                 '=== Number of new row
                Else
                    RowNumber = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                End If
                ' Every column except column 0 is reset to "0" first, so fields not set below
                ' never keep values from an earlier item.
                For Col = 1 To .DataGridView_ItemList.ColumnCount - 1
                    .DataGridView_ItemList(Col, RowNumber).Value = "0"
                Next
                .DataGridView_ItemList("Item_Type", RowNumber).Value = .Item_Type
                .DataGridView_ItemList("Item_Name", RowNumber).Value = .TextBox_Item.Text
                ' The description is the localized "Pipe" word plus D1 and En1 joined by "x", e.g.
                ' "Pipe 60.3x3.6". CDbl and ToString drop trailing zeros typed in the combo text.
                .DataGridView_ItemList("Item_Description", RowNumber).Value = Tekst_Opis1 + " " + CDbl(ComboBox_D1.Text).ToString + "x" + CDbl(ComboBox_En1.Text).ToString
                .DataGridView_ItemList("Item_Standard", RowNumber).Value = ComboBox_Standard.Text
                .DataGridView_ItemList("Dim_01", RowNumber).Value = CDbl(ComboBox_D1.Text)
                .DataGridView_ItemList("Dim_02", RowNumber).Value = CDbl(ComboBox_En1.Text)
                .DataGridView_ItemList("Dim_20", RowNumber).Value = "2"
                .DataGridView_ItemList("C1", RowNumber).Value = CDbl(TextBox_En1_Tol.Text)
                .DataGridView_ItemList("Z", RowNumber).Value = Item_Type
                .DataGridView_ItemList("Material_Name", RowNumber).Value = "----"
                ' After sorting on Dim_20, the first row whose Z equals Item_Type is selected.
                ' This finds the new row only if no earlier row already carries that same Z value.
                .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending) 'To Sort Datagrid
                For Row = 0 To .DataGridView_ItemList.Rows.Count - 1                                '=== Set focus - added row.
                    If .DataGridView_ItemList("Z", Row).Value.ToString = Item_Type Then
                        .DataGridView_ItemList.Rows(Row).Selected = True
                        Exit For
                    End If
                Next
                ' Scrolls the grid so the selected row is visible, then calls the flange form's
                ' own routines to refresh from the grid.
                .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = _
                    .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                .Czytaj_Zmienne_Z_Listy()
                .Klawisze()
            End With
        End If
        '***** Obliczenia - Kold - Obliczenia_Kolnierz_05**************************************
        If Form_Sender = Obliczenia_Kolnierz_05.MeToForm_Sender Then
            With Obliczenia_Kolnierz_05
                If Form_Event = "Add" Then
                    .DataGridView_ItemList.Rows.Add()                                               '=== Add new row.
                    RowNumber = .DataGridView_ItemList.RowCount - 1                                 '=== Number of new row
                Else
                    RowNumber = .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                End If
                For Col = 1 To .DataGridView_ItemList.ColumnCount - 1
                    .DataGridView_ItemList(Col, RowNumber).Value = "0"
                Next
                .DataGridView_ItemList("Item_Type", RowNumber).Value = .Item_Type
                .DataGridView_ItemList("Item_Name", RowNumber).Value = .TextBox_Item.Text
                .DataGridView_ItemList("Item_Description", RowNumber).Value = Tekst_Opis1 + " " + CDbl(ComboBox_D1.Text).ToString + "x" + CDbl(ComboBox_En1.Text).ToString
                .DataGridView_ItemList("Item_Standard", RowNumber).Value = ComboBox_Standard.Text
                .DataGridView_ItemList("Dim_01", RowNumber).Value = CDbl(ComboBox_D1.Text)
                .DataGridView_ItemList("Dim_02", RowNumber).Value = CDbl(ComboBox_En1.Text)
                .DataGridView_ItemList("Dim_20", RowNumber).Value = "2"
                .DataGridView_ItemList("C1", RowNumber).Value = CDbl(TextBox_En1_Tol.Text)
                .DataGridView_ItemList("Z", RowNumber).Value = Item_Type
                .DataGridView_ItemList("Material_Name", RowNumber).Value = "----"
                .DataGridView_ItemList.Sort(.DataGridView_ItemList.Columns("Dim_20"), System.ComponentModel.ListSortDirection.Ascending) 'To Sort Datagrid
                For Row = 0 To .DataGridView_ItemList.Rows.Count - 1                                '=== Set focus - added row.
                    If .DataGridView_ItemList("Z", Row).Value.ToString = Item_Type Then
                        .DataGridView_ItemList.Rows(Row).Selected = True
                        Exit For
                    End If
                Next
                .DataGridView_ItemList.FirstDisplayedScrollingRowIndex = _
                    .DataGridView_ItemList.Rows.GetFirstRow(DataGridViewElementStates.Selected)
                .Czytaj_Zmienne_Z_Listy()
                .Klawisze()
            End With
        End If
        ' Closing goes through the NO button handler, so OK always ends the dialog after writing
        ' back.
        Button_NO.PerformClick()
    End Sub

    ' InTo
    Private Sub InToButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_InTo.Click
        ' Hands this form's item type and caller to GetFromList and opens it modally.
        ' GetFromList's localisation is applied after Start and before ShowDialog.
        With GetFromList
            .FormStatus = Item_Type
            .Form_Sender = Form_Sender
            .Start()
            GetFromList_Language()
            .ShowDialog()
        End With
    End Sub

    ' NO
    Private Sub NOButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub

    '== GotFocus LostFocus
#Region "GotFocus LostFocus"
    '=== Standard
    Private Sub StandardComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.GotFocus
        ' Each field's label turns bold while that field has focus and returns to normal when
        ' focus leaves, giving a visible marker of the active input.
        Label_Standard.Font = Form_STD_BoldFont
    End Sub
    Private Sub StandardComboBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_Standard.LostFocus
        Label_Standard.Font = Form_STD_NormalFont
    End Sub
    '=== D
    Private Sub DiameterComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_D1.GotFocus
        Label_D1.Font = Form_STD_BoldFont
    End Sub
    Private Sub DiameterComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_D1.LostFocus
        Label_D1.Font = Form_STD_NormalFont
    End Sub
    '=== En
    Private Sub ThicknessComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_En1.GotFocus
        Label_En1.Font = Form_STD_BoldFont
    End Sub
    Private Sub ThicknessComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_En1.LostFocus
        Label_En1.Font = Form_STD_NormalFont
    End Sub
    '=== Diameter tolerance CLass
    Private Sub DiameterTolComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_D1_Tol.GotFocus
        Label_D1_TolClass.Font = Form_STD_BoldFont
    End Sub
    Private Sub DiameterTolComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_D1_Tol.LostFocus
        Label_D1_TolClass.Font = Form_STD_NormalFont
    End Sub
    '=== Thickness tolerance CLass
    Private Sub ThicknessTolComboBox_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_En1_Tol.GotFocus
        Label_En1_TolClass.Font = Form_STD_BoldFont
    End Sub
    Private Sub ThicknessTolComboBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox_En1_Tol.LostFocus
        Label_En1_TolClass.Font = Form_STD_NormalFont
    End Sub
#End Region

End Class
