' Partial form code that styles the form's controls, turns Enter into Tab, switches toolbar, menu
' and button states by the selected tab, and derives summary values from the pipe items grid.
' Klawisze refreshes state. It first calls Master_Form.Klawisze and then sets the buttons for the
' selected tab. It turns on save and print on Master_Form only when the condition text boxes
' convert to numbers and no visible grid row has Error_Text as its Item_Status. Get_MaterialGroup,
' Get_MaxZFactor, Get_MaxThickness and DNCalculation each walk DataGridView_PipeItems row by row.
' They read cells by column name and branch on Item_Type against the Item_Type values of the
' Obliczenia_ objects. DNCalculation writes its result straight into TextBox_MainDimeter, while
' the other three return theirs to the caller.
Partial Public Class Lista_00
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Labels and radio buttons get the normal font, while group boxes and the boxes that hold
    ''' values get the bold one. Each label is set explicitly because a child control without its
    ''' own font takes its parent's, so a label inside a bold group box would otherwise turn bold
    ''' too.
    ''' </summary>
    Public Sub Form_Font_Set()

        With Me
            ' Setting the form font first gives the normal font to controls that sit directly on
            ' the form and are not listed below.
            .Font = Form_STD_NormalFont

            .GroupBox_Investor.Font = Form_STD_BoldFont
            .Label_InvestorName.Font = Form_STD_NormalFont
            .TextBox_InvestorName.Font = Form_STD_BoldFont
            .Label_InvestorAdress.Font = Form_STD_NormalFont
            .RichTextBox_InvestorAdress.Font = Form_STD_BoldFont

            .GroupBox_Project.Font = Form_STD_BoldFont
            .Label_ProjectName.Font = Form_STD_NormalFont
            .TextBox_ProjectName.Font = Form_STD_BoldFont
            .Label_ProjectAdress.Font = Form_STD_NormalFont
            .RichTextBox_ProjectAdress.Font = Form_STD_BoldFont
            .Label_ProjectNo.Font = Form_STD_NormalFont
            .TextBox_ProjectNo.Font = Form_STD_BoldFont

            .GroupBox_Create.Font = Form_STD_BoldFont
            .Label_DocumentNo.Font = Form_STD_NormalFont
            .TextBox_DocumentNo.Font = Form_STD_BoldFont
            .Label_Revision.Font = Form_STD_NormalFont
            .TextBox_Revision.Font = Form_STD_BoldFont
            .Label_RevDescription.Font = Form_STD_NormalFont
            .TextBox_RevDescription.Font = Form_STD_BoldFont
            .Label_Create.Font = Form_STD_NormalFont
            .TextBox_Create.Font = Form_STD_BoldFont
            .Label_Checked.Font = Form_STD_NormalFont
            .TextBox_Checked.Font = Form_STD_BoldFont
            .GroupBox_Buttons.Font = Form_STD_BoldFont

        End With

        With Me
            .GroupBox_TAGNumber.Font = Form_STD_BoldFont
            .Label_PipeName.Font = Form_STD_NormalFont
            .TextBox_PipeName.Font = Form_STD_BoldFont
            .Label_TAGNumber.Font = Form_STD_NormalFont
            .TextBox_TAGNumber.Font = Form_STD_BoldFont

            .GroupBox_Fluid.Font = Form_STD_BoldFont
            .Label_FluidName.Font = Form_STD_NormalFont
            .TextBox_FluidName.Font = Form_STD_BoldFont
            .Label_FluidDensity.Font = Form_STD_NormalFont
            .TextBox_FluidDensity.Font = Form_STD_BoldFont
            .GroupBox_MediumClass.Font = Form_STD_BoldFont
            .RadioButton_Gas.Font = Form_STD_NormalFont
            .RadioButton_Liquid.Font = Form_STD_NormalFont


            .GroupBox_Clasification.Font = Form_STD_BoldFont
            .RadioButton_Group01.Font = Form_STD_NormalFont
            .RadioButton_Group02.Font = Form_STD_NormalFont

            .GroupBox_Factor.Font = Form_STD_BoldFont
            .Label_Pressure.Font = Form_STD_NormalFont
            .TextBox_Pressure.Font = Form_STD_BoldFont
            .Label_Temperature.Font = Form_STD_NormalFont
            .TextBox_Temperature.Font = Form_STD_BoldFont
            .Label_C0.Font = Form_STD_NormalFont
            .TextBox_C0.Font = Form_STD_BoldFont
            .Label_C2.Font = Form_STD_NormalFont
            .TextBox_C2.Font = Form_STD_BoldFont
            .Label_TestPressureType.Font = Form_STD_NormalFont
            .ComboBox_TestPressureType.Font = Form_STD_BoldFont
            .Label_TestPressure.Font = Form_STD_NormalFont
            .TextBox_TestPressure.Font = Form_STD_BoldFont
            .Label_Insulation.Font = Form_STD_NormalFont
            .TextBox_Insulation.Font = Form_STD_BoldFont

            .GroupBox_PED.Font = Form_STD_BoldFont
            .Label_MainDimeter.Font = Form_STD_NormalFont
            .TextBox_MainDimeter.Font = Form_STD_BoldFont
            .Label_PSxDNFactor.Font = Form_STD_NormalFont
            .TextBox_PSxDNFactor.Font = Form_STD_BoldFont
            .Label_PEDCat.Font = Form_STD_NormalFont
            .Label_ModuleType.Font = Form_STD_NormalFont
            .ComboBox_ModuleType.Font = Form_STD_BoldFont


        End With

        With Me
            .GroupBox_PipeItemsList.Font = Form_STD_BoldFont

        End With

        With Me
            .GroupBox_RemarksList.Font = Form_STD_BoldFont

        End With

    End Sub

    ''' <summary>
    ''' Pressing Enter moves focus to the next control in tab order. The form only receives keys
    ''' typed into its child controls when its KeyPreview property is on.
    ''' </summary>
    Private Sub Lista_00_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key press keeps the Enter from reaching the focused control, so a
            ' rich text box does not get a new line.
            e.SuppressKeyPress = True
        End If

        If e.KeyCode = Keys.Enter Then
            ' SendKeys queues a Tab keystroke, which the focused control then handles like a real
            ' Tab.
            SendKeys.Send("{tab}")
        End If

        If e.Control And e.Shift _
            And Not e.Alt _
            And e.KeyCode = Keys.L Then


        End If

    End Sub

    ''' <summary>
    ''' Every call recomputes the button and menu state from the current controls, so it can be run
    ''' after any change of tab, grid rows or entered values.
    ''' </summary>
    Public Sub Klawisze()

        Dim Logo_FilePath As String = ""
        Dim i As Integer = 0
        Dim Temp_Label As New Label
        Dim d_dummy As Double = 0

        ' Any runtime error, including a failed text-to-number conversion below, jumps straight to
        ' ExitLine: settings already made stay and the rest are skipped.
        On Error GoTo ExitLine

        Master_Form.Klawisze()

        ' While ReadFile_01 is visible, only the Master_Form part runs and this form's own buttons
        ' are left as they are.
        If ReadFile_01.Visible Then Exit Sub

        ' The selected tab is identified by name, and the four checks are independent, so at most
        ' one of them matches on each call.
        If Me.TabControl.SelectedTab.Name = Me.TabPage_ProjectData.Name Then
            ' Only the file name of the logo's ImageLocation is kept and joined to Master_Folder
            ' and Logo_Dir. The delete button is therefore enabled only when a file with that name
            ' exists in that folder, wherever the image was loaded from.
            Logo_FilePath = Master_Folder + Logo_Dir + System.IO.Path.GetFileName(Me.PictureBox_Logo.ImageLocation)
            If My.Computer.FileSystem.FileExists(Logo_FilePath) Then
                Me.Button_LogoDelete.Enabled = True
            Else
                Me.Button_LogoDelete.Enabled = False
            End If
            ' On this tab and the next the edit menu and the add, edit and delete buttons are off
            ' and only navigation is shown; this tab has no Back.
            Master_Form.ToolStripMenuItem_EditMenu.Enabled = False
            Me.Button_Add.Visible = False
            Me.Button_Edit.Visible = False
            Me.Button_Delete.Visible = False
            Me.Button_Back.Visible = False
            Me.Button_Next.Visible = True
        End If

        If Me.TabControl.SelectedTab.Name = Me.TabPage_Conditions.Name Then
            Master_Form.ToolStripMenuItem_EditMenu.Enabled = False
            Me.Button_Add.Visible = False
            Me.Button_Edit.Visible = False
            Me.Button_Delete.Visible = False
            Me.Button_Back.Visible = True
            Me.Button_Next.Visible = True
        End If

        If Me.TabControl.SelectedTab.Name = Me.TabPage_PipeItems.Name Then
            Master_Form.ToolStripMenuItem_EditMenu.Enabled = True
            Me.Button_Add.Visible = True
            Me.Button_Edit.Visible = True
            Me.Button_Delete.Visible = True
            Me.Button_Back.Visible = True
            Me.Button_Next.Visible = True
            ' Edit and delete need a row to act on, so the buttons and the matching menu items
            ' follow whether the grid has rows; RowCount counts hidden rows as well.
            If Me.DataGridView_PipeItems.RowCount > 0 Then
                Master_Form.ToolStripMenuItem_EditItem.Enabled = True
                Master_Form.ToolStripMenuItem_DeleteItem.Enabled = True
                Me.Button_Edit.Enabled = True
                Me.Button_Delete.Enabled = True
            Else
                Master_Form.ToolStripMenuItem_EditItem.Enabled = False
                Master_Form.ToolStripMenuItem_DeleteItem.Enabled = False
                Me.Button_Edit.Enabled = False
                Me.Button_Delete.Enabled = False
            End If
        End If

        If Me.TabControl.SelectedTab.Name = Me.TabPage_Remarks.Name Then
            Master_Form.ToolStripMenuItem_EditMenu.Enabled = True
            Me.Button_Add.Visible = True
            Me.Button_Edit.Visible = True
            Me.Button_Delete.Visible = True
            Me.Button_Back.Visible = True
            ' Next is hidden on the remarks tab, which ends the Back/Next sequence.
            Me.Button_Next.Visible = False
            If Me.DataGridView_Remarks.RowCount > 0 Then
                Master_Form.ToolStripMenuItem_EditItem.Enabled = True
                Master_Form.ToolStripMenuItem_DeleteItem.Enabled = True
                Me.Button_Edit.Enabled = True
                Me.Button_Delete.Enabled = True
            Else
                Master_Form.ToolStripMenuItem_EditItem.Enabled = False
                Master_Form.ToolStripMenuItem_DeleteItem.Enabled = False
                Me.Button_Edit.Enabled = False
                Me.Button_Delete.Enabled = False
            End If
        End If

        ' Save and print are only ever turned on here; nothing in this method turns them off.
        If Me.DataGridView_PipeItems.Rows.Count > 0 Then

            ' These assignments are checks: each text is implicitly converted to Double and the
            ' value is discarded. Text that does not parse, such as "12x", raises an error that
            ' jumps to ExitLine, so save and print stay as they were.
            d_dummy = Me.TextBox_Pressure.Text
            d_dummy = Me.TextBox_Temperature.Text

            d_dummy = Me.TextBox_TestPressure.Text
            d_dummy = Me.TextBox_C0.Text
            d_dummy = Me.TextBox_C2.Text
            d_dummy = Me.TextBox_Insulation.Text

            d_dummy = Me.TextBox_PSxDNFactor.Text

            ' One visible row with Error_Text in Item_Status is enough to block enabling; hidden
            ' rows are ignored.
            For i = 0 To Me.DataGridView_PipeItems.Rows.Count - 1
                If Me.DataGridView_PipeItems.Rows(i).Visible Then
                    If Me.DataGridView_PipeItems.Item(DataGridView_PipeItems.Columns.Item("Item_Status").Index, i).Value = Error_Text Then
                        GoTo ExitLine
                    End If
                End If
            Next

            ' Save also needs Change_Status to be True, while Save As only needs the checks above
            ' to pass.
            If Me.Change_Status Then
                Master_Form.ToolStripMenuItem_Save.Enabled = True
                Master_Form.ToolStripButton_Save.Enabled = True
            End If

            Master_Form.ToolStripMenuItem_SaveAs.Enabled = True

        End If

        ' Printing needs at least one installed printer and at least one grid row. The block is
        ' never reached when a conversion above failed.
        If (Drawing.Printing.PrinterSettings.InstalledPrinters.Count > 0) And Me.DataGridView_PipeItems.RowCount > 0 Then

            For i = 0 To Me.DataGridView_PipeItems.Rows.Count - 1
                If Me.DataGridView_PipeItems.Rows(i).Visible Then
                    If Me.DataGridView_PipeItems.Item(DataGridView_PipeItems.Columns.Item("Item_Status").Index, i).Value = Error_Text Then
                        GoTo ExitLine
                    End If
                End If
            Next

            Master_Form.ToolStripMenuItem_PrintPreview.Enabled = True
            Master_Form.ToolStripMenuItem_Print.Enabled = True
            Master_Form.ToolStripButton_Print.Enabled = True
            Master_Form.ToolStripButton_PrintPreview.Enabled = True

        End If

