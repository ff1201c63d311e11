''' <summary>
''' Runs the program's main MDI window: it checks the licence, prepares the data folders, loads
''' settings, language texts and the norm, fluid and material-group reference lists, and then opens
''' Lista_00 calculation windows as children. New and Open create a child, give it a name or file
''' path, and call its Start and Load_StartUp_Data. Save, Save As, print and the item commands act
''' on whichever child is active, copied into Active_Form at the start of each handler. The add,
''' edit and delete commands open per-item dialogs, rerun the child's DNCalculation, refresh the
''' test pressure and offer Updating_01 when that value changes. Switching language reloads the
''' language-dependent data files and relabels every open child, and the last used folder is shared
''' with the settings through INIFile.INI_File_Array(3).
''' </summary>
Public Class Master_Form
    ''' <summary>
    ''' Counts calculation windows created in this session; this class only increments it, in New
    ''' and ReadFile, so a name built from it such as "Calculation3" stays distinct after windows
    ''' close, and the language handlers use it to tell whether any list was ever made.
    ''' </summary>
    Private Lista_FormNumber As Integer
    ''' <summary>
    ''' Set from ActiveMdiChild at the start of most handlers, or to a freshly created child in New
    ''' and ReadFile, so it names the list the current command acts on; only the add, edit and
    ''' delete handlers check it for Nothing.
    ''' </summary>
    Public Active_Form As Lista_00
    ''' <summary>
    ''' Used both as the start size and as the minimum size in the Load handler, so the window opens
    ''' at 800 by 600 and cannot be shrunk below that.
    ''' </summary>
    Public FormMinSize As Drawing.Size = New Drawing.Size(800, 600)
    ''' <summary>
    ''' True only while a language handler reloads data and relabels the children; each handler sets
    ''' it at its start and clears it at its end.
    ''' </summary>
    Public LanguageChange_Status As Boolean

    ''' <summary>
    ''' Startup order matters here: the licence check can end the process before anything else runs,
    ''' the folder path must end in a backslash before the data paths are built, and the norm and
    ''' fluid files are read only after the INI and language steps, because their names include the
    ''' language code that the language button's tooltip holds at that moment.
    ''' </summary>
    Private Sub Master_Form_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Licence Validation
        With LicenceValidation_01
            ' The licence form's texts are set before it starts, because it may be shown to the
            ' user just below.
            Call Language_STD.LicenceValidation_Language()
            Call .Start()
            ' When validation fails, the licence form is shown modally and End then stops the
            ' whole program, so no folder, setting or window is created.
            If Not .Validation_Status Then
                Call .ShowDialog()
                End
            End If
        End With

        'Program folder
        Master_Folder = My.Application.Info.DirectoryPath
        ' Mid with the string length as its start returns the last character; adding a missing
        ' backslash lets later code join Master_Folder with Data_Dir and the other folder names by
        ' plain concatenation, so "C:\Tools" becomes "C:\Tools\".
        If Not Mid(Master_Folder, Master_Folder.Length, 1) = "\" Then
            Master_Folder = Master_Folder & "\"
        End If

        'Directory Check
        If Not My.Computer.FileSystem.FileExists(Master_Folder + Data_Dir) Then
            ' The data, logo and PDF folders are created under the program folder when the check
            ' does not find them, so later reads and saves in them have a target.
            My.Computer.FileSystem.CreateDirectory(Master_Folder + Data_Dir)
        End If
        If Not My.Computer.FileSystem.FileExists(Master_Folder + Logo_Dir) Then
            My.Computer.FileSystem.CreateDirectory(Master_Folder + Logo_Dir)
        End If
        If Not My.Computer.FileSystem.FileExists(Master_Folder + PDF_Dir) Then
            My.Computer.FileSystem.CreateDirectory(Master_Folder + PDF_Dir)
        End If

        'Form Start
        Me.KeyPreview = True
        ' KeyPreview, set just above, makes this form's KeyDown see keys before the focused child
        ' control, which the shortcut handler below relies on.
        Me.Size = Me.FormMinSize
        Me.MinimumSize = Me.FormMinSize
        ' Centres the window on the primary screen's working area; a 1920 by 1040 area and the 800
        ' by 600 size give the point 560, 220.
        Me.Location = New Drawing.Point((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2, (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)

        ' Start only sets the title, icons and status text, so it can run before the settings and
        ' language files are read.
        Call Start()

        'INI load
        Call INIFile.INI_File_Load()
        ' INI_File_Load reads the settings first and MasterForm_Set then applies them to this
        ' form; entry 3 of INI_File_Array, the last used folder, is read later by the open dialog
        ' and written by the open and save dialogs.
        Call INIFile.MasterForm_Set()

        'Language
        Call Language_STD.Language_File_Check()
        ' The language file check runs before the main language file is loaded, and module and
        ' form texts are applied only after that load.
        Call Language_STD.Load_LanguageMain()
        Call Language_STD.ModuleSTD_Language()
        Call Language_STD.MasterForm_Language()

        'Buttons
        Call Klawisze()

        'Load Fluid, Norm and Material Group
        Call Load_Norm()
        ' Norms and fluids come from files whose names carry the language code, while the material
        ' group file has one name for all languages.
        Call Load_Fluid()
        Call Load_MaterialGroup()

        'Command Line Open File
        If My.Application.CommandLineArgs.Count > 0 Then
            ' A path given as the first command-line argument, for example when a calculation file
            ' is opened from the shell, goes through ReadFile exactly as File > Open does.
            Call ReadFile(My.Application.CommandLineArgs.Item(0))
        End If
    End Sub

    Private Sub Master_Form_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saving the settings here keeps values such as the last used folder for the next start.
        Call INIFile.INI_File_Save()

        'Zamykanie programu
        Call Dispose()
        Call Close()
    End Sub

    Private Sub Master_Form_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim Lb As New Label
        ' Any error in the shortcuts, such as Ctrl+Right with no child open so that ActiveMdiChild
        ' is Nothing, jumps to the empty ErrorHandler label and the key is simply ignored.
        On Error GoTo ErrorHandler

        'Return (Enter)
        If e.KeyCode = Keys.Enter Then
            ' Suppressing Enter keeps the focused control from receiving it as a key press.
            e.SuppressKeyPress = True
        End If

        'Add (Insert)
        If Not e.Control And Not e.Alt And Not e.Shift And e.KeyCode = Keys.Insert Then
            ' Insert and the keypad plus key both add an item, but only with no Ctrl, Alt or Shift
            ' held; each goes through PerformClick so the menu's own handler does the work.
            ToolStripMenuItem_AddItem.PerformClick()
        End If

        'Add (+)
        If Not e.Control And Not e.Alt And Not e.Shift And e.KeyCode = Keys.Add Then
            ToolStripMenuItem_AddItem.PerformClick()
        End If

        'Delete
        If Not e.Control And Not e.Alt And Not e.Shift And e.KeyCode = Keys.Delete Then
            ' Delete with no modifier removes through the Delete menu handler, which acts on
            ' whichever tab of the active list is selected.
            ToolStripMenuItem_DeleteItem.PerformClick()
        End If

        'Next Tab
        If e.Control And Not e.Alt And Not e.Shift And e.KeyCode = Keys.Right Then
            ' The list shown may not be the last one opened, so it is taken as the menu handlers take it.
            Active_Form = ActiveMdiChild
            Active_Form.Button_Next.PerformClick()
        End If

        'Previous Tab
        If e.Control And Not e.Alt And Not e.Shift And e.KeyCode = Keys.Left Then
            Active_Form = ActiveMdiChild
            Active_Form.Button_Back.PerformClick()
        End If

        If Not e.Shift And e.Control And Not e.Alt And e.KeyCode = Keys.A Then

        End If

        'Norm List
        If e.Control And Not e.Alt And Not e.Shift And e.KeyCode = Keys.B Then
            ' Load_Norm leaves one empty slot after the last record, so the upper bound equals the
            ' record count; the list opens only when at least two norms were read, as two records
            ' give UBound 2 and one gives 1.
            If UBound(Normy) > 1 Then
                With Lista_Norm
                    ' Lista_Norm serves both lists; Form_Type is set before Start, and the
                    ' material shortcut below reuses the same form with another Form_Type.
                    .Form_Type = "NormList"
                    .Start()
                    .ShowDialog()
                End With
            End If
        End If

        'Material List
        If e.Control And Not e.Alt And Not e.Shift And e.KeyCode = Keys.M Then
            ' Load_MaterialGroup also leaves one empty trailing slot, so this needs at least two
            ' materials.
            If UBound(MaterialGroup) > 1 Then
                With Lista_Norm
                    .Form_Type = "MaterialList"
                    .Start()
                    .ShowDialog()
                End With
            End If
        End If

' Errors and normal completion both end here with nothing further done.
ErrorHandler:
    End Sub

    ''' <summary>
    ''' Sets the window title, icons and status-bar text and reads no settings or language files.
    ''' </summary>
    Public Sub Start()
        Dim ProductName As String = ""

        'Ustawianie Ikony programu
        Me.Text = My.Application.Info.AssemblyName
        Me.Icon = My.Resources.Pipe_Count

        'Ustawienie ikona w przyciskach ToolStrip
        Me.ToolStripMenuItem_New.Image = My.Resources.New_48x48
        ' Each toolbar button takes the image of its matching menu item, so menu and toolbar show
        ' the same picture from one resource load.
        Me.ToolStripButton_New.Image = Me.ToolStripMenuItem_New.Image
        Me.ToolStripMenuItem_Open.Image = My.Resources.Open_48x48
        Me.ToolStripButton_Open.Image = Me.ToolStripMenuItem_Open.Image
        Me.ToolStripMenuItem_Save.Image = My.Resources.Save_48x48
        Me.ToolStripButton_Save.Image = Me.ToolStripMenuItem_Save.Image
        Me.ToolStripMenuItem_SaveAs.Image = My.Resources.Save_As_48x48
        Me.ToolStripMenuItem_PrintPreview.Image = My.Resources.Page_Preview_48x48
        Me.ToolStripButton_PrintPreview.Image = Me.ToolStripMenuItem_PrintPreview.Image
        Me.ToolStripMenuItem_Print.Image = My.Resources.Print_48x48
        Me.ToolStripButton_Print.Image = Me.ToolStripMenuItem_Print.Image

        Me.ToolStripMenuItem_AddItem.Image = My.Resources.Add_48x48
        Me.ToolStripMenuItem_EditItem.Image = My.Resources.Edit_48x48
        Me.ToolStripMenuItem_DeleteItem.Image = My.Resources.Delete_48x48

        ' In demo mode the status bar shows the licence form's demo-expiry text followed by a
        ' fixed date built from numbers; otherwise it shows the assembly's trademark string.
        If Demo = True Then
            ProductName = LicenceValidation_01.Task_DemoExpired & ": " & CInt(2025).ToString & "-" & Format(12, "00") & "-" & Format(30, "00")
        Else
            ProductName = My.Application.Info.Trademark
        End If
        Me.ToolStripStatusLabel.Text = ProductName
    End Sub

    ''' <summary>
    ''' Puts the menus and toolbar in their no-document state: New, Open, Exit and the item commands
    ''' stay on, while Save, Save As, printing and the Edit menu are turned off.
    ''' </summary>
    Public Sub Klawisze()
        'MenuStrip Klawisze
        Me.ToolStripMenuItem_New.Enabled = True
        Me.ToolStripMenuItem_Open.Enabled = True
        Me.ToolStripMenuItem_Save.Enabled = False
        Me.ToolStripMenuItem_SaveAs.Enabled = False
        Me.ToolStripMenuItem_PrintPreview.Enabled = False
        Me.ToolStripMenuItem_Print.Enabled = False
        Me.ToolStripMenuItem_Exit.Enabled = True
        Me.ToolStripMenuItem_EditMenu.Enabled = False
        Me.ToolStripMenuItem_AddItem.Enabled = True
        Me.ToolStripMenuItem_EditItem.Enabled = True
        Me.ToolStripMenuItem_DeleteItem.Enabled = True

        'Sprawdzanie czy jest wiecej niz 1 okno
        Dim NumberOfOpenForms As Lista_00
        Dim counter As Integer = 0
        ' Counts open child windows; the Windows menu is enabled only when more than one is open,
        ' so two children enable it and one or none disable it.
        For Each NumberOfOpenForms In Me.MdiChildren
            If NumberOfOpenForms.IsMdiChild Then
                counter = counter + 1
            End If
        Next

        If counter > 1 Then
            'Windows Menu
            Me.ToolStripMenuItem_WindowsMenu.Enabled = True
        Else
            Me.ToolStripMenuItem_WindowsMenu.Enabled = False
        End If

        'ToolStrip
        Me.ToolStripButton_Save.Enabled = False
        Me.ToolStripButton_PrintPreview.Enabled = False
        Me.ToolStripButton_Print.Enabled = False

    End Sub

    ''' <summary>
    ''' Reads the norm records for the current language into Normy and sets Normy_Event; the flag
    ''' stays True only when the file exists, has the right ID and is read to its end, because the
    ''' missing-file and wrong-ID paths fall through to the ErrorHandler label just as errors do.
    ''' </summary>
    Public Sub Load_Norm()
        Dim FileName As String = Master_Folder
        Dim i As Integer = 0
        Dim Lb As New Label

        'File Exist
        On Error GoTo ErrorHandler
        ' The name joins program folder, data folder, base name, an underscore, the language code
        ' from the button tooltip and ".nom", so with code EN it ends in "_EN.nom".
        FileName = FileName + Data_Dir + Normy_File + "_" + Me.ToolStripButton_Language.ToolTipText + ".nom"
        If My.Computer.FileSystem.FileExists(FileName) Then
            ' Normy is reset to two empty slots before the ID is checked, so a file with a wrong
            ' ID still leaves upper bound 1 and Ctrl+B then shows no list.
            Normy_Event = True

            'Array Size
            ReDim Normy(1)

            'Read File
            Dim fs As New System.IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)
            ' The file is read as length-prefixed strings in the BinaryReader.ReadString format:
            ' the ID string, strings skipped up to a "Norm" marker, then records of seven strings
            ' each.
            Dim sr As New System.IO.BinaryReader(fs)

            'File ID
            If Not sr.ReadString = Normy_ID_File Then
                sr.Close()
                fs.Close()
                fs.Dispose()
            Else
                'Read Norm from file
                Do Until sr.ReadString = "Norm"
                    ' Strings before the "Norm" marker are skipped; if the marker never comes,
                    ' ReadString fails at the end of the file and the handler clears Normy_Event.
                    i = i + 1
                Loop
                ' The count of skipped strings is not kept; i restarts as the record index.
                i = 0

                Do Until fs.Length <= fs.Position
                    ' Each record is seven strings in fixed order: name, file, description, item,
                    ' material, dimension and PDF file; a file ending inside a record makes
                    ' ReadString fail and clears the flag, leaving the records read so far in
                    ' Normy.
                    Normy(i).NormName = sr.ReadString
                    Normy(i).NormFile = sr.ReadString
                    Normy(i).NormDescription = sr.ReadString
                    Normy(i).NormItem = sr.ReadString
                    Normy(i).NormMaterial = sr.ReadString
                    Normy(i).NormDim = sr.ReadString
                    Normy(i).PDFFile = sr.ReadString

                    ' A slot is added only when more data follows, yet Normy starts with two
                    ' slots, so one empty slot trails the last record: three records fill indices
                    ' 0 to 2 and leave Normy(3) empty.
                    If fs.Length > fs.Position Then
                        ReDim Preserve Normy(UBound(Normy) + 1)
                        i = i + 1
                    End If
                Loop

                sr.Close()
                fs.Close()
                fs.Dispose()
                ' Leaving here on success skips the ErrorHandler code below, which would otherwise
                ' clear Normy_Event.
                Exit Sub
            End If
        End If
ErrorHandler:
        Normy_Event = False
    End Sub

    ''' <summary>
    ''' Reads every string of the language-specific fluid file into Fluid with no ID check and no
    ''' marker, so the file's first string is an entry like any other; Fluid_Event ends False when
    ''' the file is missing or a read fails, since both reach the handler.
    ''' </summary>
    Public Sub Load_Fluid()
        Dim FileName As String = Master_Folder
        Dim i As Integer = 0
        Dim Lb As New Label

        'File Exist
        On Error GoTo ErrorHandler
        FileName = FileName + Data_Dir + Fluid_File + "_" + Me.ToolStripButton_Language.ToolTipText + ".nom"


        If My.Computer.FileSystem.FileExists(FileName) Then
            Fluid_Event = True
            Dim Linia As String = ""

            'Read File
            Dim fs As New System.IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim sr As New System.IO.BinaryReader(fs)

            ' Fluid starts with two slots and each string goes into the second-to-last slot before
            ' another is added, so n strings fill entries 0 to n-1 and leave two empty slots;
            ' three strings give UBound 4.
            ReDim Fluid(1)
            Do Until fs.Length <= fs.Position
                Linia = sr.ReadString
                Fluid(UBound(Fluid) - 1) = Linia
                ReDim Preserve Fluid(UBound(Fluid) + 1)
            Loop

            sr.Close()
            fs.Close()
            fs.Dispose()
            Exit Sub
        End If
