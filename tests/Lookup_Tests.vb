'------------------------------------------------------------------------------
' Lookups and lists on the shipped data (src/Data): each opened as its caller opens it
' (the caller's own lines, Show in place of ShowDialog), OK pressed, and what it wrote
' back read from the caller.
'------------------------------------------------------------------------------
<Collection("Program")>
Public Class Lookup_Tests

    ''' <summary>The cells of one column in the visible rows of a grid.</summary>
    Private Shared Function Visible(Grid As DataGridView, Column As String) As String()
        Return (From r As DataGridViewRow In Grid.Rows Where r.Visible Select CStr(r.Cells(Column).Value)).ToArray()
    End Function

    <Fact>
    Public Sub Standards_List_Ctrl_B_Shows_Each_Standard_With_A_Data_File_Once()
        UI(Sub()
               Behind_Licence()
               Assert.True(UBound(Normy) > 1)
               With F().Lista_Norm
                   .Form_Type = "NormList" : .Start() : .Show()
                   ' The placeholder record "-" has no file; EN 10253-2 serves three records.
                   Assert.Equal({"EN 10216-2", "EN 10253-2", "EN 1092-1", "IXTEVO", "EN ISO 898-1", "DIN 28011"}, Visible(.DataGridView_List, "NormName"))
                   Assert.True(.Button_PDF.Visible)
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub Material_Groups_List_Ctrl_M_Shows_The_Groups_File()
        UI(Sub()
               Behind_Licence()
               Assert.True(UBound(MaterialGroup) > 1)
               With F().Lista_Norm
                   .Form_Type = "MaterialList" : .Start() : .Show()
                   Assert.Equal({"P235GH", "P265GH", "16Mo3", "X5CrNi18-10"}, Visible(.DataGridView_List, "MaterialName"))
                   Assert.Equal("8.1", .DataGridView_List.Item("MaterialGroup", 3).Value)
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub TS_Help_From_The_Conditions_Tab_Shows_The_Three_Cases()
        UI(Sub()
               Dim L = New_List()
               With F().Lista_Norm
                   .Form_Sender = L.MeToForm_Sender : .Form_Type = "TSHelp" : .Start() : .Show()
                   Assert.Equal(3, .DataGridView_List.RowCount)
                   Assert.Equal("Bolted flange connection", .DataGridView_List.Item("ItemType", 1).Value)
                   Assert.Equal("TS=Tm+20[°C]", .DataGridView_List.Item("WithInsulation", 0).Value)
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub Weld_Factor_Help_Writes_The_Chosen_Z_Into_Pipe_Elbow_And_Reducer()
        UI(Sub()
               New_List()
               Dim Pipe = F().Obliczenia_Rura_01, Elbow = F().Obliczenia_Luk_01, Reducer = F().Obliczenia_Redukcja_01
               Pipe.Form_Event = "Add" : Pipe.Start()
               Elbow.Form_Event = "Add" : Elbow.Start()
               Reducer.Form_Event = "Add" : Reducer.Start()
               For Each Caller In {(Pipe.MeToForm_Sender, Pipe.ComboBox_Z), (Elbow.MeToForm_Sender, Elbow.ComboBox_Z), (Reducer.MeToForm_Sender, Reducer.ComboBox_Z)}
                   Caller.Item2.SelectedIndex = 1
                   With F().Lista_Norm
                       .Form_Sender = Caller.Item1 : .Form_Type = "ZFactorHelp" : .Start() : .Show()
                       ' The caller's current factor ("0,85") is preselected; the user picks "0,7".
                       Assert.Equal(1, .DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected))
                       .DataGridView_List.CurrentCell = .DataGridView_List.Item("Z", 2)
                       .Button_OK.PerformClick()
                   End With
                   Assert.Equal("0,7", Caller.Item2.Text)
                   Assert.Equal(2, Caller.Item2.SelectedIndex)
               Next
           End Sub)
    End Sub

    <Fact>
    Public Sub Pipe_Lookup_Writes_Size_And_Thickness_Tolerance_Into_The_Pipe_Dialog()
        UI(Sub()
               New_List()
               With F().Obliczenia_Rura_01
                   .Form_Event = "Add" : .Start()
                   ' A material already chosen: OK then offers no material dialog.
                   .TextBox_MaterialStandard.Text = "EN 10216-2" : .TextBox_MaterialName.Text = "P235GH"
               End With
               Language_STD.Norma_Rura_Language()
               With F().Norma_Rura
                   .Form_Sender = F().Obliczenia_Rura_01.MeToForm_Sender : .Start() : .Load_Pipe_NormName() : .Show()
                   Assert.Equal("EN 10216-2", .ComboBox_Standard.Text)
                   .ComboBox_D1.SelectedIndex = 1 : .ComboBox_En1.SelectedIndex = 1
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Rura_01
                   Assert.Equal("EN 10216-2", .TextBox_ItemStandard.Text)
                   Assert.Equal("60,3", .TextBox_D1.Text)
                   Assert.Equal("3,6", .TextBox_En1.Text)
                   ' C1 = max(3,6 * 12,5 / 100; 0,4) = 0,45
                   Assert.Equal("0,45", .TextBox_C1.Text)
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub Elbow_Reducer_And_Tee_Lookups_Write_Their_Sizes_Back()
        UI(Sub()
               New_List()
               F().Obliczenia_Luk_01.Form_Event = "Add" : F().Obliczenia_Luk_01.Start()
               Language_STD.Norma_Kolano_Language()
               With F().Norma_Luk
                   .Form_Sender = F().Obliczenia_Luk_01.MeToForm_Sender : .Start() : .Load_Elbow_NormName() : .Show()
                   .ComboBox_D1.SelectedIndex = 1
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Luk_01
                   Assert.Equal({"EN 10253-2", "60,3", "2,9", "76"}, {.TextBox_ItemStandard.Text, .TextBox_D1.Text, .TextBox_En1.Text, .TextBox_R1.Text})
                   ' C1 = 2,9 * 12,5 / 100 = 0,3625, shown as 0,36
                   Assert.Equal("0,36", .TextBox_C1.Text)
               End With

               F().Obliczenia_Redukcja_01.Form_Event = "Add" : F().Obliczenia_Redukcja_01.Start()
               Language_STD.Norma_Redukcja_Language()
               With F().Norma_Redukcja
                   .Form_Sender = F().Obliczenia_Redukcja_01.MeToForm_Sender : .Start() : .Load_Reducer_NormName() : .Show()
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Redukcja_01
                   Assert.Equal({"60,3", "2,9", "33,7", "2,6", "10", "76"}, {.TextBox_D1.Text, .TextBox_En1.Text, .TextBox_D2.Text, .TextBox_En2.Text, .TextBox_Alpha.Text, .TextBox_L1.Text})
               End With

               F().Obliczenia_Trojnik_01.Form_Event = "Add" : F().Obliczenia_Trojnik_01.Start()
               Language_STD.Norma_Trojnik_Language()
               With F().Norma_Trojnik
                   .Form_Sender = F().Obliczenia_Trojnik_01.MeToForm_Sender : .Start() : .Load_TeeNormName() : .Show()
                   .ComboBox_D1.SelectedIndex = 1
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Trojnik_01
                   ' An equal tee: the branch takes the run's size.
                   Assert.Equal({"EN 10253-2", "60,3", "2,9", "60,3", "2,9"}, {.TextBox_ItemStandard.Text, .TextBox_D1.Text, .TextBox_En1.Text, .TextBox_D2.Text, .TextBox_En2.Text})
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub Flange_Gasket_And_Bolt_Lookups_Write_Into_Their_Dialogs()
        UI(Sub()
               New_List()
               Dim Joint = F().Obliczenia_Kolnierz_01.MeToForm_Sender
               With F().Wymiary_Kolnierz
                   .Form_Sender = Joint : .Form_Event = "Add"
                   Language_STD.Wymiary_Kolnierz_Language()
                   .Start() : .Add_Flange()
               End With
               With F().Norma_Kolnierz
                   .Show()
                   .ComboBox_DN.SelectedIndex = 1
                   .Button_OK.PerformClick()
               End With
               With F().Wymiary_Kolnierz
                   Assert.Equal({"EN 1092-1", "165", "125", "18", "M16"}, {.TextBox_ItemStandard.Text, .TextBox_D.Text, .TextBox_K.Text, .TextBox_C1.Text, .TextBox_BoltSize.Text})
               End With
               Assert.Equal(50, CInt(F().Obliczenia_Kolnierz_01.Flange_DN))

               F().Wymiary_Uszczelka.Form_Sender = Joint : F().Wymiary_Uszczelka.Form_Event = "Add" : F().Wymiary_Uszczelka.Start()
               Language_STD.Norma_Uszczelka_Language()
               With F().Norma_Uszczelka
                   .Form_Sender = Joint : .Start() : .Load_Gasket_NormName() : .Show()
                   .Button_OK.PerformClick()
               End With
               With F().Wymiary_Uszczelka
                   ' Preselected from the flange's PN 16 / DN 50.
                   Assert.Equal({"IXTEVO", "107", "61"}, {.TextBox_ItemStandard.Text, .TextBox_Uz.Text, .TextBox_Uw.Text})
               End With

               F().Wymiary_Sruba.Form_Sender = Joint : F().Wymiary_Sruba.Form_Event = "Add" : F().Wymiary_Sruba.Start()
               Language_STD.Norma_Sruba_Language()
               With F().Norma_Sruba
                   .Form_Sender = Joint : .Start() : .Load_BoltNormName() : .Show()
                   .ComboBox_BoltSize.SelectedIndex = 1
                   .Button_OK.PerformClick()
               End With
               With F().Wymiary_Sruba
                   Assert.Equal({"EN ISO 898-1", "M16", "16", "157"}, {.TextBox_ItemStandard.Text, .TextBox_BoltSize.Text, .TextBox_Boltdb.Text, .TextBox_BoltAs.Text})
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub Material_Lookup_Gives_Allowable_Values_At_The_Design_Temperature()
        UI(Sub()
               Dim L = New_List()
               L.TextBox_Temperature.Text = "60"
               With F().Obliczenia_Rura_01
                   .Form_Event = "Add" : .Start() : .TextBox_En1.Text = "2,9"
                   .Add_Material()
               End With
               With F().Norma_Material
                   .Show()
                   Assert.Equal("EN 10216-2", .ComboBox_Standard.Text)
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Rura_01
                   Assert.Equal("EN 10216-2", .TextBox_MaterialStandard.Text)
                   Assert.Equal("1.0345", .TextBox_MaterialName.Text)
                   Assert.Equal("235", .TextBox_RPPokojowa.Text)
                   ' T<=16 rows at 20 and 100 °C: 235 + (198 - 235) * (60 - 20) / (100 - 20) = 216,5 -> 217
                   Assert.Equal("217", .TextBox_RPObliczeniowa.Text)
                   Assert.Equal("360", .TextBox_Rm.Text)
                   Assert.Equal("25", .TextBox_AElongation.Text)
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub InTo_Copies_A_Listed_Pipe_Size_Or_Material_Into_The_Pipe_Dialog()
        UI(Sub()
               Dim L = New_List()
               With L.DataGridView_PipeItems
                   .Rows.Add()
                   For c = 1 To .ColumnCount - 1 : .Item(c, 0).Value = "0" : Next
                   For Each Cell In {({"Item_Type", "PIPE"}), ({"Item_Name", "Pipe 1"}), ({"Item_Standard", "EN 10216-2"}),
                                     ({"Dim_01", "88,9"}), ({"Dim_02", "3,2"}), ({"C1", "0,4"}),
                                     ({"Material_Standard", "EN 10216-2"}), ({"Material_Name", "P265GH"}),
                                     ({"RPPokojowa", "265"}), ({"RPObliczeniowa", "243"}), ({"Material_Rm", "410"})}
                       .Item(Cell(0), 0).Value = Cell(1)
                   Next
               End With
               F().Obliczenia_Rura_01.Form_Event = "Add" : F().Obliczenia_Rura_01.Start()
               With F().Norma_Rura
                   .Form_Sender = F().Obliczenia_Rura_01.MeToForm_Sender : .Start() : .Load_Pipe_NormName() : .Show()
                   Assert.True(.Button_InTo.Enabled)
               End With
               With F().GetFromList
                   .FormStatus = F().Norma_Rura.Item_Type : .Form_Sender = F().Norma_Rura.Form_Sender
                   .Start() : Language_STD.GetFromList_Language() : .Show()
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Rura_01
                   Assert.Equal({"EN 10216-2", "88,9", "3,2", "0,4"}, {.TextBox_ItemStandard.Text, .TextBox_D1.Text, .TextBox_En1.Text, .TextBox_C1.Text})
                   .Add_Material()
               End With
               F().Norma_Material.Show()
               Assert.True(F().Norma_Material.Button_InTo.Enabled)
               With F().GetFromList
                   .FormStatus = F().Norma_Material.Item_Type : .Form_Sender = F().Norma_Material.Form_Sender
                   .Start() : Language_STD.GetFromList_Language() : .Show()
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Rura_01
                   Assert.Equal({"P265GH", "265", "243", "410"}, {.TextBox_MaterialName.Text, .TextBox_RPPokojowa.Text, .TextBox_RPObliczeniowa.Text, .TextBox_Rm.Text})
               End With
               ' OK closed the lookups it came from.
               Assert.False(F().Norma_Rura.Visible Or F().Norma_Material.Visible)
           End Sub)
    End Sub

    <Fact>
    Public Sub Fluid_List_Filtered_To_Gases_Sets_Name_Density_And_Gas()
        UI(Sub()
               Dim L = New_List()
               With F().FluidList_01
                   .Form_Sender = L.MeToForm_Sender : .Start() : Language_STD.FluidList_Language() : .Load_FluidType() : .Show()
                   Assert.Equal({"Any", "Gas", "Liquid"}, .ComboBox_FluidType.Items.Cast(Of String).ToArray())
                   .ComboBox_FluidType.SelectedIndex = 1
                   Assert.Equal({"Air", "Natural gas"}, Visible(.DataGridView_Lista, "FluidName"))
                   .Button_OK.PerformClick()
               End With
               Assert.Equal("Air", L.TextBox_FluidName.Text)
               Assert.Equal("1,20", L.TextBox_FluidDensity.Text)
               Assert.True(L.RadioButton_Gas.Checked)
           End Sub)
    End Sub

    <Fact>
    Public Sub Remarks_Are_Added_Sorted_Edited_And_Deleted()
        UI(Sub()
               Dim L = New_List()
               L.TabControl.SelectTab(L.TabPage_Remarks)
               For Each Remark_Text In {"Pipes painted", "Flanges greased"}
                   F().Remark.Start() : Language_STD.Remark_Language() : F().Remark.Form_Event = "Add" : F().Remark.Show()
                   F().Remark.TextBox_Remark.Text = Remark_Text
                   F().Remark.Button_OK.PerformClick()
               Next
               ' Sorted, numbered, and the remark just added is the one selected.
               Assert.Equal({"Flanges greased", "Pipes painted"}, Visible(L.DataGridView_Remarks, "Remark"))
               Assert.Equal(0, L.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected))
               Assert.Equal(1, L.DataGridView_Remarks.SelectedRows.Count)
               F().Remark.Edit(0) : F().Remark.Show()
               F().Remark.TextBox_Remark.Text = "Welds tested"
               F().Remark.Button_OK.PerformClick()
               Assert.Equal({"Pipes painted", "Welds tested"}, Visible(L.DataGridView_Remarks, "Remark"))
               ' Delete runs Master_Form's lines for the Remarks tab (its handler takes the list from
               ' ActiveMdiChild, which an unshown main window has not).
               L.DataGridView_Remarks.Rows.RemoveAt(L.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected))
               L.Numbering_Uwagi()
               Assert.Equal({"Pipes painted"}, Visible(L.DataGridView_Remarks, "Remark"))
           End Sub)
    End Sub

    <Fact>
    Public Sub Checks_No_Data_File_A_Filter_Matching_Nothing_And_A_Duplicate_Remark()
        UI(Sub()
               Dim L = New_List()
               ' A standard whose data file is missing is offered nowhere.
               Dim Dat = Master_Folder & Data_Dir & "EN1092-1.dat"
               File.Move(Dat, Dat & ".off")
               Try
                   With F().Lista_Norm
                       .Form_Type = "NormList" : .Start()
                       Assert.DoesNotContain("EN 1092-1", Visible(.DataGridView_List, "NormName"))
                       .Close()
                   End With
                   F().Norma_Kolnierz.Load_Flange_NormName()
                   Assert.Equal(0, F().Norma_Kolnierz.ComboBox_Standard.Items.Count)
                   F().Norma_Kolnierz.Close()
               Finally
                   File.Move(Dat & ".off", Dat)
               End Try

               ' A type no fluid has hides every row, and OK then copies nothing and stays open.
               L.TextBox_FluidName.Text = "Steam"
               With F().FluidList_01
                   .Form_Sender = L.MeToForm_Sender : .Start() : .Load_FluidType() : .Show()
                   .ComboBox_FluidType.Items.Add("Solid") : .ComboBox_FluidType.Text = "Solid"
                   Assert.Empty(Visible(.DataGridView_Lista, "FluidName"))
                   .Button_OK.PerformClick()
                   Assert.True(.Visible)
                   .Close()
               End With
               Assert.Equal("Steam", L.TextBox_FluidName.Text)

               ' The same text again is a duplicate when added, not when its own row is edited.
               L.DataGridView_Remarks.Rows.Add()
               L.DataGridView_Remarks.Item("Remark", 0).Value = "Pipes painted"
               L.DataGridView_Remarks.Rows(0).Selected = True
               With F().Remark
                   .Start() : .Form_Event = "Add" : .TextBox_Remark.Text = "Pipes painted"
                   Assert.True(.DuplicateChecker("Add"))
                   Assert.False(.DuplicateChecker("Edit"))
                   Assert.Equal(95, .TextBox_Remark.MaxLength)
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub PDF_Buttons_Hand_The_Standards_PDF_To_Xdg_Open()
        UI(Sub()
               Behind_Licence()
               Dim Pdf = Master_Folder & PDF_Dir & "EN 10216-2.PDF"
               With F().Lista_Norm
                   .Form_Type = "NormList" : .Start() : .Show()
                   Assert.False(.Button_PDF.Enabled)
                   .Close()
               End With
               ' The user's own copy of the standard.
               File.WriteAllText(Pdf, "%PDF-1.4")
               Try
                   Dim Calls = Xdg_Open_Calls(Sub()
                                                  With F().Lista_Norm
                                                      .Form_Type = "NormList" : .Start() : .Show()
                                                      Assert.True(.Button_PDF.Enabled)
                                                      .Button_PDF.PerformClick()
                                                      ' A double-click on the row does the same.
                                                      GetType(Lista_Norm).GetMethod("DataGridView_List_DoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F().Lista_Norm, {Nothing, EventArgs.Empty})
                                                      .Close()
                                                  End With
                                                  With F().Norma_Rura
                                                      .Start() : .Load_Pipe_NormName() : .Show()
                                                      Assert.True(.Button_PDF.Enabled)
                                                      .Button_PDF.PerformClick()
                                                      .Close()
                                                  End With
                                              End Sub, 3)
                   Dim Full = Path.GetFullPath(Master_Folder & "PDF/EN 10216-2.PDF")
                   Assert.Equal({Full, Full, Full}, Calls)
               Finally
                   File.Delete(Pdf)
               End Try
           End Sub)
    End Sub
End Class
