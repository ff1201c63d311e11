''' <summary>
''' Builds one printed page of a pressure test appendix form by calling shared print helpers in
''' sequence with the same PrintPageEventArgs. It writes an uppercased appendix title, an uppercased
''' description line and a header row of seven labelled columns, then twenty numbered rows whose
''' other six cells are empty. Each label starts as an English default and is replaced by the
''' LanguagePrint_Get_Word result when that lookup returns a non-empty string.
''' </summary>
Module PrintPressureTestAppendix_STD

    Public Sub Strona_PressureTestAppendix_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' A single buffer is reused for every label, then set to "" so the data rows print blank
        ' cells.
        Dim tempText As String = ""
        Dim tempTrue As Boolean
        Dim nr As Integer = 0

        ' Passes empty text with 0 as its first two arguments; the same call is repeated before
        ' and after the description line.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        tempText = "Appendix No"
        ' The lookup runs twice, once to test and once to assign; an empty result keeps the
        ' English default.
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "AppendixNo") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "AppendixNo")
        ' Uppercasing comes after the lookup, so a translated title is uppercased too.
        tempText = tempText.ToUpper
        PrintBoltReport_BasicDataTable(1, 1, 8, Print_STD_SetUp.Font_Bold_16, 6, tempText, Brushes.Black, Brushes.White, False, e)


        tempText = ""
        ' This second cell of the title table gets empty text and True for the flag, where the
        ' first cell passed False.
        PrintBoltReport_BasicDataTable(2, 2, 8, Print_STD_SetUp.Font_Bold_16, 5, tempText, Brushes.Black, Brushes.White, True, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        tempText = "Pressure proof test and leakage test of piping"
        ' The description is read from the report page's language section rather than the appendix
        ' section, so both documents share one translation.
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "ReportDescription") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestReport_Page_01", "ReportDescription")
        tempText = tempText.ToUpper
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_12, 5, tempText, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e) 'empty


        tempText = "No"
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordOrder") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordOrder")
        ' Header cells use white text on Colour_02 and pass 15 as the third argument, where data
        ' rows pass 10.
        PrintPressureTestAppendix_Table(1, 1, 15, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        tempText = "Date"
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordDate") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordDate")
        PrintPressureTestAppendix_Table(2, 2, 15, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        tempText = "Time"
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordTime") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordTime")
        PrintPressureTestAppendix_Table(3, 3, 15, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        tempText = "Temperature"
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordTemperature") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordTemperature")
        ' The unit is appended after translation, so it is never translated; with no translation
        ' the header reads "Temperature [°C]".
        tempText = tempText + " [°C]"
        PrintPressureTestAppendix_Table(4, 4, 15, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        tempText = "Pressure"
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordPressure") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordPressure")
        ' As with temperature, the unit suffix is fixed, giving "Pressure [bar]" by default.
        tempText = tempText + " [bar]"
        PrintPressureTestAppendix_Table(5, 5, 15, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        tempText = "Contractor signature"
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordContractorSignature") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordContractorSignature")
        PrintPressureTestAppendix_Table(6, 6, 15, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        tempText = "Supervision signature"
        tempTrue = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordSupervisionSignature") <> ""
        If tempTrue = True Then tempText = LanguagePrint_Get_Word("PrintPressureTestAppendix_Page_01", "RecordSupervisionSignature")
        PrintPressureTestAppendix_Table(7, 7, 15, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.White, Print_STD_SetUp.Colour_02, True, e)

        tempText = ""

        ' nr runs alongside i and always equals it, numbering the rows 1 to 20.
        nr = 1
        ' A fixed count of twenty rows is printed regardless of how many records exist.
        For i As Integer = 1 To 20

            ' Str leaves a leading space for positive numbers, so the first row prints " 1".
            PrintPressureTestAppendix_Table(1, 1, 10, Print_STD_SetUp.Font_Normal_11, 5, Str(nr), Brushes.Black, Brushes.White, True, e)

            ' The date, time, temperature, pressure and signature cells all receive empty text
            ' with black on white.
            PrintPressureTestAppendix_Table(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.Black, Brushes.White, True, e)
            PrintPressureTestAppendix_Table(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.Black, Brushes.White, True, e)
            PrintPressureTestAppendix_Table(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.Black, Brushes.White, True, e)
            PrintPressureTestAppendix_Table(5, 5, 10, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.Black, Brushes.White, True, e)
            PrintPressureTestAppendix_Table(6, 6, 10, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.Black, Brushes.White, True, e)
            PrintPressureTestAppendix_Table(7, 7, 10, Print_STD_SetUp.Font_Normal_11, 5, tempText, Brushes.Black, Brushes.White, True, e)

            nr = nr + 1
        Next


    End Sub


End Module
