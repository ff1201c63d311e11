' Loads a saved pipe project from a binary file of length-prefixed strings into the active form of
' Master_Form, and shows progress while it works. Task_Buffering reads every string, cuts the list
' at the section markers ProjectData, PipeConditions, PipeElements and PipeRemarks, and sets the
' first stage. From then on a Timer drives the work: each Tick raises Current_Item by one and
' calls the handler for the stage named in Form_Event. Each handler copies one field, one grid row
' or one remark, and when Current_Item reaches ProgressBar.Maximum it resets Current_Item and
' calls Timer_SetUp with the next stage name. FileVer chooses the V6 or V7 field layout, and only
' the V6 path sends the grid through Task_PipeItems_Validate before the remarks, finishing steps
' and Close.
Imports System.IO

''' <summary>
''' Progress form whose stages run in this order: project data, pipe conditions, pipe items,
''' validation (FileVer up to 6 only), remarks, finishing and close. Form_Event and Current_Item
''' carry the position from one Tick to the next.
''' </summary>
Public Class ReadFile_01
    ''' <summary>
    ''' Path opened by Task_Buffering; it has to be set before the form is shown, because the Shown
    ''' event starts reading at once.
    ''' </summary>
    Public FileName As String = ""
    ''' <summary>
    ''' Read on every Tick: values of 6 or less use the V6 handlers and exactly 7 uses the V7 ones;
    ''' for any other value no stage handler runs.
    ''' </summary>
    Public FileVer As Double = 0
    ''' <summary>
    ''' Seconds value that Start multiplies by 1000 to get milliseconds, so 0.1 becomes 100.
    ''' </summary>
    Private TimerInterval_Sec As Double = 0.1
    ''' <summary>
    ''' Name of the running stage; it is compared with the TaskName_ strings by plain equality, so
    ''' it must hold one of them exactly.
    ''' </summary>
    Public Form_Event As String = ""
    Public MeToForm_Sender As String = "ReadFile_01"
    Public FormType_ReadFile As String = "ReadFile"
    ''' <summary>
    ''' Index into the current section list, shared by Tick and the stage handlers; Tick raises it
    ''' before the handler runs, so the first value handled is index 1, which skips the marker
    ''' stored at index 0.
    ''' </summary>
    Private Current_Item As Integer = 0
    ''' <summary>
    ''' Every string read from the file, in order; Task_Buffering leaves one empty slot after the
    ''' last string, so UBound equals the number of strings read.
    ''' </summary>
    Public Lista_File(0) As String
    ''' <summary>
    ''' Section slices cut from Lista_File: index 0 holds the section marker, the values run from 1
    ''' to UBound - 1 and the slot at UBound stays empty, which is why Timer_SetUp takes UBound - 1
    ''' as the last index a stage reaches.
    ''' </summary>
    Private List_ProjectData(0) As String
    Private List_PipeConditions(0) As String
    Private List_PipeItems(0) As String
    Private List_PipeRemarks(0) As String

    ''' <summary>
    ''' Each TaskName_ string is both the stage key stored in Form_Event and the text shown in
    ''' Label_Task, so editing one text changes the display and also the matching in Timer_SetUp and
    ''' the Tick handler.
    ''' </summary>
    Public TaskName_Buffering As String = "Buffering"
    Public TaskName_ProjectData As String = "Project data processing"
    Public TaskName_PipeConditions As String = "Pipe conditions processing"
    Public TaskName_PipeItems As String = "Pipe elements processing"
    Public TaskName_PipeItemsValidate As String = "Pipe elements validate"
    Public TaskName_PipeRemarks As String = "Pipe remarks processing"
    Public TaskName_Finishing As String = "Finishing processing"
    Public TaskName_Close As String = "Close"

    ''' <summary>
    ''' Fonts are applied on load, before Shown starts the reading.
    ''' </summary>
    Private Sub ReadFile_01_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Form_Font_Set()
    End Sub
    ''' <summary>
    ''' Loading starts only when the form is first displayed, so the progress controls exist and are
    ''' visible while Task_Buffering reads the file on this thread.
    ''' </summary>
    Private Sub ReadFile_01_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        Start()
    End Sub
    ''' <summary>
    ''' Stops the timer so that no further Tick calls a handler on a disposed form, clears the
    ''' active form's Change_Status, and then disposes this form; Timer_SetUp gets here through
    ''' Close when the Close stage is set.
    ''' </summary>
    Private Sub ReadFile_01_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Timer.Stop()
        Timer.Enabled = False
        With Master_Form.Active_Form
            .Change_Status = False
        End With
        Dispose()
    End Sub
    Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont
            .Label_Task.Font = Form_STD_NormalFont
            .Label_Item.Font = Form_STD_NormalFont
        End With
    End Sub
    ''' <summary>
    ''' Clears the title and item label, shows the refresh icon, prepares a progress bar that starts
    ''' at 0 and steps by 1, and then reads the file at once; the timer is first started later, by
    ''' Timer_SetUp called from Task_Buffering.
    ''' </summary>
    Sub Start()
        Dim Temp As String = ""

        Text = Temp
        PictureBox_Logo.Image = My.Resources.Document_Refresh_64x64

        TimerInterval_Sec *= 1000
        ProgressBar.Minimum = 0
        ProgressBar.Step = 1
        Label_Task.Text = TaskName_Buffering
        Label_Item.Text = Temp
        Task_Buffering()
    End Sub
    ''' <summary>
    ''' Switches to the stage named in Form_Event: stops the timer, sets ProgressBar.Maximum to the
    ''' last index the stage will reach, resets the bar and restarts the timer. Maximum is also the
    ''' end test in every handler, and Tick writes Current_Item into ProgressBar.Value, so
    ''' Current_Item must never go past it.
    ''' </summary>
    Sub Timer_SetUp()
        Dim Temp As String = ""

        Timer.Stop()
        If Form_Event = TaskName_ProjectData Then
            ' Example: a ProjectData slice holding the marker and 15 values has UBound 16, so
            ' Maximum is 15 and the stage ends on the tick that handles value 15.
            ProgressBar.Maximum = UBound(List_ProjectData) - 1
        End If
        If Form_Event = TaskName_PipeConditions Then
            ProgressBar.Maximum = UBound(List_PipeConditions) - 1
        End If
        If Form_Event = TaskName_PipeItems Then
            ProgressBar.Maximum = UBound(List_PipeItems) - 1
        End If
        ' Validation finishes within one call, so this Maximum only gives the bar a range; it
        ' reuses the item count.
        If Form_Event = TaskName_PipeItemsValidate Then
            ProgressBar.Maximum = UBound(List_PipeItems) - 1
        End If
        If Form_Event = TaskName_PipeRemarks Then
            ' With no remarks the slice is only the marker and the empty slot (UBound 1). UBound -
            ' 1 would then be 0 and the next Tick could not set Value to 1, so 2 is used instead,
            ' and Task_PipeRemarks lets two empty ticks pass before it moves on.
            If UBound(List_PipeRemarks) > 1 Then
                ProgressBar.Maximum = UBound(List_PipeRemarks) - 1
            Else
                ProgressBar.Maximum = 2
            End If
        End If
        ' Task_Finishing has four steps, numbered 1 to 4.
        If Form_Event = TaskName_Finishing Then
            ProgressBar.Maximum = 4
        End If
        ProgressBar.Value = 0
        Timer.Start()
        ' The Close stage is set by Task_Finishing; the timer that was just restarted is stopped
        ' again in FormClosed.
        If Form_Event = TaskName_Close Then
            Close()
        End If
    End Sub
    ''' <summary>
    ''' Reads the whole file, then cuts Lista_File into the four section lists by walking forward
    ''' from the ProjectData marker. Each marker must appear in this order, because each loop runs
    ''' until its end marker and would otherwise step past the end of Lista_File. Strings ahead of
    ''' ProjectData are skipped.
    ''' </summary>
    Sub Task_Buffering()
        Dim TemItem As Integer = 0
        Dim TemCount As Integer = 0

        Dim File_Stream As FileStream
        Dim File_Reader As BinaryReader

        ' FileMode.Open throws if the file does not exist; this happens before the Try, so nothing
        ' is open yet that would need closing.
        File_Stream = New FileStream(FileName, FileMode.Open, FileAccess.Read)
        File_Reader = New BinaryReader(File_Stream)
        ' Starts again from a single empty slot, so a second load does not append to strings left
        ' from an earlier one.
        ReDim Lista_File(0)

        Try
        With File_Stream
            .Position = 0
            ' BinaryReader.ReadString reads a length prefix and then that many bytes as text, so
            ' the file is a plain sequence of such strings and the loop ends exactly at the end of
            ' the stream.
            Do While File_Stream.Length > File_Stream.Position
                ' Grows the array by one and fills the slot before the new last one; after n
                ' strings the array has n + 1 slots, for example 3 strings fill slots 0 to 2 and
                ' leave slot 3 empty.
                ReDim Preserve Lista_File(UBound(Lista_File) + 1)
                Lista_File(UBound(Lista_File) - 1) = File_Reader.ReadString
            Loop
        End With
        Finally
        ' The reader and the stream are closed whether or not a read fails, for example on a
        ' string cut short at the end of the file.
        File_Reader.Close()
        File_Stream.Close()
        File_Stream.Dispose()
        End Try

        Do While Lista_File(TemItem) <> "ProjectData"
            TemItem += 1
        Loop

        ' TemCount follows the slice's UBound, and the marker itself goes into index 0 on the
        ' first pass. For example, ProjectData, A, B, PipeConditions gives List_ProjectData =
        ' ProjectData, A, B plus an empty slot 3.
        TemCount = 0
        Do While Lista_File(TemItem) <> "PipeConditions"
            ReDim Preserve List_ProjectData(TemCount + 1)
            TemCount = UBound(List_ProjectData)
            List_ProjectData(TemCount - 1) = Lista_File(TemItem)
            TemItem += 1
        Loop

        ' Each loop starts on the marker that ended the loop before, so PipeConditions becomes
        ' index 0 of List_PipeConditions, PipeElements index 0 of List_PipeItems and PipeRemarks
        ' index 0 of List_PipeRemarks.
        TemCount = 0
        Do While Lista_File(TemItem) <> "PipeElements"
            ReDim Preserve List_PipeConditions(TemCount + 1)
            TemCount = UBound(List_PipeConditions)
            List_PipeConditions(TemCount - 1) = Lista_File(TemItem)
            TemItem += 1
        Loop

        TemCount = 0
        Do While Lista_File(TemItem) <> "PipeRemarks"
            ReDim Preserve List_PipeItems(TemCount + 1)
            TemCount = UBound(List_PipeItems)
            List_PipeItems(TemCount - 1) = Lista_File(TemItem)
            TemItem += 1
        Loop

        TemCount = 0
        ' The remarks run up to UBound(Lista_File), the empty slot left by the read loop, so the
        ' last string in the file becomes the last remark.
        Do While TemItem <> UBound(Lista_File)
            ReDim Preserve List_PipeRemarks(TemCount + 1)
            TemCount = UBound(List_PipeRemarks)
            List_PipeRemarks(TemCount - 1) = Lista_File(TemItem)
            TemItem += 1
        Loop

        ' Hands over to the timer-driven stages, starting with project data at index 0, which the
        ' first Tick raises to 1.
        Current_Item = 0
        Form_Event = TaskName_ProjectData
        Timer_SetUp()
    End Sub
    ''' <summary>
    ''' Copies one project field per tick into the active form, chosen by Current_Item. The V6
    ''' layout has 15 values: investor name, two investor address parts, logo file, project name,
    ''' four project address parts, project number, document number, revision, revision description,
    ''' creator and checker. Each label text starts as an English default and is replaced by the
    ''' LanguageMain_Get_Word result for the matching key when that result is not empty. Unlike V7,
    ''' the switch to the next stage sits inside the data check, so it is only reached when the
    ''' slice holds values.
    ''' </summary>
    Sub Task_ProjectData_V6()
        Dim Temp As String = ""

        ' And evaluates both sides; the guard skips all work when the slice holds only the marker
        ' or when Current_Item is 0.
        If UBound(List_ProjectData) > 1 And Current_Item > 0 Then
            With Master_Form.Active_Form
                If Current_Item = 1 Then
                    Temp = "Investor"
                    If LanguageMain_Get_Word("Lista_00_Language", ("InvestorLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("InvestorLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_InvestorName.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 2 Then
                    Temp = "Investor adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("InvestorAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("InvestorAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RichTextBox_InvestorAdress.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 3 Then
                    Temp = "Investor adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("InvestorAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("InvestorAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    ' Item 3 is appended to item 2 with a space between them; item 2 replaces any
                    ' text already in the box, so the parts must come in this order.
                    .RichTextBox_InvestorAdress.Text = .RichTextBox_InvestorAdress.Text + " " + List_ProjectData(Current_Item)
                End If

                If Current_Item = 4 Then
                    Temp = "Logo"
                    Label_Item.Text = Temp
                    ' The logo value is a file name looked up under Master_Folder + Logo_Dir; if
                    ' no such file exists, the active form's picture location is cleared.
                    If My.Computer.FileSystem.FileExists(Master_Folder + Logo_Dir + List_ProjectData(Current_Item)) Then
                        .PictureBox_Logo.ImageLocation = Master_Folder + Logo_Dir + List_ProjectData(Current_Item)
                    Else
                        .PictureBox_Logo.ImageLocation = ""
                    End If
                End If

                If Current_Item = 5 Then
                    Temp = "Project name"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectNameLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectNameLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_ProjectName.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 6 Then
                    Temp = "Project adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RichTextBox_ProjectAdress.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 7 Then
                    Temp = "Project adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    ' Items 7, 8 and 9 each append to the text set by item 6, with a single space
                    ' before each part.
                    .RichTextBox_ProjectAdress.Text = .RichTextBox_ProjectAdress.Text + " " + List_ProjectData(Current_Item)
                End If

                If Current_Item = 8 Then
                    Temp = "Project adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RichTextBox_ProjectAdress.Text = .RichTextBox_ProjectAdress.Text + " " + List_ProjectData(Current_Item)
                End If

                If Current_Item = 9 Then
                    Temp = "Project adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RichTextBox_ProjectAdress.Text = .RichTextBox_ProjectAdress.Text + " " + List_ProjectData(Current_Item)
                End If

                If Current_Item = 10 Then
                    Temp = "Project no."
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectNoLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectNoLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_ProjectNo.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 11 Then
                    Temp = "Document no."
                    If LanguageMain_Get_Word("Lista_00_Language", ("DocumentNoLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("DocumentNoLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_DocumentNo.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 12 Then
                    Temp = "Revision"
                    If LanguageMain_Get_Word("Lista_00_Language", ("RevisionLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("RevisionLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Revision.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 13 Then
                    Temp = "Revision description"
                    If LanguageMain_Get_Word("Lista_00_Language", ("RevDescriptionLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("RevDescriptionLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_RevDescription.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 14 Then
                    Temp = "Create by"
                    If LanguageMain_Get_Word("Lista_00_Language", ("CreateLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("CreateLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Create.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 15 Then
                    Temp = "Checked by"
                    If LanguageMain_Get_Word("Lista_00_Language", ("CheckedLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("CheckedLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Checked.Text = List_ProjectData(Current_Item)
                End If
            End With

            ' On the last value (Maximum = UBound - 1), resets Current_Item to 0 and moves to pipe
            ' conditions; Tick then calls the pipe conditions handler in the same pass, and its
            ' Current_Item > 0 guard keeps it idle until the next tick.
            If Current_Item = ProgressBar.Maximum Then
                Current_Item = 0
                Form_Event = TaskName_PipeConditions
                Timer_SetUp()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Same per-tick copying for the V7 layout, which has 11 values: investor name, one investor
    ''' address, logo file, project name, one project address, project number, document number,
    ''' revision, revision description, creator and checker.
    ''' </summary>
    Sub Task_ProjectData_V7()
        Dim Temp As String = ""

        If UBound(List_ProjectData) > 1 And Current_Item > 0 Then
            With Master_Form.Active_Form
                If Current_Item = 1 Then
                    Temp = "Investor"
                    If LanguageMain_Get_Word("Lista_00_Language", ("InvestorLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("InvestorLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_InvestorName.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 2 Then
                    Temp = "Investor adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("InvestorAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("InvestorAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RichTextBox_InvestorAdress.Text = List_ProjectData(Current_Item)
                End If

                ' In V7 the logo is item 3, because the investor address is a single value.
                If Current_Item = 3 Then
                    Temp = "Logo"
                    Label_Item.Text = Temp
                    If My.Computer.FileSystem.FileExists(Master_Folder + Logo_Dir + List_ProjectData(Current_Item)) Then
                        .PictureBox_Logo.ImageLocation = Master_Folder + Logo_Dir + List_ProjectData(Current_Item)
                    Else
                        .PictureBox_Logo.ImageLocation = ""
                    End If
                End If

                If Current_Item = 4 Then
                    Temp = "Project name"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectNameLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectNameLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_ProjectName.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 5 Then
                    Temp = "Project adress"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectAdressLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RichTextBox_ProjectAdress.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 6 Then
                    Temp = "Project no."
                    If LanguageMain_Get_Word("Lista_00_Language", ("ProjectNoLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ProjectNoLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_ProjectNo.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 7 Then
                    Temp = "Document no."
                    If LanguageMain_Get_Word("Lista_00_Language", ("DocumentNoLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("DocumentNoLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_DocumentNo.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 8 Then
                    Temp = "Revision"
                    If LanguageMain_Get_Word("Lista_00_Language", ("RevisionLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("RevisionLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Revision.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 9 Then
                    Temp = "Revision description"
                    If LanguageMain_Get_Word("Lista_00_Language", ("RevDescriptionLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("RevDescriptionLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_RevDescription.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 10 Then
                    Temp = "Create by"
                    If LanguageMain_Get_Word("Lista_00_Language", ("CreateLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("CreateLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Create.Text = List_ProjectData(Current_Item)
                End If

                If Current_Item = 11 Then
                    Temp = "Checked by"
                    If LanguageMain_Get_Word("Lista_00_Language", ("CheckedLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("CheckedLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Checked.Text = List_ProjectData(Current_Item)
                End If
            End With

        End If

        ' This end test runs even when the slice holds no values, unlike the V6 handler.
        If Current_Item = ProgressBar.Maximum Then
            Current_Item = 0
            Form_Event = TaskName_PipeConditions
            Timer_SetUp()
        End If
    End Sub
    ''' <summary>
    ''' Copies one pipe condition per tick, values 1 to 16: names and fluid data, four radio-button
    ''' states, the pressure, allowance, temperature and insulation texts, two test pressure
    ''' selections and the module status. Text values go straight into text boxes. The others depend
    ''' on implicit conversion from the stored string, so a radio value must read as a Boolean such
    ''' as True or False and a combo value as an index inside the combo's item range, or an
    ''' exception is raised.
    ''' </summary>
    Sub Task_PipeConditions_V6()
        Dim Temp As String = ""

        If UBound(List_PipeConditions) > 1 And Current_Item > 0 Then
            With Master_Form.Active_Form
                If Current_Item = 1 Then
                    Temp = "Pipe name"
                    If LanguageMain_Get_Word("Lista_00_Language", ("PipeNameLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("PipeNameLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_PipeName.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 2 Then
                    Temp = "Process number"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TAGNumberLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TAGNumberLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_TAGNumber.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 3 Then
                    Temp = "Fluid name"
                    If LanguageMain_Get_Word("Lista_00_Language", ("FluidNameLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("FluidNameLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_FluidName.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 4 Then
                    Temp = "Fluid density"
                    If LanguageMain_Get_Word("Lista_00_Language", ("FluidDensityLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("FluidDensityLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_FluidDensity.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 5 Then
                    Temp = "Fluid group classification acc. to Directive 2014/68/UE (Art.4, par.1.c.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    ' Gas and liquid are stored as two separate Booleans, items 5 and 6, and each
                    ' button's Checked is set from its own value.
                    .RadioButton_Gas.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 6 Then
                    Temp = "Fluid group classification acc. to Directive 2014/68/UE (Art.4, par.1.c.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RadioButton_Liquid.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 7 Then
                    Temp = "Substances classification acc. to Directive 1999/45/EC (Art.2, par.1.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    ' The two classification groups are also separate Booleans, items 7 and 8.
                    .RadioButton_Group01.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 8 Then
                    Temp = "Substances classification acc. to Directive 1999/45/EC (Art.2, par.1.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RadioButton_Group02.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 9 Then
                    Temp = "Maximum allowable (designed) pressure"
                    If LanguageMain_Get_Word("Lista_00_Language", ("PressureLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("PressureLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Pressure.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 10 Then
                    Temp = "Corrosion allowance"
                    If LanguageMain_Get_Word("Lista_00_Language", ("C0Label.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("C0Label.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_C0.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 11 Then
                    Temp = "Maximum allowable (designed) temperature"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TemperatureLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TemperatureLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Temperature.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 12 Then
                    Temp = "Extra force factory"
                    If LanguageMain_Get_Word("Lista_00_Language", ("C2Label.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("C2Label.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_C2.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 13 Then
                    Temp = "Insulation thickness"
                    If LanguageMain_Get_Word("Lista_00_Language", ("InsulationLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("InsulationLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Insulation.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 14 Then
                    Temp = "Test pressure type"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    ' The stored index is selected first and then copied into
                    ' TestPressureTypeCB_Status, so the status matches the index the combo
                    ' actually holds.
                    .ComboBox_TestPressureType.SelectedIndex = List_PipeConditions(Current_Item)
                    .TestPressureTypeCB_Status = .ComboBox_TestPressureType.SelectedIndex
                End If

                If Current_Item = 15 Then
                    Temp = "Test pressure type"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text"))
                    End If
                    Label_Item.Text = Temp

                    ' The pneumatic type is applied only when item 14 chose the pneumatic test.
                    ' This depends on item 14 having been handled on the previous tick, which the
                    ' one-step-per-tick order ensures; otherwise the stored value is skipped.
                    If .ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
                        .ComboBox_PneumaticType.SelectedIndex = List_PipeConditions(Current_Item)
                        .PneumaticTypeCB_Status = .ComboBox_PneumaticType.SelectedIndex
                    End If
                End If

                If Current_Item = 16 Then
                    Temp = "Module"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ModuleTypeLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ModuleTypeLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    ' The module type is stored only as a status value; this handler sets no combo
                    ' for it.
                    .ModuleTypeCB_Status = List_PipeConditions(Current_Item)
                End If
            End With

        End If

        If Current_Item = ProgressBar.Maximum Then
            Current_Item = 0
            Form_Event = TaskName_PipeItems
            Timer_SetUp()
        End If
    End Sub
    ''' <summary>
    ''' Handles the same 16 condition values, in the same order and with the same conversions, as
    ''' Task_PipeConditions_V6, and also hands over to the pipe items stage.
    ''' </summary>
    Sub Task_PipeConditions_V7()

        Dim Temp As String = ""

        If UBound(List_PipeConditions) > 1 And Current_Item > 0 Then
            With Master_Form.Active_Form
                If Current_Item = 1 Then
                    Temp = "Pipe name"
                    If LanguageMain_Get_Word("Lista_00_Language", ("PipeNameLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("PipeNameLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_PipeName.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 2 Then
                    Temp = "Process number"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TAGNumberLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TAGNumberLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_TAGNumber.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 3 Then
                    Temp = "Fluid name"
                    If LanguageMain_Get_Word("Lista_00_Language", ("FluidNameLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("FluidNameLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_FluidName.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 4 Then
                    Temp = "Fluid density"
                    If LanguageMain_Get_Word("Lista_00_Language", ("FluidDensityLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("FluidDensityLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_FluidDensity.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 5 Then
                    Temp = "Fluid group classification acc. to Directive 2014/68/UE (Art.4, par.1.c.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RadioButton_Gas.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 6 Then
                    Temp = "Fluid group classification acc. to Directive 2014/68/UE (Art.4, par.1.c.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("MediumTypeGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RadioButton_Liquid.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 7 Then
                    Temp = "Substances classification acc. to Directive 1999/45/EC (Art.2, par.1.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RadioButton_Group01.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 8 Then
                    Temp = "Substances classification acc. to Directive 1999/45/EC (Art.2, par.1.)"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ClasificationGB.Text"))
                    End If
                    Label_Item.Text = Temp
                    .RadioButton_Group02.Checked = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 9 Then
                    Temp = "Maximum allowable (designed) pressure"
                    If LanguageMain_Get_Word("Lista_00_Language", ("PressureLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("PressureLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Pressure.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 10 Then
                    Temp = "Corrosion allowance"
                    If LanguageMain_Get_Word("Lista_00_Language", ("C0Label.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("C0Label.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_C0.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 11 Then
                    Temp = "Maximum allowable (designed) temperature"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TemperatureLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TemperatureLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Temperature.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 12 Then
                    Temp = "Extra force factory"
                    If LanguageMain_Get_Word("Lista_00_Language", ("C2Label.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("C2Label.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_C2.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 13 Then
                    Temp = "Insulation thickness"
                    If LanguageMain_Get_Word("Lista_00_Language", ("InsulationLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("InsulationLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .TextBox_Insulation.Text = List_PipeConditions(Current_Item)
                End If

                If Current_Item = 14 Then
                    Temp = "Test pressure type"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .ComboBox_TestPressureType.SelectedIndex = List_PipeConditions(Current_Item)
                    .TestPressureTypeCB_Status = .ComboBox_TestPressureType.SelectedIndex
                End If

                If Current_Item = 15 Then
                    Temp = "Test pressure type"
                    If LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("TestPressureTypeLabel.Text"))
                    End If
                    Label_Item.Text = Temp

                    ' As in V6, this depends on the test pressure type that item 14 set on the
                    ' previous tick.
                    If .ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
                        .ComboBox_PneumaticType.SelectedIndex = List_PipeConditions(Current_Item)
                        .PneumaticTypeCB_Status = .ComboBox_PneumaticType.SelectedIndex
                    End If
                End If

                If Current_Item = 16 Then
                    Temp = "Module"
                    If LanguageMain_Get_Word("Lista_00_Language", ("ModuleTypeLabel.Text")) <> "" Then
                        Temp = LanguageMain_Get_Word("Lista_00_Language", ("ModuleTypeLabel.Text"))
                    End If
                    Label_Item.Text = Temp
                    .ModuleTypeCB_Status = List_PipeConditions(Current_Item)
                End If
            End With

        End If

        If Current_Item = ProgressBar.Maximum Then
            Current_Item = 0
            Form_Event = TaskName_PipeItems
            Timer_SetUp()
        End If
    End Sub
    ''' <summary>
    ''' Fills one grid row per tick: adds a row, then writes consecutive values of List_PipeItems
    ''' into columns 1 to Columns.Count - 1, leaving column 0 untouched. Current_Item advances
    ''' inside the loop, so one tick uses Columns.Count - 1 values. The slice must therefore hold a
    ''' whole number of rows, or the reads run into the empty trailing slot or past the end.
    ''' </summary>
    Sub Task_PipeItems_V6()
        Dim Temp_01 As String = ""
        Dim Temp_02 As Integer = 0

        If UBound(List_PipeItems) > 1 And Current_Item > 0 Then
            With Master_Form.Active_Form
                ' Example with 10 columns: a tick that starts with Current_Item 1 writes values 1
                ' to 9 into columns 1 to 9 of the new row and leaves Current_Item at 10 before the
                ' step back.
                For A = 1 To .DataGridView_PipeItems.Columns.Count - 1
                    If A = 1 Then
                        .DataGridView_PipeItems.Rows.Add()
                    End If
                    ' The value for column 2 is shown in Label_Item as the progress text for the
                    ' row.
                    If A = 2 Then
                        Temp_01 = List_PipeItems(Current_Item)
                        Label_Item.Text = Temp_01
                    End If
                    .DataGridView_PipeItems.Item(A, .DataGridView_PipeItems.Rows.Count - 1).Value = List_PipeItems(Current_Item)
                    Current_Item += 1
                Next
                ' Steps back by one because Tick adds one before the next row; Current_Item then
                ' points at the last value written (9 in the example), which is the value the end
                ' test compares.
                Current_Item -= 1
            End With
        End If

        ' After the last row, Current_Item equals UBound - 1; switches to validation, which Tick
        ' runs in this same pass because that handler has no Current_Item guard.
        If Current_Item = ProgressBar.Maximum Then
            Current_Item = 0
            Form_Event = TaskName_PipeItemsValidate
            Timer_SetUp()
        End If
    End Sub

    ''' <summary>
    ''' Turns grid text into codes in one call: descriptions in columns Z and Dim_15 become 0, 1 or
    ''' 2, and for rows whose Item_Type matches Obliczenia_Luk_01, Obliczenia_Redukcja_01 or
    ''' Obliczenia_Trojnik_01, welding type, reducer model and material type texts are swapped
    ''' through WeldingType_List, ReducerModel_List and MaterialType_List, matching column 0 and
    ''' writing column 1. It then raises a negative insulation thickness to 0 and moves to the
    ''' remarks stage.
    ''' </summary>
    Sub Task_PipeItems_Validate()
        Dim Temp_00 As String = ""
        Dim Temp_01 As Integer = 0
        Dim Temp_02 As Integer = 0

        Dim Temp_N0 As New Label                                                '//1.0 Label new

        ' From here on, any runtime error, such as a Nothing cell reaching ToString or non-numeric
        ' insulation text in CDbl, continues at EndError.
        On Error GoTo EndError

        Label_Item.Text = Temp_00

        With Master_Form.Active_Form.DataGridView_PipeItems
            For Temp_02 = 0 To .Rows.Count - 1
                If .Item("Item_Type", Temp_02).Value = Obliczenia_DnoElipsoidalne_01.Item_Type Then
                End If
            Next
        End With

        With Master_Form.Active_Form.DataGridView_PipeItems
            For Temp_02 = 0 To .Rows.Count - 1
                If .Item("Item_Type", Temp_02).Value = Obliczenia_DnoPlaskieUDT_01.Item_Type Then
                End If
            Next
        End With

        '00// Change type description to number
        With Master_Form.Active_Form.DataGridView_PipeItems
            ' Both spellings of each description map to the same code; the tests run one after
            ' another, so a cell already turned into a code matches none of the later tests.
            Temp_00 = "Z"
            For Temp_02 = 0 To .Rows.Count - 1
                If .Item(Temp_00, Temp_02).Value = "Type 01" Then
                    .Item(Temp_00, Temp_02).Value = "0"
                End If
                If .Item(Temp_00, Temp_02).Value = "Typ 01" Then
                    .Item(Temp_00, Temp_02).Value = "0"
                End If
                If .Item(Temp_00, Temp_02).Value = "Type 05" Then
                    .Item(Temp_00, Temp_02).Value = "1"
                End If
                If .Item(Temp_00, Temp_02).Value = "Typ 05" Then
                    .Item(Temp_00, Temp_02).Value = "1"
                End If
                If .Item(Temp_00, Temp_02).Value = "Type 11" Then
                    .Item(Temp_00, Temp_02).Value = "2"
                End If
                If .Item(Temp_00, Temp_02).Value = "Typ 11" Then
                    .Item(Temp_00, Temp_02).Value = "2"
                End If
            Next

            ' Same mapping for Dim_15: Type A becomes 0, B1 becomes 1 and B2 becomes 2, in either
            ' spelling; cells with any other text are left unchanged.
            Temp_00 = "Dim_15"
            For Temp_02 = 0 To .RowCount - 1
                If .Item(Temp_00, Temp_02).Value = "Type A" Then
                    .Item(Temp_00, Temp_02).Value = "0"
                End If
                If .Item(Temp_00, Temp_02).Value = "Typ A" Then
                    .Item(Temp_00, Temp_02).Value = "0"
                End If
                If .Item(Temp_00, Temp_02).Value = "Type B1" Then
                    .Item(Temp_00, Temp_02).Value = "1"
                End If
                If .Item(Temp_00, Temp_02).Value = "Typ B1" Then
                    .Item(Temp_00, Temp_02).Value = "1"
                End If
                If .Item(Temp_00, Temp_02).Value = "Type B2" Then
                    .Item(Temp_00, Temp_02).Value = "2"
                End If
                If .Item(Temp_00, Temp_02).Value = "Typ B2" Then
                    .Item(Temp_00, Temp_02).Value = "2"
                End If
            Next
        End With

        With Master_Form.Active_Form.DataGridView_PipeItems
            For Temp_02 = 0 To .Rows.Count - 1
                If .Item("Item_Type", Temp_02).Value = Obliczenia_Luk_01.Item_Type Then
                    '01// ChangeComboBox Welding Type
                    Temp_00 = "Dim_04"
                    ' Each table is scanned in full along its first dimension; a cell equal to a
                    ' row's column 0 text gets that row's column 1 value as a string, and a cell
                    ' with no match keeps its text.
                    For Temp_01 = 0 To UBound(WeldingType_List)
                        If .Item(Temp_00, Temp_02).Value.ToString = WeldingType_List(Temp_01, 0) Then
                            .Item(Temp_00, Temp_02).Value = WeldingType_List(Temp_01, 1).ToString
                        End If
                    Next
                End If
            Next
        End With

        With Master_Form.Active_Form.DataGridView_PipeItems
            For Temp_02 = 0 To .Rows.Count - 1
                If .Item("Item_Type", Temp_02).Value = Obliczenia_Redukcja_01.Item_Type Then
                    '01// ChangeComboBox Welding Type
                    Temp_00 = "Dim_06"
                    For Temp_01 = 0 To UBound(WeldingType_List)
                        If .Item(Temp_00, Temp_02).Value.ToString = WeldingType_List(Temp_01, 0) Then
                            .Item(Temp_00, Temp_02).Value = WeldingType_List(Temp_01, 1).ToString
                        End If
                    Next

                    '02// ChangeComboBox Reducer Model
                    Temp_00 = "Dim_08"
                    For Temp_01 = 0 To UBound(ReducerModel_List)
                        If .Item(Temp_00, Temp_02).Value.ToString = ReducerModel_List(Temp_01, 0) Then
                            .Item(Temp_00, Temp_02).Value = ReducerModel_List(Temp_01, 1).ToString
                        End If
                    Next

                    '03// ChangeTextBox Reducer Angle
                    Temp_00 = "Dim_09"
                    ' For Obliczenia_Redukcja_01 rows, a Dim_09 value of 0 is raised to 1; the
                    ' cell is compared as a number, so non-numeric text goes to EndError.
                    If .Item(Temp_00, Temp_02).Value = 0 Then
                        .Item(Temp_00, Temp_02).Value = 1
                    End If

                    '04// ChangeComboBox Material Type
                    Temp_00 = "Material_Type"
                    For Temp_01 = 0 To UBound(MaterialType_List)
                        If .Item(Temp_00, Temp_02).Value.ToString = MaterialType_List(Temp_01, 0) Then
                            .Item(Temp_00, Temp_02).Value = MaterialType_List(Temp_01, 1).ToString
                        End If
                    Next
                End If
            Next
        End With

        With Master_Form.Active_Form.DataGridView_PipeItems
            For Temp_02 = 0 To .Rows.Count - 1
                If .Item("Item_Type", Temp_02).Value = Obliczenia_Rura_01.Item_Type Then
                End If
            Next
        End With

        With Master_Form.Active_Form.DataGridView_PipeItems
            For Temp_02 = 0 To .Rows.Count - 1
                If .Item("Item_Type", Temp_02).Value = Obliczenia_Trojnik_01.Item_Type Then
                    '01// ChangeComboBox Welding Type
                    Temp_00 = "Dim_05"
                    For Temp_01 = 0 To UBound(WeldingType_List)
                        If .Item(Temp_00, Temp_02).Value.ToString = WeldingType_List(Temp_01, 0) Then
                            .Item(Temp_00, Temp_02).Value = WeldingType_List(Temp_01, 1).ToString
                        End If
                    Next
                End If
            Next
        End With

        With Master_Form.Active_Form
            ' CDbl throws on text that is not a number; this also lands in EndError, which sets
            ' the value to 0.
            If CDbl(.TextBox_Insulation.Text) < 0 Then
                .TextBox_Insulation.Text = 0
            End If
        End With

        ' Resetting to 0 lets Tick fall through to Task_PipeRemarks in the same pass, where its
        ' guard keeps it idle until the next tick.
        Current_Item = 0
        Form_Event = TaskName_PipeRemarks
        Timer_SetUp()
        ' Exit Sub keeps the normal path from running the error block below.
        Exit Sub
EndError:
        ' On error, insulation is set to 0 and the stage still advances, so a failed conversion
        ' does not halt the load; conversions after the failing cell are not applied.
        Master_Form.Active_Form.TextBox_Insulation.Text = 0

        Current_Item = 0
        Form_Event = TaskName_PipeRemarks
        Timer_SetUp()
    End Sub
    ''' <summary>
    ''' Fills the grid row by row exactly as Task_PipeItems_V6 does, but V7 files then go straight
    ''' to remarks without Task_PipeItems_Validate, so their cells stay as read.
    ''' </summary>
    Sub Task_PipeItems_V7()
        Dim Temp_01 As String = ""
        Dim Temp_02 As Integer = 0

        If UBound(List_PipeItems) > 1 And Current_Item > 0 Then
            With Master_Form.Active_Form
                For A = 1 To .DataGridView_PipeItems.Columns.Count - 1
                    If A = 1 Then
                        .DataGridView_PipeItems.Rows.Add()
                    End If
                    If A = 2 Then
                        Temp_01 = List_PipeItems(Current_Item)
                        Label_Item.Text = Temp_01
                    End If
                    .DataGridView_PipeItems.Item(A, .DataGridView_PipeItems.Rows.Count - 1).Value = List_PipeItems(Current_Item)
                    Current_Item += 1
                Next
                Current_Item -= 1
            End With
        End If

        If Current_Item = ProgressBar.Maximum Then
            Current_Item = 0
            Form_Event = TaskName_PipeRemarks
            Timer_SetUp()
        End If
    End Sub
    ''' <summary>
    ''' Adds one remark per tick as a new row, with the text in column 1, and clears the item label;
    ''' with no remarks the guard skips the rows, and the two ticks set by Timer_SetUp pass before
    ''' finishing starts.
    ''' </summary>
    Sub Task_PipeRemarks()
        Dim Temp_01 As String = ""
        Dim Temp_02 As Integer = 0

        If UBound(List_PipeRemarks) > 1 And Current_Item > 0 Then
            Label_Item.Text = Temp_01
            With Master_Form.Active_Form
                .DataGridView_Remarks.Rows.Add()
                .DataGridView_Remarks.Item(1, .DataGridView_Remarks.Rows.Count - 1).Value = List_PipeRemarks(Current_Item)
            End With
        End If

        If Current_Item = ProgressBar.Maximum Then
            Current_Item = 0
            Form_Event = TaskName_Finishing
            Timer_SetUp()
        End If
    End Sub
    ''' <summary>
    ''' After all data is in place, runs four follow-up calls on the active form, one per tick:
    ''' flange hiding, numbering of the item and remark grids, the DN calculation with the test
    ''' pressure text, and clearing of the change flags. It then requests the Close stage.
    ''' </summary>
    Sub Task_Finishing()
        Label_Item.Text = ""

        If Current_Item > 0 Then
            With Master_Form.Active_Form
                If Current_Item = 1 Then
                    ' Flange_Hide starts from the selected row; Mono selects none in a grid not yet
                    ' shown, so the first row is selected as the OK handlers select theirs.
                    If .DataGridView_PipeItems.RowCount > 0 And .DataGridView_PipeItems.SelectedRows.Count = 0 Then .DataGridView_PipeItems.Rows(0).Selected = True
                    .Flange_Hide()
                End If

                If Current_Item = 2 Then
                    ' Both grids are renumbered here, after every item row and remark row has been
                    ' added.
                    .Numbering_Lista()
                    .Numbering_Uwagi()
                End If

                If Current_Item = 3 Then
                    .DNCalculation()
                    ' The test pressure is read from Get_PT after DNCalculation has run, formatted
                    ' with Print_Form.Accuracy_02 and trimmed.
                    .TextBox_TestPressure.Text = Trim(Format(.Get_PT, Print_Form.Accuracy_02))
                End If

                If Current_Item = 4 Then
                    ' These flags are cleared only after every value, numbering and calculation is
                    ' done, so this is the state the active form keeps; FormClosed clears
                    ' Change_Status once more.
                    .Change_Status = False
                    .PressureListUpdate_Status = False
                    .TestPressureListUpdate_Status = False
                    .TemperatureListUpdate_Status = False
                    .C0ListUpdate_Status = False
                    .C2ListUpdate_Status = False
                End If
            End With

            ' On step 4 the Close stage is set, and Timer_SetUp then closes the form.
            If Current_Item = ProgressBar.Maximum Then
                Current_Item = 0
                Form_Event = TaskName_Close
                Timer_SetUp()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Advances one step per tick: raises Current_Item, shows it on the bar, then calls the handler
    ''' for Form_Event. The stage checks are separate Ifs in pipeline order, so a handler that
    ''' switches Form_Event lets the next stage's handler run in the same tick with Current_Item 0.
    ''' The guards in those handlers keep such calls idle, while Task_PipeItems_Validate, which has
    ''' no guard, does its whole job at that moment.
    ''' </summary>
    Private Sub UpdatingTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer.Tick
        Current_Item += 1
        ' Value must stay between 0 and Maximum; Timer_SetUp sizes Maximum so that a stage's last
        ' step equals it, for example 4 for finishing.
        ProgressBar.Value = Current_Item

        If Form_Event = TaskName_ProjectData Then
            Label_Task.Text = TaskName_ProjectData
            ' A FileVer of 6 or less selects the V6 layouts; only an exact 7 selects V7, and any
            ' other value runs neither.
            If FileVer <= 6 Then
                Task_ProjectData_V6()
            End If
            If FileVer = 7 Then
                Task_ProjectData_V7()
            End If
        End If

        If Form_Event = TaskName_PipeConditions Then
            Label_Task.Text = TaskName_PipeConditions
            If FileVer <= 6 Then
                Task_PipeConditions_V6()
            End If
            If FileVer = 7 Then
                Task_PipeConditions_V7()
            End If
        End If

        If Form_Event = TaskName_PipeItems Then
            Label_Task.Text = TaskName_PipeItems
            If FileVer <= 6 Then
                Task_PipeItems_V6()
            End If
            If FileVer = 7 Then
                Task_PipeItems_V7()
            End If
        End If

        If Form_Event = TaskName_PipeItemsValidate Then
            Label_Task.Text = TaskName_PipeItemsValidate
            Task_PipeItems_Validate()
        End If

        If Form_Event = TaskName_PipeRemarks Then
            Label_Task.Text = TaskName_PipeRemarks
            Task_PipeRemarks()
        End If

        If Form_Event = TaskName_Finishing Then
            Label_Task.Text = TaskName_Finishing
            Task_Finishing()
        End If
    End Sub
End Class
