' Holds the event handlers and helper calculations behind the pressure-equipment data form: it
' reads design pressure, temperature and the C0 and C2 values from text boxes, derives test and
' inspection pressure, and computes the PED category and CE mark from pressure and main diameter.
' Text and selection handlers parse their input, set per-field update flags and Change_Status,
' then call Klawisze. The flags are read when the pipe-items tab opens, and that tab then runs the
' Updating_01 dialog once for each flagged field. Button and double-click handlers pass add, edit
' and delete work to the Master_Form menu items.
Imports System.ComponentModel
Imports Pipe_Count_V7_DEMO.PDF_Print
Imports System.IO
Imports System.Security
Imports Pipe_Count_V7_DEMO.Data_File_STD

Partial Public Class Lista_00
    Inherits Form

#Region "Modification DataGridView - Update"


    ''' <summary>
    ''' Writes 1, 2, 3 and so on into the "No" column of every remarks row, in grid order, so the
    ''' numbers stay continuous after rows are added or removed. An empty grid is left unchanged.
    ''' </summary>
    Public Sub Numbering_Uwagi()
        Dim i As Integer = 0
        Dim j As Integer = 1
        Dim DGW_ColumnName As String = "No"

        With DataGridView_Remarks
            If .Rows.Count > 0 Then
                For i = 0 To .Rows.Count - 1
                    .Item(DGW_ColumnName, i).Value = j
                    j = j + 1
                Next
            End If
        End With
    End Sub
#End Region


#Region "Normalizacja, Type & Factor of Safety, Inspection Pressure"


    ''' <summary>
    ''' Reads the design pressure from its text box by implicit conversion. Any text that does not
    ''' convert, such as an empty box or letters, jumps to L0 and yields 0, so callers never see a
    ''' conversion error.
    ''' </summary>
    Function Get_PS() As Double
        Dim error_label As New Label
        On Error GoTo L0
        Return TextBox_Pressure.Text
L0:
        Return 0
    End Function


    ''' <summary>
    ''' Returns 1.1 × PS for the standard pneumatic test, so PS 10 gives 11. Otherwise it returns
    ''' the largest Test_Pressure among the visible pipe rows, which is 0 when no row is visible.
    ''' </summary>
    Function Get_PT() As Double
        Dim i As Integer = 0
        Dim Ptest As Double = 0

        ' Resume Next keeps a cell that does not convert from aborting the search, so the
        ' remaining rows are still compared.
        On Error Resume Next

        If ComboBox_TestPressureType.SelectedIndex = Module_STD.TestPressureType.Pneumaticky_Test And ComboBox_PneumaticType.SelectedIndex = 1 Then 'Pneumatic Test Stadard
            Ptest = 1.1 * Get_PS()
            Return Ptest
        End If

        With DataGridView_PipeItems

            ' Hidden rows are skipped, so only items currently shown in the grid can raise the
            ' test pressure.
            If .RowCount > 0 Then

                For i = 0 To .RowCount - 1
                    If .Rows(i).Visible Then
                        If Ptest < CDbl(.Item("Test_Pressure", i).Value) Then
                            Ptest = .Item("Test_Pressure", i).Value
                        End If
                    End If
                Next
            End If

        End With
        Return Ptest
    End Function

    ''' <summary>
    ''' Hydrostatic test gives PS. Pneumatic subtype 1 also gives PS. Pneumatic subtype 0 gives the
    ''' largest PS × RPPokojowa / RPObliczeniowa over the visible rows. Any other selection returns
    ''' 0.
    ''' </summary>
    Function Get_InspectionPressure() As Double
        Dim i As Integer = 0
        Dim Pressure As Double = 0
        Dim error_label As New Label


        If ComboBox_TestPressureType.SelectedIndex = Module_STD.TestPressureType.Hydrostaticky_Test Then ' Hydro_Test
            Pressure = Get_PS()
        ElseIf ComboBox_TestPressureType.SelectedIndex = Module_STD.TestPressureType.Pneumaticky_Test Then ' Pnematic test

            If ComboBox_PneumaticType.SelectedIndex = 0 Then
                With DataGridView_PipeItems

                    If .RowCount > 0 Then
                        For i = 0 To .RowCount - 1
                            If .Rows(i).Visible Then
                                ' Each visible row scales PS by its own value ratio, and the
                                ' largest result wins. For example, PS 10 with 235 and 200 gives
                                ' 11.75. There is no error handler here, so a cell that does not
                                ' convert raises the error to the caller.
                                If Pressure < Get_PS() * CDbl(.Item("RPPokojowa", i).Value) / CDbl(.Item("RPObliczeniowa", i).Value) Then
                                    Pressure = Get_PS() * CDbl(.Item("RPPokojowa", i).Value) / CDbl(.Item("RPObliczeniowa", i).Value)
                                End If
                            End If
                        Next
                    End If
                End With
            ElseIf ComboBox_PneumaticType.SelectedIndex = 1 Then
                Pressure = Get_PS()
            Else

            End If
        Else

        End If
        Return Pressure
    End Function


    Function Get_TS() As Double
        Dim error_label As New Label
        On Error GoTo L0
        Return TextBox_Temperature.Text
