'------------------------------------------------------------------------------
' Main window jobs: a calculation list saved and opened again, the INI file at exit and
' start, and the checks Master_Form.ReadFile makes before it opens a file.
'------------------------------------------------------------------------------
<Collection("Program")>
Public Class MainWindow_Tests
    Private Shared ReadOnly Work As String = Path.Combine(Path.GetTempPath(), "MainWindow_Tests") & "/"

    ''' <summary>A new list (File>New) with project data, conditions, a pipe, a flange joint and a remark.</summary>
    Private Shared Function New_List() As Lista_00
        Dim L As Lista_00 = Program_Start.New_List()
        With L
            .TextBox_InvestorName.Text = "Investor"
            .RichTextBox_InvestorAdress.Text = "Street 1"
            .TextBox_ProjectName.Text = "Project"
            .TextBox_ProjectNo.Text = "P-1"
            .TextBox_Checked.Text = "Checker"
            .TextBox_PipeName.Text = "Line 1"
            .TextBox_FluidName.Text = "Steam"
            .TextBox_Temperature.Text = "120"
            .TextBox_C0.Text = "0,5"
            .ComboBox_TestPressureType.SelectedIndex = 0
            ' Rows as the OK handlers write them: a pipe and a flange joint of three rows with
            ' one Item_Name, of which only the row with Dim_20 = 1 stays visible.
            For Each Row In {({"PIPE", "Pipe 1", "60,3", "2,9", "1,43"}),
                             ({"FLANGE_CONNECTION_TYPE01_11", "Flange 1", "60,3", "1", "1,5"}),
                             ({"FLANGE_CONNECTION_TYPE01_11", "Flange 1", "60,3", "0", "1,5"}),
                             ({"FLANGE_CONNECTION_TYPE01_11", "Flange 1", "60,3", "0", "1,5"})}
                .DataGridView_PipeItems.Rows.Add()
                Dim r = .DataGridView_PipeItems.Rows.Count - 1
                For c = 1 To .DataGridView_PipeItems.Columns.Count - 1
                    .DataGridView_PipeItems.Item(c, r).Value = "1"
                Next
                .DataGridView_PipeItems.Item("Item_Type", r).Value = Row(0)
                .DataGridView_PipeItems.Item("Item_Name", r).Value = Row(1)
                .DataGridView_PipeItems.Item("Dim_01", r).Value = Row(2)
                .DataGridView_PipeItems.Item("Dim_20", r).Value = Row(3)
                .DataGridView_PipeItems.Item("Test_Pressure", r).Value = Row(4)
                .DataGridView_PipeItems.Item("Item_Status", r).Value = "OK"
            Next
            .DataGridView_PipeItems.Rows(0).Selected = True
            .DataGridView_Remarks.Rows.Add()
            .DataGridView_Remarks.Item(1, 0).Value = "Remark 1"
            .Flange_Hide()
            .Numbering_Lista()
            .Numbering_Uwagi()
            .DNCalculation()
            ' Gas of group 1, PS 40 and DN 50 (from OD 60,3): PS·DN = 2000 is in 1000..3500
            ' with 10 < PS <= 40, so category II, whose third module is E1.
            .TextBox_Pressure.Text = "40"
            .ComboBox_ModuleType.SelectedIndex = 2
        End With
        Return L
    End Function

    ''' <summary>Master_Form.ReadFile and the ReadFile_01 timer run to its end.</summary>
    Private Shared Function Read(FileName As String) As Lista_00
        MF().ReadFile(FileName)
        Dim L As Lista_00 = MF().Active_Form
        ' Master_Form stays hidden here (its Load runs the licence check), and Mono does not show an
        ' MDI child of a hidden parent, so Shown never comes: call what Lista_00_Shown calls.
        Assert.False(L.Visible)
        L.Lista_Read()
        Return L
    End Function

    <Fact>
    Public Sub Saved_List_Reads_Back_The_Same()
        UI(Sub()
               Behind_Licence()
               Directory.CreateDirectory(Work)
               Dim Saved = New_List()
               ' The logo as the double-click leaves it: a .jpg in Logo\ under its full path.
               Dim Logo = Path.GetFullPath(Master_Folder & Logo_Dir & "logo.jpg")
               Using Bmp As New Drawing.Bitmap(4, 2)
                   Bmp.Save(Logo, Drawing.Imaging.ImageFormat.Jpeg)
               End Using
               Saved.PictureBox_Logo.ImageLocation = Logo
               Saved.FileName = Work & "list.pcl"
               Saved.Lista_Save()
               Dim Opened = Read(Saved.FileName)
               Assert.NotSame(Saved, Opened)
               With Opened
                   Assert.Equal(Saved.FileName, .Text)
                   For Each Pair In {(Saved.TextBox_InvestorName, .TextBox_InvestorName), (Saved.TextBox_ProjectName, .TextBox_ProjectName),
                                     (Saved.TextBox_ProjectNo, .TextBox_ProjectNo), (Saved.TextBox_Checked, .TextBox_Checked),
                                     (Saved.TextBox_PipeName, .TextBox_PipeName), (Saved.TextBox_FluidName, .TextBox_FluidName),
                                     (Saved.TextBox_Pressure, .TextBox_Pressure), (Saved.TextBox_Temperature, .TextBox_Temperature),
                                     (Saved.TextBox_C0, .TextBox_C0), (Saved.TextBox_TestPressure, .TextBox_TestPressure),
                                     (Saved.TextBox_MainDimeter, .TextBox_MainDimeter), (Saved.TextBox_PEDCat, .TextBox_PEDCat)}
                       Assert.Equal(Pair.Item1.Text, Pair.Item2.Text)
                   Next
                   Assert.Equal("Street 1", .RichTextBox_InvestorAdress.Text)
                   Assert.True(.RadioButton_Gas.Checked And .RadioButton_Group01.Checked)
                   Assert.Equal("II", .TextBox_PEDCat.Text)
                   Assert.Equal("E1", .ComboBox_ModuleType.Text)
                   Assert.Equal(Saved.DataGridView_PipeItems.RowCount, .DataGridView_PipeItems.RowCount)
                   For r = 0 To .DataGridView_PipeItems.RowCount - 1
                       Assert.Equal(Saved.DataGridView_PipeItems.Rows(r).Visible, .DataGridView_PipeItems.Rows(r).Visible)
                       For c = 0 To .DataGridView_PipeItems.ColumnCount - 1
                           Assert.Equal(CStr(Saved.DataGridView_PipeItems.Item(c, r).Value), CStr(.DataGridView_PipeItems.Item(c, r).Value))
                       Next
                   Next
                   Assert.Equal("Remark 1", .DataGridView_Remarks.Item(1, 0).Value)
                   Assert.Equal(Logo, Path.GetFullPath(.PictureBox_Logo.ImageLocation))
               End With
               MF().ToolStripMenuItem_CloseAll.PerformClick()
               Assert.Empty(MF().MdiChildren)
           End Sub)
    End Sub

    <Fact>
    Public Sub Ini_Written_At_Exit_Is_Read_At_Next_Start_And_Exit_Again()
        UI(Sub()
               Behind_Licence()
               ' What Master_Form_FormClosed saves: language, window state and the last folder
               ' (Open and Save As put it into slot 3). PL is chosen with a list open, which
               ' keeps its module (E1 of category II) while relabelled.
               Dim Open = New_List()
               MF().ToolStripMenuItem_PL.PerformClick()
               Assert.Equal("E1", Open.ComboBox_ModuleType.Text)
               MF().WindowState = FormWindowState.Maximized
               INIFile.INI_File_Array(3).Value = Work
               INIFile.INI_File_Save()
               ' The next start reads it back (INI_File_Load, MasterForm_Set) ...
               MF().WindowState = FormWindowState.Normal
               INIFile.INI_File_Array(3).Value = ""
               INIFile.INI_File_Load()
               INIFile.MasterForm_Set()
               Assert.Equal({"PipeCount_INI", "Language", "Window", "Folder"}, INIFile.INI_File_Array.Select(Function(p) p.ID))
               Assert.Equal({"", "PL", "Max", Work}, INIFile.INI_File_Array.Select(Function(p) p.Value))
               Assert.Equal(FormWindowState.Maximized, MF().WindowState)
               Assert.Equal("Plik", MF().toolStripMenuItem_FileMenu.Text)
               ' ... and its exit saves again without a slot left empty.
               MF().ToolStripMenuItem_EN.PerformClick()
               MF().WindowState = FormWindowState.Normal
               INIFile.INI_File_Save()
               INIFile.INI_File_Load()
               Assert.Equal({"EN", "Min"}, {INIFile.INI_File_Array(1).Value, INIFile.INI_File_Array(2).Value})
               Assert.Equal("E1", Open.ComboBox_ModuleType.Text)
               Open.Close()
           End Sub)
    End Sub

    ''' <summary>Master_Form.ReadFile on a file it refuses: the text of its MsgBox.</summary>
    Private Shared Function Refused(FileName As String) As String
        Return Dialog_Text(Sub() MF().ReadFile(FileName))
    End Function

    <Fact>
    Public Sub Open_Refuses_Other_Files_And_Newer_Versions_And_Brings_An_Open_File_Forward()
        UI(Sub()
               Behind_Licence()
               Directory.CreateDirectory(Work)
               For Each Id In {"Other", "PipeCountV8"}
                   Using W As New BinaryWriter(File.Create(Work & Id & ".pcl"))
                       W.Write(Id)
                   End Using
               Next
               Dim Open = New_List()
               Open.FileName = Work & "open.pcl"
               Open.Text = Open.FileName
               Open.Lista_Save()
               Dim Lists = MF().MdiChildren.Length
               Assert.Equal("Calculation file reading error", Refused(Work & "Other.pcl"))
               ' V8 is newer than File_Ver 7.
               Assert.Equal("Calculation file version is not valid", Refused(Work & "PipeCountV8.pcl"))
               ' A list whose caption is the file is brought forward: no message, no second window.
               Assert.Equal("", Refused(Open.FileName))
               Assert.Equal(Lists, MF().MdiChildren.Length)
               Assert.Same(Open, MF().Active_Form)
               Open.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Add_Edit_And_Delete_With_No_List_Open_Do_Nothing()
        UI(Sub()
               Behind_Licence()
               MF().ToolStripMenuItem_CloseAll.PerformClick()
               Assert.Empty(MF().MdiChildren)
               ' The keys reach the items though the Edit menu is disabled.
               For Each Item In {MF().ToolStripMenuItem_AddItem, MF().ToolStripMenuItem_EditItem, MF().ToolStripMenuItem_DeleteItem}
                   Assert.Equal("", Dialog_Text(AddressOf Item.PerformClick))
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub Email_Hands_The_Mailto_Address_To_Xdg_Open()
        UI(Sub()
               Assert.Equal({"mailto:contact@example-software.example?subject=<< PipeCountV7DEMO >>"}, Xdg_Open_Calls(AddressOf Email_Create, 1))
           End Sub)
    End Sub
End Class
