Module PrintRemarks_STD
    ' Print the table of remarks to printer
    Private Text_String As String = ""
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1


    Public Sub PrintRemarks(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim Counter_Integer As Integer = 0 ' used for storing the chapters on the right place
        Dim RowCounter_Integer As Integer = 0     ' used for storing the chapters on the right place


        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Write: Text
        ' If requested the printing will be in English or German or ... see language sheets.
        Text_String = "Table of remarks"
        ' An empty translation falls back to the English heading.
        If LanguagePrint_Get_Word("PrintRemarks", "TableOfRemarks") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintRemarks", "TableOfRemarks")
        End If
        ' Print big letters
        Text_String = Text_String.ToUpper
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Draw line for readabillity
        PrintLine_STD(0, 0, e)

        ' Define the limits for the rows on this page
        Dim StartRow_Integer As Integer = (Print_Form.Remarks_PrintedPageQty - 1) * Print_Form.TotalListOfRemarksPerPage_STD
        ' With no remarks RowCount is 0, so StopRow is -1 and the loop prints nothing below the
        ' heading.
        Dim StopRow_Integer As Integer = Master_Form.Active_Form.DataGridView_Remarks.RowCount - 1

        ' Set counter back to start of next page remark
        RowCounter_Integer = StartRow_Integer

        ' Remarks list
        While RowCounter_Integer <= StopRow_Integer
            ' Stop with printing if page is full
            If Counter_Integer = Print_Form.TotalListOfRemarksPerPage_STD Then
                ' Only this exit ends a full page; a per-page limit of 0 prints no remarks at all.
                Exit Sub
            Else

                ' Print chapter text
                Text_String = (RowCounter_Integer + 1).ToString & "."
                ' The number comes from the grid row index, so numbering continues across pages.
                PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

                ' Print remark text
                Text_String = Master_Form.Active_Form.DataGridView_Remarks.Item("Remark", RowCounter_Integer).Value
                PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

                ' Count number of printed rows on a page
                Counter_Integer += 1

                ' Next row
                RowCounter_Integer += 1

            End If

        End While

    End Sub


End Module
