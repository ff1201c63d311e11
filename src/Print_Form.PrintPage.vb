' Prints a report one sheet per PrintPage call, with one chapter for each checked row of
' DataGridView_Lista. Each row's Item_Type value picks the header, body and footer routines to
' draw. Form fields carry the position from one call to the next: CurrentRow picks the row,
' CurrentPage counts sheets, and a separate counter for each chapter type picks which page of a
' multi-page chapter to draw. Unchecked rows are skipped inside a loop without using a sheet.
' After each drawn sheet, the shared jump_next_page label compares CurrentPage with TotalPage to
' decide whether the PrintDocument asks for another sheet.
Option Explicit On
Option Compare Binary
Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The PrintDocument calls this handler again for every sheet while HasMorePages is True, so a
    ''' multi-page chapter is printed by entering the same branch on later calls. On each of those
    ''' calls CurrentRow is unchanged and the type's counter is one higher. Every path that draws a
    ''' body ends with a GoTo to jump_next_page, which sets HasMorePages. The paths that leave
    ''' through Exit Sub draw no body and leave HasMorePages False, which ends the job.
    ''' </summary>
    Private Sub PrintDocument_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument.PrintPage

        Dim labelek As New Label
        Dim labelek_opis As New Label
        ' Holds the Item_Type text of the current checked row. Under Option Compare Binary every
        ' comparison below is case-sensitive and ordinal, so the grid text must match a chapter
        ' type value exactly, including case and spacing, or no block handles the row.
        Dim Temp_string As String = ""

        ' PrintScale is called once per sheet, before Page_Scale is read inside the loop, so
        ' anything it sets is in effect when the scale is applied to this sheet's Graphics.
        PrintScale()

        'OBSLUGA:
        While True

            ' The scale is applied to this call's Graphics before any header, body or footer
            ' routine draws on it. It sits inside the loop, so it is applied again after each
            ' skipped row, but those passes draw nothing.
            e.Graphics.PageScale = Page_Scale
            ' Cur_X and Cur_Y are set to zero before anything is drawn on the sheet, so no value
            ' left in them by the previous call carries over into this one.
            Cur_X = 0
            Cur_Y = 0

            ' CurrentRow keeps its value between calls. While it is still inside the grid, the row
            ' is examined. Once it reaches RowCount (for example, 5 rows and CurrentRow 5),
            ' control goes to the Else at the bottom, which ends the job.
            If CurrentRow < DataGridView_Lista.RowCount Then

                ' Column 0 works as the include flag. Only a row whose first cell compares equal
                ' to True is printed. Any other row goes to the inner Else, which advances
                ' CurrentRow and loops again, so unchecked rows use no sheet and no page number.
                If DataGridView_Lista.Rows(CurrentRow).Cells(0).Value = True Then

                    ' The If blocks below are independent rather than ElseIf, but every block that
                    ' handles a row leaves through GoTo. So the first block whose type value
                    ' equals Temp_string handles the row, and blocks further down are never tested
                    ' for it. If two type values were equal, the earlier block would always win.
                    Temp_string = DataGridView_Lista.Item("Item_Type", CurrentRow).Value


                    'Print COVER:
                    If Temp_string = ChapterItemType_Cover Then

                        'Print COVER:
                        PrintCover_STD.Cover(e)

                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)

                        ' The cover is a single sheet with a footer but no header. Its counter
                        ' stays at 1, and the row is finished on this same sheet.
                        Cover_PrintedPageQty = 1

                        ' Finishing a row advances both CurrentRow and CurrentPage. Continuing a
                        ' multi-page row, as in the blocks below, advances only CurrentPage, so
                        ' the next call lands on the same row again.
                        CurrentRow += 1
                        CurrentPage += 1

                        'EXIT SUB TO NEXT PAGE:
                        GoTo jump_next_page

                    End If

                    ' The list can span List_PageQty sheets, and List_PrintedPageQty numbers the
                    ' sheet being drawn, starting at 1. Because of the <= guard, a counter already
                    ' past the page count skips the whole block (for example, counter 1 with
                    ' List_PageQty 0). No later type matches the list value then, so control
                    ' reaches Exit While, and the job ends on this row.
                    If Temp_string = ChapterItemType_List And List_PrintedPageQty <= List_PageQty Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print LIST:
                        If List_PrintedPageQty < List_PageQty Then
                            ' PrintList_STD.List receives only e here and on the last sheet.
                            ' Anything that differs from one list sheet to the next must therefore
                            ' come from state held outside this call, not from arguments passed
                            ' here.
                            PrintList_STD.List(e)
                        End If

                        'Print LIST:
                        If List_PrintedPageQty = List_PageQty Then
                            ' This is the last list sheet. Example with List_PageQty = 3: at
                            ' counters 1 and 2 the test above draws the list, this test fails, and
                            ' the Else adds the footer and raises the counter. At counter 3
                            ' control reaches here, draws the list and footer, resets the counter
                            ' and moves to the next row. That gives three sheets and raises
                            ' CurrentPage by 3.
                            PrintList_STD.List(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset to 1 so that a later list row starts from its first sheet and
                            ' passes the <= guard again.
                            List_PrintedPageQty = 1

                            ' The list is complete, so the grid position moves on. The next call
                            ' examines the following row, skipping any unchecked rows first.
                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Only the counter and CurrentPage change here. CurrentRow stays on
                            ' the list row, so the next call comes back into this block for the
                            ' following sheet.
                            List_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' This is a single-sheet chapter: header, one body page and footer, after
                    ' which the row is finished on the same call.
                    If Temp_string = ChapterItemType_ProcessDataPED Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print PED_PROCESS_DATA:
                        PrintProcessData_STD.PrintProcessData_Page_01(e)

                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)

                        ' The counter is left at 1 on completion, which is the same value the
                        ' multi-page types reset their counters to.
                        PED_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        ' The jump skips every remaining type test and goes straight to the
                        ' HasMorePages decision.
                        GoTo jump_next_page

                    End If

                    ' Another single-sheet chapter, with the same header, body and footer order as
                    ' the block above, and the row finished at once.
                    If Temp_string = ChapterItemType_ModuleSEP Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print SEP:
                        PrintModuleSEP_STD.PrintModuleSEP_Page_01(e)

                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)

                        ModuleSEP_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        GoTo jump_next_page

                    End If

                    ' Two-sheet chapter driven by ModuleA_PrintedPageQty, which must be 1 or 2 on
                    ' entry. At counter 1 it draws page 1 and takes the Else: footer, counter 2,
                    ' same row. At counter 2 it draws page 2 and finishes the row. Each page
                    ' routine is chosen by an exact match, so a counter outside 1 to 2 draws a
                    ' header with no body.
                    If Temp_string = ChapterItemType_ModuleA Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "A":
                        If ModuleA_PrintedPageQty = 1 Then
                            ' This test is separate from the final-page test below. After page 1
                            ' is drawn the counter is still 1, the = 2 test fails, and control
                            ' goes to the Else, which ends the sheet without finishing the row.
                            PrintModuleA_STD.PrintModuleA_Page_01(e)
                        End If

                        'Print MODULE "A":
                        If ModuleA_PrintedPageQty = 2 Then
                            ' Final sheet. The body, footer, counter reset and row advance all sit
                            ' inside this test, so the row can end only on the sheet that draws
                            ' page 2.
                            PrintModuleA_STD.PrintModuleA_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' The reset to 1 restores the entry condition for the next module A
                            ' row in the grid, since every module A row shares this one counter.
                            ModuleA_PrintedPageQty = 1

                            CurrentRow += 1
                            ' CurrentPage rises on both paths of the block, so a two-sheet chapter
                            ' always adds exactly two to the sheet count.
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' On both paths the footer is drawn before the counter changes, so it
                            ' belongs to the sheet just drawn. Only after that is the counter
                            ' moved to the next page number.
                            ModuleA_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three-sheet chapter. Starting from counter 1, the calls draw pages 1, 2 and
                    ' 3 on successive sheets. CurrentPage rises by one on each sheet, while
                    ' CurrentRow rises by one only on the third, when the counter is reset.
                    If Temp_string = ChapterItemType_ModuleA2 Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "A2":
                        If ModuleA2_PrintedPageQty = 1 Then
                            ' First sheet of module A2. Because the page tests are separate Ifs,
                            ' only the one equal to the current counter draws on this sheet.
                            PrintModuleA2_STD.PrintModuleA2_Page_01(e)
                        End If

                        'Print MODULE "A2":
                        If ModuleA2_PrintedPageQty = 2 Then
                            PrintModuleA2_STD.PrintModuleA2_Page_02(e)
                        End If

                        'Print MODULE "A2":
                        If ModuleA2_PrintedPageQty = 3 Then
                            ' Only counter 3 finishes the row. Counters 1 and 2 fall through to
                            ' the Else, which draws the footer and raises the counter.
                            PrintModuleA2_STD.PrintModuleA2_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next module A2 row, which shares this counter.
                            ModuleA2_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' The counter goes from 1 to 2 or from 2 to 3 here, choosing the body
                            ' page for the next call.
                            ModuleA2_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Four-sheet chapter. Pages 1 to 4 are drawn at counters 1 to 4, and the
                    ' fourth finishes the row. For one such row CurrentPage rises by 4 and
                    ' CurrentRow by 1, and TotalPage has to allow for all four sheets.
                    If Temp_string = ChapterItemType_ModuleBDesignType Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "B":
                        If ModuleBDesignType_PrintedPageQty = 1 Then
                            ' The page routines for this type take only e. Which of them runs is
                            ' decided entirely by ModuleBDesignType_PrintedPageQty.
                            PrintModuleBDesignType_STD.PrintModuleBDesignType_Page_01(e)
                        End If

                        'Print MODULE "B":
                        If ModuleBDesignType_PrintedPageQty = 2 Then
                            PrintModuleBDesignType_STD.PrintModuleBDesignType_Page_02(e)
                        End If

                        'Print MODULE "B":
                        If ModuleBDesignType_PrintedPageQty = 3 Then
                            PrintModuleBDesignType_STD.PrintModuleBDesignType_Page_03(e)
                        End If

                        'Print MODULE "B":
                        If ModuleBDesignType_PrintedPageQty = 4 Then
                            ' The last of the four sheets. The footer, reset and row advance all
                            ' depend on this test.
                            PrintModuleBDesignType_STD.PrintModuleBDesignType_Page_04(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset so that the next row of this type starts again at page 1.
                            ModuleBDesignType_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' This runs for counters 1, 2 and 3 and raises the counter by one each
                            ' time, moving to the next page.
                            ModuleBDesignType_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Five-sheet chapter with its own counter, separate from the design-type block
                    ' above. Pages 1 to 5 are drawn at counters 1 to 5, and counter 5 finishes the
                    ' row.
                    If Temp_string = ChapterItemType_ModuleBProductionType Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "B":
                        If ModuleBProductionType_PrintedPageQty = 1 Then
                            ' First of five sheets. Only the page test matching the current
                            ' counter draws on any sheet.
                            PrintModuleBProductionType_STD.PrintModuleBProductionType_Page_01(e)
                        End If

                        'Print MODULE "B":
                        If ModuleBProductionType_PrintedPageQty = 2 Then
                            PrintModuleBProductionType_STD.PrintModuleBProductionType_Page_02(e)
                        End If

                        'Print MODULE "B":
                        If ModuleBProductionType_PrintedPageQty = 3 Then
                            PrintModuleBProductionType_STD.PrintModuleBProductionType_Page_03(e)
                        End If

                        'Print MODULE "B":
                        If ModuleBProductionType_PrintedPageQty = 4 Then
                            PrintModuleBProductionType_STD.PrintModuleBProductionType_Page_04(e)
                        End If

                        'Print MODULE "B":
                        If ModuleBProductionType_PrintedPageQty = 5 Then
                            ' The fifth sheet ends the chapter. The footer, reset, row advance and
                            ' page advance happen together here.
                            PrintModuleBProductionType_STD.PrintModuleBProductionType_Page_05(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Back to 1 for the next production-type row.
                            ModuleBProductionType_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Counters 1 to 4 pass through here, keeping the same row for the next
                            ' call.
                            ModuleBProductionType_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two-sheet chapter with the same shape as module A: page 1 at counter 1 with
                    ' the row continuing, then page 2 at counter 2 with the row finished.
                    If Temp_string = ChapterItemType_ModuleC2 Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "C2":
                        If ModuleC2_PrintedPageQty = 1 Then
                            PrintModuleC2_STD.PrintModuleC2_Page_01(e)
                        End If

                        'Print MODULE "C2":
                        If ModuleC2_PrintedPageQty = 2 Then
                            ' Second and final sheet of module C2.
                            PrintModuleC2_STD.PrintModuleC2_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next module C2 row.
                            ModuleC2_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Only reached after page 1, so the counter moves from 1 to 2 here.
                            ModuleC2_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Five-sheet chapter. Pages 1 to 5 are drawn at counters 1 to 5, and
                    ' CurrentRow advances only after page 5.
                    If Temp_string = ChapterItemType_ModuleD Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "D":
                        If ModuleD_PrintedPageQty = 1 Then
                            PrintModuleD_STD.PrintModuleD_Page_01(e)
                        End If

                        'Print MODULE "D":
                        If ModuleD_PrintedPageQty = 2 Then
                            PrintModuleD_STD.PrintModuleD_Page_02(e)
                        End If

                        ' The third sheet of module D is chosen in the same way as the others, by
                        ' an exact match on the counter.
                        If ModuleD_PrintedPageQty = 3 Then
                            PrintModuleD_STD.PrintModuleD_Page_03(e)
                        End If

                        'Print MODULE "D":
                        If ModuleD_PrintedPageQty = 4 Then
                            PrintModuleD_STD.PrintModuleD_Page_04(e)
                        End If

                        'Print MODULE "D":
                        If ModuleD_PrintedPageQty = 5 Then
                            ' The final sheet closes the module D row.
                            PrintModuleD_STD.PrintModuleD_Page_05(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next module D row.
                            ModuleD_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Counters 1 to 4 pass through here, so the next call draws the next
                            ' page of the same row.
                            ModuleD_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Six-sheet chapter. Pages 1 to 6 are drawn at counters 1 to 6, and
                    ' CurrentPage rises by 6 for the row.
                    If Temp_string = ChapterItemType_ModuleD1 Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "D1":
                        If ModuleD1_PrintedPageQty = 1 Then
                            PrintModuleD1_STD.PrintModuleD1_Page_01(e)
                        End If

                        'Print MODULE "D1":
                        If ModuleD1_PrintedPageQty = 2 Then
                            PrintModuleD1_STD.PrintModuleD1_Page_02(e)
                        End If

                        'Print MODULE "D1":
                        If ModuleD1_PrintedPageQty = 3 Then
                            PrintModuleD1_STD.PrintModuleD1_Page_03(e)
                        End If

                        'Print MODULE "D1":
                        If ModuleD1_PrintedPageQty = 4 Then
                            PrintModuleD1_STD.PrintModuleD1_Page_04(e)
                        End If

                        'Print MODULE "D1":
                        If ModuleD1_PrintedPageQty = 5 Then
                            PrintModuleD1_STD.PrintModuleD1_Page_05(e)
                        End If

                        'Print MODULE "D1":
                        If ModuleD1_PrintedPageQty = 6 Then
                            ' The sixth sheet finishes the row, and the counter returns to 1.
                            PrintModuleD1_STD.PrintModuleD1_Page_06(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ModuleD1_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Counters 1 to 5 move on to the next page of the same row here.
                            ModuleD1_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Five-sheet chapter with the same counter pattern as module D, but with its
                    ' own counter and page routines.
                    If Temp_string = ChapterItemType_ModuleE Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "E":
                        If ModuleE_PrintedPageQty = 1 Then
                            PrintModuleE_STD.PrintModuleE_Page_01(e)
                        End If

                        'Print MODULE "E":
                        If ModuleE_PrintedPageQty = 2 Then
                            PrintModuleE_STD.PrintModuleE_Page_02(e)
                        End If

                        'Print MODULE "E":
                        If ModuleE_PrintedPageQty = 3 Then
                            PrintModuleE_STD.PrintModuleE_Page_03(e)
                        End If

                        'Print MODULE "E":
                        If ModuleE_PrintedPageQty = 4 Then
                            PrintModuleE_STD.PrintModuleE_Page_04(e)
                        End If

                        'Print MODULE "E":
                        If ModuleE_PrintedPageQty = 5 Then
                            ' The fifth sheet finishes the module E row.
                            PrintModuleE_STD.PrintModuleE_Page_05(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ModuleE_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Counters 1 to 4 take this path, and the row is unchanged.
                            ModuleE_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Six-sheet chapter. Pages 1 to 6 are drawn at counters 1 to 6, and only
                    ' counter 6 finishes the row.
                    If Temp_string = ChapterItemType_ModuleE1 Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "E1":
                        If ModuleE1_PrintedPageQty = 1 Then
                            PrintModuleE1_STD.PrintModuleE1_Page_01(e)
                        End If

                        'Print MODULE "E1":
                        If ModuleE1_PrintedPageQty = 2 Then
                            PrintModuleE1_STD.PrintModuleE1_Page_02(e)
                        End If

                        'Print MODULE "E1":
                        If ModuleE1_PrintedPageQty = 3 Then
                            PrintModuleE1_STD.PrintModuleE1_Page_03(e)
                        End If

                        'Print MODULE "E1":
                        If ModuleE1_PrintedPageQty = 4 Then
                            PrintModuleE1_STD.PrintModuleE1_Page_04(e)
                        End If

                        'Print MODULE "E1":
                        If ModuleE1_PrintedPageQty = 5 Then
                            PrintModuleE1_STD.PrintModuleE1_Page_05(e)
                        End If

                        'Print MODULE "E1":
                        If ModuleE1_PrintedPageQty = 6 Then
                            ' The sixth sheet ends the chapter. The footer follows on the same
                            ' sheet.
                            PrintModuleE1_STD.PrintModuleE1_Page_06(e)


                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ModuleE1_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Counters 1 to 5 advance here, and CurrentRow is left unchanged.
                            ModuleE1_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two-sheet chapter: page 1 continues the row, and page 2 finishes it.
                    If Temp_string = ChapterItemType_ModuleF Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "F":
                        If ModuleF_PrintedPageQty = 1 Then
                            PrintModuleF_STD.PrintModuleF_Page_01(e)
                        End If

                        'Print MODULE "F":
                        If ModuleF_PrintedPageQty = 2 Then
                            PrintModuleF_STD.PrintModuleF_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next module F row.
                            ModuleF_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1
                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ModuleF_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three-sheet chapter. Pages 1 and 2 continue the row, and page 3 finishes it.
                    If Temp_string = ChapterItemType_ModuleG Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "G":
                        If ModuleG_PrintedPageQty = 1 Then
                            PrintModuleG_STD.PrintModuleG_Page_01(e)
                        End If

                        'Print MODULE "G":
                        If ModuleG_PrintedPageQty = 2 Then
                            PrintModuleG_STD.PrintModuleG_Page_02(e)
                        End If

                        'Print MODULE "G":
                        If ModuleG_PrintedPageQty = 3 Then
                            PrintModuleG_STD.PrintModuleG_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next module G row.
                            ModuleG_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ModuleG_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Six-sheet chapter. The page routines are chosen by the counter values 1 to
                    ' 6.
                    If Temp_string = ChapterItemType_ModuleH Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "H":
                        If ModuleH_PrintedPageQty = 1 Then
                            PrintModuleH_STD.PrintModuleH_Page_01(e)
                        End If

                        'Print MODULE "H":
                        If ModuleH_PrintedPageQty = 2 Then
                            PrintModuleH_STD.PrintModuleH_Page_02(e)
                        End If

                        'Print MODULE "H":
                        If ModuleH_PrintedPageQty = 3 Then
                            PrintModuleH_STD.PrintModuleH_Page_03(e)
                        End If

                        'Print MODULE "H":
                        If ModuleH_PrintedPageQty = 4 Then
                            PrintModuleH_STD.PrintModuleH_Page_04(e)
                        End If

                        'Print MODULE "H":
                        If ModuleH_PrintedPageQty = 5 Then
                            PrintModuleH_STD.PrintModuleH_Page_05(e)

                        End If

                        'Print MODULE "H":
                        If ModuleH_PrintedPageQty = 6 Then
                            ' The sixth sheet finishes the row.
                            PrintModuleH_STD.PrintModuleH_Page_06(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ModuleH_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Counters 1 to 5 move on to the next page here.
                            ModuleH_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Eight-sheet chapter, the longest fixed run in this handler. Pages 1 to 8 are
                    ' drawn at counters 1 to 8, so one such row adds 8 to CurrentPage and 1 to
                    ' CurrentRow.
                    If Temp_string = ChapterItemType_ModuleH1 Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 1 Then
                            PrintModuleH1_STD.PrintModuleH1_Page_01(e)
                        End If

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 2 Then
                            PrintModuleH1_STD.PrintModuleH1_Page_02(e)
                        End If

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 3 Then
                            PrintModuleH1_STD.PrintModuleH1_Page_03(e)
                        End If

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 4 Then
                            PrintModuleH1_STD.PrintModuleH1_Page_04(e)
                        End If

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 5 Then
                            PrintModuleH1_STD.PrintModuleH1_Page_05(e)

                        End If

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 6 Then
                            PrintModuleH1_STD.PrintModuleH1_Page_06(e)

                        End If

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 7 Then
                            PrintModuleH1_STD.PrintModuleH1_Page_07(e)

                        End If

                        'Print MODULE "H1":
                        If ModuleH1_PrintedPageQty = 8 Then
                            ' The eighth sheet finishes the row and resets the counter.
                            PrintModuleH1_STD.PrintModuleH1_Page_08(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ModuleH1_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Counters 1 to 7 advance here, and the row is kept.
                            ModuleH1_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' The block is chosen by comparing Temp_string with the Item_Type of
                    ' Obliczenia_Rura_01, not with a ChapterItemType value. It is a two-sheet
                    ' chapter driven by Pipe_PrintedPageQty.
                    If Temp_string = Obliczenia_Rura_01.Item_Type Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print PIPE:
                        If Pipe_PrintedPageQty = 1 Then
                            ' Get_Element_Const receives the row's Chapter cell and runs only on
                            ' the first sheet, before page 1 is drawn. Page 2 does not call it
                            ' again, so whatever it sets stays as it was after the first sheet.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                            PrintPipe_STD.Strona_Obliczenia_PIPE_Page_01(e)
                        End If

                        'Print PIPE:
                        If Pipe_PrintedPageQty = 2 Then
                            ' Second and final sheet. The row ends without Get_Element_Const being
                            ' called again.
                            PrintPipe_STD.Strona_Obliczenia_PIPE_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Resetting to 1 means the next row of this type calls
                            ' Get_Element_Const again with its own Chapter value.
                            Pipe_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            Pipe_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three-sheet chapter selected by the Item_Type of Obliczenia_Luk_01.
                    ' Get_Element_Const is called with this row's Chapter value on the first sheet
                    ' only.
                    If Temp_string = Obliczenia_Luk_01.Item_Type Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print ELBOW:
                        If Elbow_PrintedPageQty = 1 Then
                            ' Called before page 1 is drawn, so the page 1 routine runs after it.
                            ' Pages 2 and 3 follow on later calls without calling it again.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                            PrintElbow_STD.PrintElbow_Page_01(e)
                        End If

                        'Print ELBOW:
                        If Elbow_PrintedPageQty = 2 Then
                            PrintElbow_STD.PrintElbow_Page_02(e)
                        End If

                        'Print ELBOW:
                        If Elbow_PrintedPageQty = 3 Then
                            ' The third sheet finishes the row.
                            PrintElbow_STD.PrintElbow_Page_03(e)


                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset so that the next row of this type starts again with a
                            ' Get_Element_Const call.
                            Elbow_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            Elbow_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three-sheet chapter selected by the Item_Type of Obliczenia_Trojnik_01, with
                    ' the same first-sheet Get_Element_Const step.
                    If Temp_string = Obliczenia_Trojnik_01.Item_Type Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print TEE:
                        If Tee_PrintedPageQty = 1 Then
                            ' The row's Chapter cell goes to Get_Element_Const once per row, on
                            ' the sheet where Tee_PrintedPageQty is 1.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                            PrintTee_STD.PrintObliczenia_TEE_Page_01(e)
                        End If

                        'Print TEE:
                        If Tee_PrintedPageQty = 2 Then
                            PrintTee_STD.PrintObliczenia_TEE_Page_02(e)

                        End If

                        'Print TEE:
                        If Tee_PrintedPageQty = 3 Then
                            ' The third sheet finishes the row.
                            PrintTee_STD.PrintObliczenia_TEE_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            Tee_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            Tee_PrintedPageQty += 1

                            CurrentPage += 1
                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three-sheet chapter selected by the Item_Type of Obliczenia_Redukcja_01.
                    ' Get_Element_Const runs on sheet 1, and sheet 3 finishes the row.
                    If Temp_string = Obliczenia_Redukcja_01.Item_Type Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print REDUCER:
                        If Reducer_PrintedPageQty = 1 Then
                            ' The call comes before the page 1 routine and is not repeated for
                            ' pages 2 and 3.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                            PrintReducer_STD.PrintReducer_Page_01(e)


                        End If

                        'Print REDUCER:
                        If Reducer_PrintedPageQty = 2 Then
                            PrintReducer_STD.PrintReducer_Page_02(e)

                        End If

                        'Print REDUCER:
                        If Reducer_PrintedPageQty = 3 Then
                            PrintReducer_STD.PrintReducer_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            Reducer_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            Reducer_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' One block serves two flange series that share Item_Type
                    ' Obliczenia_Kolnierz_01. Flange_01_Status and Flange_11_Status choose the
                    ' series, each with its own counter. If neither status is True, only the
                    ' header is drawn, and control falls through the later type tests to Exit
                    ' While.
                    If Temp_string = Obliczenia_Kolnierz_01.Item_Type Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print FLANGE TYPE "01-11":
                        If Flange_InputTaken = False Then
                            ' Get_Element_Const is called once per row. Flange_InputTaken blocks
                            ' any repeat until the row's last sheet clears it. The Or accepts
                            ' either series' counter at 1, because the series is not chosen until
                            ' after this step.
                            If Flange01_PrintedPageQty = 1 Or Flange11_PrintedPageQty = 1 Then
                                Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                                ' Set so that the following sheets of the same row skip
                                ' Get_Element_Const, even though their counters are no longer 1.
                                Flange_InputTaken = True
                            End If
                        End If

                        'Print FLANGE TYPE "01":
                        If Flange_01_Status = True Then


                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 1 Then
                                ' First sheet of series 01. Counters 1 to 12 each choose one fixed
                                ' page routine.
                                PrintFlangeType01_STD.PrintFlangeType01_Page_01(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 2 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_02(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 3 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_03(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 4 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_04(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 5 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_05(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 6 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_06(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 7 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_07(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 8 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_08(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 9 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_09(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 10 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_10(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 11 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_11(e)

                            End If

                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = 12 Then
                                PrintFlangeType01_STD.PrintFlangeType01_Page_12(e)

                            End If


                            'Print FLANGE TYPE "01":
                            If Flange01_PrintedPageQty = Flange01_11_PageQty Then
                                ' The last page is chosen by Flange01_11_PageQty, not by a fixed
                                ' number. With 13, each of the 13 routines runs on its own sheet.
                                ' With 12, the sheet at counter 12 draws both the page 12 and page
                                ' 13 routines and then finishes the row.
                                PrintFlangeType01_STD.PrintFlangeType01_Page_13(e)

                                'Print FOOTER:
                                PrintFooter_STD.Footer(e)

                                ' The counter reset and the Flange_InputTaken clear below together
                                ' restore the entry condition for the next flange row.
                                Flange01_PrintedPageQty = 1

                                CurrentRow += 1
                                CurrentPage += 1
                                ' Clearing the flag lets the next flange row call
                                ' Get_Element_Const with its own Chapter value.
                                Flange_InputTaken = False
                                'EXIT SUB TO NEXT PAGE:
                                GoTo jump_next_page

                            Else

                                'Print FOOTER:
                                PrintFooter_STD.Footer(e)

                                ' Not the last page yet, so the counter moves on, and the same row
                                ' and series are used on the next call.
                                Flange01_PrintedPageQty += 1

                                CurrentPage += 1
                                'EXIT SUB TO NEXT PAGE:
                                GoTo jump_next_page

                            End If

                        ElseIf Flange_11_Status = True Then

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 1 Then
                                ' First sheet of series 11, which has the same page structure as
                                ' series 01 but its own counter and routines.
                                PrintFlangeType11_STD.PrintFlangeType11_Page_01(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 2 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_02(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 3 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_03(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 4 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_04(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 5 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_05(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 6 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_06(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 7 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_07(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 8 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_08(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 9 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_09(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 10 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_10(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 11 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_11(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = 12 Then
                                PrintFlangeType11_STD.PrintFlangeType11_Page_12(e)

                            End If

                            'Print FLANGE TRYPE "11":
                            If Flange11_PrintedPageQty = Flange01_11_PageQty Then
                                ' Series 11 also ends at Flange01_11_PageQty, the same limit that
                                ' series 01 uses.
                                PrintFlangeType11_STD.PrintFlangeType11_Page_13(e)

                                'Print FOOTER:
                                PrintFooter_STD.Footer(e)

                                Flange11_PrintedPageQty = 1

                                CurrentRow += 1
                                CurrentPage += 1
                                ' Clearing the flag lets the next flange row of either series call
                                ' Get_Element_Const again.
                                Flange_InputTaken = False
                                'EXIT SUB TO NEXT PAGE:
                                GoTo jump_next_page

                            Else

                                'Print FOOTER:
                                PrintFooter_STD.Footer(e)

                                ' The series 11 counter moves to the next page, and CurrentRow
                                ' stays on this row.
                                Flange11_PrintedPageQty += 1

                                CurrentPage += 1
                                'EXIT SUB TO NEXT PAGE:
                                GoTo jump_next_page

                            End If
                        End If

                    End If

                    ' Six-sheet chapter selected by the Item_Type of Obliczenia_Kolnierz_05. The
                    ' first sheet has variants controlled by Flange_TYPE01_Status and
                    ' Flange_TYPE11_Status, and sheets 2 to 6 are shared by both.
                    If Temp_string = Obliczenia_Kolnierz_05.Item_Type Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        If Flange05_PrintedPageQty = 1 Then
                            ' Runs on the first sheet only, before either first-page variant, and
                            ' uses this row's Chapter cell.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                        End If

                        'Print FLANGE TYPE "01":
                        If Flange05_PrintedPageQty = 1 Then
                            ' The two status tests are independent. If both are True, both
                            ' first-page variants draw on the same sheet. If neither is, the first
                            ' sheet has only the header and footer.
                            If Flange_TYPE01_Status = True Then
                                PrintFlangeType05_STD.PrintFlangeType05And01_Page_01(e)
                            End If
                            If Flange_TYPE11_Status = True Then
                                PrintFlangeType05_STD.PrintFlangeType05And11_Page_01(e)
                            End If

                        End If

                        'Print FLANGE TYPE "01-05":
                        If Flange05_PrintedPageQty = 2 Then
                            ' From sheet 2 on, the same routines run whatever the two status flags
                            ' hold.
                            PrintFlangeType05_STD.PrintFlangeType05_Page_02(e)

                        End If

                        'Print FLANGE TYPE "01-05":
                        If Flange05_PrintedPageQty = 3 Then
                            PrintFlangeType05_STD.PrintFlangeType05_Page_03(e)

                        End If

                        'Print FLANGE TYPE "01-05":
                        If Flange05_PrintedPageQty = 4 Then
                            PrintFlangeType05_STD.PrintFlangeType05_Page_04(e)

                        End If

                        'Print FLANGE TYPE "01-05":
                        If Flange05_PrintedPageQty = 5 Then
                            PrintFlangeType05_STD.PrintFlangeType05_Page_05(e)

                        End If

                        'Print FLANGE TYPE "01-05":
                        If Flange05_PrintedPageQty = 6 Then
                            ' The sixth sheet finishes the row.
                            PrintFlangeType05_STD.PrintFlangeType05_Page_06(e)


                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset so that the next row of this type gets a fresh
                            ' Get_Element_Const call and first-page variant.
                            Flange05_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            Flange05_PrintedPageQty += 1

                            CurrentPage += 1
                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Four-sheet chapter selected by the Item_Type of
                    ' Obliczenia_DnoElipsoidalne_01. Get_Element_Const is called on sheet 1, and
                    ' sheet 4 finishes the row.
                    If Temp_string = Obliczenia_DnoElipsoidalne_01.Item_Type Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print DISHED END:
                        If DishedEnd_PrintedPageQty = 1 Then
                            ' Called once per row, before page 1 is drawn. Pages 2 to 4 do not
                            ' call it.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                            PrintDishedEnds_STD.Strona_Obliczenia_DISHEDEND_Page_01(e)
                        End If

                        'Print DISHED END:
                        If DishedEnd_PrintedPageQty = 2 Then
                            PrintDishedEnds_STD.Strona_Obliczenia_DISHEDEND_Page_02(e)
                        End If

                        'Print DISHED END:
                        If DishedEnd_PrintedPageQty = 3 Then
                            PrintDishedEnds_STD.Strona_Obliczenia_DISHEDEND_Page_03(e)
                        End If

                        'Print DISHED END:
                        If DishedEnd_PrintedPageQty = 4 Then
                            PrintDishedEnds_STD.Strona_Obliczenia_DISHEDEND_Page_04(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            DishedEnd_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            DishedEnd_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three-sheet chapter selected by the Item_Type of
                    ' Obliczenia_DnoPlaskieUDT_01, using FlatEndUDT_01_PrintedPageQty.
                    If Temp_string = Obliczenia_DnoPlaskieUDT_01.Item_Type Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print FLATEND UDT:
                        If FlatEndUDT_01_PrintedPageQty = 1 Then
                            ' Called on the first sheet only, before the page 1 routine.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                            PrintFLATENDUDT_01_STD.PrintFlatEndUdtPage_01(e)

                        End If

                        'Print FLATEND UDT:
                        If FlatEndUDT_01_PrintedPageQty = 2 Then
                            PrintFLATENDUDT_01_STD.PrintFlatEndUdtPage_02(e)

                        End If

                        'Print FLATEND UDT:
                        If FlatEndUDT_01_PrintedPageQty = 3 Then
                            PrintFLATENDUDT_01_STD.PrintFlatEndUdtPage_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            FlatEndUDT_01_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)
                            FlatEndUDT_01_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' The same three-sheet pattern, selected by Obliczenia_DnoPlaskieUDT_02. It
                    ' keeps a separate counter, so rows of the two types can be mixed without
                    ' disturbing each other's page position.
                    If Temp_string = Obliczenia_DnoPlaskieUDT_02.Item_Type Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print FLATEND UDT:
                        If FlatEndUDT_02_PrintedPageQty = 1 Then
                            ' Called on the first sheet only, before the page 1 routine of this
                            ' variant.
                            Get_Element_Const(DataGridView_Lista.Item("Chapter", CurrentRow).Value)
                            PrintFLATENDUDT_02_STD.PrintFlatEndUdtPage_01(e)

                        End If

                        'Print FLATEND UDT:
                        If FlatEndUDT_02_PrintedPageQty = 2 Then
                            PrintFLATENDUDT_02_STD.PrintFlatEndUdtPage_02(e)

                        End If

                        'Print FLATEND UDT:
                        If FlatEndUDT_02_PrintedPageQty = 3 Then
                            PrintFLATENDUDT_02_STD.PrintFlatEndUdtPage_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            FlatEndUDT_02_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            FlatEndUDT_02_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two-sheet chapter with no Get_Element_Const step. Page 1 continues the row,
                    ' and page 2 finishes it.
                    If Temp_string = ChapterItemType_BoltTighteningProcedure Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT TIGHTENING:
                        If BoltTightening_PrintedPageQty = 1 Then
                            PrintBoltTighteningProcedure_STD.PrintBoltTightening_Page_01(e)

                        End If

                        'Print BOLT TIGHTENING:
                        If BoltTightening_PrintedPageQty = 2 Then
                            PrintBoltTighteningProcedure_STD.PrintBoltTightening_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            BoltTightening_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltTightening_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Runs for BoltTighteningList_PageQty sheets. Unlike the list block above, it
                    ' has no <= guard at entry. On each sheet one routine call draws the body,
                    ' because the counter is either below or equal to the page count.
                    If Temp_string = ChapterItemType_BoltTighteningList Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT TIGHTENING LIST:
                        If BoltTighteningList_PrintedPage < BoltTighteningList_PageQty Then

                            ' Called on every sheet before the last with only e, so any difference
                            ' between sheets must come from state held outside this call.
                            PrintBoltTighteningList_STD.PrintBoltTighteningList(e)

                        End If

                        'Print BOLT TIGHTENING LIST:
                        If BoltTighteningList_PrintedPage = BoltTighteningList_PageQty Then

                            ' Example with BoltTighteningList_PageQty = 2: counter 1 draws here
                            ' through the test above and then takes the Else. Counter 2 reaches
                            ' this line, draws, adds the footer and finishes the row.
                            PrintBoltTighteningList_STD.PrintBoltTighteningList(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset to 1 for the next row of this type.
                            BoltTighteningList_PrintedPage = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltTighteningList_PrintedPage += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Each bolt report type from here down has its own counter. The 4 to 28
                    ' variants are two sheets long, and the 32, 36 and 40 variants are three
                    ' sheets long. Page 1 continues the row, and the last page finishes it.
                    If Temp_string = ChapterItemType_BoltReport4Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 4Qty:
                        If BoltReport4Qty_PrintedPageQty = 1 Then
                            PrintBoltReport4Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 4Qty:
                        If BoltReport4Qty_PrintedPageQty = 2 Then
                            PrintBoltReport4Qty_STD.PrintBoltReport_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            BoltReport4Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport4Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two sheets, with the same shape as the block above.
                    If Temp_string = ChapterItemType_BoltReport8Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 8Qty:
                        If BoltReport8Qty_PrintedPageQty = 1 Then
                            PrintBoltReport8Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 8Qty:
                        If BoltReport8Qty_PrintedPageQty = 2 Then
                            PrintBoltReport8Qty_STD.PrintBoltReport_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport8Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport8Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two sheets, with the same shape as the blocks above.
                    If Temp_string = ChapterItemType_BoltReport12Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 12Qty:
                        If BoltReport12Qty_PrintedPageQty = 1 Then
                            PrintBoltReport12Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 12Qty:
                        If BoltReport12Qty_PrintedPageQty = 2 Then
                            PrintBoltReport12Qty_STD.PrintBoltReport_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport12Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport12Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two sheets, with the same shape as the blocks above.
                    If Temp_string = ChapterItemType_BoltReport16Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 16Qty:
                        If BoltReport16Qty_PrintedPageQty = 1 Then
                            PrintBoltReport16Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 16Qty:
                        If BoltReport16Qty_PrintedPageQty = 2 Then
                            PrintBoltReport16Qty_STD.PrintBoltReport_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport16Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport16Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two sheets, with the same shape as the blocks above.
                    If Temp_string = ChapterItemType_BoltReport20Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 20Qty:
                        If BoltReport20Qty_PrintedPageQty = 1 Then
                            PrintBoltReport20Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 20Qty:
                        If BoltReport20Qty_PrintedPageQty = 2 Then
                            PrintBoltReport20Qty_STD.PrintBoltReport_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport20Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport20Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two sheets, with the same shape as the blocks above.
                    If Temp_string = ChapterItemType_BoltReport24Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 24Qty:
                        If BoltReport24Qty_PrintedPageQty = 1 Then
                            PrintBoltReport24Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 24Qty:
                        If BoltReport24Qty_PrintedPageQty = 2 Then
                            PrintBoltReport24Qty_STD.PrintBoltReport_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport24Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport24Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two sheets, with the same shape as the blocks above.
                    If Temp_string = ChapterItemType_BoltReport28Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 28Qty:
                        If BoltReport28Qty_PrintedPageQty = 1 Then
                            PrintBoltReport28Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 28Qty:
                        If BoltReport28Qty_PrintedPageQty = 2 Then
                            PrintBoltReport28Qty_STD.PrintBoltReport_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport28Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport28Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three sheets. Counters 1 and 2 continue the row, and counter 3 finishes it.
                    If Temp_string = ChapterItemType_BoltReport32Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 32Qty:
                        If BoltReport32Qty_PrintedPageQty = 1 Then
                            PrintBoltReport32Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 32Qty:
                        If BoltReport32Qty_PrintedPageQty = 2 Then
                            PrintBoltReport32Qty_STD.PrintBoltReport_Page_02(e)

                        End If

                        'Print BOLT REPORT 32Qty:
                        If BoltReport32Qty_PrintedPageQty = 3 Then
                            PrintBoltReport32Qty_STD.PrintBoltReport_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport32Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport32Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three sheets, with the same shape as the block above.
                    If Temp_string = ChapterItemType_BoltReport36Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 36Qty:
                        If BoltReport36Qty_PrintedPageQty = 1 Then
                            PrintBoltReport36Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 36Qty:
                        If BoltReport36Qty_PrintedPageQty = 2 Then
                            PrintBoltReport36Qty_STD.PrintBoltReport_Page_02(e)

                        End If

                        'Print BOLT REPORT 36Qty:
                        If BoltReport36Qty_PrintedPageQty = 3 Then
                            PrintBoltReport36Qty_STD.PrintBoltReport_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport36Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport36Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three sheets, with the same shape as the block above.
                    If Temp_string = ChapterItemType_BoltReport40Qty Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print BOLT REPORT 40Qty:
                        If BoltReport40Qty_PrintedPageQty = 1 Then
                            PrintBoltReport40Qty_STD.PrintBoltReport_Page_01(e)

                        End If

                        'Print BOLT REPORT 40Qty:
                        If BoltReport40Qty_PrintedPageQty = 2 Then
                            PrintBoltReport40Qty_STD.PrintBoltReport_Page_02(e)

                        End If

                        'Print BOLT REPORT 40Qty:
                        If BoltReport40Qty_PrintedPageQty = 3 Then
                            PrintBoltReport40Qty_STD.PrintBoltReport_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport40Qty_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            BoltReport40Qty_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Single-sheet chapter: header, one body page and footer, and the row finishes
                    ' on the same call.
                    If Temp_string = ChapterItemType_TestDetermination Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print TEST DETERMINATION:
                        PrintTestDetermination_STD.PrintTestDetermination_Page_01(e)


                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)

                        TestDetermination_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        'EXIT SUB TO NEXT PAGE:
                        GoTo jump_next_page

                    End If

                    ' Two-sheet chapter: page 1 continues the row, and page 2 finishes it.
                    If Temp_string = ChapterItemType_DesignValidation Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print DESIGN VALIDATION:
                        If DesignValidation_PrintedPageQty = 1 Then
                            PrintDesignValidation_STD.PrintDesignValidation_Page_01(e)
                        End If

                        'Print DESIGN VALIDATION:
                        If DesignValidation_PrintedPageQty = 2 Then

                            PrintDesignValidation_STD.PrintDesignValidation_Page_02(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            DesignValidation_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            DesignValidation_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Single-sheet chapter drawn and finished on one call.
                    If Temp_string = ChapterItemType_FinalDocumentation Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print FINAL DOCUMENTATION:
                        PrintFinalDocumentation_STD.PrintFinalDocumentation_Page_01(e)


                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)

                        FinalDocumentation_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        'EXIT SUB TO NEXT PAGE:
                        GoTo jump_next_page

                    End If

                    ' Two or three sheets, depending on ScopeOfWeldTest_PageQty. Page 1 always
                    ' takes the final Else. At counter 2 the row ends at once only if the page
                    ' count is 2. Otherwise the flow goes on to a third sheet.
                    If Temp_string = ChapterItemType_ScopeOfWeldTest Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print SCOPE OF WELD TEST:
                        If ScopeOfWeldTest_PrintedPageQty = 1 Then
                            PrintScopeOfWeldTest_STD.PrintPipeScopeOfWeldTest_Page_01(e)
                        End If

                        'Print SCOPE OF WELD TEST:
                        If ScopeOfWeldTest_PrintedPageQty = 2 Then

                            PrintScopeOfWeldTest_STD.PrintPipeScopeOfWeldTest_Page_02(e)

                            ' With ScopeOfWeldTest_PageQty = 2 the chapter ends here. With any
                            ' other value, control leaves this test with the counter still at 2.
                            ' The = 3 test below then fails, and its Else draws the footer and
                            ' raises the counter to 3, so the next sheet draws page 3 and
                            ' finishes.
                            If ScopeOfWeldTest_PrintedPageQty = ScopeOfWeldTest_PageQty Then

                                'Print FOOTER:
                                PrintFooter_STD.Footer(e)

                                ' Reset, in the two-sheet case, for the next row of this type.
                                ScopeOfWeldTest_PrintedPageQty = 1

                                CurrentRow += 1
                                CurrentPage += 1

                                'EXIT SUB TO NEXT PAGE:
                                GoTo jump_next_page

                            End If

                        End If

                        'Print SCOPE OF WELD TEST:
                        If ScopeOfWeldTest_PrintedPageQty = 3 Then

                            ' Reached only after a sheet at counter 2 whose page count was not 2,
                            ' so this third sheet closes the row.
                            PrintScopeOfWeldTest_STD.PrintPipeScopeOfWeldTest_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ScopeOfWeldTest_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Runs after page 1, and after page 2 when the page count is not 2.
                            ScopeOfWeldTest_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Three-sheet chapter: pages 1 and 2 continue the row, and page 3 finishes it.
                    If Temp_string = ChapterItemType_PressureTestProcedure Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print PRESSURE TEST PROCEDURE:

                        If PressureTest_PrintedPageQty = 1 Then
                            PrintPressureTest_STD.PrintPressureTest_Page_01(e)

                        End If

                        'Print PRESSURE TEST PROCEDURE:
                        If PressureTest_PrintedPageQty = 2 Then
                            PrintPressureTest_STD.PrintPressureTest_Page_02(e)

                        End If

                        'Print PRESSURE TEST PROCEDURE:
                        If PressureTest_PrintedPageQty = 3 Then
                            PrintPressureTest_STD.PrintPressureTest_Page_03(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            PressureTest_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            PressureTest_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Two-sheet chapter: page 1 continues the row, and page 2 finishes it.
                    If Temp_string = ChapterItemType_PressureTestReport Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print PRESSURE TEST REPORT:

                        If PressureTestReport_PrintedPageQty = 1 Then
                            PrintPressureTestReport_STD.PrintPressureTestReport_Page_01(e)

                        End If

                        'Print PRESSURE TEST REPORT:
                        If PressureTestReport_PrintedPageQty = 2 Then
                            PrintPressureTestReport_STD.PrintPressureTestReport_Page_02(e)
                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Reset for the next row of this type.
                            PressureTestReport_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            PressureTestReport_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Single-sheet chapter drawn and finished on one call.
                    If Temp_string = ChapterItemType_PressureTestAppendix Then


                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print PRESSURE TEST APPENDIX:

                        PrintPressureTestAppendix_STD.Strona_PressureTestAppendix_Page_01(e)


                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)

                        PressureTestAppendix_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        'EXIT SUB TO NEXT PAGE:
                        GoTo jump_next_page

                    End If

                    ' Single-sheet chapter: header, declaration and footer, and the row finishes
                    ' at once.
                    If Temp_string = ChapterItemType_DesignComplianceDeclaration Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print DESIGN COMPLIANCE DECLARATION:

                        PrintDesignComplianceDeclaration_STD.PrintDesignComplianceDeclaration(e)

                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)


                        DesignComplianceDeclaration_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        'EXIT SUB TO NEXT PAGE:
                        GoTo jump_next_page

                    End If

                    ' Single-sheet chapter with the same shape as the block above.
                    If Temp_string = ChapterItemType_ExecutionComplianceDeclaration Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print EXECUTION COMPLIANCE DECLARATION:

                        PrintExecutionComplianceDeclaration_STD.PrintExecutionComplianceDeclaration(e)

                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)


                        ExecutionComplianceDeclaration_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        'EXIT SUB TO NEXT PAGE:
                        GoTo jump_next_page

                    End If

                    ' Single-sheet chapter: header, nameplate and footer.
                    If Temp_string = ChapterItemType_NamePlate Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print NAMEPLATE: 
                        PrintNamePlate_STD.PrintNamePlate(e)

                        'Print FOOTER:
                        PrintFooter_STD.Footer(e)

                        NamePlate_PrintedPageQty = 1

                        CurrentRow += 1
                        CurrentPage += 1

                        'EXIT SUB TO NEXT PAGE:
                        GoTo jump_next_page

                    End If

                    ' The sheet count depends on Remarks_PrintedPageQty at entry. At 1, one sheet
                    ' is drawn and the row finishes. At 0, the first sheet draws remarks through
                    ' the < 1 test and takes the Else, which raises the counter to 1. The second
                    ' sheet then finishes, giving two sheets in all.
                    If Temp_string = ChapterItemType_Remarks Then

                        'Print HEADER:
                        PrintHeader_STD.Header(e)

                        'Print REMARKS:

                        If Remarks_PrintedPageQty < 1 Then
                            ' Runs only for a counter below 1. On such sheets the = 1 test below
                            ' fails, so the Else adds the footer and raises the counter.
                            PrintRemarks_STD.PrintRemarks(e)

                        End If

                        'Print REMARKS:
                        If Remarks_PrintedPageQty = 1 Then
                            ' The sheet at counter 1 draws the remarks and finishes the row.
                            PrintRemarks_STD.PrintRemarks(e)

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            ' Left at 1 on completion, so the next remarks row takes one sheet.
                            Remarks_PrintedPageQty = 1

                            CurrentRow += 1
                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        Else

                            'Print FOOTER:
                            PrintFooter_STD.Footer(e)

                            Remarks_PrintedPageQty += 1

                            CurrentPage += 1

                            'EXIT SUB TO NEXT PAGE:
                            GoTo jump_next_page

                        End If

                    End If

                    ' Reached only when a checked row matched no block, or when a flange row had
                    ' neither status set. The loop ends with CurrentRow still on that row, and no
                    ' sheet is counted.
                    Exit While

                Else

                    ' An unchecked row is passed over without drawing and without a new sheet. The
                    ' loop then examines the next row with the same Graphics.
                    CurrentRow += 1

                End If

            Else

                ' No row is left to print, so the job ends. If an earlier call set HasMorePages to
                ' True because TotalPage was higher than the sheets actually produced, this call
                ' still gives a sheet, with no header, body or footer on it.
                e.HasMorePages = False
                Exit Sub

            End If
        End While
        ' Reached only through Exit While. HasMorePages is not assigned on this path, so it keeps
        ' its default of False, and printing stops at this row.
        Exit Sub

' Every sheet that drew a body arrives here, already with CurrentPage raised for that sheet.
jump_next_page:

        ' The decision uses only CurrentPage and TotalPage, not the rows that remain. Example, if
        ' CurrentPage starts at 1 and TotalPage is 3, with a cover followed by a two-sheet module
        ' A: after the cover CurrentPage is 2, so printing continues. After A page 1 it is 3, so
        ' printing continues. After A page 2 it is 4, which is greater than 3, so printing stops.
        If CurrentPage > TotalPage Then
            e.HasMorePages = False
        Else
            ' The PrintDocument calls this handler again for the next sheet, resuming at the
            ' CurrentRow and counter values left by this call.
            e.HasMorePages = True
        End If

    End Sub


End Class
