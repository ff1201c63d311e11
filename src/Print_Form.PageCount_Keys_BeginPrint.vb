' Prepares a form's chapter grid for printing: each row's first cell is a tick box marking the
' chapter for printing. Page_Count walks the ticked rows in grid order and gives each a page span,
' fixed or computed, by its item type. It writes each row's first page into the Page column and
' leaves the last page in TotalPage. GetChapter gives a row's position among the ticked rows, and
' Klawisze enables preview and print only when a printer is listed and something is ticked. The
' BeginPrint handler sets the language, shared values from the active form, the printer, A4
' portrait paper, the printable size and the copy count.
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

#Region "Declarations"

    ''' <summary>
    ''' Page span given to each Obliczenia_Kolnierz_01 entry in Page_Count; changing it moves the
    ''' start page of every chapter ticked after that entry.
    ''' </summary>
    Private Const Flange01_11_PageQty As Integer = 13

#End Region

    Public Sub Page_Count() 'Procedura obliczająca numery kolejnych stron
        Dim k As Integer = 0
        Dim TotalItemSelected As Integer = 0
        Dim i As Integer

        Dim iNumber_List As Integer = 1
        Dim Page_Total As Integer = 0
        Dim iItemTyp As String = ""

        ' Counts every ticked row, so the chapter list's own length in pages is known before any
        ' numbering starts.
        For i = 0 To DataGridView_Lista.RowCount - 1 Step 1 'zliczanie ilości zaznaczonych pozycji, by potem móc ustalić ilość kolumn
            If DataGridView_Lista.Rows(i).Cells(0).Value = True Then TotalItemSelected += 1
        Next

        If PrintStatus_BoltTightening Then
            ' UBound is the highest index, so the list needs more than one slot before a page
            ' count is worked out; otherwise BoltTighteningList_PageQty keeps whatever value it
            ' already held. The / operator yields a Double, so Ceiling rounds a partial page up.
            If UBound(BoltTightening_List) > 0 Then BoltTighteningList_PageQty = Ceiling(UBound(BoltTightening_List) / TotalBoltTighteningItemPerPage_STD)
        End If

        ' A partial page still takes a whole page: with 25 ticked rows and 20 entries per page, 25
        ' / 20 = 1.25 rounds up to 2.
        List_PageQty = Ceiling(TotalItemSelected / TotalListOfChapterPerPage_STD)

        ' Each ticked row starts on the page after the previous chapter's last page, and
        ' Page_Total carries that last page from row to row. Trace: a cover gives start 1, end 1;
        ' a list with List_PageQty 2 gives start 2, end 3; ModuleA then gives start 4, end 5.
        For k = 1 To DataGridView_Lista.RowCount - 1 Step 1

            If DataGridView_Lista.Rows(k).Cells(0).Value = True Then
                iItemTyp = DataGridView_Lista.Item("Item_Type", k).Value 'Typ produktu

                ' Every line below follows one pattern: start = Page_Total + 1 and end = start +
                ' span - 1, so the written span is the chapter's page count. A ticked row whose
                ' type matches none of them adds no pages and receives the start page left over
                ' from the row before it.
                If iItemTyp = ChapterItemType_Cover Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1
                If iItemTyp = ChapterItemType_List Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + List_PageQty - 1
                If iItemTyp = ChapterItemType_ProcessDataPED Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1
                If iItemTyp = ChapterItemType_ModuleSEP Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1

                If iItemTyp = ChapterItemType_ModuleA Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1
                If iItemTyp = ChapterItemType_ModuleA2 Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1

                If iItemTyp = ChapterItemType_ModuleBDesignType Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 4 - 1
                If iItemTyp = ChapterItemType_ModuleBProductionType Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 5 - 1

                If iItemTyp = ChapterItemType_ModuleC2 Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1

                If iItemTyp = ChapterItemType_ModuleD Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 5 - 1
                If iItemTyp = ChapterItemType_ModuleD1 Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 6 - 1

                If iItemTyp = ChapterItemType_ModuleE Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 5 - 1
                If iItemTyp = ChapterItemType_ModuleE1 Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 6 - 1

                If iItemTyp = ChapterItemType_ModuleF Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1
                If iItemTyp = ChapterItemType_ModuleG Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1

                If iItemTyp = ChapterItemType_ModuleH Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 6 - 1
                If iItemTyp = ChapterItemType_ModuleH1 Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 8 - 1

                If iItemTyp = Obliczenia_Rura_01.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1
                If iItemTyp = Obliczenia_Luk_01.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1
                If iItemTyp = Obliczenia_Redukcja_01.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1
                If iItemTyp = Obliczenia_Trojnik_01.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1
                If iItemTyp = Obliczenia_Kolnierz_01.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + Flange01_11_PageQty - 1
                If iItemTyp = Obliczenia_Kolnierz_05.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 6 - 1

                If iItemTyp = Obliczenia_DnoElipsoidalne_01.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 4 - 1
                If iItemTyp = Obliczenia_DnoPlaskieUDT_01.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1
                If iItemTyp = Obliczenia_DnoPlaskieUDT_02.Item_Type Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1

                If iItemTyp = ChapterItemType_BoltTighteningProcedure Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1
                If iItemTyp = ChapterItemType_BoltTighteningList Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + BoltTighteningList_PageQty - 1

                If iItemTyp = ChapterItemType_BoltReport4Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1 '+ 1 sprawozdanie
                If iItemTyp = ChapterItemType_BoltReport8Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1 '1 sprawozdanie
                If iItemTyp = ChapterItemType_BoltReport12Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1 '1 sprawozdanie
                If iItemTyp = ChapterItemType_BoltReport16Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1 '1 sprawozdanie
                If iItemTyp = ChapterItemType_BoltReport20Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1 '1 sprawozdanie
                If iItemTyp = ChapterItemType_BoltReport24Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1 '1 sprawozdanie
                If iItemTyp = ChapterItemType_BoltReport28Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1 '1 sprawozdanie
                If iItemTyp = ChapterItemType_BoltReport32Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1 '+ 2 sprawozdania
                If iItemTyp = ChapterItemType_BoltReport36Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1 '+ 2 sprawozdania
                If iItemTyp = ChapterItemType_BoltReport40Qty Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1 '+ 2 sprawozdania

                If iItemTyp = ChapterItemType_TestDetermination Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1
                If iItemTyp = ChapterItemType_DesignValidation Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1

                If iItemTyp = ChapterItemType_FinalDocumentation Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1

                If iItemTyp = ChapterItemType_ScopeOfWeldTest Then
                    iNumber_List = Page_Total + 1
                    ' A pneumatic test raises the shared ScopeOfWeldTest_PageQty itself by one
                    ' before the span is applied.
                    If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then ScopeOfWeldTest_PageQty += 1
                    Page_Total = iNumber_List + ScopeOfWeldTest_PageQty - 1
                End If

                If iItemTyp = ChapterItemType_PressureTestProcedure Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 3 - 1
                If iItemTyp = ChapterItemType_PressureTestReport Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 2 - 1
                If iItemTyp = ChapterItemType_PressureTestAppendix Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1

                If iItemTyp = ChapterItemType_DesignComplianceDeclaration Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1
                If iItemTyp = ChapterItemType_ExecutionComplianceDeclaration Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1

                If iItemTyp = ChapterItemType_NamePlate Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1
                If iItemTyp = ChapterItemType_Remarks Then iNumber_List = Page_Total + 1 : Page_Total = iNumber_List + 1 - 1

                ' Only the chapter's first page is stored in the grid. TotalPage is overwritten on
                ' each ticked row, so after the loop it holds the last page of the final ticked
                ' chapter.
                DataGridView_Lista.Item("Page", k).Value = iNumber_List
                TotalPage = Page_Total
            End If
        Next k
    End Sub

    ''' <summary>
    ''' Both buttons are switched off first and come back only when a printer is listed and at least
    ''' one row is ticked. The loop stops at the first ticked row it finds, so with no printers or
    ''' no ticks the buttons stay disabled.
    ''' </summary>
    Public Sub Klawisze() 'Procedura włączająca lub wyłączająca przyciski
        Dim nLabel As New Label

        Button_Preview.Enabled = False
        Button_OK.Enabled = False

        If ComboBox_Printer.Items.Count > 0 Then
            For nRow = 0 To DataGridView_Lista.RowCount - 1 Step 1
                If DataGridView_Lista.Rows(nRow).Cells(0).Value = True Then

                    Button_Preview.Enabled = True
                    Button_OK.Enabled = True
                    Exit Sub
                End If
            Next nRow
        End If
    End Sub

    ''' <summary>
    ''' Returns a row's position among the ticked rows by counting ticks from row 1 up to and
    ''' including Row. For example, with rows 1, 3 and 4 ticked, Row 4 gives 3 and Row 2 gives 1. An
    ''' unticked Row returns the count of ticked rows before it.
    ''' </summary>
    Public Function GetChapter(ByVal Row As Integer) As Integer
        Dim k As Integer = 0
        Dim TotalItemSelected As Integer = 0
        Dim i As Integer

        For i = 1 To DataGridView_Lista.Rows.Count - 1 Step 1
            If DataGridView_Lista.Rows(i).Cells(0).Value = True Then TotalItemSelected += 1
            If i = Row Then Exit For
        Next i
        Return TotalItemSelected
    End Function

    ''' <summary>
    ''' Copies the pressure, temperature, C0 and C2 text boxes of the currently active form into
    ''' shared values. Because BeginPrint calls it, the whole print job reads the values as they
    ''' stood when the job began.
    ''' </summary>
    Public Sub Get_Global_Const() 'Procedura ustawiająca stałe globalne
        PS_Global = Master_Form.Active_Form.TextBox_Pressure.Text
        TS_Global = Master_Form.Active_Form.TextBox_Temperature.Text
        C0_Global = Master_Form.Active_Form.TextBox_C0.Text
        C2_Global = Master_Form.Active_Form.TextBox_C2.Text
    End Sub

    ''' <summary>
    ''' Runs before the first page is printed. The language, the shared values and the page settings
    ''' are fixed here so that every page of the job uses the same ones.
    ''' </summary>
    Private Sub PrintDocument_BeginPrint(ByVal sender As System.Object, _
    ByVal e As System.Drawing.Printing.PrintEventArgs) _
    Handles PrintDocument.BeginPrint

        Load_LanguagePrint(ComboBox_PrintLanguage.Text)   'Ladowanie języka wydruku
        '-----------------------------------------------------------------------------------------------------------------------------
        'Procedura ustawiająca stałe globalne

        Get_Global_Const()   'Ladowanie globalnch stałych

        'Właściwości dokumentu
        PrintDocument.PrinterSettings.PrinterName = ComboBox_Printer.Text 'Drukarka na ktorej bedzie drukowany dokument
        '----------------------------------------------------------------------------------------------------
        For i = 0 To PrintDocument.PrinterSettings.PaperSizes.Count - 1 Step 1
            ' PaperSizes is read from the printer named just above, so the name must be set before
            ' this loop. The first size named exactly A4 is taken; if the printer reports none,
            ' the default paper size stays as it was.
            If PrintDocument.PrinterSettings.PaperSizes(i).PaperName = "A4" Then
                PrintDocument.DefaultPageSettings.PaperSize = PrintDocument.PrinterSettings.PaperSizes(i)
                Exit For
            End If
        Next
        '----------------------------------------------------------------------------------------------------
        PrintDocument.DefaultPageSettings.Landscape = False     'False - ustawiony w pion, True - ustawiony w poziom
        ' PrintableArea is measured in hundredths of an inch, and its width and height are kept in
        ' the shared page width and height values.
        Page_Szerokosc = PrintDocument.DefaultPageSettings.PrintableArea.Width
        Page_Wysokosc = PrintDocument.DefaultPageSettings.PrintableArea.Height
        ' Mono leaves PrintableArea at 0 x 0, which would give Page_Scale 0; the paper's size stands in.
        If Page_Szerokosc = 0 Or Page_Wysokosc = 0 Then Page_Szerokosc = PrintDocument.DefaultPageSettings.PaperSize.Width : Page_Wysokosc = PrintDocument.DefaultPageSettings.PaperSize.Height

        ' Convert.ToInt16 rounds the up-down control's Decimal value and raises OverflowException
        ' above 32767.
        PrintDocument.PrinterSettings.Copies = Convert.ToInt16(NumericUpDown_Numeric.Value)

    End Sub

End Class
