Option Explicit On

Partial Public Class Obliczenia_Kolnierz_01
    Inherits System.Windows.Forms.Form

#Region " A. FORM LOAD, ON SHOWN etc. "

    Private Sub Obliczenia_Kolnierz_01_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Without KeyPreview the form's KeyDown fires only when the form itself has focus, so
        ' Enter and Escape would do nothing while a text box is active.
        Me.KeyPreview = True

        Form_Font_Set()
        Klawisze()

    End Sub

    'Po załadowaniu Formularza
    Private Sub Obliczenia_Kolnierz_01_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Focus is set in Shown rather than Load because a control cannot take focus before the
        ' form is visible.
        TextBox_Item.Select() 'Ustaw kursor w polu tekstowym
        ' Selecting all existing text lets the first keystroke replace it instead of appending.
        TextBox_Item.SelectAll()

        Czytaj_Zmienne_Z_Listy()

        Klawisze()

    End Sub

    'Dodaj dane indeksu BScrewMi do combobox listy.
    Sub Load_BScrewMi()

        Dim Item As Integer = 0

        ' Clearing first keeps repeated loads from duplicating entries.
        ComboBox_BoltScrewMi.Items.Clear()

        ' Each row of the first dimension becomes one entry, shown by its column 0, so the combo
        ' index equals the table row index.
        For Item = 0 To UBound(BScrewMi, 1)

            ComboBox_BoltScrewMi.Items.Add(BScrewMi(Item, 0))

        Next

        ' The table must hold at least one row; with none the loop is skipped and setting index 0
        ' throws. Setting the index also raises SelectedIndexChanged.
        ComboBox_BoltScrewMi.SelectedIndex = 0

    End Sub

    'Dodaj dane indeksu BScrewV do combobox listy.
    Sub Load_BScrewV()

        Dim Item As Integer
        ComboBox_BoltScrewV.Items.Clear()
        For Item = 0 To UBound(BScrewV, 1)
            ComboBox_BoltScrewV.Items.Add(BScrewV(Item, 0))
        Next

        ' Same rule as the other list: BScrewV needs at least one row, and its rows map one to one
        ' onto combo indexes.
        ComboBox_BoltScrewV.SelectedIndex = 0

    End Sub

    'Opcje klawiszy funkcyjnych (WINDOWS: Enter = Następne pole, Escape = Wyjście)
    Private Sub Obliczenia_Kolnierz_01_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown

        ' SendKeys moves focus along the tab order. e.Handled is not set, so the focused control
        ' still receives the Enter key too.
        If e.KeyCode = Keys.Enter Then SendKeys.Send("{tab}") 'Jeżeli to ENTER przejdź do następnego pola (TAB)
        ' PerformClick raises Button_NO's Click event, so Escape runs the same path as pressing
        ' the button.
        If e.KeyCode = Keys.Escape Then Button_NO.PerformClick() 'Jeżeli to ESCAPE zamknij okno

    End Sub

#End Region


End Class