' Common exit for early leaving and for the error handler.
ExitLine:
    End Sub

    ''' <summary>
    ''' Returns the group of the first visible pipe item whose Material_Name matches a MaterialGroup
    ''' entry by its MaterialName or its MaterialNo. Rows are tried in grid order and entries in
    ''' array order, with the name checked before the number, so the first hit wins. An empty string
    ''' comes back when MaterialGroup_Event is False or nothing matches.
    ''' </summary>
    Public Function Get_MaterialGroup() As String

        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim str_Material As String = ""
        Dim d_Dim1 As Double = 0
        Dim Temp_Label As New Label
        Dim str_Temp As String = ""

        If MaterialGroup_Event Then

            For i = 0 To Me.DataGridView_PipeItems.Rows.Count - 1
                If Me.DataGridView_PipeItems.Rows(i).Visible Then
                    ' The same cell text is compared with both fields, so the grid may hold either
                    ' a material name or a material number.
                    str_Material = Me.DataGridView_PipeItems.Item("Material_Name", i).Value
                    For j = 0 To UBound(MaterialGroup) - 1
                        If MaterialGroup(j).MaterialName = str_Material Then
                            str_Temp = MaterialGroup(j).MaterialGroup
                            ' Leaving both loops at once on the first hit lets the earliest
                            ' matching row decide the group for the whole list.
                            GoTo ExitLine
                        End If
                        If MaterialGroup(j).MaterialNo = str_Material Then
                            str_Temp = MaterialGroup(j).MaterialGroup
                            GoTo ExitLine
                        End If
                    Next
                End If
            Next

        End If