ErrorHandler:
        Fluid_Event = False
    End Sub

    ''' <summary>
    ''' Reads the language-independent material file into MaterialGroup: after the ID check it
    ''' rewinds, loads every string into Tablica, then takes four-string records between the "Item"
    ''' and "Properties" markers; MaterialGroup_Event is set only once the ID matches and stays True
    ''' only if Exit Sub is reached.
    ''' </summary>
    Public Sub Load_MaterialGroup()
        Dim FileName As String = Master_Folder
        Dim i As Integer = 0
        Dim Lb As New Label
        Dim Tablica() As String

        'File Exist
        On Error GoTo ErrorHandler
        FileName = FileName + Data_Dir + MaterialGroup_File + ".nom"


        If My.Computer.FileSystem.FileExists(FileName) Then

            'Read File
            Dim fs As New System.IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)
            Dim sr As New System.IO.BinaryReader(fs)

            'File ID
            If Not sr.ReadString = MaterialGroup_ID_File Then
                sr.Close()
                fs.Close()
                fs.Dispose()
            Else
                'Status
                MaterialGroup_Event = True

                'Loading File to Arrays
                ReDim Tablica(0)
                ReDim MaterialGroup(0)
                ' Rewinding to zero puts the ID string back into Tablica(0); the marker search
                ' below starts there.
                fs.Position = 0
                Do Until fs.Length <= fs.Position
                    ' Tablica grows by one before each string is stored in its second-to-last
                    ' slot, so n strings give UBound n with Tablica(n) empty.
                    ReDim Preserve Tablica(UBound(Tablica) + 1)
                    Tablica(UBound(Tablica) - 1) = sr.ReadString
                Loop
                ' If "Item" or "Properties" is absent, the index runs past Tablica, the error goes
                ' to the handler and MaterialGroup_Event is cleared.
                Do Until Tablica(i) = "Item"
                    i = i + 1
                Loop
                i = i + 1
                ' Each record is name, number, group and standard; the strings ID, "Item", "A",
                ' "1", "G", "S", "Properties" store one material A in MaterialGroup(0) and leave
                ' UBound 1 with MaterialGroup(1) empty.
                Do Until Tablica(i) = "Properties"
                    ReDim Preserve MaterialGroup(UBound(MaterialGroup) + 1)
                    MaterialGroup(UBound(MaterialGroup) - 1).MaterialName = Tablica(i)
                    i = i + 1
                    MaterialGroup(UBound(MaterialGroup) - 1).MaterialNo = Tablica(i)
                    i = i + 1
                    MaterialGroup(UBound(MaterialGroup) - 1).MaterialGroup = Tablica(i)
                    i = i + 1
                    MaterialGroup(UBound(MaterialGroup) - 1).MaterialStandard = Tablica(i)
                    i = i + 1
                Loop

                sr.Close()
                fs.Close()
                fs.Dispose()
                Exit Sub
            End If
        End If
