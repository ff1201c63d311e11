' Lists the available pressure-part calculations in a grid and opens the one the user picks.
' Tablica rebuilds the grid's four columns and must run before Lista_Show, which looks the columns
' up by name. Lista_Show adds one row for each CalStatus flag that is True, then sorts the rows by
' description and numbers them. Start only sets the icon and the button images. OK or a
' double-click reads the hidden Item_Type of the selected row, prepares and shows the matching
' calculation form as a modal dialog, and then closes this list.
Imports System.ComponentModel

Public Class Lista_Obliczen

    ''' <summary>
    ''' Used on Load as both the starting size and the minimum size, so a value set before the form
    ''' loads controls both.
    ''' </summary>
    Public FormMinSize As Size = New Size(650, 650)
    ''' <summary>
    ''' Each CalStatus flag that is True makes Lista_Show add one row for its calculation. All of
    ''' them start True, and nothing in this class changes them.
    ''' </summary>
    Dim CalStatus_PIPE As Boolean = True
    Dim CalStatus_ELBOW As Boolean = True
    Dim CalStatus_REDUCER As Boolean = True
    Dim CalStatus_FLANGE_TYPE01_11 As Boolean = True
    Dim CalStatus_DISHED_END As Boolean = True
    Dim CalStatus_FLANGE_TYPE05 As Boolean = True
    Dim CalStatus_TEE As Boolean = True
    Dim CalStatus_FLAT_END_UDT_01 As Boolean = True
    Dim CalStatus_FLAT_END_UDT_02 As Boolean = True

    Private Sub Lista_Obliczen_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' With KeyPreview on, the form sees key presses before the focused control does, which is
        ' what lets the KeyDown handler remap Enter and Escape.
        Me.KeyPreview = True
        Form_Font_Set()
        Me.Size = FormMinSize
        Me.MinimumSize = FormMinSize
        ' Centres the form on the primary screen's working area. For example, a working area 1920
        ' pixels wide and the 650-pixel width give x = (1920 - 650) / 2 = 635.
        Me.Location = New System.Drawing.Point((Screen.PrimaryScreen.WorkingArea.Width - Me.Width) / 2, (Screen.PrimaryScreen.WorkingArea.Height - Me.Height) / 2)
    End Sub

    Private Sub Lista_Obliczen_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        ' Dispose is queued with BeginInvoke, so it runs after this FormClosed handler and the
        ' close sequence have returned rather than in the middle of them.
        BeginInvoke(New MethodInvoker(AddressOf Me.Dispose))
    End Sub

    Sub Form_Font_Set()
        ' The group box title is bold and everything else uses the normal font.
        With Me
            .Font = Form_STD_NormalFont
            .GroupBox_ListaObliczen.Font = Form_STD_BoldFont
        End With
    End Sub

    Private Sub Lista_Obliczen_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Key code 13 is Enter, which is turned into a Tab so focus moves to the next control. Key
        ' code 27 is Escape, which acts like the NO button and closes the form.
        If e.KeyCode = 13 Then
            SendKeys.Send("{tab}")
        End If
        If e.KeyCode = 27 Then
            Button_NO.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Both buttons are image-only: their text is cleared and a 48x48 picture is shown instead.
    ''' </summary>
    Sub Start()
        Me.Icon = My.Resources.Base

        Button_OK.Text = ""
        Button_OK.Image = My.Resources.Edit_48x48
        Button_NO.Text = ""
        Button_NO.Image = My.Resources.Delete_48x48
    End Sub

    ''' <summary>
    ''' Builds the grid from scratch by dropping all columns and rows. Lista_Show relies on the
    ''' column names "No", "Item_Type", "Description" and "Standard" created here.
    ''' </summary>
    Sub Tablica()
        Dim a As Int32 = 0
        Dim Caption_String As String = ""
        With DataGridView_List
            .Columns.Clear()
            .Rows.Clear()

            ' Keeps the current font family and only changes the size to 10.
            .Font = New System.Drawing.Font(.Font.FontFamily, 10)
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeColumns = False
            .AllowUserToResizeRows = False
            .RowHeadersVisible = False
            .MultiSelect = False
            .ReadOnly = True
            .ScrollBars = ScrollBars.Vertical
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect

            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font(.ColumnHeadersDefaultCellStyle.Font.FontFamily, 10)
            ' This line reads back the size-10 header font set just above, so the header ends up
            ' bold at size 10. Swapping these two lines would lose either the size or the bold.
            .ColumnHeadersDefaultCellStyle.Font = New Font(.ColumnHeadersDefaultCellStyle.Font, FontStyle.Bold)
            .ColumnHeadersHeight = 50
            ' The row minimum height matches the 50-pixel header height.
            .RowTemplate.MinimumHeight = 50

            Caption_String = "No"
            .Columns.Add(Caption_String, Caption_String)
            ' Columns.Count counts every column. Minus one gives the index of the
            ' column just added, which is 0 for "No".
            a = .Columns.Count - 1
            .Columns(a).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(a).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(a).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(a).SortMode = DataGridViewColumnSortMode.NotSortable

            ' Item_Type is hidden further down, but it holds the key that Button_OK_Click compares
            ' against each calculation form to decide which one to open.
            Caption_String = "Item_Type"
            .Columns.Add(Caption_String, Caption_String)
            .Columns(Caption_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(Caption_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(Caption_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Caption_String).SortMode = DataGridViewColumnSortMode.NotSortable

            Caption_String = "Description"
            .Columns.Add(Caption_String, Caption_String)
            .Columns(Caption_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(Caption_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(Caption_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            .Columns(Caption_String).SortMode = DataGridViewColumnSortMode.NotSortable
            ' Wrapping, together with AllCellsExceptHeaders row sizing, lets long descriptions
            ' such as the tee text grow the row height instead of being cut off.
            .Columns(Caption_String).DefaultCellStyle.WrapMode = DataGridViewTriState.True

            Caption_String = "Standard"
            .Columns.Add(Caption_String, Caption_String)
            .Columns(Caption_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Caption_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Columns(Caption_String).DefaultCellStyle.Font = New Font(.DefaultCellStyle.Font, FontStyle.Bold)
            ' This AutoSizeMode is later overwritten by the loop at the end of Lista_Show, which
            ' sets the mode for every column.
            .Columns(Caption_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            .Columns(Caption_String).SortMode = DataGridViewColumnSortMode.NotSortable

            .Columns("Item_Type").Visible = False
            .Columns("Description").Visible = True
            .Columns("Standard").Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Refills the rows and translates the headers. Each row takes its type and standard from the
    ''' calculation form it stands for, and its description from the language lookup. The English
    ''' text is kept whenever the lookup returns an empty string.
    ''' </summary>
    Sub Lista_Show()
        Dim i As Int32 = 0
        Dim Caption_String As String = ""

        Dim LabelControl As New Label
        ' Any error jumps to the end and is not reported.
        On Error GoTo Exit_Sub
        With DataGridView_List
            .Rows.Clear()

            Caption_String = "No"
            ' The lookup runs twice for each key: once to test for an empty result and once to use
            ' it. A non-empty translation replaces the English default.
            If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DataGridView.Columns(LP).HeaderText_String") <> "" Then
                Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DataGridView.Columns(LP).HeaderText_String")
            End If
            .Columns("No").HeaderText = Caption_String

            Caption_String = "Description"
            If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DataGridView.Columns(Obliczenia).HeaderText_String") <> "" Then
                Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DataGridView.Columns(Obliczenia).HeaderText_String")
            End If
            .Columns("Description").HeaderText = Caption_String

            Caption_String = "Standard"
            If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DataGridView.Columns(Standard).HeaderText_String") <> "" Then
                Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DataGridView.Columns(Standard).HeaderText_String")
            End If
            .Columns("Standard").HeaderText = Caption_String

            ' Every calculation block follows the same pattern: add a row, find its index, then
            ' fill Item_Type, the translated Description, and Standard.
            If Me.CalStatus_PIPE = True Then
                .Rows.Add()
                ' AllowUserToAddRows is False, so there is no placeholder new-row at the end, and
                ' Rows.Count - 1 is always the row just added.
                i = .Rows.Count - 1
                Caption_String = Obliczenia_Rura_01.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Straight pipes under internal pressure"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "PIPE") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "PIPE")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_Rura_01.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_ELBOW = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_Luk_01.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Pipe bends and elbows under internal pressure"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "ELBOW") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "ELBOW")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_Luk_01.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_REDUCER = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_Redukcja_01.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Conical shells under internal pressure"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "REDUCER") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "REDUCER")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_Redukcja_01.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_FLANGE_TYPE01_11 = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_Kolnierz_01.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Bolted flange connections under internal pressure"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE01_11") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE01_11")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_Kolnierz_01.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_DISHED_END = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_DnoElipsoidalne_01.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Dished end under internal pressure"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DISHED_END") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "DISHED_END")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_DnoElipsoidalne_01.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_FLANGE_TYPE05 = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_Kolnierz_05.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Circular end connections under internal pressure"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE05") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLANGE_CONNECTION_TYPE05")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_Kolnierz_05.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_TEE = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_Trojnik_01.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                ' This is the longest description in the list. The wrapping set up in Tablica
                ' keeps it readable within the Fill-sized column.
                Caption_String = "Tee branch connection set on under internal pressure. Reinforcement by increase in wall thickness of the branch"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "TEE") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "TEE")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_Trojnik_01.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_FLAT_END_UDT_01 = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_DnoPlaskieUDT_01.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Welding flat end under internal pressure"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLATEND_UDT_01") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLATEND_UDT_01")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_DnoPlaskieUDT_01.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String
            End If

            If Me.CalStatus_FLAT_END_UDT_02 = True Then
                .Rows.Add()
                i = .Rows.Count - 1
                Caption_String = Obliczenia_DnoPlaskieUDT_02.Item_Type
                .Item("Item_Type", i).Value = Caption_String
                Caption_String = "Flat end bolted between flanges"
                If Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLATEND_UDT_02") <> "" Then
                    Caption_String = Language_STD.LanguageMain_Get_Word("ListaObliczen_Language", "FLATEND_UDT_02")
                End If
                .Item("Description", i).Value = Caption_String
                Caption_String = Obliczenia_DnoPlaskieUDT_02.Item_Calculation_Std
                .Item("Standard", i).Value = Caption_String

            End If
        End With

        ' Sorting uses the translated description text, so row order depends on the current
        ' language. Numbering happens after the sort, so "No" follows the sorted order: the first
        ' row shown gets 1, the second 2, and so on.
        DataGridView_List.Sort(DataGridView_List.Columns("Description"), System.ComponentModel.ListSortDirection.Ascending)
        For i = 0 To DataGridView_List.Rows.Count - 1 Step 1
            ' Rows added in this method are visible by default, so each one gets its position plus
            ' one.
            If DataGridView_List.Rows(i).Visible = True Then
                DataGridView_List.Item("No", i).Value = i + 1
            End If
        Next

        ' Column indices follow the order Tablica adds them in: 0 No, 1 Item_Type, 2 Description,
        ' 3 Standard. Only Description fills the leftover width; the others size to their content.
        For i = 0 To DataGridView_List.Columns.Count - 1 Step 1
            If i <> 2 Then
                DataGridView_List.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            Else
                DataGridView_List.Columns(i).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            End If
        Next
        ' Preselecting the first row lets OK work without a click. When no flag is set the grid is
        ' empty, this line raises an error, and control jumps to Exit_Sub. This is the last step,
        ' so nothing else is skipped.
        DataGridView_List.Rows(0).Selected = True