ExitLine:
        Return str_Temp

    End Function

    ''' <summary>
    ''' Returns the largest Z_Factor_List value over visible rows of the Obliczenia_Rura_01,
    ''' Obliczenia_Luk_01 and Obliczenia_Redukcja_01 item types. Each row's Z cell, converted with
    ''' CInt, is the index into Z_Factor_List. With no such rows the result is 0.
    ''' </summary>
    Public Function Get_MaxZFactor() As Double

        Dim i As Integer = 0
        Dim d_Max As Double = 0
        Dim d_Temp As Double = 0

        If Me.DataGridView_PipeItems.RowCount > 0 Then
            For i = 0 To Me.DataGridView_PipeItems.RowCount - 1
                If Me.DataGridView_PipeItems.Rows(i).Visible Then

                    If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type Then
                        d_Temp = Z_Factor_List(CInt(DataGridView_PipeItems.Item("Z", i).Value))
                    End If

                    If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type Then
                        d_Temp = Z_Factor_List(CInt(DataGridView_PipeItems.Item("Z", i).Value))
                    End If

                    If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Redukcja_01.Item_Type Then
                        d_Temp = Z_Factor_List(CInt(DataGridView_PipeItems.Item("Z", i).Value))
                    End If

                    ' Rows of other types leave d_Temp at the previous row's value, which cannot
                    ' change the maximum because it was already counted. Example: factors 0.7,
                    ' then 0.85, then an unmatched row give 0.85.
                    d_Max = Math.Max(d_Max, d_Temp)

                End If
            Next
        End If

        Return d_Max

    End Function

    ''' <summary>
    ''' Returns the largest Dim_02 value, or for reductions and tees the larger of Dim_02 and
    ''' Dim_04. Rows are taken whether visible or not, since no visibility test is made. Starting
    ''' from 0, an empty grid gives 0.
    ''' </summary>
    Public Function Get_MaxThickness() As Double

        Dim i As Integer = 0
        Dim d_Dim1 As Double = 0
        Dim d_Max As Double = 0

        If Me.DataGridView_PipeItems.RowCount > 0 Then
            For i = 0 To Me.DataGridView_PipeItems.RowCount - 1
                If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type Then
                    d_Dim1 = Me.DataGridView_PipeItems.Item("Dim_02", i).Value
                End If

                If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type Then
                    d_Dim1 = Me.DataGridView_PipeItems.Item("Dim_02", i).Value
                End If

                If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Redukcja_01.Item_Type Then
                    ' CDbl on both cells makes Math.Max compare numbers; for example 3.2 and 4.5
                    ' give 4.5.
                    d_Dim1 = Math.Max(CDbl(Me.DataGridView_PipeItems.Item("Dim_02", i).Value), CDbl(Me.DataGridView_PipeItems.Item("Dim_04", i).Value))
                End If

                If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Trojnik_01.Item_Type Then
                    d_Dim1 = Math.Max(CDbl(Me.DataGridView_PipeItems.Item("Dim_02", i).Value), CDbl(Me.DataGridView_PipeItems.Item("Dim_04", i).Value))
                End If

                d_Max = Math.Max(d_Max, d_Dim1)

            Next
        End If

        Return d_Max

    End Function

    ''' <summary>
    ''' Finds the largest diameter among visible rows and writes its nominal size band to
    ''' TextBox_MainDimeter. It uses Dim_01, or the larger of Dim_01 and Dim_03 for reductions and
    ''' tees.
    ''' </summary>
    Public Sub DNCalculation()

        Dim i As Integer = 0
        Dim d_Dim1 As Double = 0
        Dim i_Temp As Integer = 0
        Dim d_Max As Double = 0

        If Me.DataGridView_PipeItems.RowCount > 0 Then
            For i = 0 To Me.DataGridView_PipeItems.RowCount - 1

                If Me.DataGridView_PipeItems.Rows(i).Visible Then

                    If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Rura_01.Item_Type Then
                        d_Dim1 = Me.DataGridView_PipeItems.Item("Dim_01", i).Value
                    End If

                    If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Luk_01.Item_Type Then
                        d_Dim1 = Me.DataGridView_PipeItems.Item("Dim_01", i).Value
                    End If

                    If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Redukcja_01.Item_Type Then
                        d_Dim1 = Math.Max(CDbl(Me.DataGridView_PipeItems.Item("Dim_01", i).Value), CDbl(Me.DataGridView_PipeItems.Item("Dim_03", i).Value))
                    End If

                    If Me.DataGridView_PipeItems.Item("Item_Type", i).Value = Obliczenia_Trojnik_01.Item_Type Then
                        d_Dim1 = Math.Max(CDbl(Me.DataGridView_PipeItems.Item("Dim_01", i).Value), CDbl(Me.DataGridView_PipeItems.Item("Dim_03", i).Value))
                    End If

                End If

                ' The band is recalculated only when a new maximum appears, so i_Temp follows the
                ' largest diameter found so far. Hidden rows and rows of other types keep d_Dim1
                ' from the previous row and so never raise the maximum.
                If d_Dim1 > d_Max Then
                    d_Max = d_Dim1
                    ' Each band is open below and closed above: 114.3 gives 100, 114.4 gives 125.
                    ' A diameter above 4020 matches no band, so i_Temp keeps the size of the
                    ' previous maximum, or 0 if there was none.
                    If d_Dim1 > 0 And d_Dim1 <= 17.2 Then i_Temp = 10
                    If d_Dim1 > 17.2 And d_Dim1 <= 21.3 Then i_Temp = 15
                    If d_Dim1 > 21.3 And d_Dim1 <= 26.9 Then i_Temp = 20
                    If d_Dim1 > 26.9 And d_Dim1 <= 33.7 Then i_Temp = 25
                    If d_Dim1 > 33.7 And d_Dim1 <= 42.4 Then i_Temp = 32
                    If d_Dim1 > 42.4 And d_Dim1 <= 48.3 Then i_Temp = 40
                    If d_Dim1 > 48.3 And d_Dim1 <= 60.3 Then i_Temp = 50
                    If d_Dim1 > 60.3 And d_Dim1 <= 76.1 Then i_Temp = 65
                    If d_Dim1 > 76.1 And d_Dim1 <= 88.9 Then i_Temp = 80
                    If d_Dim1 > 88.9 And d_Dim1 <= 114.3 Then i_Temp = 100
                    If d_Dim1 > 114.3 And d_Dim1 <= 139.7 Then i_Temp = 125
                    If d_Dim1 > 139.7 And d_Dim1 <= 168.3 Then i_Temp = 150
                    If d_Dim1 > 168.3 And d_Dim1 <= 219.1 Then i_Temp = 200
                    If d_Dim1 > 219.1 And d_Dim1 <= 273 Then i_Temp = 250
                    If d_Dim1 > 273 And d_Dim1 <= 323.9 Then i_Temp = 300
                    If d_Dim1 > 323.9 And d_Dim1 <= 355.6 Then i_Temp = 350
                    If d_Dim1 > 355.6 And d_Dim1 <= 406.4 Then i_Temp = 400
                    If d_Dim1 > 406.4 And d_Dim1 <= 457 Then i_Temp = 450
                    If d_Dim1 > 457 And d_Dim1 <= 508 Then i_Temp = 500
                    If d_Dim1 > 508 And d_Dim1 <= 610 Then i_Temp = 600
                    If d_Dim1 > 610 And d_Dim1 <= 711 Then i_Temp = 700
                    If d_Dim1 > 711 And d_Dim1 <= 813 Then i_Temp = 800
                    If d_Dim1 > 813 And d_Dim1 <= 914 Then i_Temp = 900
                    If d_Dim1 > 914 And d_Dim1 <= 1016 Then i_Temp = 1000
                    If d_Dim1 > 1016 And d_Dim1 <= 1219 Then i_Temp = 1200
                    If d_Dim1 > 1219 And d_Dim1 <= 1422 Then i_Temp = 1400
                    If d_Dim1 > 1422 And d_Dim1 <= 1626 Then i_Temp = 1600
                    If d_Dim1 > 1626 And d_Dim1 <= 1829 Then i_Temp = 1800
                    If d_Dim1 > 1829 And d_Dim1 <= 2032 Then i_Temp = 2000
                    If d_Dim1 > 2032 And d_Dim1 <= 2235 Then i_Temp = 2200
                    If d_Dim1 > 2235 And d_Dim1 <= 2438 Then i_Temp = 2400
                    If d_Dim1 > 2438 And d_Dim1 <= 2620 Then i_Temp = 2600
                    If d_Dim1 > 2620 And d_Dim1 <= 2820 Then i_Temp = 2800
                    If d_Dim1 > 2820 And d_Dim1 <= 3020 Then i_Temp = 3000
                    If d_Dim1 > 3020 And d_Dim1 <= 3220 Then i_Temp = 3200
                    If d_Dim1 > 3220 And d_Dim1 <= 3420 Then i_Temp = 3400
                    If d_Dim1 > 3420 And d_Dim1 <= 3620 Then i_Temp = 3600
                    If d_Dim1 > 3620 And d_Dim1 <= 3820 Then i_Temp = 3800
                    If d_Dim1 > 3820 And d_Dim1 <= 4020 Then i_Temp = 4000
                End If

            Next
        End If

        ' The integer is converted to text implicitly. With no rows, or only rows of other types,
        ' the box shows 0.
        Me.TextBox_MainDimeter.Text = i_Temp

    End Sub


End Class