L0:
        Return 0
    End Function

    Function Get_C0() As Double
        Dim error_label As New Label
        On Error GoTo L0
        Return TextBox_C0.Text
L0:
        Return 0
    End Function

    Function Get_C2() As Double
        Dim error_label As New Label
        On Error GoTo L0
        Return TextBox_C2.Text
L0:
        Return 0
    End Function

#End Region

#Region "PED Category, CE_Mark"

    ''' <summary>
    ''' Shows PS × DN, for example 10 × 100 = 1000, and asks Get_PEDCategory for the category from
    ''' fluid state, fluid group, pressure and diameter. Category "0" shows the no-CE image and any
    ''' other category shows the CE image.
    ''' </summary>
    Sub PEDCategoryCount()
        Dim error_label As New Label
        On Error GoTo L0
        TextBox_PSxDNFactor.Text = CStr(CDbl(TextBox_Pressure.Text) * CDbl(TextBox_MainDimeter.Text))
        TextBox_PEDCat.Text = Get_PEDCategory(RadioButton_Gas.Checked, RadioButton_Group01.Checked, CDbl(TextBox_Pressure.Text), CDbl(TextBox_MainDimeter.Text))
        PictureBox_CEStatus.Visible = True
        If TextBox_PEDCat.Text = "0" Then
            PictureBox_CEStatus.Image = My.Resources.NO_CE_Mark
        Else
            PictureBox_CEStatus.Image = My.Resources.CE_Mark
        End If
        Exit Sub
' If pressure or diameter fails to convert, the category, the product and the CE picture are all
' cleared. This keeps a stale category from showing next to bad input.
L0:
        TextBox_PEDCat.Text = ""
        TextBox_PSxDNFactor.Text = ""
        PictureBox_CEStatus.Visible = False
    End Sub
#End Region

#Region "Changed TabControl, Button_Next, Button_Back, Button_Add, Button_Edit, Button_Delete, DoubleClick DataGridView_PipeItems, DataGridView_Remarks, FluidButton ,Keyboard Input, PED Category Label, CE_Mark Image, Change_Status"

    Private Sub TabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl.SelectedIndexChanged
        Dim TestMessage As String = ""

        ' Each tab gets its own first focus. The text-box tabs also select their whole content so
        ' typing replaces it.
        If TabControl.SelectedTab.Name = TabPage_ProjectData.Name Then
            TextBox_InvestorName.Select()
            TextBox_InvestorName.SelectAll()
        End If

        If TabControl.SelectedTab.Name = TabPage_Conditions.Name Then
            TextBox_PipeName.Select()
            TextBox_PipeName.SelectAll()
        End If
        If TabControl.SelectedTab.Name = TabPage_PipeItems.Name Then
            DataGridView_PipeItems.Focus()
            If DataGridView_PipeItems.RowCount > 0 Then
                ' Entering the pipe-items tab with rows present and any pending flag first shows a
                ' notice. It then opens Updating_01 modally once for each flagged field, in the
                ' order temperature, pressure, C0, C2, test pressure.
                If PressureListUpdate_Status Or TemperatureListUpdate_Status Or C0ListUpdate_Status Or C2ListUpdate_Status Or TestPressureListUpdate_Status Then
                    'Pressure or temperature need to be update
                    TestMessage = "Pipe items need Update"
                    ' The translated wording replaces the English default only when the language
                    ' lookup returns text.
                    If LanguageMain_Get_Word("Lista_00_Language", "Updating_01") <> "" Then TestMessage = LanguageMain_Get_Word("Lista_00_Language", "Updating_01")
                    MsgBox(TestMessage, vbInformation, "Information")


                    If TemperatureListUpdate_Status Then
                        ' Updating_01 is one shared form. Form_Event must be set before the
                        ' language is applied and the dialog is shown, because it tells the dialog
                        ' which field to push into the rows.
                        Updating_01.Form_Event = "TemperatureUpdate"
                        Updating_01_Language()
                        Updating_01.ShowDialog()

                    End If

                    If PressureListUpdate_Status Then
                        Updating_01.Form_Event = "PressureUpdate"
                        Updating_01_Language()
                        Updating_01.ShowDialog()
                    End If

                    If C0ListUpdate_Status Then
                        Updating_01.Form_Event = "C0Update"
                        Updating_01_Language()
                        Updating_01.ShowDialog()
                    End If

                    If C2ListUpdate_Status Then
                        Updating_01.Form_Event = "C2Update"
                        Updating_01_Language()
                        Updating_01.ShowDialog()
                    End If

                    If TestPressureListUpdate_Status Then
                        Updating_01.Form_Event = "TestPressureUpdate"
                        Updating_01_Language()
                        Updating_01.ShowDialog()
                    End If

                    Change_Status = True
                End If
            End If

        End If
        If TabControl.SelectedTab.Name = TabPage_Remarks.Name Then DataGridView_Remarks.Focus()
        Klawisze()

    End Sub

    Private Sub Button_Next_Click(sender As Object, e As EventArgs) Handles Button_Next.Click
        ' Stops at the last tab, so pressing Next there does nothing.
        If TabControl.SelectedIndex < TabControl.TabCount - 1 Then
            TabControl.SelectTab(TabControl.SelectedIndex + 1)

        End If
    End Sub
    Private Sub Button_Back_Click(sender As Object, e As EventArgs) Handles Button_Back.Click
        ' The first tab is recognised by name, so Back on the project-data tab does not step to
        ' index −1.
        If Not TabControl.SelectedTab.Name = TabPage_ProjectData.Name Then
            TabControl.SelectTab(TabControl.SelectedIndex - 1)
        End If
    End Sub
    Private Sub Button_Add_Click(sender As Object, e As EventArgs) Handles Button_Add.Click
        ' Adding, editing and deleting are done through the main form's menu items, so the toolbar
        ' buttons and the menus share the same logic.
        Master_Form.ToolStripMenuItem_AddItem.PerformClick()
    End Sub
    Private Sub Button_Edit_Click(sender As Object, e As EventArgs) Handles Button_Edit.Click
        Master_Form.ToolStripMenuItem_EditItem.PerformClick()

    End Sub
    Private Sub Button_Delete_Click(sender As Object, e As EventArgs) Handles Button_Delete.Click
        Master_Form.ToolStripMenuItem_DeleteItem.PerformClick()
    End Sub

    Private Sub ListaDataGridView_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView_PipeItems.DoubleClick
        ' The row count check stops an edit from starting on an empty grid.
        If DataGridView_PipeItems.Rows.Count > 0 Then Master_Form.ToolStripMenuItem_EditItem.PerformClick()
    End Sub
    Private Sub RemarksDataGridView_DoubleClick(sender As Object, e As EventArgs) Handles DataGridView_Remarks.DoubleClick
        If DataGridView_Remarks.Rows.Count > 0 Then Master_Form.ToolStripMenuItem_EditItem.PerformClick()
    End Sub

    Private Sub FluidButton_Click(sender As Object, e As EventArgs) Handles Button_Fluid.Click

        ' Form_Sender is set before Start, and both run before the fluid types load. The dialog is
        ' modal, so the handler waits for the user's choice.
        With FluidList_01
            .Form_Sender = MeToForm_Sender
            .Start()
            FluidList_Language()
            .Load_FluidType()

            .ShowDialog()
        End With
    End Sub

    Private Sub TextBox_InvestorAdress_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox_InvestorAdress.KeyDown
        ' Suppressing Enter stops the address boxes from receiving a new line from that key.
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True

    End Sub
    Private Sub RichTextBox_ProjectAdress_KeyDown(sender As Object, e As KeyEventArgs) Handles RichTextBox_ProjectAdress.KeyDown
        If e.KeyCode = Keys.Enter Then e.SuppressKeyPress = True
    End Sub

    ''' <summary>
    ''' One handler serves all free-text identity fields. No validation is needed there, so any edit
    ''' simply marks the document changed.
    ''' </summary>
    Private Sub TextBox_InvestorName_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PipeName.TextChanged, TextBox_TAGNumber.TextChanged, TextBox_FluidName.TextChanged, TextBox_Revision.TextChanged, TextBox_RevDescription.TextChanged, TextBox_Checked.TextChanged, TextBox_Create.TextChanged, TextBox_DocumentNo.TextChanged, TextBox_ProjectNo.TextChanged, TextBox_ProjectName.TextChanged, TextBox_InvestorName.TextChanged, RichTextBox_InvestorAdress.TextChanged, RichTextBox_ProjectAdress.TextChanged
        Change_Status = True
        Klawisze()
    End Sub


    ''' <summary>
    ''' The change counts only when both density and insulation convert to numbers. If either fails,
    ''' Change_Status is set False and Klawisze is not called.
    ''' </summary>
    Private Sub TextBox_FluidDensity_TextChanged(sender As Object, e As EventArgs) Handles TextBox_FluidDensity.TextChanged, TextBox_Insulation.TextChanged
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        temp = CDbl(TextBox_FluidDensity.Text)
        temp = CDbl(TextBox_Insulation.Text)
        Change_Status = True
        Klawisze()
        Exit Sub
L0:
        Change_Status = False
    End Sub

    ''' <summary>
    ''' A numeric design pressure triggers three steps: the displayed test pressure is recomputed in
    ''' Print_Form.Accuracy_02 format, the PED category is refreshed, and the pipe rows are flagged
    ''' for a pressure update.
    ''' </summary>
    Private Sub TextBox_Pressure_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Pressure.TextChanged
        Dim error_label As New Label
        Dim Temp As Double = 0

        On Error GoTo L0
        Temp = CDbl(TextBox_Pressure.Text)

        TextBox_TestPressure.Text = Trim(Format(Get_PT(), Print_Form.Accuracy_02))
        PEDCategoryCount()
        PressureListUpdate_Status = True

        Change_Status = True
        Klawisze()
        Exit Sub

