'------------------------------------------------------------------------------
' Flange joint 01/11, end connection 05 and flat ends UDT 01/02, behind the licence
' check: each is added from the shipped data the way its dialogs do it (ShowDialog
' becomes Show, a picker's choice is its OK), computed, saved into the list and edited.
'------------------------------------------------------------------------------
<Collection("Program")>
Public Class Flange_Tests

    ''' <summary>A new list (File>New) on its items tab.</summary>
    Private Shared Function New_List() As Lista_00
        Dim L = Program_Start.New_List()
        L.TabControl.SelectedTab = L.TabPage_PipeItems
        Return L
    End Function

    ''' <summary>The material picker's OK on the standard and material it opens with.</summary>
    Private Shared Sub Material_OK()
        F().Norma_Material.Show()
        F().Norma_Material.Button_OK.PerformClick()
    End Sub

    ''' <summary>Flange step: PN16 DN50 face B1 from Norma_Kolnierz, material for C1 or C4 (18 mm).</summary>
    Private Shared Sub Add_Flange(Sender As String)
        Dim WK = F().Wymiary_Kolnierz
        WK.Form_Sender = Sender : WK.Form_Event = "Add" : Wymiary_Kolnierz_Language() : WK.Start() : WK.Show()
        WK.Add_Flange()
        F().Norma_Kolnierz.ComboBox_DN.SelectedIndex = 1
        F().Norma_Kolnierz.ComboBox_FaceType.SelectedIndex = 1
        F().Norma_Kolnierz.Show() : F().Norma_Kolnierz.Button_OK.PerformClick()
        WK.Add_Material() : Material_OK()
        WK.Button_OK.PerformClick()
    End Sub

    ''' <summary>Pipe step: Norma_Rura's OK on the size it preselects for the flange (60,3 x 2,9).</summary>
    Private Shared Sub Add_Pipe(Sender As String)
        With F().Norma_Rura
            .Form_Sender = Sender : .Form_Event = "Add" : Norma_Rura_Language() : .Start() : .Load_Pipe_NormName() : .Show()
            .Button_OK.PerformClick()
        End With
    End Sub

    ''' <summary>Gasket step: DN50 IBC 2 mm from Norma_Uszczelka, m and y from Norma_Material.</summary>
    Private Shared Sub Add_Gasket(Sender As String)
        Dim WU = F().Wymiary_Uszczelka
        WU.Form_Sender = Sender : WU.Form_Event = "Add" : WU.Start() : Wymiary_Uszczelka_Language() : WU.Show()
        Norma_Uszczelka_Language()
        With F().Norma_Uszczelka
            .Form_Sender = Sender : .Start() : .Load_Gasket_NormName() : .Show() : .Button_OK.PerformClick()
        End With
        With F().Norma_Material
            .Standard_Set = "" : .Name_Set = "" : Norma_Material_Language() : .Form_Sender = WU.MeToForm_Sender : .Start()
        End With
        Material_OK()
        WU.Button_OK.PerformClick()
    End Sub

    ''' <summary>Bolt step: M16 8.8 from Norma_Sruba and its material.</summary>
    Private Shared Sub Add_Bolts()
        Dim WS = F().Wymiary_Sruba
        WS.Form_Sender = "Obliczenia_Kolnierz_01" : WS.Form_Event = "Add" : WS.Start() : Wymiary_Sruba_Language() : WS.Show()
        Norma_Sruba_Language()
        With F().Norma_Sruba
            .Form_Sender = WS.Form_Sender : .Start() : .Load_BoltNormName() : .Show() : .Button_OK.PerformClick()
        End With
        WS.Add_Material() : Material_OK()
        WS.Button_OK.PerformClick()
    End Sub

    ''' <summary>A joint 01 "J1" opened as Lista_Obliczen's OK opens it and built from its four parts.</summary>
    Private Shared Function Built_Joint_01() As Obliczenia_Kolnierz_01
        Dim K = F().Obliczenia_Kolnierz_01
        K.Form_Event = "Add" : K.Tablica_Lista() : Obliczenia_Kolnierz_01_Language() : K.Start() : K.Czytaj_Zmienne_Z_Listy() : K.Show()
        K.TextBox_Item.Text = "J1"
        Add_Flange(K.MeToForm_Sender) : Add_Pipe(K.MeToForm_Sender) : Add_Gasket(K.MeToForm_Sender) : Add_Bolts()
        Return K
    End Function

    ''' <summary>The list's Edit on the visible row of an item, as the Edit menu calls it.</summary>
    Private Shared Sub Edit_Row(L As Lista_00, Dialog As Object, Name As String)
        With L.DataGridView_PipeItems
            For r = 0 To .RowCount - 1
                If .Rows(r).Visible AndAlso .Item("Item_Name", r).Value.ToString.StartsWith(Name) Then
                    .ClearSelection() : .Rows(r).Selected = True
                    Dialog.Edit(r) : Dialog.Show()
                    Exit Sub
                End If
            Next
        End With
    End Sub

    ''' <summary>Selects a row of a part list as a click does.</summary>
    Private Shared Sub Pick(Grid As DataGridView, Row As Integer)
        Grid.ClearSelection() : Grid.Rows(Row).Selected = True
    End Sub

    Private Shared Function Column(Grid As DataGridView, Name As String) As String
        Return String.Join(" ", From r As DataGridViewRow In Grid.Rows Select CStr(r.Cells(Name).Value))
    End Function

    <Fact>
    Public Sub Flange_Joint_01_Is_Added_From_Its_Parts_Computed_Saved_And_Edited()
        UI(Sub()
               Dim L = New_List()
               Dim K = Built_Joint_01()
               Assert.Equal("0 PIPE GASKET BOLT", Column(K.DataGridView_ItemList, "Z"))
               ' w = (min(d1 102; Uz 107) - max(Aw 54,5; Uw 61))/2 = 20,5, bo = 10,25 > 6,3: b = 2,52*sqrt(bo) = 8,068,
               ' G = 102 - 2b = 85,864, WA = pi*b*G*y20 = 43527 N. fb20 = fbTS = min(640/3; 800/4) = 200, and WA is above
               ' H + HG at the test pressure 1,43 bar (828 + 1556 N): ABMin = 43527/200 = 217,63 mm2 = 34,65 % of 4*157.
               Assert.Equal("217,63", K.TextBox_BoltAbMin.Text)
               Assert.Equal("35%", K.Label_ProcBolt.Text)
               ' Shape constants from A = g1/s - 1 = 0,990, lo = 12,572, C = 0,1188; CF = 1,2016, K = 165/54,5 = 3,0275,
               ' lambda = -7,181, fi = -2,478; M test 1229,35 N, M design 859,69 N; sigmaT = betaY*M/C1^2 - sigmaR*(K^2+1)/(K^2-1).
               Assert.Equal(12.74, K.SigmaH_Test, 2) : Assert.Equal(0.34, K.SigmaR_Test, 2) : Assert.Equal(6.61, K.SigmaTeta_Test, 2)
               Assert.Equal(8.91, K.SigmaH_TS, 2) : Assert.Equal(0.24, K.SigmaR_TS, 2) : Assert.Equal(4.62, K.SigmaTeta_TS, 2)
               ' sigmaM = 0,75*640/sqrt(1 + 3*(1,5*14,4/16*(2/(pi*14,4) + 1,155*0,15))^2) = 427,86 MPa, FB0 = 157*sigmaM,
               ' Mt = FB0*(0,159*2 + 0,577*14,4*0,15 + 0,5*20,8*0,15)/1000 = 209,88 N*m (d2 = 0,9*16, dn = 1,3*16).
               Assert.Equal(67174.66, K.ScrewFB0nom, 2)
               Assert.Equal("209,88", K.TextBox_BoltMoment.Text)
               K.Button_OK.PerformClick()
               ' One row per part; only the flange row shows in the list.
               Assert.Equal("1 2 3 4", Column(L.DataGridView_PipeItems, "Dim_20"))
               Assert.Equal("35% 35% 35% 35%", Column(L.DataGridView_PipeItems, "Item_Utilization"))
               Assert.Equal(1, L.DataGridView_PipeItems.Rows.GetRowCount(DataGridViewElementStates.Visible))
               ' Edit: the gasket part, double-clicked, goes from 2 to 3 mm and is saved into the same rows.
               Edit_Row(L, F().Obliczenia_Kolnierz_01, "J1")
               K = F().Obliczenia_Kolnierz_01
               Assert.Equal("217,63", K.TextBox_BoltAbMin.Text)
               Pick(K.DataGridView_ItemList, 2)
               With F().Wymiary_Uszczelka
                   .Form_Sender = K.MeToForm_Sender : .Edit(2) : .Show() : .TextBox_gu.Text = "3" : .Button_OK.PerformClick()
               End With
               K.Button_OK.PerformClick()
               Assert.Equal("4 0 3 2", Column(L.DataGridView_PipeItems, "Dim_04"))   ' bolt count, -, gu, pitch
           End Sub)
    End Sub

    <Fact>
    Public Sub End_Connection_05_Is_Added_From_Its_Parts_Computed_Saved_And_Edited()
        UI(Sub()
               Dim L = New_List()
               Dim K = F().Obliczenia_Kolnierz_05
               K.Form_Event = "Add" : K.Tablica_Lista() : Obliczenia_Kolnierz_05_Language() : K.Start() : K.Czytaj_Zmienne_Z_Listy() : K.Show()
               K.TextBox_Item.Text = "E1"
               Add_Flange(K.MeToForm_Sender) : Add_Pipe(K.MeToForm_Sender) : Add_Gasket(K.MeToForm_Sender) : Add_Flange(K.MeToForm_Sender)
               Assert.Equal("0 PIPE GASKET 1", Column(K.DataGridView_ItemList, "Z"))
               ' b = 8,068 as for the joint, Dp = Uw + bo = 71,25, FA = pi*b*Dp*y20 = 36118 N, Dt = K 125, f20 = min(225/1,5; 360/2,4):
               ' ea = sqrt(3/pi*(Dt - Dp)*FA/(Dp*150)) = 13,17; ep = sqrt((0,31*Dp^2 + 3*(Dp/4 + 2*b*2,5)*(Dt - Dp))*p/f)
               ' = 2,71 (p 0,1 MPa, f 223/1,5) and 2,71 (p 0,143 MPa, f 0,95*225); utilisation 13,17*100/C4 18 = 73 %.
               Assert.Equal("13,17", K.TextBox_EordAssembly.Text.Trim)
               Assert.Equal("2,71", K.TextBox_EpordDesign.Text.Trim)
               Assert.Equal("2,71", K.TextBox_EpordTest.Text.Trim)
               K.Button_OK.PerformClick()
               Assert.Equal("73% 73% 73% 73%", Column(L.DataGridView_PipeItems, "Item_Utilization"))
               Assert.Equal(1, L.DataGridView_PipeItems.Rows.GetRowCount(DataGridViewElementStates.Visible))
               Edit_Row(L, F().Obliczenia_Kolnierz_05, "E1")
               Assert.Equal("13,17", F().Obliczenia_Kolnierz_05.TextBox_EordAssembly.Text.Trim)
               F().Obliczenia_Kolnierz_05.Button_OK.PerformClick()
               Assert.Equal(4, L.DataGridView_PipeItems.RowCount)
           End Sub)
    End Sub

    <Fact>
    Public Sub Flat_End_UDT_01_Gives_Thickness_And_Utilisation_Saved_As_A_Row()
        UI(Sub()
               Dim L = New_List()
               Dim U = F().Obliczenia_DnoPlaskieUDT_01
               U.Form_Event = "Add" : Obliczenia_DnoPlaskieUDT_01_Language() : U.Start() : U.Show()
               U.TextBox_Item.Text = "Cover" : U.TextBox_D1.Text = "200" : U.TextBox_En1.Text = "10" : U.TextBox_En2.Text = "20"
               U.Add_Material() : Material_OK()
               ' P235GH at 20 mm: Rp20 225, RpTS 223. Di = 200 - 2*10 = 180; design 0,35*180*sqrt(0,1/(223/1,5)) = 1,63,
               ' test 0,35*180*sqrt(0,143/(225/1,5)) = 1,95 mm; utilisation 1,95*100/20 = 9,7 %. Dmax stays 0 (no opening).
               Assert.Equal("1,63", U.TextBox_EordDesign.Text)
               Assert.Equal("1,95", U.TextBox_EordTest.Text)
               U.Button_OK.PerformClick()
               Assert.Equal("Cover (ø180x20)", Column(L.DataGridView_PipeItems, "Item_Name"))
               Assert.Equal("10%", Column(L.DataGridView_PipeItems, "Item_Utilization"))
               Edit_Row(L, F().Obliczenia_DnoPlaskieUDT_01, "Cover")
               With F().Obliczenia_DnoPlaskieUDT_01
                   ' En2 as thick as En1: the ratio 1 is within 2,5, and the thickness is that of the first entry.
                   .TextBox_En2.Text = "10"
                   Assert.Equal("En1 / En2 <= 2,5 1,63", .TextBox_Condition.Text & " " & .TextBox_EordDesign.Text)
                   .TextBox_En2.Text = "16" : .TextBox_C1.Text = "1" : .TextBox_Dmax.Text = "30"
                   ' An opening of 30: Z = (180 - 30)/180 = 0,8333; emin = 1,634/sqrt(Z) = 1,79, eord = 1,79 + C1 1 = 2,79;
                   ' test 1,945/sqrt(Z) = 2,13, eord 3,13 -> 3,13*100/16 = 19,6 %. MOP on en2 less the allowances:
                   ' 223/1,5*(15/(0,35*180))^2 = 8,428 -> 84,28 bar.
                   Assert.Equal("1,79 2,79", .TextBox_EminDesign.Text & " " & .TextBox_EordDesign.Text)
                   Assert.Equal("2,13 3,13", .TextBox_EminTest.Text & " " & .TextBox_EordTest.Text)
                   Assert.Equal(84.28, .FLATENDUDT_MOP, 2)
                   .Button_OK.PerformClick()
               End With
               Assert.Equal("Cover (ø180x16)", Column(L.DataGridView_PipeItems, "Item_Name"))
               Assert.Equal("20%", Column(L.DataGridView_PipeItems, "Item_Utilization"))
           End Sub)
    End Sub

    <Fact>
    Public Sub Flat_End_UDT_02_Takes_Uz_Uw_From_The_Gasket_Standard_And_Is_Saved_As_A_Row()
        UI(Sub()
               Dim L = New_List()
               Dim U = F().Obliczenia_DnoPlaskieUDT_02
               U.Form_Event = "Add" : Obliczenia_DnoPlaskieUDT_02_Language() : U.Start() : U.Show()
               U.TextBox_Item.Text = "Blind" : U.TextBox_En1.Text = "20"
               Norma_Uszczelka_Language()
               With F().Norma_Uszczelka
                   .Form_Sender = U.MeToForm_Sender : .Start() : .Load_Gasket_NormName() : .Show() : .Button_OK.PerformClick()
               End With
               U.Add_Material() : Material_OK()
               ' DN25 gasket Uz 71, Uw 34: Du = 71 - (71 - 34)/2 = 52,5; each stress divided by 1,5 once more:
               ' design fTS = 223/1,5, 0,45*52,5*sqrt(0,1/(fTS/1,5)) = 0,75; test ftest = 0,95*225 (not fTS, which gave 0,90)
               ' with 0,143 MPa 0,45*52,5*sqrt(0,143/(ftest/1,5)) = 0,75 mm; utilisation 0,75*100/20 = 3,7 %.
               Assert.Equal("71 34", U.TextBox_Uz.Text & " " & U.TextBox_Uw.Text)
               Assert.Equal("0,75", U.TextBox_EordDesign.Text)
               Assert.Equal("0,75", U.TextBox_EordTest.Text)
               U.Button_OK.PerformClick()
               Assert.Equal("Blind (ø52,5x20)", Column(L.DataGridView_PipeItems, "Item_Name"))
               Assert.Equal("4%", Column(L.DataGridView_PipeItems, "Item_Utilization"))
               Edit_Row(L, F().Obliczenia_DnoPlaskieUDT_02, "Blind")
               Assert.Equal("0,75", F().Obliczenia_DnoPlaskieUDT_02.TextBox_EordDesign.Text)
               ' MOP on en1 less the allowances: C1 1 gives (f/1,5)*(19/(0,45*52,5))^2 = 64,104 -> 641,04 bar.
               F().Obliczenia_DnoPlaskieUDT_02.TextBox_C1.Text = "1"
               Assert.Equal(641.04, F().Obliczenia_DnoPlaskieUDT_02.FLATENDUDT_MOP, 2)
               ' An opening Dmax 10: Z = (34 - 10)/34, and the emin kept for the printout is the one shown,
               ' with sqrt(Z) as its eord: design 0,750/sqrt(Z) = 0,89 (eord 1,89), test 0,748/sqrt(Z) = 0,89.
               With F().Obliczenia_DnoPlaskieUDT_02
                   .TextBox_Dmax.Text = "10"
                   Assert.Equal("0,89 1,89", .TextBox_EminDesign.Text & " " & .TextBox_EordDesign.Text)
                   Assert.Equal(0.89, .emin_obl, 2) : Assert.Equal(0.89, .emin_test, 2)
               End With
               F().Obliczenia_DnoPlaskieUDT_02.Button_OK.PerformClick()
               Assert.Equal(1, L.DataGridView_PipeItems.RowCount)
           End Sub)
    End Sub

    <Fact>
    Public Sub Joint_Checks_Missing_Part_Material_Thickness_On_Recalculation_And_Failed_Condition()
        UI(Sub()
               Dim L = New_List()
               Built_Joint_01().Button_OK.PerformClick()
               ' The pipe part deleted: a type 01 flange without its pipe computes nothing and cannot be saved.
               Edit_Row(L, F().Obliczenia_Kolnierz_01, "J1")
               Dim K = F().Obliczenia_Kolnierz_01
               Pick(K.DataGridView_ItemList, 1)
               K.Button_DelItem.PerformClick()
               Assert.Equal("0 GASKET BOLT", Column(K.DataGridView_ItemList, "Z"))
               Assert.Equal("", K.TextBox_BoltAbMin.Text)
               Assert.Equal("Correct or complete data", K.TextBox_DesignCondition.Text)
               Assert.False(K.Button_OK.Enabled)
               K.Button_NO.PerformClick()
               ' A temperature pass re-reads the materials: the 18 mm flange keeps its 16<T<=40 band (Rp20 225,
               ' not the 235 of T<=16), and its RpTS is the 198 of 100 C.
               L.TextBox_Temperature.Text = "100"
               F().Updating_01.Form_Event = "TemperatureUpdate" : Updating_01_Language() : F().Updating_01.Show()
               Assert.True(Pump_Until(Function() Not F().Updating_01.Visible))
               Dim Flange = L.DataGridView_PipeItems.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("Z").Value) = "0")
               Assert.Equal("225 198", Flange.Cells("RPPokojowa").Value & " " & Flange.Cells("RPObliczeniowa").Value)
               ' At 100 bar the hub stress and the bolt area fail; the recalculation pass marks the saved row.
               L.TextBox_Pressure.Text = "100"
               F().Updating_01.Form_Event = "PressureUpdate" : Updating_01_Language() : F().Updating_01.Show()
               Assert.True(Pump_Until(Function() Not F().Updating_01.Visible))
               Dim Shown = L.DataGridView_PipeItems.Rows.Cast(Of DataGridViewRow).Single(Function(r) r.Visible)
               Assert.Equal("---- ERROR", Shown.Cells("Item_Utilization").Value & " " & Shown.Cells("Item_Status").Value)
           End Sub)
    End Sub
End Class
