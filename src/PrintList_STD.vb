''' <summary>
''' Prints one page of the table of contents for the standard print template, drawing its entries
''' from the print form's chapter grid. List is the entry point and hands off to PrintList only when
''' the form reports template index 0. PrintList writes the page header, title and rule, then walks
''' a block of grid rows. That block is fixed by the form's current page counter and its per-page
''' capacity. For each checked row it prints the number, the localized title, a separator and the
''' page. Every piece of text passes through the shared Text_String buffer and the same
''' PrintPageEventArgs, so the form's page counter and grid must be set before each page event.
''' </summary>
Module PrintList_STD
    ''' <summary>
    ''' Shared scratch text: each field below is written here and passed straight to PrintText_STD,
    ''' so its contents only matter until the next assignment and carry no meaning between calls.
    ''' </summary>
    Dim Text_String As String = ""
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Entry point for the page event; the template index check means nothing is drawn by this
    ''' module unless the form has template index 0 selected.
    ''' </summary>
    Public Sub List(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If Print_Form.GetTemplateIndex = 0 Then
            Call PrintList(e)
        End If
    End Sub

    ''' <summary>
    ''' Draws one page of the list. Which grid rows appear depends on
    ''' Print_Form.List_PrintedPageQty, so the caller has to set that counter to the current page
    ''' number, starting at 1, before each page; this routine only reads it and never advances it or
    ''' sets e.HasMorePages.
    ''' </summary>
    Public Sub PrintList(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Counts grid rows visited on this page, checked or not; it is compared against the
        ' per-page capacity to end the page.
        Dim CounterOfPrintedChapters As Integer = 0
        ' Item_Type of the current row; it is only read right after being set for a checked row.
        Dim ItemType As String = ""

        'Page number
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e) 'Left 
        '**********************************************************
        'Title
        Text_String = "Table of contents" 'Default value
        ' Fallback pattern used throughout: keep the English text unless the language table
        ' returns a non-empty word for the key. On success the lookup is made twice, once to test
        ' and once to assign.
        If Language_STD.LanguagePrint_Get_Word("PrintList_STD", "TableOfContent") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintList_STD", "TableOfContent")
        End If
        ' Upper-casing happens after the lookup, so a translated title is capitalized the same way
        ' as the English default.
        Text_String = Text_String.ToUpper

        ' The title goes to the same 0, 0 position as the empty page-number call above, in bold
        ' instead of normal weight.
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '**********************************************************
        'Print Line
        Call PrintLine_STD(0, 0, e)

        ' Inclusive range of grid row indexes handled by this page.
        Dim FirstPaperNumber, LastPaperNumber As Integer
        ' Page n starts at (n - 1) * capacity + 1. With 20 entries per page, page 1 starts at row
        ' 1 and page 2 at row 21, so row index 0 is never reached by this loop.
        FirstPaperNumber = (Print_Form.List_PrintedPageQty - 1) * Print_Form.TotalListOfChapterPerPage_STD + 1
        ' Last valid row index of the grid: with 30 rows this is 29, so a page that is not full
        ' stops at the end of the grid instead of indexing past it.
        LastPaperNumber = Print_Form.DataGridView_Lista.RowCount - 1

        ' RowQty holds a row index despite its name, and that index is also what gets printed as
        ' the entry number.
        Dim RowQty As Integer = FirstPaperNumber
        ' The loop ends either at the last grid row or, through the Exit Sub at its top, once
        ' capacity rows have been visited. Because unchecked rows count too, each page covers a
        ' fixed block of rows that lines up with the FirstPaperNumber formula. A page may
        ' therefore print fewer entries than its capacity.
        While RowQty <= LastPaperNumber
            '************************************************************************
            If CounterOfPrintedChapters = Print_Form.TotalListOfChapterPerPage_STD Then Exit Sub
            '************************************************************************
            'Check whether chapter must be printed
            If (Print_Form.DataGridView_Lista.Rows(RowQty).Cells(0).Value = True) Then
                ' Only rows whose checkbox in column 0 is True get here. The Item_Type cell
                ' decides which fixed title, if any, replaces the grid's own Chapter text below.
                ItemType = Print_Form.DataGridView_Lista.Item("Item_Type", RowQty).Value
                'Nr. Chapter
                Text_String = RowQty.ToString & "."
                ' The entry number is the grid row index, not a running count of printed entries,
                ' so unchecked rows leave gaps: with only rows 1 and 3 checked, the list shows 1.
                ' and 3.
                Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
                '---------------------------------------------------------------------------------------------------------
                'Chapter
                Text_String = Print_Form.DataGridView_Lista.Item("Chapter", RowQty).Value

                ' Each type test is a separate If rather than ElseIf, so all of them are
                ' evaluated. If ItemType matches none, the Chapter cell text read just above is
                ' printed unchanged.
                If ItemType = Print_Form.ChapterItemType_Cover Then
                    Text_String = "Front page"
                    ' This key and those below are looked up in the PrintForm_Tablica section, not
                    ' in PrintList_STD like the heading at the top of the page.
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "FrontPage") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "FrontPage")
                End If

                If ItemType = Print_Form.ChapterItemType_List Then
                    Text_String = "List of contents"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "TableOfContents") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "TableOfContents")
                End If

                If ItemType = Print_Form.ChapterItemType_ProcessDataPED Then
                    Text_String = "Process data and PED clasification"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ProcessDataPED") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ProcessDataPED")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleSEP Then
                    Text_String = "SEP Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleSEPDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleSEPDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleA Then
                    Text_String = "A Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleADescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleADescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleA2 Then
                    Text_String = "A2 Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleA2Description") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleA2Description")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleBDesignType Then
                    Text_String = "B (design type) Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleBDesignTypeDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleBDesignTypeDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleBProductionType Then
                    Text_String = "B (production type) Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleBProductionTypeDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleC2 Then
                    Text_String = "C2 Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleC2Description") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleC2Description")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleD Then
                    Text_String = "D Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleDDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleDDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleD1 Then
                    Text_String = "D1 Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleD1Description") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleD1Description")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleE Then
                    Text_String = "E Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleEDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleEDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleE1 Then
                    Text_String = "E1 Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleE1Description") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleE1Description")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleF Then
                    Text_String = "F Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleFDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleFDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleG Then
                    Text_String = "G Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleGDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleGDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleH Then
                    Text_String = "H Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleHDescription") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleHDescription")
                End If

                If ItemType = Print_Form.ChapterItemType_ModuleH1 Then
                    Text_String = "H1 Module description"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleH1Description") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleH1Description")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltTighteningProcedure Then
                    Text_String = "Bolt tightening procedure"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltTighteningProcedure") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltTighteningProcedure")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltTighteningList Then
                    Text_String = "Bolt tightening list"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltTighteningList") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltTighteningList")
                End If

                ' The bolt report blocks differ only in bolt count and key. A new count needs its
                ' own Print_Form constant and block here; without a language entry its English
                ' default is printed.
                If ItemType = Print_Form.ChapterItemType_BoltReport4Qty Then
                    Text_String = "Report of flange-bolt connection - 4 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport4Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport4Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport8Qty Then
                    Text_String = "Report of flange-bolt connection - 8 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport8Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport8Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport12Qty Then
                    Text_String = "Report of flange-bolt connection - 12 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport12Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport12Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport16Qty Then
                    Text_String = "Report of flange-bolt connection - 16 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport16Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport16Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport20Qty Then
                    Text_String = "Report of flange-bolt connection - 20 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport20Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport20Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport24Qty Then
                    Text_String = "Report of flange-bolt connection - 24 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport24Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport24Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport28Qty Then
                    Text_String = "Report of flange-bolt connection - 28 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport28Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport28Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport32Qty Then
                    Text_String = "Report of flange-bolt connection - 32 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport32Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport32Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport36Qty Then
                    Text_String = "Report of flange-bolt connection - 36 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport36Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport36Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_BoltReport40Qty Then
                    Text_String = "Report of flange-bolt connection - 40 qty. of bolts"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport40Qty") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "BoltReport40Qty")
                End If

                If ItemType = Print_Form.ChapterItemType_TestDetermination Then
                    Text_String = "Test determinations"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "TestDetermination") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "TestDetermination")
                End If

                If ItemType = Print_Form.ChapterItemType_DesignValidation Then
                    Text_String = "Design validation"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "DesignValidation") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "DesignValidation")
                End If

                If ItemType = Print_Form.ChapterItemType_FinalDocumentation Then
                    Text_String = "Final documentation"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "FinalDocumentation") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "FinalDocumentation")
                End If

                If ItemType = Print_Form.ChapterItemType_ScopeOfWeldTest Then
                    Text_String = "Scope of weld test"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ScopeOfWeldTest") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ScopeOfWeldTest")
                End If

                If ItemType = Print_Form.ChapterItemType_PressureTestProcedure Then
                    Text_String = "Pressure test procedure"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "PressureTestProcedure") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "PressureTestProcedure")
                End If

                If ItemType = Print_Form.ChapterItemType_PressureTestReport Then
                    Text_String = "Pressure test report"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "PressureTestReport") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "PressureTestReport")
                End If

                If ItemType = Print_Form.ChapterItemType_PressureTestAppendix Then
                    Text_String = "Pressure test appendix"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "PressureTestAppendix") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "PressureTestAppendix")
                End If

                If ItemType = Print_Form.ChapterItemType_DesignComplianceDeclaration Then
                    Text_String = "Declaration of design compliance"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "DesignComplianceDeclaration") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "DesignComplianceDeclaration")
                End If

                If ItemType = Print_Form.ChapterItemType_ExecutionComplianceDeclaration Then
                    Text_String = "Declaration of execution compliance"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ExecutionComplianceDeclaration") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "ExecutionComplianceDeclaration")
                End If

                If ItemType = Print_Form.ChapterItemType_NamePlate Then
                    Text_String = "Name plate"
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "NamePlate") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "NamePlate")
                End If

                If ItemType = Print_Form.ChapterItemType_Remarks Then
                    ' Remarks is the one type whose default comes from the active form's Remarks
                    ' tab caption instead of a fixed English string. The printed title therefore
                    ' follows that tab's text when no translation exists.
                    Text_String = Master_Form.Active_Form.TabPage_Remarks.Text
                    If Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "Remarks") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintForm_Tablica", "Remarks")
                End If

                ' The title goes out with leading arguments 2, 2, between the number at 1, 1 and
                ' the separator at 3, 3, which keeps the four fields of a row in order.
                Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
                'Separator
                Text_String = Print_STD_SetUp.SeparatorChar
                Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
                'Page
                Text_String = Print_Form.DataGridView_Lista.Item("Page", RowQty).Value
                Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            End If 'Checkbox need to be printed
            '*************************************************************************
            CounterOfPrintedChapters = CounterOfPrintedChapters + 1
            ' Counter and index advance together for checked and unchecked rows alike, which keeps
            ' CounterOfPrintedChapters equal to RowQty minus FirstPaperNumber.
            RowQty = RowQty + 1
        End While
    End Sub
End Module