' On text that does not convert, PEDCategoryCount still runs so the category fields clear instead
' of keeping the old result.
L0:
        Change_Status = False
        PEDCategoryCount()
        Klawisze()
    End Sub

    ''' <summary>
    ''' Valid temperature text only sets a flag. The rows themselves are updated later, when the
    ''' pipe-items tab is entered.
    ''' </summary>
    Private Sub TextBox_Temperature_TextChanged(sender As Object, e As EventArgs) Handles TextBox_Temperature.TextChanged
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        temp = CDbl(TextBox_Temperature.Text)
        TemperatureListUpdate_Status = True
        Change_Status = True
        Klawisze()
        Exit Sub
L0:
        Change_Status = False

    End Sub

    ''' <summary>
    ''' Same pattern as temperature: C0 changes are stored as a pending flag for the pipe-items tab.
    ''' </summary>
    Private Sub TextBox_C0_TextChanged(sender As Object, e As EventArgs) Handles TextBox_C0.TextChanged
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        temp = CDbl(TextBox_C0.Text)
        C0ListUpdate_Status = True
        Change_Status = True
        Klawisze()
        Exit Sub
L0:
        Change_Status = False

    End Sub

    ''' <summary>
    ''' C2 follows the same deferred-update pattern, through C2ListUpdate_Status.
    ''' </summary>
    Private Sub TextBox_C2_TextChanged(sender As Object, e As EventArgs) Handles TextBox_C2.TextChanged
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        temp = CDbl(TextBox_C2.Text)
        C2ListUpdate_Status = True
        Change_Status = True
        Klawisze()
        Exit Sub
