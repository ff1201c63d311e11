'------------------------------------------------------------------------------
' Printing: the report of a list drawn through Print_Form's own PrintPage, and a print to the
' PDF printer (CUPS with cups-pdf, where it is up).
'------------------------------------------------------------------------------
<Collection("Program")>
Public Class Print_Tests

    ''' <summary>A new list of category III holding one item of each type and one remark, its rows
    ''' written as the Obliczenia_* Add subs write them (every column "0", then the item's own).</summary>
    Private Sub New_List_With_Items()
        With Program_Start.New_List()
            For Each T In {"PIPE", "ELBOW", "REDUCER", "TEE", "FLANGE_CONNECTION_TYPE01_11", "FLANGE_CONNECTION_TYPE05", "DISHED_END", "FLATEND_UDT_01", "FLATEND_UDT_02"}
                .DataGridView_PipeItems.Rows.Add()
                Dim r = .DataGridView_PipeItems.RowCount - 1
                For c = 1 To .DataGridView_PipeItems.ColumnCount - 1
                    .DataGridView_PipeItems.Item(c, r).Value = "0"
                Next
                .DataGridView_PipeItems.Item("Item_Type", r).Value = T
                .DataGridView_PipeItems.Item("Item_Name", r).Value = T
                .DataGridView_PipeItems.Item("Dim_01", r).Value = 168.3
                .DataGridView_PipeItems.Item("Dim_02", r).Value = 7.11
            Next
            .Numbering_Lista() : .DNCalculation()
            .TextBox_Pressure.Text = "40"
            .DataGridView_Remarks.Rows.Add()
            .DataGridView_Remarks.Item("Remark", 0).Value = "Remark"
        End With
        ' What File > Print and File > Print Preview run before the dialog (Master_Form.vb:880-903).
        With Pipe_Count_V7_DEMO.My.MyProject.Forms.Print_Form
            .Start()
            Language_STD.PrintForm_Language()
            .Load_PrintersComboBox()
            .Get_Global_Const()
        End With
    End Sub

    ' Pages by Page_Count: cover 1, contents 1, process data 1, module B (design type) 4 and D 5
    ' (category III, first module), pipe 2, elbow 3, reducer 3, tee 3, flange 01/11 13, flange 05 6,
    ' dished end 4, flat ends 3 + 3, remarks 1 = 53.
    Private Const Report_Pages As Integer = 53

    <Fact>
    Public Sub Report_Of_Every_Item_Type_Draws_Each_Chapter_From_Its_Listed_Page()
        UI(Sub()
               New_List_With_Items()
               With Pipe_Count_V7_DEMO.My.MyProject.Forms.Print_Form
                   Assert.Equal(Report_Pages, .TotalPage)
                   ' The row drawn on each sheet is the CurrentRow the previous sheet left.
                   Dim First_Page As New Dictionary(Of Integer, Integer), Row = 1, Page = 0
                   Dim After_Page As PrintPageEventHandler = Sub(s, e)
                                                                 Page += 1
                                                                 If Not First_Page.ContainsKey(Row) Then First_Page(Row) = Page
                                                                 Row = .CurrentRow
                                                             End Sub
                   AddHandler .PrintDocument.PrintPage, After_Page
                   Dim Preview As New PreviewPrintController
                   .PrintDocument.PrintController = Preview
                   Try
                       .PrintDocument.Print()
                   Finally
                       RemoveHandler .PrintDocument.PrintPage, After_Page
                   End Try
                   Assert.Equal(Report_Pages, Preview.GetPreviewPageInfo().Length)
                   Dim Chapters As New List(Of String)
                   For k = 1 To .DataGridView_Lista.RowCount - 1
                       Chapters.Add(.DataGridView_Lista.Item("Item_Type", k).Value)
                       Assert.Equal(CInt(.DataGridView_Lista.Item("Page", k).Value), First_Page(k))
                   Next
                   Assert.Equal({"COVER", "LIST", "ProcessDataPED", "ModuleBDesignType", "ModuleD", "PIPE", "ELBOW", "REDUCER", "TEE",
                                 "FLANGE_CONNECTION_TYPE01_11", "FLANGE_CONNECTION_TYPE05", "DISHED_END", "FLATEND_UDT_01", "FLATEND_UDT_02", "Remarks"}, Chapters)
               End With
           End Sub)
    End Sub

    ''' <summary>Standard output of a program, or "" where it is missing.</summary>
    Private Function Run(Program As String, Arguments As String) As String
        Try
            Return Process.Start(New ProcessStartInfo(Program, Arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}).StandardOutput.ReadToEnd()
        Catch ex As ComponentModel.Win32Exception
            Return ""
        End Try
    End Function

    ''' <summary>OK on Print_Form, as the print dialog's button prints; the PDF that cups-pdf writes, once whole.</summary>
    Private Function Print_To_PDF() As String
        ' cups-pdf writes root's files to ~/PDF and anonymous ones to its spool (/etc/cups/cups-pdf.conf).
        Dim Folders = {Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "/PDF", "/var/spool/cups-pdf/ANONYMOUS"}
        Dim Started = Date.Now
        UI(Sub()
               With Pipe_Count_V7_DEMO.My.MyProject.Forms.Print_Form
                   .Show()
                   .Button_OK.PerformClick()
               End With
           End Sub)
        ' The file is whole once pdfinfo reads its page count.
        Dim Limit = Date.Now.AddSeconds(60)
        Do While Date.Now < Limit
            Threading.Thread.Sleep(500)
            For Each Pdf In Folders.Where(Function(f) Directory.Exists(f)).SelectMany(Function(f) Directory.GetFiles(f, "*.pdf")).Where(Function(f) File.GetLastWriteTime(f) > Started)
                If Run("pdfinfo", """" & Pdf & """").Contains("Pages:") Then Return Pdf
            Next
        Loop
        Return Nothing
    End Function

    <Fact>
    Public Sub Print_To_The_PDF_Printer_Writes_Every_Page_With_Its_Text()
        ' Only where CUPS is up with a printer (lpstat -v lists it); elsewhere there is nothing to print to.
        If Run("lpstat", "-v") = "" Then Exit Sub
        UI(Sub() New_List_With_Items())
        Dim Pdf = Print_To_PDF()
        Assert.NotNull(Pdf)
        Dim Pages = Run("pdfinfo", """" & Pdf & """").Split({vbLf}, StringSplitOptions.None).First(Function(l) l.StartsWith("Pages:"))
        Assert.Equal(Report_Pages, CInt(Pages.Substring(6).Trim()))
        ' The cover's title and footer are text on the page (a Mono printer draws text apart from lines).
        Dim Cover = Run("pdftotext", "-l 1 """ & Pdf & """ -")
        Assert.Contains("13480-3", Cover)
        Assert.Contains("1 / 53", Cover)
    End Sub

    <Fact>
    Public Sub Printed_Formulas_Of_The_Elbow_Tee_And_Dished_End_Read_As_Computed()
        If Run("lpstat", "-v") = "" Then Exit Sub
        UI(Sub() New_List_With_Items())
        Dim Text = Run("pdftotext", """" & Print_To_PDF() & """ -")
        ' Elbow page 3, extrados at design conditions: the bend radius R1 on both sides (Obliczenia_Luk_01: RD/D1).
        Assert.Contains("eext=PSxD1/(2xfTSxZ+PS)*((R1/D1)+0,25)/((R1/D1)+0,5)", Text)
        ' Tee page 3: the opening diameter with its brackets balanced.
        Assert.Contains("di=0,14*SQRT(D1*eas)", Text)
        ' Dished end page 3: the Beta0,1 row with the polynomial Factor_Calculation (Obliczenia_DnoElipsoidalne_01) uses.
        Assert.Contains("Beta0,1=N*(-0,1833*Z^3+1,0383*Z^2-1,2943*Z+0,837)", Text)
    End Sub

    <Fact>
    Public Sub PL_Turns_A_New_List_A_Dialog_And_The_Printout_Polish_And_EN_Turns_Them_Back()
        Dim Printer = Run("lpstat", "-v") <> ""
        UI(Sub()
               Behind_Licence()
               MF().ToolStripMenuItem_PL.PerformClick()
               New_List_With_Items()
               Assert.Equal("Inwestor", MF().Active_Form.GroupBox_Investor.Text)
               Language_STD.ListaObliczen_Language()
               Assert.Equal("Lista obliczeń", F().Lista_Obliczen.Text)
               Assert.Equal("PL", F().Print_Form.ComboBox_PrintLanguage.Text)
           End Sub)
        Try
            ' Where CUPS is up: the cover and its footer as printed with print language PL (texts without
            ' Polish letters, which the PDF draws as glyphs that pdftotext does not read back).
            If Printer Then
                Dim Cover = Run("pdftotext", "-l 1 """ & Print_To_PDF() & """ -")
                Assert.Contains("Nazwa projektu:", Cover)
                Assert.Contains("Strona / Stron:", Cover)
            End If
        Finally
            UI(Sub() MF().ToolStripMenuItem_EN.PerformClick())
        End Try
        UI(Sub()
               Assert.Equal("Investor", MF().Active_Form.GroupBox_Investor.Text)
               Language_STD.ListaObliczen_Language()
               Assert.Equal("List of calculations", F().Lista_Obliczen.Text)
           End Sub)
    End Sub
End Class
