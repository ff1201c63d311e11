''' <summary>
''' Both tests run on the program's single UI thread through UI: one runs the licence check alone
''' and expects it to fail with its demo texts, the other runs the start behind the check and
''' inspects folders, INI, language and window; the shared collection keeps them from running in
''' parallel.
''' </summary>
<Collection("Program")>
Public Class Start_Tests

    <Fact>
    Public Sub Start_Runs_The_Demo_Expiry_Check_Which_Fails_On_Todays_Clock()
        UI(Sub()
               Dim Check As New LicenceValidation_01
               Language_STD.LicenceValidation_Language()
               Check.Start()
               Assert.False(Check.Validation_Status)
               Assert.Equal("DEMO Session ended", Check.Label_Task.Text)
               Assert.Equal("DEMO Session expired on: 2025-12-30", Check.Label_Item.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Start_Behind_The_Check_Sets_Folders_Ini_Language_And_Window()
        UI(Sub()
               ' Behind_Licence runs only once per process, so this test may see state left by an
               ' earlier caller.
               Behind_Licence()
               Assert.True(Directory.Exists(Master_Folder & "Data"))
               Assert.True(Directory.Exists(Master_Folder & "Logo"))
               Assert.True(Directory.Exists(Master_Folder & "PDF"))
               Assert.Equal("PipeCount_INI", INIFile.INI_File_Array(0).ID)
               Assert.Equal("EN", MF().ToolStripButton_Language.ToolTipText)
               Assert.Equal("DEMO Session expired on: 2025-12-30", MF().ToolStripStatusLabel.Text)
               Assert.Equal(New Drawing.Size(800, 600), MF().MinimumSize)
               Assert.True(MF().ToolStripMenuItem_New.Enabled)
           End Sub)
    End Sub
End Class