L0:
        Change_Status = False


    End Sub

    Private Sub ComboBox_TestPressureType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_TestPressureType.SelectedIndexChanged
        Dim temp As Double = 0
        Dim temp_Test_Pressure As Double = 0

        ' The pneumatic subtype selector is filled and shown only for a pneumatic test. Get_PT and
        ' Get_InspectionPressure read its index only in that case.
        If ComboBox_TestPressureType.SelectedIndex = Module_STD.TestPressureType.Pneumaticky_Test Then
            Load_PneumaticType()
            ComboBox_PneumaticType.Visible = True
        Else
            ComboBox_PneumaticType.Visible = False

        End If

        ' TestPressureTypeCB_Status holds the last handled index, so a repeated event with the
        ' same value, or an empty grid, causes no recomputation.
        If Not TestPressureTypeCB_Status = ComboBox_TestPressureType.SelectedIndex And DataGridView_PipeItems.RowCount > 0 Then
            TestPressureTypeCB_Status = ComboBox_TestPressureType.SelectedIndex

            temp = CDbl(TextBox_TestPressure.Text)

            TextBox_TestPressure.Text = Trim(Format(Get_PT(), Print_Form.Accuracy_02))
            temp_Test_Pressure = CDbl(TextBox_TestPressure.Text)
            ' Old and new values are compared after both pass through the same formatting. A new
            ' type that gives the same rounded test pressure therefore does not flag the rows.
            If Not temp = temp_Test_Pressure Then
                TestPressureListUpdate_Status = True

            End If
            ' Selection changes caused by a language switch refresh the combo without counting as
            ' a user edit.
            If Not Master_Form.LanguageChange_Status Then
                Change_Status = True
                Klawisze()
            End If
        End If


    End Sub

    ''' <summary>
    ''' Mirrors the test-type handler for the pneumatic subtype, using PneumaticTypeCB_Status as the
    ''' last handled index. On any error it exits silently.
    ''' </summary>
    Private Sub ComboBox_PneumaticType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_PneumaticType.SelectedIndexChanged
        Dim temp_Test_Pressure As Double = 0
        Dim temp_Pressure As Double = 0
        Dim error_label As New Label
        On Error GoTo L0
        If Not PneumaticTypeCB_Status = ComboBox_PneumaticType.SelectedIndex And DataGridView_PipeItems.RowCount > 0 Then
            PneumaticTypeCB_Status = ComboBox_PneumaticType.SelectedIndex

            temp_Pressure = CDbl(TextBox_TestPressure.Text)

            TextBox_TestPressure.Text = Trim(Format(Get_PT(), Print_Form.Accuracy_02))
            temp_Test_Pressure = CDbl(TextBox_TestPressure.Text)
            If Not temp_Pressure = temp_Test_Pressure Then
                TestPressureListUpdate_Status = True

            End If
            If Not Master_Form.LanguageChange_Status Then
                Change_Status = True
                Klawisze()
            End If
        End If