Exit_Sub:
    End Sub

    ''' <summary>
    ''' Handles both the OK button and a double-click on the grid, so both paths open a form the
    ''' same way.
    ''' </summary>
    Private Sub Button_OK_Click(sender As Object, e As EventArgs) Handles Button_OK.Click, DataGridView_List.DoubleClick
        ' GetFirstRow returns -1 when no row is selected, and the handler then does nothing.
        Dim i As Int32 = DataGridView_List.Rows.GetFirstRow(DataGridViewElementStates.Selected)
        If i < 0 Then Exit Sub
        ' The checks are separate Ifs rather than ElseIf. A value equal to several forms'
        ' Item_Type would therefore open each of those forms one after another.
        Dim Item_Type_String As String = DataGridView_List.Item("Item_Type", i).Value
        If Item_Type_String = Obliczenia_Rura_01.Item_Type Then
            ' For every form the order is the same: set Form_Event to "Add", apply its language,
            ' call Start, then ShowDialog. ShowDialog blocks until that form closes.
            With Obliczenia_Rura_01
                .Form_Event = "Add"
                Obliczenia_Rura_Language()
                .Start()
                .ShowDialog()
            End With
        End If

        If Item_Type_String = Obliczenia_Luk_01.Item_Type Then
            With Obliczenia_Luk_01
                .Form_Event = "Add"
                Obliczenia_Luk_Language()
                .Start()
                .ShowDialog()
            End With
        End If

        If Item_Type_String = Obliczenia_Redukcja_01.Item_Type Then
            With Obliczenia_Redukcja_01
                .Form_Event = "Add"
                Obliczenia_Stozek_Language()
                .Start()
                .ShowDialog()
            End With
        End If

        ' The two flange forms take extra steps. Tablica_Lista runs before the language call, and
        ' Czytaj_Zmienne_Z_Listy runs after Start and before the dialog is shown.
        If Item_Type_String = Obliczenia_Kolnierz_01.Item_Type Then
            With Obliczenia_Kolnierz_01
                .Form_Event = "Add"
                .Tablica_Lista()
                Obliczenia_Kolnierz_01_Language()
                .Start()
                .Czytaj_Zmienne_Z_Listy()
                .ShowDialog()
            End With
        End If

        If Item_Type_String = Obliczenia_DnoElipsoidalne_01.Item_Type Then
            With Obliczenia_DnoElipsoidalne_01
                .Form_Event = "Add"
                Obliczenia_DnoElipsoidalne_Language()
                .Start()
                .ShowDialog()
            End With
        End If

        ' Same sequence as the first flange form, including the extra calls before and after
        ' Start.
        If Item_Type_String = Obliczenia_Kolnierz_05.Item_Type Then
            With Obliczenia_Kolnierz_05
                .Form_Event = "Add"
                .Tablica_Lista()
                Obliczenia_Kolnierz_05_Language()
                .Start()
                .Czytaj_Zmienne_Z_Listy()
                .ShowDialog()
            End With
        End If

        If Item_Type_String = Obliczenia_Trojnik_01.Item_Type Then
            With Obliczenia_Trojnik_01
                .Form_Event = "Add"
                Obliczenia_Trojnik_Language()
                .Start()
                .ShowDialog()
            End With
        End If

        If Item_Type_String = Obliczenia_DnoPlaskieUDT_01.Item_Type Then
            With Obliczenia_DnoPlaskieUDT_01
                .Form_Event = "Add"
                Obliczenia_DnoPlaskieUDT_01_Language()
                .Start()
                .ShowDialog()
            End With
        End If

        If Item_Type_String = Obliczenia_DnoPlaskieUDT_02.Item_Type Then
            With Obliczenia_DnoPlaskieUDT_02
                .Form_Event = "Add"
                Obliczenia_DnoPlaskieUDT_02_Language()
                .Start()
                .ShowDialog()
            End With
        End If

        ' Reached after the chosen dialog closes, or right away if no form matched. Either way
        ' this list closes itself.
        Button_NO.PerformClick()
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which then queues Dispose for this form.
    ''' </summary>
    Private Sub Button_NO_Click(sender As Object, e As EventArgs) Handles Button_NO.Click
        Me.Close()
    End Sub
End Class
