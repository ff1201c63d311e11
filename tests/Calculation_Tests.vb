'------------------------------------------------------------------------------
' Calculations: the item picker and the pipe, elbow, reducer, tee and dished end
' dialogs, driven as Master_Form's Add/Edit and the dialogs' own buttons drive them.
' Data: EN 10216-2 P235GH (T<=16: 20 °C Rp 235, Rm 360, A 25, type 0; 100 °C Rp 198), list at
' TS 20, C0 = C2 = 0, hydro test. Type 0 stresses: f20 = min(235/1,5; 360/2,4) = 150,
' fTS = 235/1,5 = 156,667, ftest = 0,95*235 = 223,25. Test pressure = max(1,25*PS*f20/fTS,
' 1,43*PS); pressures in bar are /10 in the formulas.
'------------------------------------------------------------------------------
<Collection("Program")>
Public Class Calculation_Tests

    ''' <summary>File > New, then the design pressure [bar] and TS 20 °C.</summary>
    Private Function New_List(PS As String) As Lista_00
        ' Temperature is fixed at 20 so every calculation here uses the room-temperature stresses
        ' worked out in the header; the pressure stays a string because it is typed into the
        ' list's text box as a user would, e.g. "100" for 100 bar.
        Dim L = Program_Start.New_List()
        L.TextBox_Pressure.Text = PS
        L.TextBox_Temperature.Text = "20"
        Return L
    End Function

    ''' <summary>What each dialog's Add_Material and its material button do, then OK.</summary>
    Private Sub Pick_Material(Sender As String, en As Double)
        ' The standard and the thickness are set before Start, in the same order the summary gives
        ' for the dialogs; en picks the P235GH thickness band, e.g. 2,6 and 5 both fall under
        ' T<=16.
        With F().Norma_Material
            .Standard_Set = "EN 10216-2" : .en = en
            Language_STD.Norma_Material_Language()
            ' The picker's OK writes back to whichever dialog's MeToForm_Sender equals this value,
            ' the same routing Add and Edit use for their senders.
            .Form_Sender = Sender
            .Start()
            ' The picker is shown before the click, for the reason given in Press.
            .Show() : .Button_OK.PerformClick()
        End With
    End Sub

    Private Sub Press(Dialog As Form, OK As Button)
        ' The dialog is shown first because Button.PerformClick does nothing while the button
        ' cannot be selected, and a button on a hidden form cannot be.
        Dialog.Show() : OK.PerformClick()
    End Sub

    ''' <summary>Runs Act on the next shown dialog of type T (for the ones opened with ShowDialog).</summary>
    Private Sub When_Open(Of T As Form)(Act As Action(Of T))
        ' A Windows Forms timer raises Tick on the UI thread from the message loop, so it keeps
        ' firing while ShowDialog runs its modal loop and can act on the dialog that is blocking
        ' the caller.
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub()
                                   For Each Dialog As Form In Application.OpenForms
                                       ' The timer stops before Act runs and the loop exits right
                                       ' after, so Act runs at most once, on the first visible
                                       ' form of type T in Application.OpenForms.
                                       If TypeOf Dialog Is T AndAlso Dialog.Visible Then Watch.Stop() : Act(CType(Dialog, T)) : Exit For
                                   Next
                               End Sub
        ' Callers must set this up before the click that opens the dialog, because ShowDialog
        ' blocks and any code after the click only runs once the dialog has closed.
        Watch.Start()
    End Sub

    <Fact>
    Public Sub Picker_Lists_All_Nine_Calculation_Types_And_Opens_The_Chosen_One()
        UI(Sub()
               ' Only creating the list matters here; the returned list itself is not used.
               New_List("1")
               With F().Lista_Obliczen
                   .Start() : .Tablica() : Language_STD.ListaObliczen_Language() : .Lista_Show()
                   Dim Types As New List(Of String)
                   For Each Row As DataGridViewRow In .DataGridView_List.Rows
                       Types.Add(Row.Cells("Item_Type").Value)
                   Next
                   ' Sorting makes the check independent of grid order; Assert.Equal on arrays
                   ' also compares length, so a missing, extra or repeated type fails.
                   Types.Sort()
                   Assert.Equal({"DISHED_END", "ELBOW", "FLANGE_CONNECTION_TYPE01_11", "FLANGE_CONNECTION_TYPE05",
                                 "FLATEND_UDT_01", "FLATEND_UDT_02", "PIPE", "REDUCER", "TEE"}, Types.ToArray())
                   ' OK on the pipe row opens the pipe dialog as a new item (closed again at once).
                   Dim Opened As String = ""
                   ' The timer closes the pipe dialog, which ends its modal loop so that the OK
                   ' click below returns; Form_Event is read before Close.
                   When_Open(Of Obliczenia_Rura_01)(Sub(R)
                                                        Opened = R.Form_Event : R.Close()
                                                    End Sub)
                   .Show()
                   ' Clearing first leaves the PIPE row as the only selected row when OK is
                   ' pressed.
                   .DataGridView_List.ClearSelection()
                   For Each Row As DataGridViewRow In .DataGridView_List.Rows
                       If Row.Cells("Item_Type").Value = "PIPE" Then Row.Selected = True
                   Next
                   .Button_OK.PerformClick()
                   ' Opened is only written inside the timer callback, so its value here shows
                   ' that the dialog opened and was closed before the click returned.
                   Assert.Equal("Add", Opened)
               End With
           End Sub)
    End Sub

    ''' <summary>Pipe 33,7x2,6 from EN 10216-2 (C1 = max(12,5 % en; 0,4) = 0,40), z 0,85 from the Z help.</summary>
    Private Function Add_Pipe(L As Lista_00) As Obliczenia_Rura_01
        Dim R = F().Obliczenia_Rura_01
        ' Form_Event is set before Start, the same order Edit keeps in the flange form.
        R.Form_Event = "Add" : Language_STD.Obliczenia_Rura_Language() : R.Start()
        R.TextBox_Item.Text = "Pipe"
        ' With en 2,6, 12,5 % gives 0,325, below the 0,4 floor, so C1 ends up 0,40.
        Pick_Material(R.MeToForm_Sender, 2.6)
        With F().Norma_Rura
            Language_STD.Norma_Rura_Language()
            .Form_Sender = R.MeToForm_Sender : .Start() : .Load_Pipe_NormName()
            Press(F().Norma_Rura, .Button_OK)
        End With
        With F().Lista_Norm
            .Form_Sender = R.MeToForm_Sender : .Form_Type = "ZFactorHelp" : .Start() : .Show()
            ' Row 1 of the Z help gives z 0,85; later, Edit reads the same choice back as
            ' ComboBox_Z.SelectedIndex 1.
            .DataGridView_List.ClearSelection() : .DataGridView_List.Rows(1).Selected = True
            .Button_OK.PerformClick()
        End With
        ' The pipe is calculated but not yet in the list; callers press OK to write the row.
        Return R
    End Function

    <Fact>
    Public Sub Pipe_Add_Shows_Thickness_Writes_Row_And_Edit_Reopens_It()
        UI(Sub()
               Dim L = New_List("100")
               Dim R = Add_Pipe(L)
               ' e = 10*33,7/(2*156,667*0,85 + 10) = 1,2195; eord = e + C1 0,40 = 1,62 -> 62 %.
               ' Test: 14,3*33,7/(2*223,25*0,85 + 14,3) = 1,2237; eord 1,6237 -> 62,4 %.
               Assert.Equal("0,85", R.ComboBox_Z.Text)
               ' The expected strings use a comma as the decimal separator, so these checks assume
               ' a culture that formats numbers that way.
               Assert.Equal("1,62", R.TextBox_EordDesign.Text)
               Assert.Equal("62%", R.Label_ProcDesign.Text)
               ' MOP on en less the allowances: 2*156,667*0,85*(2,6 - 0,4)/(33,7 - 2,2) = 18,601 -> 186,01 bar.
               Assert.Equal(186.01, R.PIPE_MOP, 2)
               Press(R, R.Button_OK)
               With L.DataGridView_PipeItems
                   Assert.Equal(1, .RowCount)
                   Assert.Equal(2.6, CDbl(.Item("Dim_02", 0).Value))
                   Assert.Equal(0.4, CDbl(.Item("C1", 0).Value))
                   Assert.Equal("62%", .Item("Item_Utilization", 0).Value)
                   ' max(1,25*100*150/156,667 = 119,68; 1,43*100 = 143)
                   Assert.Equal(143, CDbl(.Item("Test_Pressure", 0).Value))
                   ' With a single row, the list's test pressure equals that row's 143.
                   Assert.Equal(143, L.Get_PT())
                   R = F().Obliczenia_Rura_01
                   ' Edit reloads row 0 into a fresh instance of the dialog and recalculates, so
                   ' the thickness must come out as 1,62 again.
                   R.Edit(0)
                   Assert.Equal(1, R.ComboBox_Z.SelectedIndex)
                   Assert.Equal("1,62", R.TextBox_EordDesign.Text)
                   R.TextBox_Item.Text = "Pipe 2"
                   Press(R, R.Button_OK)
                   ' RowCount staying 1 shows that OK after Edit overwrote row 0 instead of
                   ' appending a row.
                   Assert.Equal(1, .RowCount)
                   Assert.Equal("Pipe 2", .Item("Item_Description", 0).Value)
                   Assert.Equal("62%", .Item("Item_Utilization", 0).Value)
               End With
               ' Thick wall 33,7x8 (D1/Di = 1,90), z 1: MOP inverts e = D1/2*(1 - sqrt((f-p)/(f+p))) on
               ' e = 8 - 0,4 = 7,6, Di 18,5: 156,667*(33,7^2 - 18,5^2)/(33,7^2 + 18,5^2) = 84,107 -> 841,07 bar
               ' (the thin-wall inversion gave 912,39).
               R = F().Obliczenia_Rura_01
               ' Index 0 of the Z combo is z 1, and setting En1 triggers the recalculation checked
               ' below.
               R.Edit(0) : R.ComboBox_Z.SelectedIndex = 0 : R.TextBox_En1.Text = "8"
               ' D1/Di = 1,90 is above 1,7, so the dialog takes the thick-wall branch.
               Assert.Equal("D1/Di>1.7", R.TextBox_Condition.Text)
               ' The thin-wall e 1,0423 and the thick-wall e 16,85*(1 - sqrt(146,667/166,667)) =
               ' 1,0433 both round to 1,44 after adding 0,40, so only the MOP check separates the
               ' two formulas.
               Assert.Equal("1,44", R.TextBox_EordDesign.Text)
               Assert.Equal(841.07, R.PIPE_MOP, 2)
               ' Closing without OK leaves row 0 as it was written above.
               R.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Remark_OK_Or_Cancel_Leaves_Save_Print_And_Edit_As_The_List_Allows()
        UI(Sub()
               Dim L = New_List("100")
               Dim R = Add_Pipe(L)
               Press(R, R.Button_OK)
               L.TabControl.SelectedTab = L.TabPage_Remarks
               ' The lambda reads the five Enabled flags each time it is called, so each call
               ' takes the menus' state at that moment.
               Dim Menus = Function() {MF().ToolStripMenuItem_Save.Enabled, MF().ToolStripMenuItem_SaveAs.Enabled, MF().ToolStripMenuItem_Print.Enabled,
                                       MF().ToolStripMenuItem_PrintPreview.Enabled, MF().ToolStripMenuItem_EditMenu.Enabled}
               ' A new remark, as Master_Form's Add opens it on the Remarks tab; its OK closes through Cancel.
               With F().Remark
                   .Start() : Language_STD.Remark_Language() : .Form_Event = "Add"
                   .Show() : .TextBox_Remark.Text = "Remark 1" : .Button_OK.PerformClick()
               End With
               Assert.Equal(1, L.DataGridView_Remarks.RowCount)
               Assert.Equal({True, True, True, True, True}, Menus())
               ' Edit opens it again; Cancel leaves the same menus.
               F().Remark.Edit(0) : F().Remark.Show() : F().Remark.Button_NO.PerformClick()
               Assert.Equal({True, True, True, True, True}, Menus())
           End Sub)
    End Sub

    <Fact>
    Public Sub Elbow_Add_Computes_The_Inner_Side_And_Writes_Row()
        UI(Sub()
               Dim L = New_List("100")
               Dim E = Pick_Elbow()
               ' 33,7x2,6 R 38 (EN 10253-2), C1 = 12,5 % * 2,6 = 0,33. e = 10*33,7/(313,333+10) = 1,0423;
               ' R/D = 1,1276: eint = e*(1,1276-0,25)/(1,1276-0,5) = 1,4575; eord = 1,79 -> 68,7 %.
               ' Test: e = 14,3*33,7/(446,5+14,3) = 1,0458, eint 1,4624, eord 1,7924 -> 68,9 %.
               Assert.Equal("38", E.TextBox_R1.Text)
               Assert.Equal("1,79", E.TextBox_EordDesign.Text)
               Press(E, E.Button_OK)
               ' The row holds 69%, rounded from the test case's 68,9 %, while the dialog shows
               ' the design 1,79; the dished end below has the same split, 55% in the dialog and
               ' 56% in the row.
               Assert.Equal("69%", L.DataGridView_PipeItems.Item("Item_Utilization", 0).Value)
               Assert.Equal(143, CDbl(L.DataGridView_PipeItems.Item("Test_Pressure", 0).Value))
               F().Obliczenia_Luk_01.Edit(0)
               Assert.Equal("1,79", F().Obliczenia_Luk_01.TextBox_EordDesign.Text)
               F().Obliczenia_Luk_01.Close()
           End Sub)
    End Sub

    ''' <summary>Elbow 33,7x2,6 R 38 of P235GH, as Elbow_Add picks it, not yet written.</summary>
    Private Function Pick_Elbow() As Obliczenia_Luk_01
        Dim E = F().Obliczenia_Luk_01
        E.Form_Event = "Add" : Language_STD.Obliczenia_Luk_Language() : E.Start()
        E.TextBox_Item.Text = "Elbow"
        Pick_Material(E.MeToForm_Sender, 2.6)
        With F().Norma_Luk
            Language_STD.Norma_Kolano_Language()
            .Form_Sender = E.MeToForm_Sender : .Start() : .Load_Elbow_NormName()
            Press(F().Norma_Luk, .Button_OK)
        End With
        Return E
    End Function

    <Fact>
    Public Sub Elbow_Of_Austenitic_Steel_With_A_35_Takes_The_Larger_Room_Temperature_Stress()
        UI(Sub()
               New_List("100")
               Dim E = Pick_Elbow()
               ' Austenitic, A 35, Rp 320, Rm 580, Rp(TS) 250: f20 = max(320/1,5; min(580/3; 320/1,2))
               ' = 213,33, fTS = 166,67. Test: max(1,25*100*213,33/166,67 = 160; 1,43*100 = 143).
               E.ComboBox_MaterialType.SelectedIndex = 1
               E.TextBox_RPPokojowa.Text = "320" : E.TextBox_RPObliczeniowa.Text = "250"
               E.TextBox_Rm.Text = "580" : E.TextBox_AElongation.Text = "35"
               ' 213,33/166,67 is 1,28, so 1,25*100*1,28 is exactly 160 and the plain equality
               ' needs no tolerance.
               Assert.Equal(160, CDbl(E.TextBox_TestPressure.Text))
               E.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Elbow_En1_Cleared_After_A_Valid_Calculation_Disables_OK()
        UI(Sub()
               New_List("100")
               Dim E = Pick_Elbow()
               Assert.True(E.Button_OK.Enabled)
               E.TextBox_En1.Text = ""
               ' The check follows the text change directly, so clearing the field alone disables
               ' OK, with no other call in between.
               Assert.False(E.Button_OK.Enabled)
               E.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Main_Diameter_Is_The_Band_Of_The_Largest_Item()
        UI(Sub()
               Dim L = New_List("100")
               ' Pipe 1 33,7 (DN 25), then Pipe 2 26,9 (DN 20) below it in the list.
               For Each Pipe In {({"Pipe 1", "33,7"}), ({"Pipe 2", "26,9"})}
                   Dim R = Add_Pipe(L)
                   ' D1 is overwritten after the pipe has been picked, so the second item is
                   ' calculated at 26,9.
                   R.TextBox_Item.Text = Pipe(0) : R.TextBox_D1.Text = Pipe(1)
                   Press(R, R.Button_OK)
               Next
               Assert.Equal(2, L.DataGridView_PipeItems.RowCount)
               Assert.Equal("26,9", L.DataGridView_PipeItems.Item("Dim_01", 1).Value)
               ' 25 is the DN of the 33,7 pipe in row 0, not of the 26,9 pipe written last (DN
               ' 20), so the value follows the largest diameter rather than the latest item.
               Assert.Equal("25", L.TextBox_MainDimeter.Text)
           End Sub)
    End Sub

    <Fact>
    Public Sub Reducer_Add_Computes_The_Larger_End_And_Writes_Row()
        UI(Sub()
               Dim L = New_List("100")
               Dim R = F().Obliczenia_Redukcja_01
               R.Form_Event = "Add" : Language_STD.Obliczenia_Stozek_Language() : R.Start()
               R.TextBox_Item.Text = "Reducer"
               ' 2,9 is the larger end's wall, which gives C1 = 12,5 % * 2,9 = 0,36.
               Pick_Material(R.MeToForm_Sender, 2.9)
               With F().Norma_Redukcja
                   Language_STD.Norma_Redukcja_Language()
                   .Form_Sender = R.MeToForm_Sender : .Start() : .Load_Reducer_NormName()
                   Press(F().Norma_Redukcja, .Button_OK)
               End With
               ' 60,3x2,9 / 33,7x2,6, alpha 10, L1 76, C1 = 12,5 % * 2,9 = 0,36.
               ' e1 = 10*60,3/(313,333+10)/cos(5°) = 1,8721; eord = 2,23; /min(en) 2,6 = 85,8 %.
               ' Test: 14,3*60,3/(446,5+14,3)/cos(5°) = 1,8784; eord 2,2384 -> 86,1 %.
               Assert.Equal("76", R.TextBox_L1.Text)
               Assert.Equal("2,23", R.TextBox_EordDesign.Text)
               Press(R, R.Button_OK)
               ' 86% is rounded from the test case's 86,1 %, the larger of the design 85,8 % and
               ' the test 86,1 %.
               Assert.Equal("86%", L.DataGridView_PipeItems.Item("Item_Utilization", 0).Value)
               F().Obliczenia_Redukcja_01.Edit(0)
               Assert.Equal("2,23", F().Obliczenia_Redukcja_01.TextBox_EordDesign.Text)
               F().Obliczenia_Redukcja_01.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Tee_Add_Compares_Reinforcement_And_Writes_Row()
        UI(Sub()
               Dim L = New_List("100")
               Dim T = F().Obliczenia_Trojnik_01
               T.Form_Event = "Add" : Language_STD.Obliczenia_Trojnik_Language() : T.Start()
               T.TextBox_Item.Text = "Tee"
               Pick_Material(T.MeToForm_Sender, 2.6)
               With F().Norma_Trojnik
                   Language_STD.Norma_Trojnik_Language()
                   .Form_Sender = T.MeToForm_Sender : .Start() : .Load_TeeNormName()
                   Press(F().Norma_Trojnik, .Button_OK)
               End With
               ' Equal tee 33,7x2,6, C1 0,33: eas = eab = 2,27, D1eq = 31,43, ls = lb1 = sqrt(31,43*2,27) = 8,4467.
               ' Af = 2,27*8,4467 + (2,27+8,4467)*2,27 = 43,501; Ap = 25,2967² - 10,7167² = 525,07.
               ' W1 = 43,501*(156,667 - 100/20) = 6597,6; W2 = 525,07*10 = 5250,7 -> 79,6 %.
               ' Test: W1 = 43,501*(223,25 - 7,15) = 9400,5; W2 = 525,07*14,3 = 7508,6 -> 79,9 %.
               Assert.Equal("80%", T.Label_ProcDesign.Text)
               Press(T, T.Button_OK)
               ' The row shows 80% from the test case's 79,9 %, which the design 79,6 % also
               ' rounds to.
               Assert.Equal("80%", L.DataGridView_PipeItems.Item("Item_Utilization", 0).Value)
               F().Obliczenia_Trojnik_01.Edit(0)
               Assert.Equal("80%", F().Obliczenia_Trojnik_01.Label_ProcDesign.Text)
               F().Obliczenia_Trojnik_01.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Dished_End_Takes_R1_From_D1_And_Writes_Row()
        UI(Sub()
               ' 10 bar, so p is 1 in the formulas and the test pressure becomes 1,43*10 = 14,3,
               ' above 1,25*10*150/156,667 = 11,97.
               Dim L = New_List("10")
               Dim D = F().Obliczenia_DnoElipsoidalne_01
               D.Form_Event = "Add" : Language_STD.Obliczenia_DnoElipsoidalne_Language() : D.Start()
               Pick_Material(D.MeToForm_Sender, 5)
               With F().Norma_DnoElipsoidalne
                   Language_STD.Norma_DnoElipsoidalne_Language()
                   .Form_Sender = D.MeToForm_Sender : .Start() : .Load_NormName()
                   Press(F().Norma_DnoElipsoidalne, .Button_OK)
               End With
               ' DIN 28011 500x5, h1 25: R1 = D1 = 500, R2 = 0,1*D1 = 50, h2 = 0,1935*500 - 0,455*5 = 94,48, C1 0,3.
               Assert.Equal("500,00", D.TextBox_R1.Text)
               Assert.Equal("94,48", D.TextBox_H2.Text)
               ' The Z help lists the three weld factors.
               Dim Factors = 0
               When_Open(Of Lista_Norm)(Sub(Z)
                                            Factors = Z.DataGridView_List.RowCount : Z.Close()
                                        End Sub)
               ' The Z help opens with ShowDialog, so the watcher must be in place before this
               ' click; the row count is taken before the timer closes the help.
               D.Show() : D.Button_ZFactorHelp.PerformClick()
               Assert.Equal(3, Factors)
               ' Di = 490, Y = 5/500 = 0,01, Z = 2, N = 1,006 - 1/(6,2 + 0,9^4) = 0,86014,
               ' beta(0,1) = N*0,9352 = 0,80441, beta(0,2) = 0,50573, X = 50/490: beta = 0,79831.
               ' es = 1*500/(313,333 - 0,5) = 1,598; ekny = 0,79831*1*(375+98)/156,667 = 2,410;
               ' eknb = 473*((1/(111*156,667))*9,8^0,825)^(2/3) = 2,4727; eord = 2,77 -> 55 %.
               ' Test 14,3 bar: eknb = 2,4785, eord 2,7785 -> 55,6 %.
               Assert.Equal("2,77", D.TextBox_EordDesign.Text)
               Assert.Equal("55%", D.Label_ProcDesign.Text)
               Press(D, D.Button_OK)
               Assert.Equal("56%", L.DataGridView_PipeItems.Item("Item_Utilization", 0).Value)
               Assert.Equal(14.3, CDbl(L.DataGridView_PipeItems.Item("Test_Pressure", 0).Value))
               F().Obliczenia_DnoElipsoidalne_01.Edit(0)
               Assert.Equal("2,77", F().Obliczenia_DnoElipsoidalne_01.TextBox_EordDesign.Text)
               F().Obliczenia_DnoElipsoidalne_01.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Adding_A_Second_Item_Leaves_Only_Its_Row_Selected_For_Edit_And_Delete()
        UI(Sub()
               Dim L = New_List("10")
               ' B is written first and A second, so the later check shows that the row just
               ' written comes first after sorting by name, not in insertion order.
               For Each Name In {"Dished end B", "Dished end A"}
                   Dim D = F().Obliczenia_DnoElipsoidalne_01
                   D.Form_Event = "Add" : D.Start()
                   Pick_Material(D.MeToForm_Sender, 5)
                   With F().Norma_DnoElipsoidalne
                       .Form_Sender = D.MeToForm_Sender : .Start() : .Load_NormName()
                       Press(F().Norma_DnoElipsoidalne, .Button_OK)
                   End With
                   D.TextBox_Item.Text = Name
                   Press(D, D.Button_OK)
               Next
               ' Sorted by name, the item just written is row 0; Edit and Delete take the first selected row.
               With L.DataGridView_PipeItems
                   ' Exactly one selected row means that adding A also cleared the selection of
                   ' B's row.
                   Assert.Equal(1, .SelectedRows.Count)
                   Assert.Equal(0, .Rows.GetFirstRow(DataGridViewElementStates.Selected))
                   ' StartsWith accepts any text that follows the typed name in Item_Name.
                   Assert.StartsWith("Dished end A", .Item("Item_Name", 0).Value)
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub Dished_End_PDF_Button_Hands_The_Standards_PDF_To_Xdg_Open()
        UI(Sub()
               Behind_Licence()
               Dim Pdf = Master_Folder & PDF_Dir & "DIN 28011.PDF"
               ' A minimal PDF header is enough, since only the file's path is checked.
               File.WriteAllText(Pdf, "%PDF-1.4")
               Try
                   Dim Calls = Xdg_Open_Calls(Sub()
                                                  With F().Norma_DnoElipsoidalne
                                                      .Start() : .Load_NormName() : .Show()
                                                      .Button_PDF.PerformClick() : .Close()
                                                  End With
                                              End Sub, 1)
                   ' The expected path is normalised with GetFullPath, so the handed-over path
                   ' must be the absolute path of the file written above.
                   Assert.Equal({Path.GetFullPath(Master_Folder & "PDF/DIN 28011.PDF")}, Calls)
               Finally
                   ' The file is deleted in Finally so that it is removed even when an assertion
                   ' fails.
                   File.Delete(Pdf)
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub Empty_Or_Non_Numeric_Field_Keeps_OK_Disabled()
        UI(Sub()
               Dim R = Add_Pipe(New_List("100"))
               Assert.True(R.Button_OK.Enabled)
               R.TextBox_D1.Text = "" : Assert.False(R.Button_OK.Enabled)
               ' Putting a valid number back enables OK again, so an earlier failure does not keep
               ' the button disabled.
               R.TextBox_D1.Text = "33,7" : Assert.True(R.Button_OK.Enabled)
               R.TextBox_En1.Text = "abc" : Assert.False(R.Button_OK.Enabled)
               R.Close()
               Dim T = F().Obliczenia_Redukcja_01
               T.Form_Event = "Add" : T.Start() : T.TextBox_Item.Text = "Reducer"
               Pick_Material(T.MeToForm_Sender, 2.9)
               With F().Norma_Redukcja
                   .Form_Sender = T.MeToForm_Sender : .Start() : .Load_Reducer_NormName()
                   Press(F().Norma_Redukcja, .Button_OK)
               End With
               Assert.True(T.Button_OK.Enabled)
               ' L1 is checked on its own because the reducer has this extra length field, which
               ' the pipe lacks.
               T.TextBox_L1.Text = "" : Assert.False(T.Button_OK.Enabled)
               T.Close()
           End Sub)
    End Sub

    <Fact>
    Public Sub Updating_After_TS_Rewrites_The_Row_And_Marks_It_Over_100_Percent()
        UI(Sub()
               ' 170 bar gives p = 17 and 2*156,667*0,85 = 266,333, the values in the next
               ' comment.
               Dim L = New_List("170")
               Dim R = Add_Pipe(L)
               ' e = 17*33,7/(266,333 + 17) = 2,0220, eord 2,4220 -> 93,2 %; test 243,1 bar: 93,4 %.
               Press(R, R.Button_OK)
               Assert.Equal("93%", L.DataGridView_PipeItems.Item("Item_Utilization", 0).Value)
               ' TS 100: Rp(TS) = 198 from the 100 °C row, fTS = 132:
               ' e = 17*33,7/(2*132*0,85 + 17) = 2,3732, eord 2,7732 > en 2,6, so the row fails.
               L.TextBox_Temperature.Text = "100"
               Dim U = F().Updating_01
               U.Form_Event = "TemperatureUpdate" : Language_STD.Updating_01_Language() : U.Show()
               ' The update form closes itself when it finishes; Assert.True fails if Pump_Until
               ' returns False before the form is disposed.
               Assert.True(Pump_Until(Function() U.IsDisposed))
               With L.DataGridView_PipeItems
                   ' 198 is Rp at the new TS of 100 °C, written back into the row in place of the
                   ' value for 20 °C.
                   Assert.Equal(198, CDbl(.Item("RPObliczeniowa", 0).Value))
                   Assert.Equal(Utilization_Failed, .Item("Item_Utilization", 0).Value)
                   Assert.Equal(Error_Text, .Item("Item_Status", 0).Value)
                   ' The failed row is marked through its back colour as well as through the
                   ' utilization and status text.
                   Assert.Equal(NO_Color_Back, .Rows(0).DefaultCellStyle.BackColor)
               End With
           End Sub)
    End Sub
End Class