L0:
    End Sub

    Private Sub ComboBox_ModuleType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox_ModuleType.SelectedIndexChanged


        ' The saved index is updated only while the selector is visible and not being refilled by
        ' a language change. This keeps that refill from overwriting the user's choice.
        If ComboBox_ModuleType.Visible And Not Master_Form.LanguageChange_Status Then
            ModuleTypeCB_Status = ComboBox_ModuleType.SelectedIndex
            Change_Status = True
            Klawisze()
        End If
    End Sub

    ''' <summary>
    ''' Both pressure and diameter must convert before the change counts, because the category uses
    ''' both. PEDCategoryCount runs on both paths so failing input clears the result.
    ''' </summary>
    Private Sub TextBox_MainDimeter_TextChanged(sender As Object, e As EventArgs) Handles TextBox_MainDimeter.TextChanged
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        temp = CDbl(TextBox_Pressure.Text)
        temp = CDbl(TextBox_MainDimeter.Text)
        PEDCategoryCount()
        Change_Status = True
        Klawisze()
        Exit Sub
L0:
        PEDCategoryCount()
        Change_Status = False
    End Sub

    ''' <summary>
    ''' Shared by all four radio buttons. Each stored state is brought in line with its button, and
    ''' Change_Status ends True whether or not a stored state differed.
    ''' </summary>
    Private Sub GasRB_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton_Gas.CheckedChanged, RadioButton_Liquid.CheckedChanged, RadioButton_Group01.CheckedChanged, RadioButton_Group02.CheckedChanged
        If Not GasRB_Status = RadioButton_Gas.Checked Then
            Change_Status = True
            GasRB_Status = RadioButton_Gas.Checked
        End If
        If Not LiquidRB_Status = RadioButton_Liquid.Checked Then
            Change_Status = True
            LiquidRB_Status = RadioButton_Liquid.Checked
        End If
        If Not Group1RB_Status = RadioButton_Group01.Checked Then
            Change_Status = True
            Group1RB_Status = RadioButton_Group01.Checked
        End If
        If Not Group2RB_Status = RadioButton_Group02.Checked Then
            Change_Status = True
            Group2RB_Status = RadioButton_Group02.Checked
        End If

        PEDCategoryCount()
        Change_Status = True
        Klawisze()


    End Sub

    Private Sub PictureBox_Logo_DoubleClick(sender As Object, e As EventArgs) Handles PictureBox_Logo.DoubleClick

        Dim OpenFileDialog_STD As New OpenFileDialog
        Dim tempExt As String = ""
        Dim tempFilename As String

        ' The logo folder is created on first use so the dialog can open there and copied files
        ' have a destination.
        If Not My.Computer.FileSystem.DirectoryExists(Master_Folder + Logo_Dir) Then
            My.Computer.FileSystem.CreateDirectory(Master_Folder + Logo_Dir)
        End If

        OpenFileDialog_STD.InitialDirectory = Master_Folder + Logo_Dir
        tempExt = LanguageMain_Get_Word("Lista_00_ImageAdd", "OpenFileDialog.Filter")
        If tempExt = "" Then tempExt = "Image file"
        OpenFileDialog_STD.Filter = tempExt + " (*.jpg)|*.jpg"


        If OpenFileDialog_STD.ShowDialog(Me) = System.Windows.Forms.DialogResult.OK Then
            tempFilename = OpenFileDialog_STD.FileName
            ' A file picked outside the logo folder is copied in, unless a file with the same name
            ' already exists there. In that case the existing copy is used, since the path below
            ' is always rebuilt inside the logo folder. For example, picking D:\a\logo.jpg uses
            ' Master_Folder + Logo_Dir + "logo.jpg".
            If Path.GetDirectoryName(tempFilename) <> Master_Folder + Logo_Dir And Not My.Computer.FileSystem.FileExists(Master_Folder + Logo_Dir + Path.GetFileName(tempFilename)) Then
                My.Computer.FileSystem.CopyFile(tempFilename, Master_Folder + Logo_Dir + Path.GetFileName(tempFilename))
            End If
            tempFilename = Master_Folder + Logo_Dir + Path.GetFileName(tempFilename)
            PictureBox_Logo.ImageLocation = Path.GetFullPath(tempFilename)
            ' Image.FromFile keeps the file open while the image is in use. It is given the full
            ' path, as it does not take the backslashes of tempFilename under Mono.
            PictureBox_Logo.Image = Image.FromFile(PictureBox_Logo.ImageLocation)
            Change_Status = True
            Klawisze()
        End If
    End Sub

    Private Sub ImageRemoveButton_Click(sender As Object, e As EventArgs) Handles Button_LogoDelete.Click
        ' Removal is recorded by emptying ImageLocation; the image set beside it is cleared too.
        PictureBox_Logo.ImageLocation = ""
        PictureBox_Logo.Image = Nothing
        Change_Status = True
        Klawisze()
    End Sub

    ''' <summary>
    ''' The module selector shows only for a real category. An empty or "0" category hides it and
    ''' leaves the saved index untouched.
    ''' </summary>
    Private Sub PEDCategoryTextBox_TextChanged(sender As Object, e As EventArgs) Handles TextBox_PEDCat.TextChanged
        Dim error_label As New Label
        On Error GoTo L0
        Label_ModuleType.Visible = False
        ComboBox_ModuleType.Visible = False
        If TextBox_PEDCat.Text = "0" Or TextBox_PEDCat.Text = "" Then Exit Sub

        Label_ModuleType.Visible = True
        ComboBox_ModuleType.Visible = True
        Load_ModuleType()
        ' Setting the index can fire the module-type handler, which stores the index again.
        ' Clearing ModuleTypeCB_Status afterwards means a saved selection is applied only once. An
        ' index the new list does not contain jumps to L0 and leaves the default.
        ComboBox_ModuleType.SelectedIndex = ModuleTypeCB_Status
        ModuleTypeCB_Status = 0



