Partial Public Class Lista_00
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only checks that the text converts to Double with CDbl, which follows the current culture's
    ''' decimal separator. The converted value is thrown away, so valid text stays as typed. Any
    ''' conversion error, including empty or out-of-range text, jumps to Bypass and restores
    ''' C2Factor_Default. The font is reset before the test so the label leaves bold even when the
    ''' entry is rejected.
    ''' </summary>
    Private Sub C2TextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_C2.LostFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: C2TextBox_LostFocus
        ' ## Purpose:  Check the entry for "C2".   Restore if entry is invalid...
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################
        ' DIMENSION VARIABLES
        Dim stdLabel As New Label

        ' TEST VALUE
        Dim testValue As Double = 0

        ' ERROR HANDLING
        On Error GoTo Bypass

        ' Switch font
        Label_C2.Font = Form_STD_NormalFont

        ' Test value
        testValue = CDbl(TextBox_C2.Text)

        ' Exit sub
        Exit Sub

        ' Handler...
Bypass:
        ' If uncovertable 
        TextBox_C2.Text = C2Factor_Default

    End Sub

    ''' <summary>
    ''' Bolds the label while the combo box has focus. TestPressureTypeCB_LostFocus sets it back.
    ''' </summary>
    Private Sub TestPressureTypeCB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TestPressureType.GotFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: TestPressureTypeCB_GotFocus
        ' ## Purpose:  Bold titles 
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################

        Label_TestPressureType.Font = Form_STD_BoldFont
    End Sub

    Private Sub TestPressureTypeCB_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_TestPressureType.LostFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: TestPressureTypeCB_LostFocus
        ' ## Purpose:  Fix bolding 
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################

        Label_TestPressureType.Font = Form_STD_NormalFont
    End Sub

    ''' <summary>
    ''' Bolds the diameter label while the text box has focus.
    ''' </summary>
    Private Sub MainDimeterTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MainDimeter.GotFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: MainDimeterTextBox_GotFocus
        ' ## Purpose:  Bold title
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################

        Label_MainDimeter.Font = Form_STD_BoldFont
    End Sub

    ''' <summary>
    ''' Only restores the label font. The diameter text itself is left as typed.
    ''' </summary>
    Private Sub MainDimeterTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_MainDimeter.LostFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: MainDimeterTextBox_LostFocus
        ' ## Purpose:  Fix bolding
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################

        Label_MainDimeter.Font = Form_STD_NormalFont
    End Sub

    Private Sub InsulationTextBox_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Insulation.GotFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: InsulationTextBox_GotFocus
        ' ## Purpose:  Bold title
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################

        Label_Insulation.Font = Form_STD_BoldFont
    End Sub

    ''' <summary>
    ''' Same check as C2TextBox_LostFocus. The label goes back to normal first, then text that CDbl
    ''' cannot convert, including an empty box, is replaced by Insulation_Default.
    ''' </summary>
    Private Sub InsulationTextBox_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox_Insulation.LostFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: InsulationTextBox_LostFocus
        ' ## Purpose:  Check the entry for insulation.   Restore if entry is invalid...
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################
        ' DIMENSION VARIABLES
        Dim stdLabel As New Label

        ' TEST VALUE
        Dim testValue As Double = 0

        ' ERROR HANDLING
        On Error GoTo Bypass

        ' Switch font
        Label_Insulation.Font = Form_STD_NormalFont

        ' Test value
        testValue = CDbl(TextBox_Insulation.Text)

        ' Exit sub
        Exit Sub

        ' Handler...
Bypass:
        ' If uncovertable 
        TextBox_Insulation.Text = Insulation_Default

    End Sub

    ''' <summary>
    ''' Bolds the module label while the combo box has focus. ModuleCB_LostFocuse sets it back.
    ''' </summary>
    Private Sub ModuleCB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_ModuleType.GotFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: ModuleCB_GotFocus
        ' ## Purpose:  Bold associated labels
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################
        Label_ModuleType.Font = Form_STD_BoldFont
    End Sub

    Private Sub ModuleCB_LostFocuse(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox_ModuleType.LostFocus
        ' ####################################################################################
        ' ## SUB-ROUTINE: ModuleCB_LostFocuse
        ' ## Purpose:  Clean fonts
        ' ## Date:     14 Dec 2017
        ' ## Modified:     -
        ' ## Modified:     -
        ' ####################################################################################

        Label_ModuleType.Font = Form_STD_NormalFont
    End Sub

End Class
