#Region " Imports "

Imports System.Drawing.Printing

#End Region ' Imports

Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

#Region " Print Document "

    '*******************************************************************************************************
    'Last changed: 5/24/10
    '*******************************************************************************************************
    ' - RESET Variables
    Private Sub PrintDocument_EndPrint(ByVal sender As Object, _
                                       ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument.EndPrint
        ' EndPrint also fires after the preview has rendered its pages, so the reset runs after
        ' every preview as well as every print.
        Call ResetVariable()

    End Sub

    ' - PRINT LANGUAGE changed (QA: OK | Design: ok | Code: ok | Comment: n/a | Test: n/a | Printing: n/a | User documentation: ok | Error handling: n/a | Testcase: nc | Release: x)
    Private Sub PrintLanguageComboBox_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_PrintLanguage.TextChanged
        'FORM: Execute this soub, if the dropdown menu did change
        'Last changed: 1/16/09


        Call Language_STD.Load_LanguagePrint(ComboBox_PrintLanguage.Text)

    End Sub

#End Region ' Print Document

    Private Sub OKButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_OK.Click

        Dim Report_Name As String
        Dim String_Temp As String = "Report"

        Report_Name = Master_Form.Active_Form.FileName

        ' An empty file name falls back to the assembly name plus "-Report.pdf".
        If Report_Name <> "" Then
            ' Assumes the file name ends in a dot and a three-letter extension, e.g. "Count.cnt"
            ' gives "Count.pdf". A name shorter than four characters would give Left a negative
            ' length, which throws.
            Report_Name = Microsoft.VisualBasic.Left(Report_Name, Report_Name.Length - 4) & ".pdf"
        Else
            'REPORT Name
            Report_Name = My.Application.Info.AssemblyName & "-" & String_Temp & ".pdf"
        End If

        ' PDF-style printers usually offer DocumentName as the default output file name, and it
        ' also shows in the print queue.
        PrintDocument.DocumentName = Report_Name

        ' Mono's preview leaves its own (preview) controller on the document, which would print nowhere.
        PrintDocument.PrintController = New PrintControllerWithStatusDialog(New StandardPrintController)
        PrintDocument.Print()
        ' Closes the form through the same path as the cancel button once the job has been sent.
        Call Button_NO.PerformClick()

    End Sub

    ''' <summary>
    ''' The code reads Value as the state before this click and sets the new state itself, so each
    ''' branch flips the box it tests.
    ''' </summary>
    Private Sub ListaDataGridView_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGridView_Lista.CellContentClick

        'FORM PRINT: Set SELECT ALL or NOTHING

        Dim Index_Row As Integer
        ' Starts at 0. Only rows from 1 up are counted, so the select-all row never counts itself.
        ' With no page rows the count is 0, which equals RowCount - 1, so row 0 gets checked.
        Dim CHECKBOX_is_checked As Integer

        'Select ALL
        If e.RowIndex = 0 And e.ColumnIndex = 0 Then

            ' Row 0 is the select-all row. Unchecking it clears every box and the Page text of
            ' every other row, but leaves the remaining pages unnumbered.
            If DataGridView_Lista.Rows.Item(0).Cells(0).Value = True Then
                'Deselect all
                For Index_Row = 0 To DataGridView_Lista.RowCount - 1
                    DataGridView_Lista.Rows.Item(Index_Row).Cells(0).Value = False

                    ' Row 0 has no page of its own, so its Page cell is left alone.
                    If Index_Row > 0 Then
                        'Make the Page Empty and do NOT Renumber
                        DataGridView_Lista.Item("Page", Index_Row).Value = ""
                    End If
                Next
            Else
                'Select all
                For Index_Row = 0 To DataGridView_Lista.RowCount - 1
                    DataGridView_Lista.Rows.Item(Index_Row).Cells(0).Value = True
                Next
            End If
        End If


        'Individuell select
        If e.RowIndex > 0 And e.ColumnIndex = 0 Then
            'Deselect
            If DataGridView_Lista.Rows.Item(e.RowIndex).Cells(0).Value = True Then

                ' Unchecking any single page means not all are selected, so row 0 is unchecked as
                ' well.
                DataGridView_Lista.Rows.Item(e.RowIndex).Cells(0).Value = False

                'Click: Does the ROW 0 need to be activated?
                DataGridView_Lista.Rows.Item(0).Cells(0).Value = False

                'Make the Page Empty and do NOT Renumber
                DataGridView_Lista.Item("Page", e.RowIndex).Value = ""

                'Select
            Else
                DataGridView_Lista.Rows.Item(e.RowIndex).Cells(0).Value = True
            End If
        End If

        'Count how many are checked
        For Index_Row = 1 To DataGridView_Lista.RowCount - 1
            If DataGridView_Lista.Rows.Item(Index_Row).Cells(0).Value = True Then
                CHECKBOX_is_checked = CHECKBOX_is_checked + 1
            End If
        Next

        'Check if the Checkbox in ROW 0 needs to be checked
        If CHECKBOX_is_checked = DataGridView_Lista.RowCount - 1 Then
            'Select ALL
            DataGridView_Lista.Rows.Item(0).Cells(0).Value = True
        End If

        'Page Check
        Call Page_Count()

        ' -- KEY ENABLE ------------------------------------------------------------------------------------------------------------

        Call Klawisze()

    End Sub

    Private Sub PrintTemplateComboBox_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_PrintTemplate.SelectedIndexChanged

        ' Reset comes before Tablica so the new template starts from cleared values.
        Call ResetVariable()
        Call Tablica()

        ' -- KEY ENABLE ------------------------------------------------------------------------------------------------------------

        Call Klawisze()

    End Sub

    Private Sub PreviewButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_Preview.Click
        'FORM: PREVIEW clicked then set all properties of the PrintPreviewDialogue
        'Last changed: 1/31/09

        With PrintPreviewDialog
            ' Remove the Print Bottom from the Preview window (under Mono the toolbar is a ToolBar, Controls(0))
            If TypeOf .Controls(0) Is ToolBar Then CType(.Controls(0), ToolBar).Buttons(0).Visible = False Else CType(.Controls(1), ToolStrip).Items(0).Visible = False

            'Show a Self Define Page Icon
            .PrintPreviewControl.FindForm.Icon = My.Resources.Page_Preview_Icon

            'Show the Page Icon
            .ShowIcon = True

            'Tell it which document to preview
            .Document = PrintDocument

            'Start Page
            .PrintPreviewControl.StartPage = 0

            'Size
            .Width = 600
            .Height = 800

            'Position
            .PrintPreviewControl.FindForm.StartPosition = FormStartPosition.CenterParent

            ' DONT ALLOW Maximization of Window
            .PrintPreviewControl.FindForm.MaximizeBox = False

            'Allows to Zoom to show the whole page
            .PrintPreviewControl.AutoZoom = True

            'Show
            .ShowDialog()
        End With

    End Sub


    Private Sub NOButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button_NO.Click
        'FORM: Close the Print Window

        Call Me.Close()

    End Sub

#Region " Focus "

    ''' <summary>
    ''' Each input's label goes bold while the input has focus and back to normal when focus leaves.
    ''' </summary>
    Private Sub PrinterComboBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Printer.GotFocus
        Label_Printer.Font = Form_STD_BoldFont
    End Sub
    Private Sub PrinterComboBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_Printer.LostFocus
        Label_Printer.Font = Form_STD_NormalFont
    End Sub

    Private Sub PrintNumericUpDown_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown_Numeric.GotFocus
        Label_Numeric.Font = Form_STD_BoldFont
    End Sub
    Private Sub PrintNumericUpDown_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles NumericUpDown_Numeric.LostFocus
        Label_Numeric.Font = Form_STD_NormalFont
    End Sub

    Private Sub PrintTemplateComboBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_PrintTemplate.GotFocus
        Label_PrintTemplate.Font = Form_STD_BoldFont
    End Sub
    Private Sub PrintTemplateComboBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_PrintTemplate.LostFocus
        Label_PrintTemplate.Font = Form_STD_NormalFont
    End Sub

    Private Sub PrintLanguageComboBox_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_PrintLanguage.GotFocus
        Label_PrintLanguage.Font = Form_STD_BoldFont
    End Sub
    Private Sub PrintLanguageComboBox_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles ComboBox_PrintLanguage.LostFocus
        Label_PrintLanguage.Font = Form_STD_NormalFont
    End Sub

#End Region ' Focus

End Class
