''' <summary>
''' Prints a page titled "Test determinations" with two numbered sections: the inspection and
''' testing duties for piping, and a list of symbols and abbreviations. Every caption and item
''' starts with an English default. That default is replaced by the result of
''' LanguagePrint_Get_Word, keyed by a page name and an item key, whenever the lookup returns a
''' non-empty string. PrintText_STD, PrintText_MultiLine_STD and PrintLine_STD are called in
''' top-to-bottom order with the same PrintPageEventArgs, so the order of calls here is the order of
''' rows on the page. All text passes through the shared module field Text_String.
''' </summary>
Module PrintTestDetermination_STD

    ''' <summary>
    ''' Scratch holder reused for every caption and item on the page. Each block overwrites it
    ''' before printing, so nothing from one block leaks into the next.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Module-level counters shared by the routines of this module. The page routine sets both back
    ''' to 1 when it starts, so values left from an earlier print job do not carry over.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Draws the whole page in one call, typically from a PrintPage handler. The event arguments e
    ''' are handed unchanged to every helper call, and no page-break or HasMorePages decision is
    ''' made here.
    ''' </summary>
    Public Sub PrintTestDetermination_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Reset at the start of every render, so a repeated print or a preview begins from the
        ' same values as the first run.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' An empty string in the normal font prints a blank row. The same call appears after the
        ' title and again between the two sections to open up vertical space.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Test determinations"
        ' The translation is fetched twice when it exists: once to test it for empty and once to
        ' assign it. An empty result keeps the English default, so a missing key still prints
        ' readable text rather than a blank title.
        If LanguagePrint_Get_Word("PrintForm_Tablica", "TestDetermination") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintForm_Tablica", "TestDetermination")
        End If

        ' Only the title uses Font_Bold_16. It is placed with the same first two arguments (0, 0)
        ' as the blank spacer rows, while the numbered captions below use 1, 1 and 2, 4.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '------------------------------

        Text_String = "1."
        ' The section number and its caption are printed as a pair: the number with arguments 1,
        ' 1, then the caption with 2, 4. Every marker and item below follows the same pairing.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Determination of inspection and testing requirements"
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "1_TestDetermination") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "1_TestDetermination")
        End If
        ' Section captions stay on the single-line helper with the bold font. Unlike the items, a
        ' long translated caption is not wrapped by PrintText_MultiLine_STD.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A PrintLine_STD call follows each section caption, separating it from the items beneath.
        ' Both sections repeat this step before their first item.
        PrintLine_STD(0, 0, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        ' Each item begins with the SpecialChar.Character_03 marker. It is drawn in SpecialChar's
        ' own Font_Normal_11 rather than the print setup font, so the marker and the item text can
        ' use different fonts.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The fabricator and/or installer shall be resposible for carrying out the testing, examinations and certification specified in European Standard, for all piping fabricated to EN 13480-4."
        ' Item keys in this section run Point_1_1 to Point_1_7, following section number and
        ' position. Inserting a point means adding a new key to the translation data, or the
        ' English default is printed.
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_1")
        End If
        ' Item text goes through the multi-line helper because sentences like this one can be
        ' longer than one printed row. Only the short captions and markers use the single-line
        ' helper.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Where required in the technical specification, additional examination and testing shall be performed."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Industrial piping shall be classified in accordance with EN 13480-1."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Categories I to III are identical to categories I to III of the Pressure Equipment Directive."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Testing and inspection shall be carried out by personnel trained for the method used."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This is the longest default in the first section. A translation of it may run to more
        ' rows than the English, which moves everything printed after it further down the page.
        Text_String = "European Standards or written procedures (if necessary) detailing the method and acceptance criteria shall be available to all testing personnel and inspectors."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Records shall be kept to demonstrate that all required testing and inspection have been carried out and that the results are acceptable."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_7") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "Point_1_7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '------------------------------

        Text_String = "2."
        ' The second section repeats the structure of the first: number, caption, line, then
        ' bulleted items. Its caption key is 2_Symbols.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Symbols and abbreviations"
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "2_Symbols") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "2_Symbols")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The key is the bare abbreviation, but the lookup replaces the whole line. A translation
        ' therefore has to supply the full "abbreviation - meaning" text, not only the meaning.
        Text_String = "LT - Leak test."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "LT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "LT")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "NDT - Non-destructive testing."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "NDT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "NDT")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "MT - Magnetic particle testing."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "MT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "MT")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "PT - Penetrant testing."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "PT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "PT")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "RT - Radiographic testing."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "RT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "RT")
        End If
        ' Each abbreviation is its own block with the same marker, lookup and multi-line call.
        ' Adding one means copying a whole block and choosing a new key under the same page name.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "UT - Ultrasonic testing."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "UT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "UT")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '-------------------------

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "VT - Visual examination."
        If LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "VT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintTestDetermination_Page_01", "VT")
        End If
        ' This is the last item on the page. The routine ends here without setting e.HasMorePages,
        ' so whether another page follows is left to the caller.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