ErrorHandler:
        MaterialGroup_Event = False
    End Sub

    ''' <summary>
    ''' Creates an empty calculation window named from a localized prefix and the running counter.
    ''' </summary>
    Private Sub NewToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_New.Click, ToolStripButton_New.Click
        Dim ClientName As String = ""

        'Window Creating
        Dim ClientWindows As New Lista_00

        'Number of Forms
        Lista_FormNumber = Lista_FormNumber + 1

        'MDI Parent
        ClientWindows.MdiParent = Me

        'Active form
        Me.Active_Form = ClientWindows

        'Name
        ClientName = "Calculation"
        ' The localized word is used only when the lookup returns text; otherwise "Calculation"
        ' stays, so the third window becomes "Calculation3".
        If Not Language_STD.LanguageMain_Get_Word("MasterForm_ShowNewForm", "Lista_Form.Text") = "" Then
            ClientName = Language_STD.LanguageMain_Get_Word("MasterForm_ShowNewForm", "Lista_Form.Text")
        End If
        With Me.Active_Form
            .Text = ClientName & Lista_FormNumber
            ' FileName is set to the window title, which is no existing file, so the Save handler
            ' finds no file and turns to Save As, which then suggests that title as the name.
            .FileName = .Text
            ' Start and Load_StartUp_Data run after MdiParent is set and before Show; Form_Event
            ' is not assigned here, whereas ReadFile assigns it before Start.
            Call .Start()
            Call .Load_StartUp_Data()
            .TextBox_InvestorName.Focus()
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub

    ''' <summary>
    ''' Lets the user pick a calculation file starting in the last used folder, stores that folder
    ''' back into the settings and hands the path to ReadFile.
    ''' </summary>
    Private Sub OpenFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Open.Click, ToolStripButton_Open.Click
        Dim FileName As String = ""
        Dim ClientName As String = ""

        'Initial dir
        If My.Computer.FileSystem.DirectoryExists(INIFile.INI_File_Array(3).Value) Then
            ' Entry 3 of INI_File_Array holds the last used folder; when that folder no longer
            ' exists the dialog starts in My Documents.
            Me.OpenFileDialog.InitialDirectory = INIFile.INI_File_Array(3).Value
        Else
            Me.OpenFileDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        End If

        'File name
        Me.OpenFileDialog.FileName = FileName

        'Filter
        ClientName = "Calculation file"
        If Not Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "OpenFileDialog.Filter") = "" Then
            ClientName = Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "OpenFileDialog.Filter")
        End If
        ' The filter is the localized description followed by File_AttFix.
        Me.OpenFileDialog.Filter = ClientName + File_AttFix

        'Pokazanie formy
        If Me.OpenFileDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            'Get file path
            FileName = OpenFileDialog.FileName

            'Set INI_File_Array - LastDir
            INIFile.INI_File_Array(3).Value = My.Computer.FileSystem.GetParentPath(FileName)

            'Open file
            Call ReadFile(FileName)
        End If
    End Sub

    ''' <summary>
    ''' Opens a calculation file in a new child window after checking its header: an already open
    ''' path is only brought forward, a header without File_ID or with a version above File_Ver is
    ''' refused with a message, and an accepted file gets a child whose Form_Event, FileName and
    ''' FileVer are set before its Start and Load_StartUp_Data run.
    ''' </summary>
    Public Sub ReadFile(ByVal FileName As String)
        Dim ErrorMsg As String = ""

        Dim FileHeader As String = ""
        Dim FileVersion As Double = 0
        Dim Child_Index As Integer = 0
        Dim Tablica(0) As String

        Dim Lb As New Label
        On Error GoTo ErrorHandler


        ' Windows opened from a file, or saved with Save As, carry their full path as Text, so
        ' opening the same path again selects that window instead of loading it twice; the
        ' comparison is an exact string match.
        For Child_Index = 0 To MdiChildren.Length - 1
            'Sprawdzanie czy plik jest otwarty
            If MdiChildren(Child_Index).Text = FileName Then
                MdiChildren(Child_Index).Select()
                Exit Sub
            End If
        Next Child_Index

        'Check File Ver

        Dim fs As New System.IO.FileStream(FileName, IO.FileMode.Open, IO.FileAccess.Read)
        ' Only the first string, the header, is read, and the stream is closed again right after.
        Dim sr As New System.IO.BinaryReader(fs)
        'Reading ID
        FileHeader = sr.ReadString
        sr.Close()
        fs.Close()
        fs.Dispose()

        'Check ID
        If Not FileHeader.Contains(File_ID) Then
            'Wrong ID
            ErrorMsg = "Calculation file reading error"
            If Not Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "MsgBox_IDError") = "" Then
                ErrorMsg = Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "MsgBox_IDError")
            End If
        Else

            'Get Vertion
            ErrorMsg = FileHeader.Replace(File_ID, "")
            ' ErrorMsg serves as scratch for the version text: removing File_ID and then "V" from
            ' the header leaves the number, so File_ID followed by "V1.03" gives FileVersion 1.03,
            ' while a header equal to File_ID leaves FileVersion 0, which passes the check.
            If ErrorMsg.Length > 0 Then
                ErrorMsg = ErrorMsg.Replace("V", "")
                If ErrorMsg.Length > 0 Then
                    ' CDbl on text that is not a number raises an error, which ends in the generic
                    ' read-error message.
                    FileVersion = CDbl(ErrorMsg)
                End If
            End If

            'Check ID Ver
            If FileVersion > File_Ver Then
                '1.03 > 1.00
                ErrorMsg = "Calculation file version is not valid"
                If Not Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "MsgBox_FileVer") = "" Then
                    ErrorMsg = Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "MsgBox_FileVer")
                End If
            Else

                'ID is OK

                'Window Creating
                Dim ClientWindows As New Lista_00

                'Number of Forms
                Lista_FormNumber = Lista_FormNumber + 1

                'MDI Parent
                ClientWindows.MdiParent = Me

                'Active form
                Me.Active_Form = ClientWindows

                'Name
                With Me.Active_Form
                    ' Marking the child as read from a file and giving it the version happen
                    ' before Start, so its start-up code can see both.
                    .Form_Event = ReadFile_01.FormType_ReadFile
                    .Text = FileName
                    .FileName = FileName
                    .FileVer = FileVersion
                    .Start()
                    Call .Load_StartUp_Data()
                    .WindowState = FormWindowState.Maximized
                    .Show()
                End With
                ' Leaving here skips the message box, which the ID and version branches fall
                ' through to.
                Exit Sub
            End If 'File Ver
        End If 'File ID is OK

ErrorHandler:
        'Error Message
        ' The ID and version checks come here with their own message set and no error raised.
        If Err.Number <> 0 Then
            ' Raised errors, such as a missing file, a stream failure or a bad version number,
            ' replace any earlier message with the generic read error.
            ErrorMsg = "Calculation file reading error"
            If Not Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "MsgBox") = "" Then
                ErrorMsg = Language_STD.LanguageMain_Get_Word("MasterForm_OpenFile", "MsgBox")
            End If
        End If

        'Msg
        MsgBox(ErrorMsg, MsgBoxStyle.Information, "Master_Form_OpenFile")

        'Close File
        If sr IsNot Nothing Then sr.Close()
        ' The streams are closed here for the case where an error stopped the method before the
        ' close after the header read.
        If fs IsNot Nothing Then
            fs.Close()
            fs.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Asks for a target path for the active list and saves it there; the title then becomes the
    ''' new path, which ReadFile compares when the same file is opened again, and the folder is
    ''' stored as the last used one only after Lista_Save returns.
    ''' </summary>
    Private Sub SaveAsFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_SaveAs.Click
        Dim ClientName As String = ""
        Me.Active_Form = Me.ActiveMdiChild

        'Window Creating
        Dim SaveDialog As New SaveFileDialog

        'Set user defined settings
        With Me.Active_Form
            ' The dialog starts in the current file's folder when FileName exists on disk, and in
            ' My Documents for a window never saved.
            If My.Computer.FileSystem.FileExists(.FileName) Then
                SaveDialog.InitialDirectory = My.Computer.FileSystem.GetParentPath(.FileName)
            Else
                SaveDialog.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
            End If

            'Filter
            ClientName = "Calculation file"
            If Not Language_STD.LanguageMain_Get_Word("MasterForm_SaveAsFile", "SaveFileDialog.Filter") = "" Then
                ClientName = Language_STD.LanguageMain_Get_Word("MasterForm_SaveAsFile", "SaveFileDialog.Filter")
            End If
            SaveDialog.Filter = ClientName + File_AttFix
            ' The suggested name is the last part of FileName, so a new window offers its title,
            ' such as "Calculation3".
            SaveDialog.FileName = My.Computer.FileSystem.GetName(.FileName)

            'Pokazanie formy
            If SaveDialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'Get file path
                .FileName = SaveDialog.FileName

                'Actual Change info
                .Text = .FileName

                'Lista Save
                Call .Lista_Save()

                'Set INI_File_Array - LastDir
                INIFile.INI_File_Array(3).Value = My.Computer.FileSystem.GetParentPath(.FileName)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Saves the active list in place when its FileName exists on disk; otherwise, as for a
    ''' never-saved window whose FileName is only its title, it runs Save As through its menu item.
    ''' </summary>
    Private Sub SaveFile(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Save.Click, ToolStripButton_Save.Click
        Me.Active_Form = Me.ActiveMdiChild

        'Window Creating
        Dim SaveDialog As New SaveFileDialog

        'Set user defined settings
        With Me.Active_Form
            If Not My.Computer.FileSystem.FileExists(.FileName) Then
                Me.ToolStripMenuItem_SaveAs.PerformClick()
            Else
                ' Save the file
                Call .Lista_Save()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Closing the main form raises FormClosed, where the settings are saved.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Exit.Click
        ' Close All
        Me.Close()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Cascade.Click
        ' Layout MDI Forms As Forms Cascader Over
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_TileVertical.Click
        ' Layout MDI Forms As Tile Vertical
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_TileHorizontal.Click
        ' Layout MDI Forms As Tile Horizontal
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    Private Sub ArrangeIconsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_ArrangeIcons.Click
        ' Layout MDI Forms As Arrange Icons
        Me.LayoutMdi(MdiLayout.ArrangeIcons)
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_CloseAll.Click
        ' Close all child forms of the parent.
        Dim ChildForm As Form
        ' MdiChildren returns an array, so closing children inside the loop does not change what
        ' is being walked.
        For Each ChildForm In Me.MdiChildren
            ChildForm.Close()
        Next
        ' Klawisze then resets the menus to the no-document state and counts the children again
        ' for the Windows menu.
        Call Klawisze()
    End Sub

    ''' <summary>
    ''' Adds to the active list depending on its selected tab: on the pipe items tab the calculation
    ''' list dialog is shown and then DNCalculation and the test pressure are refreshed; on the
    ''' remarks tab the remark form opens in Add mode.
    ''' </summary>
    Private Sub AddItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_AddItem.Click
        Me.Active_Form = Me.ActiveMdiChild
        ' With no list open (Insert or Ctrl+I still reach this item) there is nothing to add to.
        If Me.Active_Form Is Nothing Then Exit Sub

        'Start
        On Error Resume Next
        ' The test pressure is captured before any dialog so the end of the method can tell
        ' whether adding changed it; with On Error Resume Next in force, text that is not numeric
        ' skips this assignment and the value stays 0.
        Dim ActualTestPressureValue As Double = CDbl(Active_Form.TextBox_TestPressure.Text)

        'Tabcontrol
        If Me.Active_Form.TabControl.SelectedTab.Name = Me.Active_Form.TabPage_PipeItems.Name Then
            'Lista Obliczen
            Lista_Obliczen.Start()
            Lista_Obliczen.Tablica()
            Call Language_STD.ListaObliczen_Language()
            Lista_Obliczen.Lista_Show()
            Lista_Obliczen.DataGridView_List.Select()
            ' ShowDialog blocks until the list closes, so the recalculation below sees whatever
            ' was added.
            Lista_Obliczen.ShowDialog()

            'Dalsze obliczenia
            Me.Active_Form.DNCalculation()
            ' Get_PT gives the new test pressure, formatted with Print_Form.Accuracy_01 and
            ' trimmed before it goes back into the text box.
            Me.Active_Form.TextBox_TestPressure.Text = Trim(Format(Me.Active_Form.Get_PT, Print_Form.Accuracy_01))
        End If


        If Me.Active_Form.TabControl.SelectedTab.Name = Me.Active_Form.TabPage_Remarks.Name Then
            Remark.Start()
            Call Language_STD.Remark_Language()
            Remark.Form_Event = "Add"
            Remark.ShowDialog()
        End If

        'Updating
        If Not ActualTestPressureValue = CDbl(Active_Form.TextBox_TestPressure.Text) Then
            ' A changed test pressure opens Updating_01 in TestPressureUpdate mode; 15 before and
            ' 16 after triggers it, an unchanged 15 does not.
            Updating_01.Form_Event = "TestPressureUpdate"
            Call Language_STD.Updating_01_Language()
            Updating_01.ShowDialog()
        End If
    End Sub

    Private Sub EditItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_EditItem.Click
        'Form Active
        Me.Active_Form = Me.ActiveMdiChild
        If Me.Active_Form Is Nothing Then Exit Sub

        Dim LineNumber As Integer = 0
        Dim Lb As New Label

        'Start
        Dim ActualTestPressureValue As Double = CDbl(Active_Form.TextBox_TestPressure.Text)

        'Tabcontrol
        If Me.Active_Form.TabControl.SelectedTab.Name = Me.Active_Form.TabPage_PipeItems.Name Then
            ' GetFirstRow with Selected gives the lowest selected row index, or -1 when nothing is
            ' selected, in which case nothing happens.
            LineNumber = Me.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If LineNumber < 0 Then Exit Sub

            'Obliczenia - Item
            If Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_Rura_01.Item_Type Then
                'Item Pipe
                With Obliczenia_Rura_01
                    ' The row's Item_Type cell is compared with each calculation form's Item_Type
                    ' in turn and the first match edits the row: Edit loads row LineNumber, then
                    ' the form is shown modally; a type that matches none opens nothing, but the
                    ' recalculation below still runs.
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_Luk_01.Item_Type Then
                'Item Elbow
                With Obliczenia_Luk_01
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_Redukcja_01.Item_Type Then
                'Item Reducer
                With Obliczenia_Redukcja_01
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_Trojnik_01.Item_Type Then
                'Item Tee
                With Obliczenia_Trojnik_01
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_Kolnierz_01.Item_Type Then
                'Item Flange 01
                With Obliczenia_Kolnierz_01
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_DnoElipsoidalne_01.Item_Type Then
                'Item End Ellipsoidal
                With Obliczenia_DnoElipsoidalne_01
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_Kolnierz_05.Item_Type Then
                'Item Flange 05
                With Obliczenia_Kolnierz_05
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_DnoPlaskieUDT_01.Item_Type Then
                'Item End Plate UDT Type 01
                With Obliczenia_DnoPlaskieUDT_01
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            ElseIf Me.Active_Form.DataGridView_PipeItems.Item("Item_Type", LineNumber).Value = Obliczenia_DnoPlaskieUDT_02.Item_Type Then
                'Item End Plate UDT Type 02
                With Obliczenia_DnoPlaskieUDT_02
                    .Edit(LineNumber)
                    .ShowDialog()
                End With
            Else
                'Nothing
            End If

            'Dalsze obliczenia
            Me.Active_Form.DNCalculation()
            ' After editing, DNCalculation reruns and the test pressure is refreshed, here
            ' formatted with Print_Form.Accuracy_02.
            Me.Active_Form.TextBox_TestPressure.Text = Trim(Format(Me.Active_Form.Get_PT, Print_Form.Accuracy_02))
        End If

        'Tabcontrol
        If Me.Active_Form.TabControl.SelectedTab.Name = Me.Active_Form.TabPage_Remarks.Name Then
            ' On the remarks tab the selected remark is edited and the Else branch with the
            ' test-pressure comparison is skipped; on the pipe tab this test is False, so that
            ' comparison runs.
            LineNumber = Me.Active_Form.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If LineNumber < 0 Then Exit Sub
            Remark.Edit(LineNumber)
            Remark.ShowDialog()
        Else

            'Updating
            If Not ActualTestPressureValue = CDbl(Active_Form.TextBox_TestPressure.Text) Then
                Updating_01.Form_Event = "TestPressureUpdate"
                Call Language_STD.Updating_01_Language()
                Updating_01.ShowDialog()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Deletes from the active list's current tab, pipe rows by item name and remarks by the
    ''' selected row, then renumbers, recalculates, offers a test-pressure update when the value
    ''' changed, and marks the list as changed.
    ''' </summary>
    Private Sub DeleteItemToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_DeleteItem.Click
        Me.Active_Form = Me.ActiveMdiChild
        If Me.Active_Form Is Nothing Then Exit Sub

        Dim LineNumber As Integer = 0
        Dim Tablica_ItemName As String

        'Start
        Dim ActualTestPressureValue_New As Double
        Dim ActualTestPressureValue_Old As Double = 0
        ActualTestPressureValue_New = 0


        'Tabcontrol
        If Me.Active_Form.TabControl.SelectedTab.Name = Me.Active_Form.TabPage_PipeItems.Name Then
            Dim i As Integer = 0
            Tablica_ItemName = ""

            LineNumber = Me.Active_Form.DataGridView_PipeItems.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If LineNumber < 0 Then Exit Sub
            Tablica_ItemName = Me.Active_Form.DataGridView_PipeItems.Item("Item_Name", LineNumber).Value

            ' All rows sharing the selected row's Item_Name are removed, the scan restarting at
            ' row 0 after each removal; with names A, B, A, C and an A selected, the first pass
            ' removes row 0, the next removes the A now at row 1, and B and C remain.
            Do Until i = Me.Active_Form.DataGridView_PipeItems.RowCount
                If Me.Active_Form.DataGridView_PipeItems.Item("Item_Name", i).Value = Tablica_ItemName Then
                    Me.Active_Form.DataGridView_PipeItems.Rows.RemoveAt(i)

                    'Szukanie od nowa rekordu
                    i = 0
                Else
                    'Nastepny rekord
                    i = i + 1
                End If
            Loop

            'Numbering
            Call Me.Active_Form.Numbering_Lista()

            'Dalsze obliczenia
            Me.Active_Form.DNCalculation()
            ' The old value is read after DNCalculation but before Get_PT overwrites the text box,
            ' and the new one right after, so only a change made by this deletion counts.
            ActualTestPressureValue_Old = CDbl(Active_Form.TextBox_TestPressure.Text)
            Me.Active_Form.TextBox_TestPressure.Text = Trim(Format(Me.Active_Form.Get_PT, Print_Form.Accuracy_02))
            ActualTestPressureValue_New = CDbl(Active_Form.TextBox_TestPressure.Text)
        End If

        'Tabcontrol
        If Me.Active_Form.TabControl.SelectedTab.Name = Me.Active_Form.TabPage_Remarks.Name Then
            ' On the remarks tab both pressure values stay 0, so no update dialog follows a remark
            ' deletion.
            LineNumber = Me.Active_Form.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            If LineNumber < 0 Then Exit Sub
            Me.Active_Form.DataGridView_Remarks.Rows.RemoveAt(LineNumber)
            Call Me.Active_Form.Numbering_Uwagi()
        End If

        'Update
        ' With no row left there is nothing to update (Updating_01 needs a selected row).
        If Not ActualTestPressureValue_Old = ActualTestPressureValue_New And Me.Active_Form.DataGridView_PipeItems.RowCount > 0 Then
            Updating_01.Form_Event = "TestPressureUpdate"
            Call Language_STD.Updating_01_Language()
            Updating_01.ShowDialog()
        End If

        'Klawisze
        Call Klawisze()

        'Save State
        Me.Active_Form.Change_Status = True
        ' Change_Status marks the list as changed, and its own Klawisze then refreshes the list
        ' window's buttons after the main menus were reset just above.
        Me.Active_Form.Klawisze()
    End Sub

    ''' <summary>
    ''' Print_Form is started, translated and filled with the installed printers before it is shown
    ''' modally for the active list.
    ''' </summary>
    Private Sub PrintToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_Print.Click, ToolStripButton_Print.Click
        Me.Active_Form = Me.ActiveMdiChild

        With Print_Form
            .Start()
            Call Language_STD.PrintForm_Language()
            .Load_PrintersComboBox()
            .ShowDialog()
        End With
    End Sub

    ''' <summary>
    ''' Prepares Print_Form without showing it, shows its PrintDocument in the preview dialog, and
    ''' closes Print_Form once the preview returns.
    ''' </summary>
    Private Sub PrintPreviewToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton_PrintPreview.Click, ToolStripMenuItem_PrintPreview.Click
        Me.Active_Form = Me.ActiveMdiChild

        'Print form
        With Print_Form
            'Start
            .Start()
            Call Language_STD.PrintForm_Language()
            .Load_PrintersComboBox()
            .Get_Global_Const()
        End With

        'Print Preview
        With Me.PrintPreviewDialog
            'Buttons (under Mono the toolbar is a ToolBar, Controls(0), and Controls(1) is the preview)
            If TypeOf .Controls(0) Is ToolBar Then DirectCast(.Controls(0), ToolBar).Buttons(0).Visible = False Else DirectCast(.Controls(1), ToolStrip).Items(0).Visible = False

            'Icon
            .PrintPreviewControl.FindForm.Icon = My.Resources.Page_Preview_Icon
            ' FindForm on the preview control returns the preview dialog itself, so the icon and
            ' window settings land on the dialog.
            .ShowIcon = True

            'Print file
            .Document = Print_Form.PrintDocument

            'Start page
            .PrintPreviewControl.StartPage = 0

            'Size
            .Width = 600
            ' StartPage 0 just above makes the preview open on the first page.
            .Height = 800

            'Location
            .PrintPreviewControl.FindForm.StartPosition = FormStartPosition.CenterParent

            'Maximize button
            .PrintPreviewControl.FindForm.MaximizeBox = True

            'Show
            .ShowDialog()
        End With
        Call Print_Form.Close()
    End Sub

    ''' <summary>
    ''' Switches to English: the language button shows the EN flag and code, main texts and menus
    ''' are reloaded, the norm and fluid lists are read again from their _EN files, and each open
    ''' list is relabelled; material groups are not reloaded, their file name carrying no language
    ''' code.
    ''' </summary>
    Private Sub ENToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_EN.Click
        Me.LanguageChange_Status = True

        'Choose language
        ToolStripButton_Language.Image = My.Resources.EN
        ' The tooltip text is the language code that Load_Norm and Load_Fluid put into their file
        ' names, so it must change before they run.
        ToolStripButton_Language.ToolTipText = "EN"

        'Language file = Global Language
        Call Language_STD.Load_LanguageMain()

        'Language = Menus
        Call Language_STD.MasterForm_Language()

        'Norm list
        Call Load_Norm()

        'Fluid list
        Call Load_Fluid()

        'Language-Language
        If Lista_FormNumber > 0 Then
            Dim ListaForm As Lista_00
            ' For each open list the texts are reapplied, the test-pressure type options reloaded,
            ' and the module-type index stored in ModuleTypeCB_Status while the combo still holds
            ' the old list, before Load_ModuleType refills it.
            For Each ListaForm In Me.MdiChildren
                'Language File
                Call Language_STD.Lista_00_Language(ListaForm)

                'Language File
                Call Language_STD.TablicaLista_Language(ListaForm)

                'Language File
                Call Language_STD.RemarksLista_Language(ListaForm)

                'RadioButton
                Call ListaForm.Load_TestPressureType()

                'ModuleTypeCB_Status
                ListaForm.ModuleTypeCB_Status = ListaForm.ComboBox_ModuleType.SelectedIndex

                'Module Type
                Call ListaForm.Load_ModuleType()
            Next ListaForm
        End If
        Me.LanguageChange_Status = False
    End Sub

    ''' <summary>
    ''' Same steps as the English handler with the PL code, so the norm and fluid lists come from
    ''' the _PL files.
    ''' </summary>
    Private Sub PLToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem_PL.Click
        Me.LanguageChange_Status = True

        'Choose language
        ToolStripButton_Language.Image = My.Resources.PL
        ToolStripButton_Language.ToolTipText = "PL"

        'Language file = Global Language
        Call Language_STD.Load_LanguageMain()

        'Language = Menus
        Call Language_STD.MasterForm_Language()

        'Norm list
        Call Load_Norm()

        'Fluid list
        Call Load_Fluid()

        'Language-Language
        If Lista_FormNumber > 0 Then
            Dim ListaForm As Lista_00
            For Each ListaForm In Me.MdiChildren

                'Language File
                Call Language_STD.Lista_00_Language(ListaForm)

                'Language File
                Call Language_STD.TablicaLista_Language(ListaForm)

                'Language File
                Call Language_STD.RemarksLista_Language(ListaForm)

                'RadioButton
                Call ListaForm.Load_TestPressureType()

                'ModuleTypeCB_Status
                ListaForm.ModuleTypeCB_Status = ListaForm.ComboBox_ModuleType.SelectedIndex

                'Module Type
                Call ListaForm.Load_ModuleType()
            Next ListaForm
        End If
        Me.LanguageChange_Status = False
    End Sub

    Private Sub HelpToolStripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripButton_Help.Click
        ' The Help button runs Email_Create.
        Call Email_Create()
    End Sub
End Class
