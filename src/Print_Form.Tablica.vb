Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rebuilds DataGridView_Lista from the active form. It adds a heading row, then chapters in a
    ''' fixed order: cover, contents, process data, module chapters, pipe items, bolt chapters and
    ''' reports, test chapters, pressure test, declarations, name plate and remarks. Every row is
    ''' ticked, then Page_Count runs.
    ''' </summary>
    Public Sub Tablica()

        ' i serves both as a loop counter and as the index of the row just added, and each block
        ' sets it again before use. Caption_String holds the current column name or caption.
        Dim i As Integer = 0, Caption_String As String = ""
        ' Dimension_04 is reused in three roles below: the slot index for the newest bolt count,
        ' the inner counter of the duplicate and sort loops, and the index of each new bolt report
        ' row.
        Dim Dimension_04 As Integer
        ' Sort_Array is sized only inside the bolt tightening branch, and it is read nowhere else.
        ' It holds one bolt count per visible flange item plus a spare zero slot at the top.
        Dim Sort_Array() As Integer
        ' Temp_Sort holds a value only during one swap of the sort, so its starting zero never
        ' reaches the array.
        Dim Temp_Sort As Integer
        ' Temp_ItemType carries the ChapterItemType of the bolt report picked by the Select Case
        ' blocks into the hidden column of the new row.
        Dim Temp_ItemType As String
        ' A new check box column is created on each call. It is added unnamed at index 0, and all
        ' code below reaches it through Cells(0).
        Dim Check_Checkbox As New DataGridViewCheckBoxColumn
        ' The grid settings below are applied again on every call and always set the same values.
        ' They come before any row is added because the columns themselves are created in this
        ' block.
        With DataGridView_Lista
            ' Rows and columns are cleared first, so each call rebuilds the list from scratch
            ' instead of appending to an earlier build.
            .Rows.Clear()
            ' Clearing the columns also drops the check column made by an earlier call, so the new
            ' check column lands at index 0 again and Cells(0) keeps pointing at it.
            .Columns.Clear()
            ' With no user add row at the bottom, RowCount counts only rows added by code. So
            ' RowCount - 1 below is always the row just added, and loops that end at RowCount - 1
            ' never read a blank row.
            .AllowUserToAddRows = False
            ' Rows cannot be deleted by hand, so the row order built here is the order in which
            ' Page_Count numbers pages and GetChapter counts chapters.
            .AllowUserToDeleteRows = False
            ' Column widths come only from the per-column AutoSizeMode settings further down,
            ' because users cannot drag them.
            .AllowUserToResizeColumns = False
            ' Row height stays at the template minimum set below, because users cannot resize rows
            ' and row auto sizing is off.
            .AllowUserToResizeRows = False
            ' Without row headers, the check column is the leftmost column shown.
            .RowHeadersVisible = False
            ' Only one row can be selected at a time.
            .MultiSelect = False
            ' The grid is read-only, so the tick column cannot be edited in place; every tick is
            ' set to True from code in this method.
            .ReadOnly = True
            ' Chapter fills the remaining width, so only a vertical scroll bar is needed.
            .ScrollBars = ScrollBars.Vertical
            ' A click selects the whole row rather than a single cell.
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
            ' Grid-wide auto sizing is off so that it does not override the per-column modes set
            ' below.
            .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
            ' Rows keep their template height whatever text their cells hold.
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            '
            .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.DisableResizing
            ' Header text is centred by default. The three text columns below override this and
            ' align their headers left.
            .ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ' The bold font is used for headers only. Cell fonts are set in the loop further down.
            .ColumnHeadersDefaultCellStyle.Font = Form_STD_BoldFont
            ' The header height is fixed at 40 because header resizing is disabled just above.
            .ColumnHeadersHeight = 40
            ' Every row added from here on is at least 30 high, which matches the check column
            ' width of 30.
            .RowTemplate.MinimumHeight = 30
            '
            .Columns.Add(Check_Checkbox)
            ' Column 0 is the unnamed check column; a fixed width of 30 fits the box.
            .Columns(0).Width = 30
            '
            Caption_String = "Chapter"
            ' The first argument is the column name that Item("Chapter", i) uses throughout, and
            ' the second is its header text, so both read "Chapter".
            .Columns.Add(Caption_String, Caption_String)
            ' The header of this column is aligned left, overriding the centred default set above.
            .Columns(Caption_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Chapter cells are aligned left, the same as their header.
            .Columns(Caption_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' Chapter fills the remaining width while Page and Item_Type size to their content.
            ' With grid-wide auto sizing off and user resizing blocked, these are the only width
            ' rules.
            .Columns(Caption_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            ' Sorting is off so that a header click cannot reorder rows. Page_Count numbers pages
            ' in row order and would otherwise number a different sequence.
            .Columns(Caption_String).SortMode = DataGridViewColumnSortMode.NotSortable
            '
            Caption_String = "Page"
            ' Page cells are filled by Page_Count with each chapter's first page number. Row 0's
            ' cell keeps its caption text instead.
            .Columns.Add(Caption_String, Caption_String)
            .Columns(Caption_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(Caption_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' AllCells fits the width to the widest value, including the heading caption in row 0.
            .Columns(Caption_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            ' Sorting is off here for the same row-order reason as for Chapter.
            .Columns(Caption_String).SortMode = DataGridViewColumnSortMode.NotSortable
            '
            Caption_String = "Item_Type"
            ' Page_Count compares Item_Type values to choose each chapter's page length, so the
            ' text written into this column must equal those ChapterItemType and item type values
            ' exactly.
            .Columns.Add(Caption_String, Caption_String)
            .Columns(Caption_String).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
            .Columns(Caption_String).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            ' The column is sized to its content even though it is hidden below, so the width only
            ' matters if the column is ever made visible.
            .Columns(Caption_String).AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
            ' Item_Type cannot be sorted either, which keeps the row order fixed.
            .Columns(Caption_String).SortMode = DataGridViewColumnSortMode.NotSortable
            '
            For i = 0 To .Columns.Count - 1
                ' The normal font becomes the default cell font of every column.
                .Columns(i).DefaultCellStyle.Font = Form_STD_NormalFont
            Next
            '
            .Columns("Chapter").Visible = True
            ' Page stays visible so the numbers written by Page_Count can be seen.
            .Columns("Page").Visible = True
            ' Item_Type stays hidden but holds each row's chapter kind. The flange search below
            ' compares against it.
            .Columns("Item_Type").Visible = False
        End With

        '=============================================================================================================
        '=============================================================================================================
        ' TWORZENIE LISTY ZAWARTOSCI !!!


        DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
        ' Row 0 is a heading row inside the data. Each caption uses the language file word when
        ' the lookup returns text and the English literal otherwise, the same pattern used for
        ' every chapter below.
        Caption_String = "Chapter"
        ' Each caption calls LanguageMain_Get_Word twice with the same section and key: once to
        ' test for text and once to read it.
        If LanguageMain_Get_Word("PrintForm_Tablica", "Chapter") <> "" Then
            Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "Chapter")
        End If
        ' Row 0 gets no ChapterItemType constant, because Page_Count starts numbering at row 1 and
        ' never gives this row a page length.
        DataGridView_Lista.Item("Chapter", i).Value = Caption_String
        Caption_String = "Page"
        If LanguageMain_Get_Word("PrintForm_Tablica", "Page") <> "" Then
            Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "Page")
        End If
        ' Row 0's Page cell holds caption text, which Page_Count leaves alone because its
        ' numbering loop starts at row 1.
        DataGridView_Lista.Item("Page", i).Value = Caption_String
        ' The English fallback reads "Item type", while the lookup key is "Item_Type".
        Caption_String = "Item type"
        If LanguageMain_Get_Word("PrintForm_Tablica", "Item_Type") <> "" Then
            Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "Item_Type")
        End If
        ' Row 0's Item_Type cell gets caption text too. The flange scan further down starts at row
        ' 0, so it also compares this caption against the flange item type.
        DataGridView_Lista.Item("Item_Type", i).Value = Caption_String
        ' The heading row is ticked as well, like every row this method adds.
        DataGridView_Lista.Rows(i).Cells(0).Value = True
        '--------------------------------------------------------


        If PrintStatus_COVER = True Then
            ' Every fixed chapter below uses the same add-then-index step: the new row is last, so
            ' RowCount - 1 is its index.
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            ' This English caption is used when the language file has no FrontPage entry.
            Caption_String = "Front page"
            If LanguageMain_Get_Word("PrintForm_Tablica", "FrontPage") <> "" Then
                Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "FrontPage")
            End If
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Item_Type holds the ChapterItemType value that identifies the chapter kind, while
            ' Chapter holds only the displayed caption.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_Cover
            ' Page_Count gives the cover one page.
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If

        ' The contents chapter is added whenever its print status is on, with no other condition.
        If PrintStatus_LIST = True Then
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            Caption_String = "List of contents"
            If LanguageMain_Get_Word("PrintForm_Tablica", "TableOfContents") <> "" Then
                Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "TableOfContents")
            End If
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Page_Count gives this chapter List_PageQty pages, worked out from the number of
            ' ticked rows, the heading row included. With 33 rows per page, 34 ticked rows give 2
            ' pages.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_List
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If

        ' Both the print status and the PED category text must allow this chapter.
        If PrintStatus_ProcessDataPED = True Then
            ' The process data chapter is listed only when a PED category has been entered. An
            ' empty category box drops it even when its print status is on.
            If My.Forms.Master_Form.Active_Form.TextBox_PEDCat.Text <> "" Then
                DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                Caption_String = "Process data and PED clasification"
                If LanguageMain_Get_Word("PrintForm_Tablica", "ProcessDataPED") <> "" Then
                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ProcessDataPED")
                End If
                DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                ' Page_Count gives process data one page.
                DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ProcessDataPED
                DataGridView_Lista.Rows(i).Cells(0).Value = True
            End If
        End If

        ' The module chapters depend on the exact PED category text and, for the second to fourth
        ' entries of Lista_00.PED_Category, on ComboBox_ModuleType.SelectedIndex. A category that
        ' equals no entry, or an index with no branch, lists no module chapter at all.
        If PrintStatus_Module = True Then


            ' The literal "0" selects the SEP chapter. The same value also suppresses the name
            ' plate further down.
            If My.Forms.Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Then
                ' The category is compared as text, so only the exact string "0" matches; "00" or
                ' " 0" would not.
                DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                Caption_String = "Conformity assesment procedure - SEP Module"
                If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleSEPDescription") <> "" Then
                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleSEPDescription")
                End If
                DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                ' Page_Count gives the SEP chapter one page.
                DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleSEP
                DataGridView_Lista.Rows(i).Cells(0).Value = True
            End If
            '--------------------------------------------------------
            If My.Forms.Master_Form.Active_Form.TextBox_PEDCat.Text = My.Forms.Lista_00.PED_Category(1, 0) Then
                '--------------------------------------------------------
                DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                ' Module A is the only chapter for the first Lista_00.PED_Category entry, and it
                ' does not depend on the module type selection.
                Caption_String = "Conformity assessment procedure - Module A"
                If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleADescription") <> "" Then
                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleADescription")
                End If
                DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                ' Page_Count gives Module A two pages.
                DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleA
                DataGridView_Lista.Rows(i).Cells(0).Value = True
                '--------------------------------------------------------
            End If
            '--------------------------------------------------------
            If My.Forms.Master_Form.Active_Form.TextBox_PEDCat.Text = My.Forms.Lista_00.PED_Category(2, 0) Then
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 0 Then
                    ' For this category each module index adds one chapter: 0 gives A2, 1 gives
                    ' D1, 2 gives E1.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' Page_Count gives Module A2 three pages.
                    Caption_String = "Conformity assessment procedure - Module A2"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleA2Description") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleA2Description")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleA2
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 1 Then
                    ' Page_Count gives Module D1 six pages.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module D1"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleD1Description") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleD1Description")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleD1
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 2 Then
                    ' Page_Count gives Module E1 six pages.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module E1"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleE1Description") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleE1Description")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleE1
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
            End If
            '--------------------------------------------------------
            If My.Forms.Master_Form.Active_Form.TextBox_PEDCat.Text = My.Forms.Lista_00.PED_Category(3, 0) Then
                ' For this category indexes 0 to 3 each add a pair of chapters and index 4 adds
                ' Module H alone. Indexes 0 and 1 share Module B (design type) and indexes 2 and 3
                ' share Module B (production type).
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 0 Then
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' The pair Module B (design type) plus Module D takes 4 + 5 = 9 pages in
                    ' Page_Count.
                    Caption_String = "Conformity assessment procedure - Module B (design type)"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBDesignTypeDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBDesignTypeDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleBDesignType
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' Module D is always listed right after its Module B row, because both are
                    ' added in this same branch.
                    Caption_String = "Conformity assessment procedure - Module D"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleDDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleDDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleD
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 1 Then
                    ' This is the same Module B (design type) row as for index 0, followed here by
                    ' Module F instead of D, for 4 + 2 = 6 pages.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module B (design type)"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBDesignTypeDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBDesignTypeDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleBDesignType
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module F"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleFDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleFDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleF
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 2 Then
                    ' Module B (production type) at 5 pages plus Module E at 5 pages gives 10
                    ' pages.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module B (production type)"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleBProductionType
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module E"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleEDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleEDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleE
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 3 Then
                    ' Module B (production type) plus Module C2 gives 5 + 2 = 7 pages.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module B (production type)"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleBProductionType
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module C2"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleC2Description") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleC2Description")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleC2
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 4 Then
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' Module H stands alone and takes six pages.
                    Caption_String = "Conformity assessment procedure - Module H"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleHDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleHDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleH
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
            End If
            '--------------------------------------------------------
            If My.Forms.Master_Form.Active_Form.TextBox_PEDCat.Text = My.Forms.Lista_00.PED_Category(4, 0) Then
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 0 Then
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' For this category indexes 0 and 1 add Module B (production type) followed by
                    ' D or F, while indexes 2 and 3 add a single G or H1 chapter.
                    Caption_String = "Conformity assessment procedure - Module B (production type)"
                    ' This is the same Module B (production type) row as in the previous category.
                    ' Followed by Module D, it takes 5 + 5 = 10 pages.
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleBProductionType
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module D"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleDDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleDDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleD
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 1 Then
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' Followed by Module F here, the pair takes 5 + 2 = 7 pages.
                    Caption_String = "Conformity assessment procedure - Module B (production type)"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleBProductionType
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Conformity assessment procedure - Module F"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleFDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleFDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleF
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 2 Then
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' Module G stands alone and takes three pages.
                    Caption_String = "Conformity assessment procedure - Module G"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleGDescription") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleGDescription")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleG
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
                '--------------------------------------------------------
                If My.Forms.Master_Form.Active_Form.ComboBox_ModuleType.SelectedIndex = 3 Then
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' Module H1 stands alone and takes eight pages, the most of any module chapter
                    ' in Page_Count.
                    Caption_String = "Conformity assessment procedure - Module H1"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ModuleH1Description") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ModuleH1Description")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ModuleH1
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                End If
            End If
        End If
        '--------------------------------------------------------------------------
        '--------------------------------------------------------------------------
        ' POZYCJE Z LISTY POMIAROWEJ
        If My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.RowCount > 0 Then
            ' Only visible pipe item rows are copied, with the item name as the chapter and the
            ' item type in the hidden column. The loop reuses i as its counter.
            For i = 0 To My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                ' Hidden rows are skipped, so the printed items match the rows shown on the active
                ' form.
                If My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.Rows(i).Visible = True Then
                    ' The new row's index is written inline as RowCount - 1, because i is already
                    ' in use as the loop counter.
                    DataGridView_Lista.Rows.Add()
                    ' The pipe item's name becomes the caption directly and is not looked up in
                    ' the language file.
                    DataGridView_Lista.Item("Chapter", DataGridView_Lista.RowCount - 1).Value = My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Name", i).Value
                    ' Page_Count matches this value against the Item_Type of each Obliczenia_ form
                    ' to choose the page length. For example, the Obliczenia_Kolnierz_01 type
                    ' takes Flange01_11_PageQty, which is 13 pages.
                    DataGridView_Lista.Item("Item_Type", DataGridView_Lista.RowCount - 1).Value = My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value
                    ' Every copied pipe item row is ticked, like all other rows.
                    DataGridView_Lista.Rows(DataGridView_Lista.RowCount - 1).Cells(0).Value = True
                End If
            Next
        End If
        '--------------------------------------------------------------------------
        If PrintStatus_BoltTightening = True Then
            ' This scans every row already in the print list, including the pipe item rows added
            ' just above, so it must stay after that loop. It adds the bolt tightening procedure
            ' and list once, at the first row whose hidden item type equals the flange
            ' calculation's item type.
            For i = 0 To DataGridView_Lista.RowCount - 1
                ' Inside this branch i is overwritten with the new row indexes, and Exit For
                ' follows at once. The scan never resumes from the changed i, and the two rows are
                ' added only once however many flange items there are.
                If DataGridView_Lista.Item("Item_Type", i).Value = My.Forms.Obliczenia_Kolnierz_01.Item_Type Then
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    ' Rows.Add appends, so both bolt rows go after the last pipe item rather than
                    ' next to the flange row that triggered them. The procedure caption is looked
                    ' up in the PrintBoltTightening_Page_01 section, not in PrintForm_Tablica.
                    Caption_String = "Bolt tightening procedure"
                    If LanguageMain_Get_Word("PrintBoltTightening_Page_01", "BoltTighteningProcedure") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintBoltTightening_Page_01", "BoltTighteningProcedure")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    ' Page_Count gives the procedure two pages.
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_BoltTighteningProcedure
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Bolt tightening list"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "BoltTighteningList") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltTighteningList")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    ' In Page_Count this chapter's length is BoltTighteningList_PageQty.
                    ' ResetVariable sets it to 1, and Page_Count recalculates it from
                    ' BoltTightening_List when that array has entries.
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_BoltTighteningList
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                    '--------------------------------------------------------
                    Exit For
                End If
            Next
            '--------------------------------------------------------------------------
            ' POZYCJE Z LISTY POMIAROWEJ
            Dimension_04 = 0
            ' Sort_Array starts with one element and grows by one per visible flange item. Each
            ' bolt count is written one slot below the new upper bound, so valid entries are
            ' always 0 to UBound - 1 and the top slot stays an unused zero. Example: flanges with
            ' 8, 4 and 8 bolts give {8, 4, 8, 0} with UBound 3.
            Temp_Sort = 0
            ' UBound 0 means no flange has been found yet, and the UBound > 0 checks below rely on
            ' this.
            ReDim Sort_Array(0)
            ' This second pass reads the active form's pipe items directly, not the print list. It
            ' runs even when the scan above found no flange row.
            For i = 0 To My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.RowCount - 1
                ' Hidden pipe item rows are left out here, just as in the print list above, so
                ' bolt reports follow only the visible items.
                If My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.Rows(i).Visible = True Then
                    ' Only flange items contribute a bolt count.
                    If My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.Item("Item_Type", i).Value = My.Forms.Obliczenia_Kolnierz_01.Item_Type Then
                        ' Preserve keeps the counts already stored, and the newly added top slot
                        ' starts at zero.
                        ReDim Preserve Sort_Array(UBound(Sort_Array) + 1)
                        ' After the first flange UBound is 1 and its count goes into slot 0. After
                        ' the second flange the count goes into slot 1.
                        Dimension_04 = UBound(Sort_Array) - 1
                        ' The flange row's Dim_04 cell is taken as its bolt count and converted to
                        ' Integer on assignment.
                        Sort_Array(Dimension_04) = My.Forms.Master_Form.Active_Form.DataGridView_PipeItems.Item("Dim_04", i).Value
                    End If
                End If
            Next
            '--------------------------------------------------------
            If UBound(Sort_Array) > 0 Then
                ' Removes duplicates by zeroing every other copy of a count, so the first
                ' occurrence is kept and zeros are skipped when rows are written. Example: {8, 4,
                ' 8} becomes {8, 4, 0}; when i later reaches a zero it only zeroes other zeros,
                ' which changes nothing.
                For i = 0 To UBound(Sort_Array) - 1
                    ' Each used slot is compared with every other used slot in both directions;
                    ' the spare top slot is left out.
                    For Dimension_04 = 0 To UBound(Sort_Array) - 1
                        If Dimension_04 <> i Then
                            If Sort_Array(Dimension_04) = Sort_Array(i) Then
                                Sort_Array(Dimension_04) = 0
                            End If
                        End If
                    Next
                Next

                ' Sorts the used slots ascending by swapping and leaves the spare top slot alone.
                ' Zeros move to the front and reports come out in increasing bolt count. Example:
                ' {8, 4, 0} becomes {0, 4, 8}, so the 4-bolt report is listed before the 8-bolt
                ' one.
                For i = 0 To UBound(Sort_Array) - 1
                    ' Starting at i + 1 compares each slot only with the slots after it, so after
                    ' pass i slot i holds the smallest value left.
                    For Dimension_04 = i + 1 To UBound(Sort_Array) - 1
                        ' Strict greater-than leaves equal values unswapped. After duplicate
                        ' removal, only zeros can be equal.
                        If Sort_Array(i) > Sort_Array(Dimension_04) Then
                            Temp_Sort = Sort_Array(Dimension_04)
                            Sort_Array(Dimension_04) = Sort_Array(i)
                            Sort_Array(i) = Temp_Sort
                        End If
                    Next
                Next
            End If

            '--------------------------------------------------------
            Temp_ItemType = ""
            ' With no flange item the array still has UBound 0, so no report rows are written.
            If UBound(Sort_Array) > 0 Then
                ' The spare top slot is not read here. Any zeros, which the sort moved to the
                ' front, are skipped by the test below.
                For i = 0 To UBound(Sort_Array) - 1
                    ' A zero entry is a removed duplicate, the spare slot after sorting, or a
                    ' flange whose Dim_04 was zero; none of these gets a report row.
                    If Sort_Array(i) <> 0 Then
                        ' Caption_String is cleared for each entry, so a count that matches none of the cases
                        ' adds no row, even though Temp_ItemType may still hold the type from an
                        ' earlier entry.
                        Caption_String = ""
                        ' Only bolt counts 4 to 40 in steps of 4 have a report chapter. Each
                        ' Select Case tests one count, so at most one of them sets Caption_String; any other
                        ' count, such as 6, is dropped.
                        Select Case Sort_Array(i)
                            ' For example, a sorted {0, 4, 8} writes a 4-bolt report row first and
                            ' then an 8-bolt row.
                            Case 4
                                ' This English caption is used when the language file has no
                                ' BoltReport4Qty entry.
                                Caption_String = "Report of flange-bolt connection - 4 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport4Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport4Qty")
                                End If
                                ' Page_Count gives the reports for 4 to 28 bolts two pages each.
                                Temp_ItemType = ChapterItemType_BoltReport4Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 8
                                Caption_String = "Report of flange-bolt connection - 8 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport8Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport8Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport8Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 12
                                Caption_String = "Report of flange-bolt connection - 12 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport12Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport12Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport12Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 16
                                Caption_String = "Report of flange-bolt connection - 16 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport16Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport16Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport16Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 20
                                Caption_String = "Report of flange-bolt connection - 20 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport20Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport20Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport20Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 24
                                Caption_String = "Report of flange-bolt connection - 24 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport24Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport24Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport24Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 28
                                Caption_String = "Report of flange-bolt connection - 28 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport28Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport28Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport28Qty
                        End Select
                        Select Case Sort_Array(i)
                            ' Page_Count gives the reports for 32, 36 and 40 bolts three pages
                            ' each.
                            Case 32
                                Caption_String = "Report of flange-bolt connection - 32 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport32Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport32Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport32Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 36
                                Caption_String = "Report of flange-bolt connection - 36 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport36Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport36Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport36Qty
                        End Select
                        Select Case Sort_Array(i)
                            Case 40
                                Caption_String = "Report of flange-bolt connection - 40 qty. of bolts"
                                If LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport40Qty") <> "" Then
                                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "BoltReport40Qty")
                                End If
                                Temp_ItemType = ChapterItemType_BoltReport40Qty
                        End Select

                        ' Both the looked-up captions and the English literals are non-empty, so
                        ' each distinct count from 4 to 40 in steps of 4 adds exactly one row.
                        If Caption_String <> "" Then
                            ' Report rows are appended after the bolt tightening procedure and
                            ' list rows, when those were added.
                            DataGridView_Lista.Rows.Add()
                            ' Dimension_04 is reused here as the index of the new row. The outer
                            ' loop runs on i, so this does not disturb it.
                            Dimension_04 = DataGridView_Lista.RowCount - 1
                            ' Chapter and Item_Type are written to the row just added, whose index
                            ' Dimension_04 holds.
                            DataGridView_Lista.Item("Chapter", Dimension_04).Value = Caption_String
                            DataGridView_Lista.Item("Item_Type", Dimension_04).Value = Temp_ItemType
                            ' Report rows are ticked like every other row.
                            DataGridView_Lista.Rows(Dimension_04).Cells(0).Value = True
                        End If
                    End If
                Next
            End If
        End If
        '--------------------------------------------------------------------------
        If PrintStatus_TestDetermination = True Then
            ' The test chapters need a main diameter, a material group and a maximum z factor
            ' other than zero. And evaluates all three operands, so both getter methods run even
            ' when the diameter box is empty. Calculation_OfWeldsScope is called only when this
            ' guard passes, and again on every rebuild.
            If My.Forms.Master_Form.Active_Form.TextBox_MainDimeter.Text <> "" And My.Forms.Master_Form.Active_Form.Get_MaterialGroup() <> "" And My.Forms.Master_Form.Active_Form.Get_MaxZFactor() <> 0 Then
                '--------------------------------------------------------
                My.Forms.Master_Form.Active_Form.Calculation_OfWeldsScope()
                '--------------------------------------------------------
                DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                Caption_String = "Test determinations"
                If LanguageMain_Get_Word("PrintForm_Tablica", "TestDetermination") <> "" Then
                    Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "TestDetermination")
                End If
                DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                ' Page_Count gives test determinations one page.
                DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_TestDetermination
                DataGridView_Lista.Rows(i).Cells(0).Value = True
                '--------------------------------------------------------
                If PrintStatus_DesignValidation = True Then
                    ' Design validation sits inside the test guard, so it appears only together
                    ' with test determinations. It takes two pages.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Design validation"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "DesignValidation") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "DesignValidation")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_DesignValidation
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                End If
                '--------------------------------------------------------
                If PrintStatus_FinalDocumentation = True Then
                    ' Final documentation also sits inside the guard and takes one page.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Final documentation"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "FinalDocumentation") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "FinalDocumentation")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_FinalDocumentation
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                End If
                '--------------------------------------------------------
                If PrintStatus_ScopeOfWeldTest = True Then
                    ' The length of this chapter is ScopeOfWeldTest_PageQty. ResetVariable sets it
                    ' to 2, and Page_Count adds one for the pneumatic test pressure type.
                    DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                    Caption_String = "Scope of weld test"
                    If LanguageMain_Get_Word("PrintForm_Tablica", "ScopeOfWeldTest") <> "" Then
                        Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ScopeOfWeldTest")
                    End If
                    DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                    DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ScopeOfWeldTest
                    DataGridView_Lista.Rows(i).Cells(0).Value = True
                End If
            End If
        End If
        '--------------------------------------------------------------------------
        If PrintStatus_PressureTestProcedure = True Then
            ' From here on, each chapter depends only on its own print status, not on the test
            ' guard above.
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            Caption_String = "Pressure test procedure"
            If LanguageMain_Get_Word("PrintForm_Tablica", "PressureTestProcedure") <> "" Then
                Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "PressureTestProcedure")
            End If
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Page_Count gives the pressure test procedure three pages.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_PressureTestProcedure
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If

        If PrintStatus_PressureTestReport = True Then
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            Caption_String = "Pressure test report"
            If LanguageMain_Get_Word("PrintForm_Tablica", "PressureTestReport") <> "" Then
                Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "PressureTestReport")
            End If
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Page_Count gives the pressure test report two pages.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_PressureTestReport
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If

        If PrintStatus_PressureTestAppendix = True Then
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            Caption_String = "Pressure test appendix"
            If LanguageMain_Get_Word("PrintForm_Tablica", "PressureTestAppendix") <> "" Then
                Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "PressureTestAppendix")
            End If
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Page_Count gives the pressure test appendix one page.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_PressureTestAppendix
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If
        '--------------------------------------------------------------------------
        If PrintStatus_DesignComplianceDeclaration = True Then
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            Caption_String = "Declaration of design compliance"
            If LanguageMain_Get_Word("PrintForm_Tablica", "DesignComplianceDeclaration") <> "" Then
                Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "DesignComplianceDeclaration")
            End If
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Page_Count gives the design compliance declaration one page.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_DesignComplianceDeclaration
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If
        '-------------------------------
        If PrintStatus_ExecutionComplianceDeclaration = True Then
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            Caption_String = "Declaration of execution compliance"
            If LanguageMain_Get_Word("PrintForm_Tablica", "ExecutionComplianceDeclaration") <> "" Then
                Caption_String = LanguageMain_Get_Word("PrintForm_Tablica", "ExecutionComplianceDeclaration")
            End If
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Page_Count gives the execution compliance declaration one page.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_ExecutionComplianceDeclaration
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If
        '-------------------------------
        If PrintStatus_NamePlate = True Then
            ' The name plate is left out when the PED category is "0", the same case that lists
            ' the SEP module.
            If My.Forms.Master_Form.Active_Form.TextBox_PEDCat.Text <> "0" Then
                DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
                Caption_String = "Name plate"
                ' This caption is looked up in the PrintGlobalString section, not in
                ' PrintForm_Tablica.
                If LanguageMain_Get_Word("PrintGlobalString", "NamePlate") <> "" Then
                    Caption_String = LanguageMain_Get_Word("PrintGlobalString", "NamePlate")
                End If
                DataGridView_Lista.Item("Chapter", i).Value = Caption_String
                ' Page_Count gives the name plate one page.
                DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_NamePlate
                DataGridView_Lista.Rows(i).Cells(0).Value = True
            End If
        End If

        '--------------------------------------------------------------------------
        If My.Forms.Master_Form.Active_Form.DataGridView_Remarks.RowCount > 0 Then
            ' No print status is checked here. An empty remarks grid simply gives no remarks
            ' chapter.
            DataGridView_Lista.Rows.Add() : i = DataGridView_Lista.RowCount - 1
            ' The remarks chapter takes its caption from the remarks tab text rather than the
            ' language lookup. It appears only when the remarks grid has at least one row.
            Caption_String = My.Forms.Master_Form.Active_Form.TabPage_Remarks.Text
            DataGridView_Lista.Item("Chapter", i).Value = Caption_String
            ' Page_Count gives remarks one page.
            DataGridView_Lista.Item("Item_Type", i).Value = ChapterItemType_Remarks
            ' This is the last row added. Page_Count then numbers every ticked row from row 1
            ' onward, and row 0 is frozen so the heading stays at the top while the list scrolls.
            DataGridView_Lista.Rows(i).Cells(0).Value = True
        End If
        '--------------------------------------------------------------------------
        Page_Count()
        '--------------------------------------------------------------------------
        DataGridView_Lista.Rows(0).Frozen = True
    End Sub

End Class
