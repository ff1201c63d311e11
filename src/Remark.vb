' Adds or edits one remark in the Remarks grid of the active master form. Edit sets Form_Event to
' "Edit", resets the controls through Start and loads the selected row's text, while the OK
' handler branches on Form_Event. Before writing, DuplicateChecker scans the grid's Remark column
' for the same text; a match shows a message and keeps the dialog open. On success the text is
' stored, the grid is sorted and scrolled to the row, renumbered and flagged as changed, and the
' dialog closes through the NO button.
Option Explicit On
Option Strict Off

Public Class Remark
#Region " Variables "
    Public Form_Event As String
#End Region


#Region " Form "
    Private Sub Remark_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Lets the form's KeyDown handler see Enter and Escape before the focused control does.
        KeyPreview = True

        Form_Font_Set()
    End Sub

    Private Sub Remark_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        Dispose()
    End Sub

    Private Sub Remark_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBox_Remark.Select()
        TextBox_Remark.SelectAll()
    End Sub
#End Region

#Region " Klawisze "
    Private Sub Remark_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Enter moves focus to the next control instead of confirming, and Escape leaves without
        ' saving.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}")
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick()
    End Sub
#End Region

#Region " Controls "
    Sub Form_Font_Set()
        With Me
            .Font = Form_STD_NormalFont
            .GroupBox_Remark.Font = Form_STD_BoldFont
            .TextBox_Remark.Font = Form_STD_BoldFont
        End With
    End Sub

    Sub Start()
        Me.Icon = My.Resources.Add_Remark

        ' Group box and buttons show no text, so the buttons rely on their images alone.
        GroupBox_Remark.Text = ""
        TextBox_Remark.Text = ""
        ' Caps a remark at 95 characters.
        TextBox_Remark.MaxLength = 95

        Button_OK.Text = ""
        Button_OK.Image = My.Resources.Add_48x48
        Button_NO.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
    End Sub
#End Region

#Region " DuplicateChecker "
    Function DuplicateChecker(ByVal FormStatus As String) As Boolean
        Dim NewRow As New Integer

        NewRow = 0

        ' In Add mode any equal row counts as a duplicate. In Edit mode the selected row is
        ' skipped, so saving a remark with its text unchanged is not rejected.
        For NewRow = 0 To Master_Form.Active_Form.DataGridView_Remarks.Rows.Count - 1
            If FormStatus = "Add" Then
                If Master_Form.Active_Form.DataGridView_Remarks.Item("Remark", NewRow).Value = TextBox_Remark.Text Then Return True
            End If

            If FormStatus = "Edit" Then
                If NewRow <> Master_Form.Active_Form.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected) AndAlso Master_Form.Active_Form.DataGridView_Remarks.Item("Remark", NewRow).Value = TextBox_Remark.Text Then Return True
            End If
        Next
        Return False
    End Function
#End Region

#Region " Edit "
    Sub Edit(ByVal SelRow As Integer)
        Remark_Language()

        Form_Event = "Edit"

        Start()

        ' Expects a selected row, because the text is read from the first selected row of the
        ' grid.
        TextBox_Remark.Text = Master_Form.Active_Form.DataGridView_Remarks.Item("Remark", Master_Form.Active_Form.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected)).Value
    End Sub
#End Region

#Region " OKButton "
    Private Sub OKButton_Click(sender As Object, e As EventArgs) Handles Button_OK.Click
        Dim AnyTxt As String = ""
        Dim NewRow As New Integer

        NewRow = 0

        AnyTxt = "Item exist. Change data"
        ' Keeps the English message unless the language lookup returns a non-empty word.
        If LanguageMain_Get_Word("Remark_OKButton_Click", "MsgBox") <> "" Then AnyTxt = LanguageMain_Get_Word("Remark_OKButton_Click", "MsgBox")

        If Form_Event = "Add" Then
            If DuplicateChecker("Add") = False Then
                Master_Form.Active_Form.DataGridView_Remarks.Rows.Add()
                ' Rows.Add appends, so the new row is the last index, for example index 4 in a
                ' grid that now has 5 rows.
                NewRow = Master_Form.Active_Form.DataGridView_Remarks.RowCount - 1
            Else
                MsgBox(AnyTxt, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
        End If

        If Form_Event = "Edit" Then
            If DuplicateChecker("Edit") = False Then
                ' Edit overwrites the row it was opened from, which is the first selected row.
                NewRow = Master_Form.Active_Form.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected)
            Else
                MsgBox(AnyTxt, MsgBoxStyle.Critical, "Information")
                Exit Sub
            End If
        End If

        Master_Form.Active_Form.DataGridView_Remarks.Item("Remark", NewRow).Value = TextBox_Remark.Text

        ' Selecting the row before sorting lets the scroll step below find it again at its new
        ' position, since the selection moves with the row. Mono keeps the previously selected row
        ' selected as well, so that selection is cleared first.
        Master_Form.Active_Form.DataGridView_Remarks.ClearSelection()
        Master_Form.Active_Form.DataGridView_Remarks.Rows(NewRow).Selected = True
        Master_Form.Active_Form.DataGridView_Remarks.Sort(Master_Form.Active_Form.DataGridView_Remarks.Columns.Item("Remark"), System.ComponentModel.ListSortDirection.Ascending)
        ' After sorting, the still-selected row is looked up again and scrolled to the top of the
        ' view.
        Master_Form.Active_Form.DataGridView_Remarks.FirstDisplayedScrollingRowIndex = Master_Form.Active_Form.DataGridView_Remarks.Rows.GetFirstRow(DataGridViewElementStates.Selected)

        ' Renumbering runs after the sort so the numbers follow the new row order.
        Master_Form.Active_Form.Numbering_Uwagi()

        Master_Form.Active_Form.Change_Status = True

        ' Closing through the NO button also runs its Klawisze call on the active form.
        Button_NO.PerformClick()
    End Sub
#End Region

#Region " NOButton "
    Private Sub NOButton_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Master_Form.Active_Form.Klawisze()
        Close()
    End Sub
#End Region
End Class
