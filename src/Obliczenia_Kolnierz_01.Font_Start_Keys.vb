' Sets up the flange-calculation form's look and its button state. Form_Font_Set applies the
' shared standard fonts: the normal font goes to the form and its labels, and the bold font goes
' to group boxes, text boxes and combo boxes. Start fills the two bolt-screw combo lists, replaces
' button captions with icons and pre-fills the design pressure from the active form. Klawisze
' works out which of the add, delete and OK buttons are enabled from the item list's row count,
' the two flange status flags and the colours of the three condition boxes, so it has to be called
' again whenever any of those change.
Partial Public Class Obliczenia_Kolnierz_01
    Inherits System.Windows.Forms.Form

    Public Sub Form_Font_Set()

        With Me

            ' The form font is set first so that any control not given its own font below inherits
            ' the normal font, and each later assignment overrides it for that control only.
            .Font = Form_STD_NormalFont

            .GroupBox_Item.Font = Form_STD_BoldFont
            .TextBox_Item.Font = Form_STD_BoldFont

            .GroupBox_ItemList.Font = Form_STD_BoldFont

            .GroupBox_Bolt.Font = Form_STD_BoldFont

            .Label_BoltAs.Font = Form_STD_NormalFont
            .TextBox_BoltAs.Font = Form_STD_BoldFont

            .Label_BoltNumber.Font = Form_STD_NormalFont
            .TextBox_BoltNumber.Font = Form_STD_BoldFont

            .Label_BoltAbMin.Font = Form_STD_NormalFont
            .TextBox_BoltAbMin.Font = Form_STD_BoldFont

            ' This label uses the separate Form_STD_Proc font rather than the normal or bold one.
            .Label_ProcBolt.Font = Form_STD_Proc
            .TextBox_BoltCondition.Font = Form_STD_BoldFont

            .GroupBox_BoltMoment.Font = Form_STD_BoldFont
            .Label_BoltScrewMi.Font = Form_STD_NormalFont
            .ComboBox_BoltScrewMi.Font = Form_STD_BoldFont
            .Label_BoltScrewV.Font = Form_STD_NormalFont
            .ComboBox_BoltScrewV.Font = Form_STD_BoldFont

            .Label_BoltForce.Font = Form_STD_NormalFont
            .TextBox_BoltForce.Font = Form_STD_BoldFont

            .Label_BoltMoment.Font = Form_STD_NormalFont
            .TextBox_BoltMoment.Font = Form_STD_BoldFont

            .GroupBox_DesignCondition.Font = Form_STD_BoldFont

            .Label_DesignPressure.Font = Form_STD_NormalFont
            .TextBox_DesignPressure.Font = Form_STD_BoldFont

            .Label_DesignW1.Font = Form_STD_NormalFont
            .TextBox_DesignW1.Font = Form_STD_BoldFont

            .Label_DesignW2.Font = Form_STD_NormalFont
            .TextBox_DesignW2.Font = Form_STD_BoldFont

            .Label_DesignW3.Font = Form_STD_NormalFont
            .TextBox_DesignW3.Font = Form_STD_BoldFont

            .Label_DesignW4.Font = Form_STD_NormalFont
            .TextBox_DesignW4.Font = Form_STD_BoldFont

            .Label_DesignW5.Font = Form_STD_NormalFont
            .TextBox_DesignW5.Font = Form_STD_BoldFont

            .TextBox_DesignCondition.Font = Form_STD_BoldFont

            .GroupBox_TestCondition.Font = Form_STD_BoldFont

            .Label_TestPressure.Font = Form_STD_NormalFont
            .TextBox_TestPressure.Font = Form_STD_BoldFont

            .Label_TestW1.Font = Form_STD_NormalFont
            .TextBox_TestW1.Font = Form_STD_BoldFont

            .Label_TestW2.Font = Form_STD_NormalFont
            .TextBox_TestW2.Font = Form_STD_BoldFont

            .Label_TestW3.Font = Form_STD_NormalFont
            .TextBox_TestW3.Font = Form_STD_BoldFont

            .Label_TestW4.Font = Form_STD_NormalFont
            .TextBox_TestW4.Font = Form_STD_BoldFont

            .Label_TestW5.Font = Form_STD_NormalFont
            .TextBox_TestW5.Font = Form_STD_BoldFont

            .TextBox_TestCondition.Font = Form_STD_BoldFont

        End With
    End Sub

    Public Sub Start()

        Call Load_BScrewMi()

        Call Load_BScrewV()

        Me.TextBox_Item.MaxLength = 50

        ' Captions are blanked so that each button shows only its icon.
        Me.Button_AddItem.Text = ""
        Me.Button_AddItem.Image = My.Resources.Add_48x48
        Me.Button_DelItem.Text = ""
        Me.Button_DelItem.Image = My.Resources.Delete_48x48
        ' The design pressure comes from the active form's Get_PS value, formatted with the
        ' Accuracy_02 pattern and trimmed of surrounding spaces.
        Me.TextBox_DesignPressure.Text = Trim(Format(Master_Form.Active_Form.Get_PS, Print_Form.Accuracy_02))

        Me.Button_OK.Text = ""
        Me.Button_NO.Image = My.Resources.Delete_48x48
        Me.Button_NO.Text = ""
        Me.Button_OK.Image = My.Resources.Edit_48x48

    End Sub

    Public Sub Klawisze()

        Dim Label As New Label

        ' All three buttons are reset to a default state first, so each call rebuilds the state
        ' from scratch instead of building on the previous one.
        Me.Button_AddItem.Enabled = True
        Me.Button_DelItem.Enabled = False
        Me.Button_OK.Enabled = False

        ' Delete is allowed only when the list has rows. Flange_01_Status caps the list at 4 rows,
        ' and when that test fails, Flange_11_Status caps it at 3. For example, with only
        ' Flange_11_Status set, 3 rows disable Add, while at 2 rows Add stays enabled.
        If Me.DataGridView_ItemList.RowCount > 0 Then
            Me.Button_DelItem.Enabled = True
            If Flange_01_Status = True AndAlso Me.DataGridView_ItemList.RowCount = 4 Then
                Me.Button_AddItem.Enabled = False
            ElseIf Flange_11_Status = True Then
                If Me.DataGridView_ItemList.RowCount = 3 Then
                    Me.Button_AddItem.Enabled = False
                Else
                End If
            Else

            End If
        Else
        End If

        ' OK is enabled only when the bolt, design and test condition boxes all have the
        ' OK_Color_Back background, so this check reads their colours rather than re-checking the
        ' values.
        If Me.TextBox_BoltCondition.BackColor = OK_Color_Back And Me.TextBox_DesignCondition.BackColor = OK_Color_Back And Me.TextBox_TestCondition.BackColor = OK_Color_Back Then
            Me.Button_OK.Enabled = True
        End If

    End Sub

End Class