L0:
    End Sub

    Private Sub Button_TSHelp_Click(sender As Object, e As EventArgs) Handles Button_TSHelp.Click
        ' Lista_Norm is opened in its "TSHelp" mode with this form as sender. Start is called
        ' before the modal display.
        With Lista_Norm
            With Lista_Norm
                .Form_Sender = MeToForm_Sender
                .Form_Type = "TSHelp"
                .Start()
                .ShowDialog()
            End With

        End With

    End Sub

#End Region

#Region "Form Modyfication, Focused selected textbox, label bolt fonts"

    ''' <summary>
    ''' The label of the focused input turns bold while it has focus and returns to normal on leave.
    ''' Every field below follows this pattern.
    ''' </summary>
    Private Sub TextBox_InvestorName_GotFocus(sender As Object, e As EventArgs) Handles TextBox_InvestorName.GotFocus
        Label_InvestorName.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_InvestorName_LostFocus(sender As Object, e As EventArgs) Handles TextBox_InvestorName.LostFocus
        Label_InvestorName.Font = Form_STD_NormalFont
    End Sub

    Private Sub RichTextBox_InvestorAdress_GotFocus(sender As Object, e As EventArgs) Handles RichTextBox_InvestorAdress.GotFocus
        ' Selecting all on entry lets the address be overwritten instead of edited at the caret.
        RichTextBox_InvestorAdress.SelectAll()
        Label_InvestorAdress.Font = Form_STD_BoldFont
    End Sub

    Private Sub RichTextBox_InvestorAdress_LostFocus(sender As Object, e As EventArgs) Handles RichTextBox_InvestorAdress.LostFocus
        Label_InvestorAdress.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_ProjectName_GotFocus(sender As Object, e As EventArgs) Handles TextBox_ProjectName.GotFocus
        Label_ProjectName.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_ProjectName_LostFocus(sender As Object, e As EventArgs) Handles TextBox_ProjectName.LostFocus
        Label_ProjectName.Font = Form_STD_NormalFont
    End Sub

    Private Sub RichTextBox_ProjectAdress_GotFocus(sender As Object, e As EventArgs) Handles RichTextBox_ProjectAdress.GotFocus
        RichTextBox_ProjectAdress.SelectAll()
        Label_ProjectAdress.Font = Form_STD_BoldFont
    End Sub

    Private Sub RichTextBox_ProjectAdress_LostFocus(sender As Object, e As EventArgs) Handles RichTextBox_ProjectAdress.LostFocus
        Label_ProjectAdress.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_ProjectNo_GotFocus(sender As Object, e As EventArgs) Handles TextBox_ProjectNo.GotFocus
        Label_ProjectNo.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_ProjectNo_LostFocus(sender As Object, e As EventArgs) Handles TextBox_ProjectNo.LostFocus
        Label_ProjectNo.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_DocumentNo_GotFocus(sender As Object, e As EventArgs) Handles TextBox_DocumentNo.GotFocus
        Label_DocumentNo.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_DocumentNo_LostFocus(sender As Object, e As EventArgs) Handles TextBox_DocumentNo.LostFocus
        Label_DocumentNo.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_Revision_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Revision.GotFocus
        Label_Revision.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_Revision_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Revision.LostFocus
        Label_Revision.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_RevDescription_GotFocus(sender As Object, e As EventArgs) Handles TextBox_RevDescription.GotFocus
        Label_RevDescription.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_RevDescription_LostFocus(sender As Object, e As EventArgs) Handles TextBox_RevDescription.LostFocus
        Label_RevDescription.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_Create_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Create.GotFocus
        Label_Create.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_Create_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Create.LostFocus
        Label_Create.Font = Form_STD_NormalFont
    End Sub

    Private Sub TextBox_Checked_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Checked.GotFocus
        Label_Checked.Font = Form_STD_BoldFont
    End Sub

    Private Sub TextBox_Checked_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Checked.LostFocus
        Label_Checked.Font = Form_STD_NormalFont
    End Sub

    Private Sub PipeNameTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_PipeName.GotFocus
        Label_PipeName.Font = Form_STD_BoldFont
    End Sub

    Private Sub PipeNameTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_PipeName.LostFocus
        Label_PipeName.Font = Form_STD_NormalFont
    End Sub

    Private Sub TAGNumberTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_TAGNumber.GotFocus
        Label_TAGNumber.Font = Form_STD_BoldFont
    End Sub

    Private Sub TAGNumberTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_TAGNumber.LostFocus
        Label_TAGNumber.Font = Form_STD_NormalFont
    End Sub

    Private Sub FluidNameTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_FluidName.GotFocus
        Label_FluidName.Font = Form_STD_BoldFont
    End Sub

    Private Sub FluidNameTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_FluidName.LostFocus
        Label_FluidName.Font = Form_STD_NormalFont
    End Sub

    Private Sub FluidDensityTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_FluidDensity.GotFocus
        Label_FluidDensity.Font = Form_STD_BoldFont
    End Sub

    ''' <summary>
    ''' Text that does not convert is replaced with FluidDensity_Default on leave. That assignment
    ''' raises TextChanged again, so the usual change handling runs on the restored value.
    ''' </summary>
    Private Sub FluidDensityTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_FluidDensity.LostFocus
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        Label_FluidDensity.Font = Form_STD_NormalFont
        temp = CDbl(TextBox_FluidDensity.Text)
        Exit Sub
