'------------------------------------------------------------------------------
' The data files in Data\ and the PL language file, read through the program's own loaders.
'------------------------------------------------------------------------------
<Collection("Program")>
Public Class Data_Tests

    ''' <summary>
    ''' Returns the project's default form instances from My.Forms, so the pickers driven below are
    ''' the same instances the program's own code reaches through My.Forms.
    ''' </summary>
    Private Shared Function Forms() As Pipe_Count_V7_DEMO.My.MyProject.MyForms
        Return Pipe_Count_V7_DEMO.My.MyProject.Forms
    End Function

    <Fact>
    Public Sub Data_Files_Load_Through_The_Programs_Loaders()
        ' The body runs as a lambda handed to UI, and Behind_Licence comes first in it. The
        ' asserts then read the arrays the loaders filled from the shipped data files, so changing
        ' a record count in one of those files changes these numbers.
        UI(Sub()
               Behind_Licence()
               ' Index: dummy record 0 + 8 standards = 9 records, UBound 9 (empty last slot).
               Assert.True(Normy_Event)
               Assert.Equal(9, UBound(Normy))
               ' Index 1 is the first real standard, because record 0 is the dummy.
               Assert.Equal("EN 10216-2", Normy(1).NormName)
               ' Ctrl+B needs UBound(Normy) > 1; Ctrl+M UBound(MaterialGroup) > 1: 4 groups.
               Assert.True(MaterialGroup_Event)
               Assert.Equal(4, UBound(MaterialGroup))
               Assert.Equal("1.1", MaterialGroup(0).MaterialGroup)
               ' Fluids: "FluidData","Fluid", then 3 records of 5 strings; 17 strings give UBound 18.
               Assert.True(Fluid_Event)
               Assert.Equal(18, UBound(Fluid))
               ' Fluid is one flat string array: indices 0 and 1 hold the header strings, so the
               ' first record starts at Fluid(2).
               Assert.Equal({"Fluid", "Water", "997"}, {Fluid(1), Fluid(2), Fluid(3)})
           End Sub)
    End Sub

    <Fact>
    Public Sub Pipe_Lookup_Reads_A_Size_And_A_Material_Value_From_Its_File()
        UI(Sub()
               Behind_Licence()
               With Forms().Norma_Rura
                   ' The sender is set before Start, and the standard list is loaded after it. The
                   ' pickers are driven in this order throughout these tests.
                   .Form_Sender = Forms().Obliczenia_Rura_01.MeToForm_Sender
                   .Start()
                   .Load_Pipe_NormName()
                   Assert.Equal("EN 10216-2", .ComboBox_Standard.Text)
                   ' Sizes 33,7 / 60,3 / 88,9; 60,3 comes in 2,9 and 3,6.
                   Assert.Equal(3, .ComboBox_D1.Items.Count)
                   ' Index 1 is the second of the three sizes, 60,3, which has two wall
                   ' thicknesses.
                   .ComboBox_D1.SelectedIndex = 1
                   Assert.Equal(60.3, CDbl(.ComboBox_D1.Text))
                   ' The thickness items are held as Double, so Cast(Of Double) succeeds and the
                   ' comparison is numeric, in file order.
                   Assert.Equal({2.9, 3.6}, .ComboBox_En1.Items.Cast(Of Double)().ToArray())
                   .Close()
               End With
               With Forms().Norma_Material
                   ' P235GH, en 18 lies in the band 16<T<=40: Rp0,2 at 20 °C 225 MPa, Rm 360..500.
                   .Standard_Set = "EN 10216-2" : .en = 18
                   .Form_Sender = Forms().Obliczenia_Rura_01.MeToForm_Sender
                   .Start()
                   Assert.Equal("EN 10216-2", .ComboBox_Standard.Text)
                   Assert.Equal(225.0, .RPPokojowa)
                   Assert.Equal("360", .TextBox_RmMin.Text)
                   Assert.Equal("500", .TextBox_RmMax.Text)
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub PL_Menu_Item_Appears_And_Switches_Menus_Standards_And_Fluids_To_Polish()
        UI(Sub()
               Behind_Licence()
               ' Switching to PL rewrites shared state (menu texts, Normy, Fluid). Finally clicks
               ' EN again so the other tests in the "Program" collection see English even if an
               ' assert fails.
               Try
                   Assert.True(MF().ToolStripMenuItem_PL.Enabled)
                   MF().ToolStripMenuItem_PL.PerformClick()
                   Assert.Equal("Plik", MF().toolStripMenuItem_FileMenu.Text)
                   Assert.Equal("Zapisz jako", MF().ToolStripMenuItem_SaveAs.Text)
                   ' A Polish description in Normy(2) shows that the language switch also reloads
                   ' the standards index, not only the menus.
                   Assert.Equal("Kształtki rurowe do przyspawania doczołowego: łuki, zwężki i trójniki", Normy(2).NormDescription)
                   Assert.Equal("Woda", Fluid(2))
               Finally
                   MF().ToolStripMenuItem_EN.PerformClick()
               End Try
               Assert.Equal("File", MF().toolStripMenuItem_FileMenu.Text)
               Assert.Equal("Water", Fluid(2))
           End Sub)
    End Sub

    <Fact>
    Public Sub Load_Norm_Without_The_File_Or_With_A_Wrong_ID_Turns_Standards_Off()
        UI(Sub()
               Behind_Licence()
               ' The first Load_Norm call runs with the XX language and no such file. The second
               ' runs with a file whose strings are "Lista_Lang","Norm".
               Dim Wrong = Master_Folder & "Data\Standards_XX.nom"
               Try
                   MF().ToolStripButton_Language.ToolTipText = "XX"
                   MF().Load_Norm()
                   Assert.False(Normy_Event)
                   Write_Strings(Wrong, "Lista_Lang", "Norm")
                   ' Normy_Event is forced True before the second call, so a False afterwards can
                   ' only come from that call.
                   Normy_Event = True
                   MF().Load_Norm()
                   Assert.False(Normy_Event)
               Finally
                   ' The test file is removed and EN reloaded, so Normy holds the shipped index
                   ' again; the assert after End Try checks this.
                   File.Delete(Wrong)
                   MF().ToolStripButton_Language.ToolTipText = "EN"
                   MF().Load_Norm()
               End Try
               Assert.True(Normy_Event)
           End Sub)
    End Sub

    <Fact>
    Public Sub Load_Fluid_Without_The_File_Turns_Fluids_Off()
        UI(Sub()
               Behind_Licence()
               Try
                   ' With the XX language no fluid file is found, so Load_Fluid must leave
                   ' Fluid_Event False.
                   MF().ToolStripButton_Language.ToolTipText = "XX"
                   MF().Load_Fluid()
                   Assert.False(Fluid_Event)
               Finally
                   MF().ToolStripButton_Language.ToolTipText = "EN"
                   MF().Load_Fluid()
               End Try
               Assert.True(Fluid_Event)
           End Sub)
    End Sub

    <Fact>
    Public Sub Load_MaterialGroup_Without_The_File_Or_With_A_Wrong_ID_Turns_Groups_Off()
        UI(Sub()
               Behind_Licence()
               Dim Wrong = Master_Folder & "Data\Groups_XX.nom"
               Try
                   ' With this name the loader looks for the file that Wrong names. The file is
                   ' absent at first, then present with the strings
                   ' "Lista_Norm","Item","Properties".
                   MaterialGroup_File = "Groups_XX"
                   MF().Load_MaterialGroup()
                   Assert.False(MaterialGroup_Event)
                   Write_Strings(Wrong, "Lista_Norm", "Item", "Properties")
                   ' Set True first, so the False assert below comes from the second load alone.
                   MaterialGroup_Event = True
                   MF().Load_MaterialGroup()
                   Assert.False(MaterialGroup_Event)
               Finally
                   File.Delete(Wrong)
                   ' The shipped group file name is restored, so MaterialGroup holds its 4 groups
                   ' again.
                   MaterialGroup_File = "CEN_ISO_TR-20172"
                   MF().Load_MaterialGroup()
               End Try
               Assert.True(MaterialGroup_Event)
           End Sub)
    End Sub

    <Fact>
    Public Sub Language_File_Missing_Or_With_A_Wrong_Header_Hides_PL_And_Keeps_English()
        UI(Sub()
               Behind_Licence()
               Dim Lng = Master_Folder & "PipeCountV7DEMO_PL.lng"
               Dim Keep = Lng & ".keep"
               ' The real PL file is moved aside rather than deleted, so Finally can put it back.
               File.Move(Lng, Keep)
               Try
                   Language_STD.Language_File_Check()
                   Assert.False(MF().ToolStripMenuItem_PL.Enabled)
                   ' A replacement file with the strings "Lista_Norm","MasterForm_Language", and
                   ' Language_File_Check must still disable PL for it.
                   Write_Strings(Lng, "Lista_Norm", "MasterForm_Language", "FileMenu.Text", "Plik")
                   ' Re-enabled before the call, so the False afterwards is that call's result.
                   MF().ToolStripMenuItem_PL.Enabled = True
                   Language_STD.Language_File_Check()
                   Assert.False(MF().ToolStripMenuItem_PL.Enabled)
                   MF().ToolStripButton_Language.ToolTipText = "PL"
                   ' With PL chosen and the flag forced True, Load_LanguageMain on the replacement
                   ' file must clear LangMain_Event.
                   Language_STD.LangMain_Event = True
                   Language_STD.Load_LanguageMain()
                   Assert.False(Language_STD.LangMain_Event)
               Finally
                   ' The test file is deleted first because File.Move does not overwrite an
                   ' existing target.
                   File.Delete(Lng)
                   File.Move(Keep, Lng)
                   MF().ToolStripButton_Language.ToolTipText = "EN"
                   Language_STD.Language_File_Check()
               End Try
               Assert.True(MF().ToolStripMenuItem_PL.Enabled)
           End Sub)
    End Sub

    <Fact>
    Public Sub Material_Lookup_Interpolates_Between_The_Rows_Nearest_The_Design_Temperature()
        UI(Sub()
               Dim L = New_List()
               ' The list's temperature of 150 is the design temperature the material rows are
               ' read at.
               L.TextBox_Temperature.Text = "150"
               ' Each record is ten strings after the "Material" header, and the file ends with
               ' "End".
               Dim Dat = Master_Folder & "Data\Materials_XX.dat"
               ' Rows at 20, 100, 200 (and 300) °C: Name, Number, band, Temp, Rp0,2, Rm min, Rm max, A, At, Type.
               Write_Strings(Dat, "Material",
                   "S355ML", "1.8834", "T<=16", "20", "355", "470", "630", "22", "0", "0",
                   "S355ML", "1.8834", "T<=16", "100", "320", "470", "630", "22", "0", "0",
                   "S355ML", "1.8834", "T<=16", "200", "290", "470", "630", "22", "0", "0",
                   "S355ML", "1.8834", "T<=16", "300", "240", "470", "630", "22", "0", "0",
                   "X5CrNi18-10", "1.4301", "T<=75", "20", "210", "520", "720", "45", "0", "1",
                   "X5CrNi18-10", "1.4301", "T<=75", "100", "157", "450", "720", "45", "0", "1",
                   "X5CrNi18-10", "1.4301", "T<=75", "200", "127", "400", "720", "45", "0", "1",
                   "X5CrNi18-10", "1.4301", "T<=75", "300", "110", "380", "720", "45", "0", "1",
                   "P355NH", "1.0565", "20<T<=40", "20", "345", "490", "630", "22", "0", "0",
                   "P355NH", "1.0565", "T<=30", "100", "304", "490", "630", "22", "0", "0",
                   "P355NH", "1.0565", "T<=30", "200", "254", "490", "630", "22", "0", "0", "End")
               Dim Standards = {"EN 10028-5", "EN 10088-2", "EN 10216-3"}
               Dim N = UBound(Normy)
               ' ReDim Preserve keeps the loaded records and adds three slots. The new standards
               ' fill N to N+2 (N was the empty last slot), so slot N+3 is empty again.
               ReDim Preserve Normy(N + Standards.Length)
               For k = 0 To Standards.Length - 1
                   ' All three standards point at the one test file, and each test row selects its
                   ' material by number, in TextBox_MaterialName.
                   Normy(N + k) = New Baza_Norm With {.NormName = Standards(k), .NormFile = "Materials_XX.dat", .NormDescription = "", .NormItem = "4", .NormMaterial = "0", .NormDim = "1", .PDFFile = ""}
               Next
               Try
                   ' At 150 °C each lies halfway between its rows at 100 and 200 °C.
                   For Each Test In {({"EN 10028-5", "1.8834", "10", "305", "470"}),
                                     ({"EN 10088-2", "1.4301", "10", "142", "425"}),
                                     ({"EN 10216-3", "1.0565", "25", "279", "490"})}
                       With F().Obliczenia_Rura_01
                           .Form_Event = "Add" : .Start()
                           .TextBox_MaterialStandard.Text = Test(0) : .TextBox_MaterialName.Text = Test(1) : .TextBox_En1.Text = Test(2)
                           .Add_Material()
                           F().Norma_Material.Add()
                           ' Halfway values: 1.8834 gives Rp (320+290)/2 = 305 and Rm 470. 1.4301
                           ' gives (157+127)/2 = 142 and (450+400)/2 = 425. 1.0565 at en 25 falls
                           ' in the T<=30 rows: (304+254)/2 = 279, Rm 490.
                           Assert.Equal({Test(0), Test(3), Test(4)}, {.TextBox_MaterialStandard.Text, .TextBox_RPObliczeniowa.Text, .TextBox_Rm.Text})
                       End With
                   Next
               Finally
                   File.Delete(Dat)
                   ' Load_Norm reloads Normy from the shipped index, so the three added standards
                   ' do not outlive the test.
                   MF().Load_Norm()
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub Gasket_Lookup_Offers_A_Fractional_PN_Class_And_Writes_Its_Size()
        UI(Sub()
               New_List()
               Dim Dat = Master_Folder & "Data\Gaskets_XX.dat"
               Write_Strings(Dat, "Size", "2,5", "IBC", "50", "96", "61", "10", "IBC", "50", "107", "61", "Thickness", "2", "Material")
               Dim N = UBound(Normy)
               ' Only one slot is added: the gasket standard takes N, the former empty slot, and
               ' N+1 becomes the new empty one.
               ReDim Preserve Normy(N + 1)
               Normy(N) = New Baza_Norm With {.NormName = "XX gaskets", .NormFile = "Gaskets_XX.dat", .NormDescription = "", .NormItem = "6", .NormMaterial = "1", .NormDim = "0", .PDFFile = ""}
               Try
                   Dim Joint = F().Obliczenia_Kolnierz_01.MeToForm_Sender
                   ' The joint's PN 2,5 and DN 50 are set before the gasket form and the picker
                   ' start with the joint as their sender. The picker then has to offer the
                   ' fractional class 2,5.
                   F().Obliczenia_Kolnierz_01.Flange_PN = 2.5 : F().Obliczenia_Kolnierz_01.Flange_DN = 50
                   F().Wymiary_Uszczelka.Form_Sender = Joint : F().Wymiary_Uszczelka.Form_Event = "Add" : F().Wymiary_Uszczelka.Start()
                   With F().Norma_Uszczelka
                       .Form_Sender = Joint : .Standard_Set = "XX gaskets" : .Start() : .Load_Gasket_NormName() : .Show()
                       ' OK writes the picker's choice back into Wymiary_Uszczelka. The assert
                       ' checks the standard name and the Uz/Uw pair 96 and 61 from the test file.
                       .Button_OK.PerformClick()
                   End With
                   With F().Wymiary_Uszczelka
                       Assert.Equal({"XX gaskets", "96", "61"}, {.TextBox_ItemStandard.Text, .TextBox_Uz.Text, .TextBox_Uw.Text})
                   End With
               Finally
                   File.Delete(Dat)
                   MF().Load_Norm()
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub Material_Lookup_Starts_When_No_Standard_Holds_Materials()
        UI(Sub()
               New_List()
               Try
                   ' The loop stops before the empty last slot. Every filled standard is marked
                   ' with NormMaterial "1", which leaves no standard holding materials.
                   For k = 0 To UBound(Normy) - 1 : Normy(k).NormMaterial = "1" : Next
                   ' The material picker is started once per sender, with the pipe form used
                   ' twice. Each start must end with both combos empty; the single assert checks
                   ' this through the sum of their counts.
                   For Each Sender In {F().Obliczenia_Rura_01.MeToForm_Sender, F().Wymiary_Uszczelka.MeToForm_Sender, F().Obliczenia_Rura_01.MeToForm_Sender}
                       With F().Norma_Material
                           .Standard_Set = "" : .Name_Set = "" : .Form_Sender = Sender : .Start()
                           Assert.Equal(0, .ComboBox_Standard.Items.Count + .ComboBox_Name_01.Items.Count)
                       End With
                   Next
               Finally
                   ' Reloading restores the NormMaterial values that the loop overwrote.
                   MF().Load_Norm()
               End Try
           End Sub)
    End Sub

    ''' <summary>Writes strings as the program's files hold them (BinaryWriter.Write(String)).</summary>
    Private Shared Sub Write_Strings(Name As String, ParamArray Items() As String)
        ' BinaryWriter.Write(String) writes each string with a 7-bit encoded length prefix, UTF-8
        ' by default, so BinaryReader.ReadString reads the same strings back in order. File.Create
        ' truncates any existing file, and Using closes the writer and its stream.
        Using w As New BinaryWriter(File.Create(Name))
            For Each s In Items
                w.Write(s)
            Next
        End Using
    End Sub
End Class
