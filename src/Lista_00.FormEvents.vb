' Handles this form's lifecycle: loading sets the icon and font, showing selects the investor name
' text and may call Lista_Read, and closing disposes the form and hands control to
' Master_Form.Klawisze.
Partial Public Class Lista_00
    Inherits System.Windows.Forms.Form

    'Form_Event
    '**************************************************************************************************************************************************
    Private Sub Lista_00_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Activated fires every time the form is activated again, so Klawisze reruns on each
        ' return to this form.
        Klawisze()
    End Sub
    '***************************************************************************
    Private Sub Lista_00_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        Icon = My.Resources.LST_File
        Form_Font_Set()
    End Sub
    '***************************************************************************
    Private Sub Lista_00_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        TextBox_InvestorName.Select()
        TextBox_InvestorName.SelectAll()
        ' Lista_Read runs only when Form_Event equals ReadFile_01.FormType_ReadFile; Klawisze runs
        ' either way.
        If Form_Event = ReadFile_01.FormType_ReadFile Then Lista_Read()
        Klawisze()
    End Sub
    '******************************************************************************************************************************************
    Private Sub Lista_00_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
        ' This runs after Dispose, so it should not depend on this form's controls.
        Master_Form.Klawisze()
    End Sub
End Class
