'------------------------------------------------------------------------------
' Test harness: one STA thread with a message loop for every form, as the program has,
' and the start that Master_Form_Load runs behind the licence check.
'------------------------------------------------------------------------------

<CollectionDefinition("Program", DisableParallelization:=True)>
Public Class Program_Collection
End Class

Public Module Program_Start
    Private Loop_Form As Form
    Private Loop_Ready As New Threading.ManualResetEventSlim(False)
    Private Started As Boolean

    ''' <summary>Runs work on the program's UI thread and rethrows what it throws.</summary>
    Public Sub UI(work As Action)
        If Loop_Form Is Nothing Then
            Dim t As New Threading.Thread(Sub()
                                    Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("pl-PL")
                                    Threading.Thread.CurrentThread.CurrentUICulture = Threading.Thread.CurrentThread.CurrentCulture
                                    Loop_Form = New Form With {.ShowInTaskbar = False}
                                    Dim h = Loop_Form.Handle
                                    Loop_Ready.Set()
                                    Application.Run()
                                End Sub)
            t.SetApartmentState(Threading.ApartmentState.STA)
            t.IsBackground = True
            t.Start()
            Loop_Ready.Wait()
        End If
        Dim failure As Exception = Nothing
        Loop_Form.Invoke(New MethodInvoker(Sub()
                                               Try
                                                   work()
                                               Catch ex As Exception
                                                   failure = ex
                                               End Try
                                           End Sub))
        If failure IsNot Nothing Then Throw New Exception(failure.Message, failure)
    End Sub

    ''' <summary>The program's default form instances, on the UI thread.</summary>
    Friend Function F() As Pipe_Count_V7_DEMO.My.MyProject.MyForms
        Return Pipe_Count_V7_DEMO.My.MyProject.Forms
    End Function

    ''' <summary>A new list, as File>New makes it behind the licence check.</summary>
    Public Function New_List() As Lista_00
        Behind_Licence()
        MF().ToolStripMenuItem_New.PerformClick()
        Return MF().Active_Form
    End Function

    ''' <summary>The program's main window (default instance), on the UI thread.</summary>
    Public Function MF() As Master_Form
        Return Pipe_Count_V7_DEMO.My.MyProject.Forms.Master_Form
    End Function

    ''' <summary>Pumps the message loop until done() holds or the time runs out.</summary>
    Public Function Pump_Until(done As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim limit = Date.Now.AddSeconds(seconds)
        Do Until done()
            If Date.Now > limit Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    ''' <summary>Runs work and returns the text of the MsgBox it shows, or the names of the other modal
    ''' dialogs it shows, each followed by ";"; a timer reads and closes them.</summary>
    Public Function Dialog_Text(work As Action) As String
        Dim Message As String = ""
        Dim Closer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler Closer.Tick, Sub()
                                    For Each Box As Form In Application.OpenForms
                                        If Box.GetType().Name = "MessageBoxForm" Then
                                            ' Mono's message box keeps its text in this field.
                                            Message = Box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(Box)
                                            Box.Close()
                                            Exit For
                                        ElseIf Box.Visible AndAlso Box.Modal Then
                                            Message &= Box.Name & ";"
                                            ' Disposed, as one left without a list may not close.
                                            Box.Dispose()
                                            Exit For
                                        End If
                                    Next
                                End Sub
        Closer.Start()
        work()
        Closer.Dispose()
        Return Message
    End Function

    ''' <summary>Runs work with a stand-in xdg-open first on PATH; returns what it was given, a line each.</summary>
    Public Function Xdg_Open_Calls(work As Action, calls As Integer) As String()
        Dim Bin = Path.Combine(Path.GetTempPath(), "xdg-open-stand-in") & "/", Got = Bin & "calls.txt"
        Dim Old_Path = Environment.GetEnvironmentVariable("PATH")
        Directory.CreateDirectory(Bin) : File.Delete(Got)
        File.WriteAllText(Bin & "xdg-open", "#!/bin/sh" & vbLf & "printf '%s\n' ""$@"" >> '" & Got & "'" & vbLf)
        Process.Start("chmod", "+x " & Bin & "xdg-open").WaitForExit()
        Environment.SetEnvironmentVariable("PATH", Bin & ":" & Old_Path)
        Try
            work()
            Pump_Until(Function() File.Exists(Got) AndAlso File.ReadAllLines(Got).Length >= calls, 10)
        Finally
            Environment.SetEnvironmentVariable("PATH", Old_Path)
        End Try
        Return If(File.Exists(Got), File.ReadAllLines(Got), New String() {})
    End Function

    ''' <summary>What Master_Form_Load does once the licence check has passed; on the UI thread.</summary>
    Public Sub Behind_Licence()
        If Started Then Exit Sub
        Started = True
        Master_Folder = Path.GetDirectoryName(GetType(Master_Form).Assembly.Location) & "\"
        For Each Folder In {Data_Dir, Logo_Dir, PDF_Dir}
            My.Computer.FileSystem.CreateDirectory(Master_Folder + Folder)
        Next
        With MF()
            .Start()
            INIFile.INI_File_Load()
            INIFile.MasterForm_Set()
            Language_STD.Language_File_Check()
            Language_STD.Load_LanguageMain()
            Language_STD.ModuleSTD_Language()
            Language_STD.MasterForm_Language()
            .Klawisze()
            .Load_Norm()
            .Load_Fluid()
            .Load_MaterialGroup()
        End With
    End Sub
End Module
