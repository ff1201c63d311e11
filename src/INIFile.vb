' Keeps program settings as ID/value string pairs in INI_File_Array and stores them in a binary
' file named after the assembly in Master_Folder. INI_File_Load reads the file, or saves defaults
' from INI_File_SetUp when no file exists. INI_File_Save copies the form's language and window
' state into slots 1 and 2, then rewrites the file. MasterForm_Set applies the loaded values back
' to Master_Form.
Imports System.IO

Module INIFile
    Public Structure INI_File_Str
        Dim ID, Value As String
    End Structure

    Public INI_ID_File = "PipeCount_INI"
    Public INI_File As String
    Public INI_File_Event As Boolean
    Public INI_File_Change As Boolean
    ''' <summary>
    ''' Slot 0 holds the file marker; INI_File_SetUp puts language in slot 1, window state in slot 2
    ''' and folder in slot 3.
    ''' </summary>
    Public INI_File_Array() As INI_File_Str

    Public Sub INI_File_Clear()
        ReDim INI_File_Array(1)
        INI_File_Array(0).ID = INI_ID_File
        INI_File_Array(0).Value = ""

    End Sub
    Public Sub INI_File_SetUp()
        ReDim INI_File_Array(3)
        INI_File_Array(0).ID = INI_ID_File
        INI_File_Array(0).Value = ""
        INI_File_Array(1).ID = "Language"
        INI_File_Array(1).Value = "EN"
        INI_File_Array(2).ID = "Window"
        INI_File_Array(2).Value = "Min"
        INI_File_Array(3).ID = "Folder"
        INI_File_Array(3).Value = ""

    End Sub

    Sub INI_File_Load()
        Dim Filename As String
        Dim Lab As New Label

        ' Sets INI_File, the path INI_File_Save writes to.
        Filename = Master_Folder & My.Application.Info.AssemblyName & ".ini"
        INI_File = Filename

        If My.Computer.FileSystem.FileExists(Filename) Then
            Dim n As Integer
            INI_File_Event = True
            INI_File_Clear()

            Dim File_Stream As New FileStream(Filename,
                                              FileMode.Open,
                                              FileAccess.Read)
            Dim File_Stream_R As New BinaryReader(File_Stream)

            ' Each pair is two length-prefixed strings, as BinaryWriter.Write(String) produces in
            ' INI_File_Save.
            Do While File_Stream.Length > File_Stream.Position
                INI_File_Array(n).ID = File_Stream_R.ReadString
                ' A first ID other than INI_ID_File returns at once, so the defaults step below is
                ' skipped.
                If INI_File_Array(0).ID <> INI_ID_File Then Exit Sub
                INI_File_Array(n).Value = File_Stream_R.ReadString
                If File_Stream.Length > File_Stream.Position Then
                    ' A slot is added only while bytes remain: four pairs grow the array to upper
                    ' bound 4 with n = 3.
                    ReDim Preserve INI_File_Array(UBound(INI_File_Array) + 1)
                    n += 1
                End If
            Loop
            ' INI_File_Clear starts with two slots, so the array ends one past the last pair read;
            ' it is cut to the pairs read, as INI_File_Save writes every slot.
            ReDim Preserve INI_File_Array(n)

            File_Stream_R.Close()
            File_Stream.Close()
            File_Stream.Dispose()

        End If
        ' A missing file gets the defaults written, so the next load finds one.
        If (My.Computer.FileSystem.FileExists(Filename) = False) Or (INI_File_Event = False) Then
            INI_File_SetUp()
            INI_File_Save()
        End If
    End Sub
    Sub INI_File_Save()
        Dim File_Stream As New FileStream(INI_File,
                                          FileMode.Create,
                                          FileAccess.Write)
        Dim File_Stream_W As New BinaryWriter(File_Stream)

        ' Indexes 1 and 2 require at least three slots in the array.
        If Master_Form.ToolStripButton_Language.ToolTipText = "EN" Then INI_File_Array(1).Value = "EN"
        If Master_Form.ToolStripButton_Language.ToolTipText = "PL" Then INI_File_Array(1).Value = "PL"
        If Master_Form.WindowState = FormWindowState.Maximized Then
            INI_File_Array(2).Value = "Max"
        Else
            INI_File_Array(2).Value = "Min"

        End If
        For i As Integer = 0 To UBound(INI_File_Array)
            File_Stream_W.Write(INI_File_Array(i).ID)
            File_Stream_W.Write(INI_File_Array(i).Value)
        Next

        File_Stream_W.Close()
        File_Stream.Close()
        File_Stream.Dispose()

    End Sub
    Public Sub MasterForm_Set()
        ' Clicking EN first sets a base language; PL is applied only if its menu item is enabled.
        Master_Form.ToolStripMenuItem_EN.PerformClick()
        If Master_Form.ToolStripMenuItem_PL.Enabled And
          INI_File_Array(1).Value = "PL" Then Master_Form.ToolStripMenuItem_PL.PerformClick()
        If INI_File_Array(2).Value = "Max" Then
            Master_Form.WindowState = FormWindowState.Maximized
        Else
            Master_Form.WindowState = FormWindowState.Normal
        End If

    End Sub
End Module