L0:
        TextBox_FluidDensity.Text = FluidDensity_Default

    End Sub

    Private Sub PressureTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Pressure.GotFocus
        Label_Pressure.Font = Form_STD_BoldFont
    End Sub

    ''' <summary>
    ''' Restoring DesignPressure_Default re-enters TextBox_Pressure_TextChanged, so the test
    ''' pressure, the PED category and the pressure flag are all derived again from the default.
    ''' </summary>
    Private Sub PressureTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Pressure.LostFocus
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        Label_Pressure.Font = Form_STD_NormalFont
        temp = CDbl(TextBox_Pressure.Text)
        Exit Sub
L0:
        TextBox_Pressure.Text = DesignPressure_Default

    End Sub

    Private Sub TemperatureTextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_Temperature.GotFocus
        Label_Temperature.Font = Form_STD_BoldFont
    End Sub

    ''' <summary>
    ''' A temperature that does not convert is reset to DesignTemperatur_Default. Its TextChanged
    ''' handler then sets the temperature update flag again.
    ''' </summary>
    Private Sub TemperatureTextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_Temperature.LostFocus
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        Label_Temperature.Font = Form_STD_NormalFont
        temp = CDbl(TextBox_Temperature.Text)
        Exit Sub
L0:
        TextBox_Temperature.Text = DesignTemperatur_Default
    End Sub

    Private Sub C0TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_C0.GotFocus
        Label_C0.Font = Form_STD_BoldFont
    End Sub

    ''' <summary>
    ''' A C0 value that does not convert is reset to C0Factor_Default. Its TextChanged handler then
    ''' marks C0 for the pending row update.
    ''' </summary>
    Private Sub C0TextBox_LostFocus(sender As Object, e As EventArgs) Handles TextBox_C0.LostFocus
        Dim error_label As New Label
        Dim temp As Double = 0
        On Error GoTo L0
        Label_C0.Font = Form_STD_NormalFont
        temp = CDbl(TextBox_C0.Text)
        Exit Sub
L0:
        TextBox_C0.Text = C0Factor_Default

    End Sub

    ''' <summary>
    ''' C2 gets the same bold-label focus cue as the other condition inputs.
    ''' </summary>
    Private Sub C2TextBox_GotFocus(sender As Object, e As EventArgs) Handles TextBox_C2.GotFocus
        Label_C2.Font = Form_STD_BoldFont
    End Sub

#End Region

End Class
