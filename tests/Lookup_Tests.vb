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

    ''' <summary>
    ''' Every use of a lookup form in these tests sets Form_Type, and Form_Sender where it is
    ''' needed, before Start, and calls Start before Show.
    ''' </summary>
    <Fact>
    Public Sub Standards_List_Ctrl_B_Shows_Each_Standard_With_A_Data_File_Once()
        UI(Sub()
               Behind_Licence()
               ' A UBound above 1 means the standards array holds at least three entries, so the
               ' shipped data was read before the list is built.
               Assert.True(UBound(Normy) > 1)
               With F().Lista_Norm
                   .Form_Type = "NormList" : .Start() : .Show()
                   ' The placeholder record "-" has no file; EN 10253-2 serves three records.
                   Assert.Equal({"EN 10216-2", "EN 10253-2", "EN 1092-1", "IXTEVO", "EN ISO 898-1", "DIN 28011"}, Visible(.DataGridView_List, "NormName"))
                   ' Here only visibility is checked in NormList mode; whether the button is
                   ' enabled depends on a PDF file existing, which the PDF test covers.
                   Assert.True(.Button_PDF.Visible)
                   .Close()
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub Material_Groups_List_Ctrl_M_Shows_The_Groups_File()
        UI(Sub()
               Behind_Licence()
               ' As with the standards, a UBound above 1 means at least three material groups were
               ' loaded from the groups file.
               Assert.True(UBound(MaterialGroup) > 1)
               With F().Lista_Norm
                   .Form_Type = "MaterialList" : .Start() : .Show()
                   Assert.Equal({"P235GH", "P265GH", "16Mo3", "X5CrNi18-10"}, Visible(.DataGridView_List, "MaterialName"))
                   ' Item takes the column name and then the row index, so index 3 is the fourth
                   ' row, X5CrNi18-10, as long as no row before it is hidden; the cell is compared
                   ' as the text "8.1".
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
                   ' Only the contents of the help list are checked, so OK is never pressed and
                   ' nothing is written back to the sender.
                   .Form_Sender = L.MeToForm_Sender : .Form_Type = "TSHelp" : .Start() : .Show()
                   ' A RowCount of 3 means one row per case and no extra empty row; row 1 is the
                   ' bolted flange case and row 0 holds the insulated formula.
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
               ' Three separate calculation dialogs, each started in Add mode, so each has its own
               ' Z combo to receive the chosen factor.
               Dim Pipe = F().Obliczenia_Rura_01, Elbow = F().Obliczenia_Luk_01, Reducer = F().Obliczenia_Redukcja_01
               Pipe.Form_Event = "Add" : Pipe.Start()
               Elbow.Form_Event = "Add" : Elbow.Start()
               Reducer.Form_Event = "Add" : Reducer.Start()
               ' Each tuple pairs a caller's sender with the combo that the lookup must write to;
               ' the one lookup form is restarted on each pass, once for each of the three
               ' callers.
               For Each Caller In {(Pipe.MeToForm_Sender, Pipe.ComboBox_Z), (Elbow.MeToForm_Sender, Elbow.ComboBox_Z), (Reducer.MeToForm_Sender, Reducer.ComboBox_Z)}
                   ' Index 1 on the caller is what brings grid row 1 up selected; the factor rows
                   ' and the combo items are in the same order in this data, so grid row 2 maps to
                   ' combo index 2.
                   Caller.Item2.SelectedIndex = 1
                   With F().Lista_Norm
                       .Form_Sender = Caller.Item1 : .Form_Type = "ZFactorHelp" : .Start() : .Show()
                       ' The caller's current factor ("0,85") is preselected; the user picks "0,7".
                       Assert.Equal(1, .DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected))
                       ' OK takes the row of the current cell, not the preselected row, so moving
                       ' CurrentCell to row 2 is what yields "0,7".
                       .DataGridView_List.CurrentCell = .DataGridView_List.Item("Z", 2)
                       .Button_OK.PerformClick()
                   End With
                   ' Both Text and SelectedIndex are checked, so the write-back has to select the
                   ' matching item and not just set the text.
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
                   ' Load_Pipe_NormName runs after Start and before Show, and the standard combo
                   ' is expected to open on EN 10216-2.
                   .Form_Sender = F().Obliczenia_Rura_01.MeToForm_Sender : .Start() : .Load_Pipe_NormName() : .Show()
                   Assert.Equal("EN 10216-2", .ComboBox_Standard.Text)
                   ' Index 1 in each combo picks the second outer diameter, 60,3, and the second
                   ' wall thickness, 3,6, which the assertions below read back.
                   .ComboBox_D1.SelectedIndex = 1 : .ComboBox_En1.SelectedIndex = 1
                   .Button_OK.PerformClick()
               End With
               With F().Obliczenia_Rura_01
                   ' Standard, diameter and thickness arrive in the caller's text boxes as strings
                   ' with a decimal comma, and C1 is derived from the thickness.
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
                   ' The bend radius R1 comes back together with the size; the fields are compared
                   ' as whole arrays, so a single mismatch reports all four.
                   Assert.Equal({"EN 10253-2", "60,3", "2,9", "76"}, {.TextBox_ItemStandard.Text, .TextBox_D1.Text, .TextBox_En1.Text, .TextBox_R1.Text})
                   ' C1 = 2,9 * 12,5 / 100 = 0,3625, shown as 0,36
                   Assert.Equal("0,36", .TextBox_C1.Text)
               End With

               F().Obliczenia_Redukcja_01.Form_Event = "Add" : F().Obliczenia_Redukcja_01.Start()
               Language_STD.Norma_Redukcja_Language()
               With F().Norma_Redukcja
                   .Form_Sender = F().Obliczenia_Redukcja_01.MeToForm_Sender : .Start() : .Load_Reducer_NormName() : .Show()
                   ' OK is pressed without changing any selection; the six values are what the
                   ' lookup's opening choice gives for both ends, the cone angle and the length.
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
               ' The flange, gasket and bolt dialogs share one sender, so all three write into the
               ' same joint calculation and the gasket lookup can read the flange's PN and DN.
               Dim Joint = F().Obliczenia_Kolnierz_01.MeToForm_Sender
               With F().Wymiary_Kolnierz
                   .Form_Sender = Joint : .Form_Event = "Add"
                   Language_STD.Wymiary_Kolnierz_Language()
                   ' Add_Flange leaves Norma_Kolnierz ready to use, which is why it is shown below
                   ' without another Start.
                   .Start() : .Add_Flange()
               End With
               With F().Norma_Kolnierz
                   .Show()
                   ' DN index 1 is the DN 50 row: outside diameter 165, bolt circle 125, thickness
                   ' 18 and M16 bolts.
                   .ComboBox_DN.SelectedIndex = 1
                   .Button_OK.PerformClick()
               End With
               With F().Wymiary_Kolnierz
                   Assert.Equal({"EN 1092-1", "165", "125", "18", "M16"}, {.TextBox_ItemStandard.Text, .TextBox_D.Text, .TextBox_K.Text, .TextBox_C1.Text, .TextBox_BoltSize.Text})
               End With
               ' The chosen DN also lands on the joint calculation itself and is read back through
               ' CInt.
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
                   ' Bolt size index 1 gives M16, with a nominal diameter of 16 and a stress area
                   ' of 157.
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
               ' 60 °C is the design temperature at which the material lookup interpolates the
               ' yield value.
               L.TextBox_Temperature.Text = "60"
               With F().Obliczenia_Rura_01
                   ' A wall of 2,9 places the pipe in the thickness band up to 16, and that band
                   ' picks the rows used for the yield values.
                   .Form_Event = "Add" : .Start() : .TextBox_En1.Text = "2,9"
                   ' Add_Material prepares Norma_Material without showing it; the next block shows
                   ' it and presses OK on the standard it offers.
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
                   ' The room-temperature yield is copied as it stands, while the design value
                   ' checked next is interpolated.
                   Assert.Equal("235", .TextBox_RPPokojowa.Text)
                   ' T<=16 rows at 20 and 100 °C: 235 + (198 - 235) * (60 - 20) / (100 - 20) = 216,5 -> 217
                   Assert.Equal("217", .TextBox_RPObliczeniowa.Text)
                   ' Tensile strength and elongation come from the same chosen row, with no
                   ' interpolation.
                   Assert.Equal("360", .TextBox_Rm.Text)
                   Assert.Equal("25", .TextBox_AElongation.Text)
               End With
               ' The dialog again for the pipe, then for a gasket: IXTEVO's row holds m 2,5 and y 20, with Rp0,2 and A 0.
               F().Obliczenia_Rura_01.Add_Material()
               With F().Norma_Material
                   ' After a second Add_Material the lookup still holds 235 and 25 from the
                   ' earlier pick, as Double values.
                   Assert.Equal({235.0, 25.0}, {.RPPokojowa, .AElongation})
                   ' The same form is pointed at the gasket dialog and restarted with a preset
                   ' standard and an empty name, which reloads it for IXTEVO.
                   .Standard_Set = "IXTEVO" : .Name_Set = "" : .Form_Sender = F().Wymiary_Uszczelka.MeToForm_Sender : .Start()
                   ' For a gasket standard, the Rm min and max boxes carry the m and y values.
                   Assert.Equal({"IXTEVO", "2,5", "20"}, {.ComboBox_Standard.Text, .TextBox_RmMin.Text, .TextBox_RmMax.Text})
                   ' The yield and elongation properties drop to 0 for the gasket row, so nothing
                   ' carries over from the pipe's material.
                   Assert.Equal({0.0, 0.0}, {.RPPokojowa, .AElongation})
               End With
           End Sub)
    End Sub

    ''' <summary>What Mono reported thrown while a dialog was up.</summary>
    Private Failures As New List(Of String)

    ''' <summary>Runs Act on the next shown dialog of type T from the message loop, as input would come.</summary>
    Private Sub When_Shown(Of T As Form)(Act As Action(Of T))
        ' A Windows Forms timer ticks on the UI thread's message loop, so it keeps firing inside
        ' the nested loop that ShowDialog runs and can reach a modal dialog while the test code is
        ' blocked.
        Dim Watch As New Timer With {.Interval = 50}
        AddHandler Watch.Tick, Sub()
                                   ' Only a visible form of type T counts, so a form that exists
                                   ' but is not yet shown is left alone; the first match is used.
                                   Dim Dialog = Application.OpenForms.OfType(Of T).FirstOrDefault(Function(d) d.Visible)
                                   If Dialog Is Nothing Then Exit Sub
                                   ' The timer is stopped before Act runs, so the action runs
                                   ' exactly once, even if it opens another dialog or takes longer
                                   ' than one interval.
                                   Watch.Stop()
                                   Try
                                       Act(Dialog)
                                   Catch ex As Exception
                                       ' The inner exception's message is preferred because
                                       ' reflective calls such as the one in Post_Click wrap the
                                       ' real error; catching it here keeps it out of the message
                                       ' loop, and the test asserts Failures later.
                                       Failures.Add(If(ex.InnerException, ex).Message)
                                   End Try
                               End Sub
        ' Starting the timer only arms the watch; nothing happens until a message loop runs, so
        ' each When_Shown is registered before the Left_Open that shows the dialog.
        Watch.Start()
    End Sub

    ''' <summary>ShowDialog as the program calls it; returns the dialogs still open 3 s on (closed then,
    ''' top first). What the message loop throws goes to Failures.</summary>
    Private Function Left_Open(Dialog As Form) As String()
        Dim Left As New List(Of String)
        ' This timer also fires only while the dialog's loop runs, so it acts as a 3 s deadline
        ' for dialogs that were expected to close themselves.
        Dim Guard As New Timer With {.Interval = 3000}
        AddHandler Guard.Tick, Sub()
                                   Guard.Stop()
                                   ' OpenForms keeps opening order, so reversing it closes the
                                   ' newest modal form first, and ToArray takes a snapshot because
                                   ' Close removes forms during the loop; a picker and its pipe
                                   ' dialog left open give the pipe dialog's name first.
                                   For Each Open In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible And o.Modal).Reverse().ToArray()
                                       Left.Add(Open.Name) : Open.Close()
                                   Next
                               End Sub
        ' Exceptions that reach the message loop during ShowDialog raise ThreadException, and this
        ' handler records their messages so the test can assert on them.
        Dim Thrown As Threading.ThreadExceptionEventHandler = Sub(o, e) Failures.Add(e.Exception.Message)
        AddHandler Application.ThreadException, Thrown
        Guard.Start()
        ' This blocks until the dialog closes; a dialog that closes itself in time returns before
        ' the guard fires, and the result is then empty.
        Dialog.ShowDialog()
        ' The guard is stopped and the handler removed, so neither one outlives this call and
        ' reaches the next dialog.
        Guard.Stop()
        RemoveHandler Application.ThreadException, Thrown
        Return Left.ToArray()
    End Function

    ''' <summary>Posts a click (or a double-click) on a grid row or a button as the X11 driver queues
    ''' them, so the dialog's own message loop dispatches it as it does real input.</summary>
    Private Shared Sub Post_Click(Target As Control, Optional Row As Integer = -1)
        ' XplatUI is internal to the Windows Forms assembly, so it is found by name through
        ' reflection.
        Dim XplatUI = GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUI")
        ' The static, non-public PostMessage overload is picked by its name and its count of four
        ' parameters.
        Dim Post = XplatUI.GetMethods(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static).First(Function(m) m.Name = "PostMessage" And m.GetParameters().Length = 4)
        Dim Spot = New Drawing.Rectangle(0, 0, Target.Width, Target.Height)
        ' For a row, the point lies in the displayed rectangle of that row's first cell, with
        ' cutOverflow true so a partly shown cell gives only its visible part; otherwise the whole
        ' control is used.
        If Row >= 0 Then Spot = CType(Target, DataGridView).GetCellDisplayRectangle(0, Row, True)
        ' The centre is packed with y in the high 16 bits and x in the low 16; a 75 by 23 button
        ' gives x 37 and y 11, so 11 << 16 Or 37 = 720933.
        Dim At = New IntPtr((Spot.Y + Spot.Height \ 2) << 16 Or (Spot.X + Spot.Width \ 2))
        ' A row gets a sequence of four messages and a button gets a sequence of two.
        For Each Msg In If(Row >= 0, {&H201, &H202, &H203, &H202}, {&H201, &H202})
            ' Each message number is converted to the enum type of the method's second parameter,
            ' and the third argument is 0 for &H202 and 1 otherwise; the messages go into the
            ' queue for the control's handle, so the dialog's loop dispatches them later.
            Post.Invoke(Nothing, {Target.Handle, [Enum].ToObject(Post.GetParameters()(1).ParameterType, Msg), New IntPtr(If(Msg = &H202, 0, 1)), At})
        Next
    End Sub

    <Fact>
    Public Sub Double_Click_Picks_A_Row_And_Closes_The_Picker_Fluid_And_Z_Lists_Shown_With_ShowDialog()
        UI(Sub()
               Dim L = New_List()
               ' Failures is cleared so it holds only what this scenario records.
               Failures.Clear()
               ' Edit > Add, as Master_Form opens the picker; the pipe row opens the pipe dialog, cancelled.
               Dim Opened = ""
               ' The picker row is found by its Item_Type cell, so the double-click does not
               ' depend on row order.
               When_Shown(Of Lista_Obliczen)(Sub(P) Post_Click(P.DataGridView_List, (From r As DataGridViewRow In P.DataGridView_List.Rows Where r.Cells("Item_Type").Value = "PIPE").First().Index))
               ' The pipe dialog opened by the picker records its Form_Event first and is then
               ' dismissed with its NO button.
               When_Shown(Of Obliczenia_Rura_01)(Sub(R)
                                                     Opened = R.Form_Event : Post_Click(R.Button_NO)
                                                 End Sub)
               With F().Lista_Obliczen
                   ' Lista_Show prepares the list, and Left_Open below supplies the modal show.
                   .Start() : .Tablica() : Language_STD.ListaObliczen_Language() : .Lista_Show()
                   ' An empty result means the double-click closed the picker and NO closed the
                   ' nested pipe dialog within 3 s; anything still open would be named here and
                   ' closed.
                   Assert.Empty(Left_Open(F().Lista_Obliczen))
               End With
               Assert.Equal("Add", Opened)

               ' Row 1 of the unfiltered fluid list is Air, so a double-click there should copy
               ' Air and close the list.
               When_Shown(Of FluidList_01)(Sub(Fl) Post_Click(Fl.DataGridView_Lista, 1))
               With F().FluidList_01
                   .Form_Sender = L.MeToForm_Sender : .Start() : Language_STD.FluidList_Language() : .Load_FluidType()
                   Assert.Empty(Left_Open(F().FluidList_01))
               End With
               Assert.Equal("Air", L.TextBox_FluidName.Text)

               F().Obliczenia_Rura_01.Form_Event = "Add" : F().Obliczenia_Rura_01.Start()
               ' Row 2 of the Z list is 0,7, as in the factor test above; here a single
               ' double-click both picks the row and closes the list.
               When_Shown(Of Lista_Norm)(Sub(Z) Post_Click(Z.DataGridView_List, 2))
               With F().Lista_Norm
                   .Form_Sender = F().Obliczenia_Rura_01.MeToForm_Sender : .Form_Type = "ZFactorHelp" : .Start()
                   Assert.Empty(Left_Open(F().Lista_Norm))
               End With
               Assert.Equal("0,7", F().Obliczenia_Rura_01.ComboBox_Z.Text)
               ' Checked last, so an error in any of the three dialogs fails the test.
               Assert.Empty(Failures)
           End Sub)
    End Sub

    <Fact>
    Public Sub InTo_OK_Closes_The_List_And_Then_Its_Pipe_Elbow_Or_Material_Dialog_Keeping_The_Copy()
        UI(Sub()
               Dim L = New_List()
               Failures.Clear()
               With L.DataGridView_PipeItems
                   For Each Row In {({"PIPE", "Pipe 1", "EN 10216-2", "88,9", "3,2", "0"}), ({"ELBOW", "Elbow 1", "EN 10253-2", "114,3", "3,6", "152"})}
                       .Rows.Add()
                       Dim i = .RowCount - 1
                       ' Every column after the first is filled with "0" before the named cells
                       ' are set, so no cell in the new row is left empty.
                       For c = 1 To .ColumnCount - 1 : .Item(c, i).Value = "0" : Next
                       ' Each pair is a column name and a value; both rows share the same C1 and
                       ' material data.
                       For Each Cell In {({"Item_Type", Row(0)}), ({"Item_Name", Row(1)}), ({"Item_Standard", Row(2)}), ({"Dim_01", Row(3)}),
                                         ({"Dim_02", Row(4)}), ({"Dim_03", Row(5)}), ({"C1", "0,4"}), ({"Material_Standard", "EN 10216-2"}),
                                         ({"Material_Name", "P265GH"}), ({"RPPokojowa", "265"}), ({"RPObliczeniowa", "243"}), ({"Material_Rm", "410"})}
                           .Item(Cell(0), i).Value = Cell(1)
                       Next
                   Next
               End With
               Dim Pipe = F().Obliczenia_Rura_01, Elbow = F().Obliczenia_Luk_01
               ' The pipe's thickness is set to 3,2, the same as the stored pipe row.
               Pipe.Form_Event = "Add" : Pipe.Start() : Pipe.TextBox_En1.Text = "3,2"
               Elbow.Form_Event = "Add" : Elbow.Start()

               ' The pipe is picked by a double-click on the list, the elbow and the material by OK.
               When_Shown(Of Norma_Rura)(Sub(N) Post_Click(N.Button_InTo))
               ' InTo on the lookup opens GetFromList, whose row 0 is then double-clicked; both
               ' watches are armed before the lookup is shown.
               When_Shown(Of GetFromList)(Sub(G) Post_Click(G.DataGridView_List, 0))
               With F().Norma_Rura
                   .Form_Sender = Pipe.MeToForm_Sender : .Start() : .Load_Pipe_NormName()
                   ' An empty result shows that the double-click closed GetFromList and then the
                   ' pipe lookup itself.
                   Assert.Empty(Left_Open(F().Norma_Rura))
               End With
               ' Size, thickness and C1 all come from the stored row in the grid.
               Assert.Equal({"EN 10216-2", "88,9", "3,2", "0,4"}, {Pipe.TextBox_ItemStandard.Text, Pipe.TextBox_D1.Text, Pipe.TextBox_En1.Text, Pipe.TextBox_C1.Text})

               When_Shown(Of Norma_Luk)(Sub(N) Post_Click(N.Button_InTo))
               ' OK is used here instead of a double-click, and the assertion shows that the elbow
               ' row is what comes back.
               When_Shown(Of GetFromList)(Sub(G) Post_Click(G.Button_OK))
               With F().Norma_Luk
                   .Form_Sender = Elbow.MeToForm_Sender : .Start() : .Load_Elbow_NormName()
                   Assert.Empty(Left_Open(F().Norma_Luk))
               End With
               Assert.Equal({"114,3", "3,6", "152"}, {Elbow.TextBox_D1.Text, Elbow.TextBox_En1.Text, Elbow.TextBox_R1.Text})

               ' Add_Material prepares the material lookup, and Left_Open below shows it modally.
               Pipe.Add_Material()
               When_Shown(Of Norma_Material)(Sub(N) Post_Click(N.Button_InTo))
               When_Shown(Of GetFromList)(Sub(G) Post_Click(G.Button_OK))
               Assert.Empty(Left_Open(F().Norma_Material))
               ' The material name and both yield values are copied from the stored row, not
               ' looked up again.
               Assert.Equal({"P265GH", "265", "243"}, {Pipe.TextBox_MaterialName.Text, Pipe.TextBox_RPPokojowa.Text, Pipe.TextBox_RPObliczeniowa.Text})
               Assert.Empty(Failures)
           End Sub)
    End Sub

    <Fact>
    Public Sub Fluid_List_Filtered_To_Gases_Sets_Name_Density_And_Gas()
        UI(Sub()
               Dim L = New_List()
               With F().FluidList_01
                   .Form_Sender = L.MeToForm_Sender : .Start() : Language_STD.FluidList_Language() : .Load_FluidType() : .Show()
                   ' The type filter offers Any followed by the two types in the data, in this
                   ' order, so index 1 is Gas.
                   Assert.Equal({"Any", "Gas", "Liquid"}, .ComboBox_FluidType.Items.Cast(Of String).ToArray())
                   .ComboBox_FluidType.SelectedIndex = 1
                   ' Selecting Gas hides the liquid rows right away, leaving only the two gases
                   ' visible.
                   Assert.Equal({"Air", "Natural gas"}, Visible(.DataGridView_Lista, "FluidName"))
                   .Button_OK.PerformClick()
               End With
               Assert.Equal("Air", L.TextBox_FluidName.Text)
               ' Density comes back with two decimals, and the gas radio button is checked to
               ' match the chosen fluid.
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
                   ' The same Remark form is reused for each add, with Form_Event set to Add
                   ' before it is shown.
                   F().Remark.Start() : Language_STD.Remark_Language() : F().Remark.Form_Event = "Add" : F().Remark.Show()
                   F().Remark.TextBox_Remark.Text = Remark_Text
                   F().Remark.Button_OK.PerformClick()
               Next
               ' Sorted, numbered, and the remark just added is the one selected.
               Assert.Equal({"Flanges greased", "Pipes painted"}, Visible(L.DataGridView_Remarks, "Remark"))
               ' Row 0 is "Flanges greased", the second one added, so the selection follows the
               ' new remark to its sorted position.
               Assert.Equal(0, L.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected))
               Assert.Equal(1, L.DataGridView_Remarks.SelectedRows.Count)
               ' Edit(0) opens the first sorted remark; changing it to "Welds tested" moves it
               ' after "Pipes painted".
               F().Remark.Edit(0) : F().Remark.Show()
               F().Remark.TextBox_Remark.Text = "Welds tested"
               F().Remark.Button_OK.PerformClick()
               Assert.Equal({"Pipes painted", "Welds tested"}, Visible(L.DataGridView_Remarks, "Remark"))
               ' Delete runs Master_Form's lines for the Remarks tab (its handler takes the list from
               ' ActiveMdiChild, which an unshown main window has not).
               L.DataGridView_Remarks.Rows.RemoveAt(L.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected))
               ' The row removed is "Welds tested", which shows the selection followed the edited
               ' remark to row 1; Numbering_Uwagi then renumbers the rows that remain.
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
               ' Finally moves the file back even if an assertion fails, so later tests still see
               ' the full data.
               Try
                   With F().Lista_Norm
                       .Form_Type = "NormList" : .Start()
                       ' Start alone fills the grid; it does not need Show for the standard to be
                       ' missing.
                       Assert.DoesNotContain("EN 1092-1", Visible(.DataGridView_List, "NormName"))
                       .Close()
                   End With
                   F().Norma_Kolnierz.Load_Flange_NormName()
                   ' With its only standard's file hidden, the flange lookup's standard combo
                   ' stays empty.
                   Assert.Equal(0, F().Norma_Kolnierz.ComboBox_Standard.Items.Count)
                   F().Norma_Kolnierz.Close()
               Finally
                   File.Move(Dat & ".off", Dat)
               End Try

               ' A type no fluid has hides every row, and OK then copies nothing and stays open.
               L.TextBox_FluidName.Text = "Steam"
               ' The preset "Steam" shows whether OK overwrote the fluid name.
               With F().FluidList_01
                   .Form_Sender = L.MeToForm_Sender : .Start() : .Load_FluidType() : .Show()
                   ' Solid is added to the combo because no fluid in the data has that type, and
                   ' setting Text to it applies it as the filter.
                   .ComboBox_FluidType.Items.Add("Solid") : .ComboBox_FluidType.Text = "Solid"
                   Assert.Empty(Visible(.DataGridView_Lista, "FluidName"))
                   .Button_OK.PerformClick()
                   ' The form is still visible after OK: with no visible row nothing is picked,
                   ' and the form does not close.
                   Assert.True(.Visible)
                   .Close()
               End With
               ' The fluid name on the list keeps its earlier value.
               Assert.Equal("Steam", L.TextBox_FluidName.Text)

               ' The same text again is a duplicate when added, not when its own row is edited.
               L.DataGridView_Remarks.Rows.Add()
               ' One remark row holds the text and is selected, as the row an edit would change.
               L.DataGridView_Remarks.Item("Remark", 0).Value = "Pipes painted"
               L.DataGridView_Remarks.Rows(0).Selected = True
               With F().Remark
                   .Start() : .Form_Event = "Add" : .TextBox_Remark.Text = "Pipes painted"
                   ' In Add mode the matching text in the existing row counts as a duplicate; in
                   ' Edit mode the selected row itself is not counted.
                   Assert.True(.DuplicateChecker("Add"))
                   Assert.False(.DuplicateChecker("Edit"))
                   ' The remark box caps input at 95 characters.
                   Assert.Equal(95, .TextBox_Remark.MaxLength)
               End With
           End Sub)
    End Sub

    <Fact>
    Public Sub PDF_Buttons_Hand_The_Standards_PDF_To_Xdg_Open()
        UI(Sub()
               Behind_Licence()
               ' The expected PDF lies in the PDF folder and is named after the standard.
               Dim Pdf = Master_Folder & PDF_Dir & "EN 10216-2.PDF"
               With F().Lista_Norm
                   .Form_Type = "NormList" : .Start() : .Show()
                   ' The button is disabled while no PDF file exists for the selected standard.
                   Assert.False(.Button_PDF.Enabled)
                   .Close()
               End With
               ' The user's own copy of the standard.
               File.WriteAllText(Pdf, "%PDF-1.4")
               ' The file written just above is what turns the PDF button on; Finally deletes it
               ' so other tests see no PDF.
               Try
                   ' Xdg_Open_Calls runs the actions and is given a count of 3, and its result
                   ' must match the three paths the clicks should hand over.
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
                   ' GetFullPath turns the folder-relative path into an absolute one, so it can be
                   ' compared with the arguments that were recorded.
                   Dim Full = Path.GetFullPath(Master_Folder & "PDF/EN 10216-2.PDF")
                   Assert.Equal({Full, Full, Full}, Calls)
               Finally
                   File.Delete(Pdf)
               End Try
           End Sub)
    End Sub

    <Fact>
    Public Sub Flange_Material_Button_Before_The_Thickness_Asks_For_C1()
        UI(Sub()
               New_List()
               ' Type 01 is preselected and C1 still empty when the dialog opens.
               Dim Message = Dialog_Text(Sub()
                                             ' Dialog_Text returns the message text raised while
                                             ' this action runs.
                                             With F().Wymiary_Kolnierz
                                                 .Form_Sender = F().Obliczenia_Kolnierz_01.MeToForm_Sender : .Form_Event = "Add"
                                                 Language_STD.Wymiary_Kolnierz_Language() : .Start() : .Show()
                                                 ' The material button is pressed while C1 is still
                                                 ' empty.
                                                 .Button_MaterialStandard.PerformClick()
                                                 .Close()
                                             End With
                                         End Sub)
               ' The message asks for C1, showing the button checks thickness before anything
               ' else.
               Assert.Equal("Update thickness C1", Message)
           End Sub)
    End Sub

    <Fact>
    Public Sub Bolt_Dialog_Keeps_OK_Off_Without_Stress_Area_Or_Pitch()
        UI(Sub()
               New_List()
               With F().Wymiary_Sruba
                   .Form_Sender = F().Obliczenia_Kolnierz_01.MeToForm_Sender : .Form_Event = "Add" : .Start() : Language_STD.Wymiary_Sruba_Language() : .Show()
                   .TextBox_ItemStandard.Text = "EN ISO 898-1" : .TextBox_BoltSize.Text = "M16" : .TextBox_Boltdb.Text = "16"
                   .TextBox_BoltAs.Text = "157" : .TextBox_BoltPt.Text = "2"
                   .TextBox_MaterialStandard.Text = "EN ISO 898-1" : .TextBox_MaterialName.Text = "8.8"
                   .TextBox_RPPokojowa.Text = "640" : .TextBox_RPObliczeniowa.Text = "590" : .TextBox_Rm.Text = "800"
                   ' With every field filled, OK is enabled.
                   Assert.True(.Button_OK.Enabled)
                   ' Clearing only the stress area is enough to turn OK off.
                   .TextBox_BoltAs.Text = ""
                   Assert.False(.Button_OK.Enabled)
                   ' The stress area is restored first, so the missing pitch alone is what keeps
                   ' OK off.
                   .TextBox_BoltAs.Text = "157" : .TextBox_BoltPt.Text = ""
                   Assert.False(.Button_OK.Enabled)
                   .Close()
               End With
           End Sub)
    End Sub
End Class
