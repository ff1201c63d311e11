''' <summary>
''' Prints the text of conformity assessment Module B (production type) across five page handlers.
''' Each handler takes the PrintPageEventArgs of one page and draws a sequence of labels and
''' paragraphs through PrintText_STD and PrintText_MultiLine_STD. Every paragraph starts as built-in
''' English text and is replaced by the LanguagePrint_Get_Word result for its section and key
''' whenever that result is not empty. Chapter and sub-point numbers live in module-level fields
''' shared by all handlers, so the pages are meant to run in order from Page_01 to Page_05, and
''' Page_04 continues from the chapter number Page_03 leaves when the first print language is
''' selected. The selected index of Print_Form.ComboBox_PrintLanguage moves some blocks between
''' neighbouring pages, using complementary tests so that each moved block prints on one of the two
''' pages and never on both.
''' </summary>
Module PrintModuleBProductionType_STD

    ''' <summary>
    ''' Scratch buffer that every label and paragraph passes through. Each block assigns it before
    ''' printing, so no value carries over from one block or page to the next.
    ''' </summary>
    Dim Text_String As String = "" 'Text For Print
    ''' <summary>
    ''' Text_String_01 to Text_String_03 are used only in Page_01, where they hold the three parts
    ''' of the page title until those parts are joined into Text_String.
    ''' </summary>
    Dim Text_String_01 As String = "" 'Text For Print
    Dim Text_String_02 As String = "" 'Text For Print
    Dim Text_String_03 As String = "" 'Text For Print
    ''' <summary>
    ''' Number printed in the "n." chapter labels. It is module-level, so its value survives from
    ''' one page handler to the next. Pages that don't set it outright continue from whatever the
    ''' previous page left.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Sub-point number used in "chapter.point." labels such as "4.1.". Every chapter start resets
    ''' it to 1, and only chapter 4 prints labels built from it.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' First page: it restarts the numbering at 1 and prints the title, then chapters 1 to 3 up to
    ''' the third sub-item of the technical documentation list, which Page_02 continues. It has to
    ''' run before the other pages so that chapter numbering begins from a known value.
    ''' </summary>
    Public Sub PrintModuleBProductionType_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' This reset is needed because the counters are module-level and outlive a print job.
        ' Page_05 leaves Chapter_Integer at 10, so without the reset the next job's first chapter
        ' would print as "10." and the following ones as "11." and "12.".
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' An empty-text call with these same arguments appears before most blocks in the file. It
        ' separates one block from the next and prints no text of its own.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each title part keeps its English default unless the lookup returns non-empty text. The
        ' lookup runs twice per key, once for the test and once for the assignment, and the text
        ' used is the one returned by the second call.
        Text_String_01 = "Conformity assessment procedure"
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")

        ' These two title parts are read from section "Lista_00_Language" instead of a print
        ' section, so translating them means editing that section.
        Text_String_02 = "Module"
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")

        Text_String_03 = "B (production type)"
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleBProductionType") <> "" Then Text_String_03 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleBProductionType")

        'PrintModuleBProductionType_Page_01
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        ' With no translations, the joined title reads "Conformity assessment procedure - Module B
        ' (production type)". The " - " and the space are fixed, so each part falls back to
        ' English on its own, and one untranslated part can produce a mixed-language title.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)


        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '1.
        Text_String = Chapter_Integer & "."
        ' VB's & operator turns the integer into text, so 1 becomes the label "1.". The label goes
        ' out through PrintText_STD with leading argument 1, and the body follows through
        ' PrintText_MultiLine_STD with leading argument 2. Every numbered or bulleted item in the
        ' file uses this same pairing.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Module B (EU-Type examination - Production type)"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Chapter1")
        ' The chapter heading is printed as the body that goes with the "1." label.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This description has no label of its own. It goes out only through the multi-line call,
        ' as a separate paragraph under the chapter 1 heading.
        Text_String = "EU-type examination - production type is the part of a conformity assessment procedure in which a notified body examines the technical design of the pressure equipment and verifies and attests that the technical design of the pressure equipment meets the requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Description1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Description1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '2.
        Chapter_Integer += 1
        ' Resetting the point counter at each chapter start keeps later "chapter.point." labels
        ' from inheriting an old count. The increment just above takes the chapter from 1 to 2, so
        ' this label prints "2.".
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "EU-type examination - production type shall consist of an assessment of the adequacy of the technical design of the pressure equipment through examination of the technical documentation and supporting evidence referred to in point 3, plus examination of a specimen, representative of the production envisaged, of the complete pressure equipment."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Chapter2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '3.
        Chapter_Integer += 1
        Paragraph_Integer = 1
        ' After the second increment the chapter number is 3. From here on Page_01 prints no more
        ' numbered labels, only bullets and plain paragraphs.
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall lodge an application for EU-type examination with a single notified body of his choice."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Chapter3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Chapter3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Unlabelled lead-in for the bullet list of application contents that follows.
        Text_String = "The application shall include:"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Description31") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Description31")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' First-level bullets use SpecialChar.Character_01 drawn with SpecialChar.Font_Normal_11,
        ' not the Print_STD_SetUp font. The glyph and its font come from the same source, and the
        ' body text still uses the Print_STD_SetUp font.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his name and address as well,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor31") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor31")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each bullet body has its own key. The keys follow a numbered sequence (Punktor31,
        ' Punktor32, ...) that continues onto later pages.
        Text_String = "a written declaration that the same application has not been lodged with any other notified body,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor32") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor32")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This third first-level bullet ends with "at least the following elements:". The items
        ' after it switch to Character_02, the second-level bullet, and that sub-list carries on
        ' into Page_02.
        Text_String = "the technical documentation. The technical documentation shall make it possible to assess the conformity of the pressure equipment with the applicable requirements of Directive 2014/68/EU and shall include an adequate analysis and assessment of the risk(s). The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design, manufacture and operation of the pressure equipment. The technical documentation shall contain, wherever applicable, at least the following elements:"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor33") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor33")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Character_02 marks the sub-items of the technical documentation. Here the keys run
        ' Punktor34 to Punktor36, and Page_02 picks up at Punktor37.
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a general description of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor34") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor34")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor35") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor35")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "descriptions and explanations necessary for the understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor36") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_01", "Punktor36")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


    End Sub

    ''' <summary>
    ''' Second page: it finishes the technical documentation sub-list, prints the remaining
    ''' first-level items and paragraphs of chapter 3, then the chapter 4 heading and point 4.1.
    ''' Because it sets the chapter number outright to 4, its labels don't depend on what Page_01
    ''' left.
    ''' </summary>
    Public Sub PrintModuleBProductionType_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Lookups on this page use section "PrintModuleBProductionType_Page_02". Key numbering
        ' continues from Page_01, but the section name changes with the page, so a translation has
        ' to be filed under the section of the page that actually prints it.
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor37") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor37")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "results of design calculations made, examinations carried out, etc.,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor38") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor38")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "test reports,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor39") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor39")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "information concerning the tests provided for in manufacture,"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor310") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor310")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only the body text comes from the lookup. The second-level bullet glyph and the layout
        ' arguments are the same for every language.
        Text_String = "information concerning the qualifications or approvals required under points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor311") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor311")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The specimens item returns to Character_01, placing it at the same first level as the
        ' technical documentation item and closing the second-level sub-list.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the specimens representative of the production envisaged."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor312") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor312")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Two unlabelled paragraphs follow the specimens bullet, each with its own spacer call.
        ' The second ends with a colon and leads into the supporting-evidence bullet below.
        Text_String = "The specimen may cover several versions of the pressure equipment provided that the differences between the versions do not affect the level of safety."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Description32") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Description32")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "The notified body may request further specimens if needed for carrying out the test programme:"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Description33") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Description33")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' The supporting-evidence item is a first-level bullet again, so it uses Character_01.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the supporting evidence for the adequacy of the technical design solution. This supporting evidence shall mention any documents that have been used, in particular where the relevant harmonised standards have not been applied in full. The supporting evidence shall include, where necessary, the results of tests carried out by the appropriate laboratory of the manufacturer applying other relevant technical specifications, or by another testing laboratory on his behalf and under his responsibility."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor313") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Punktor313")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The chapter number is set rather than incremented. Page_01 leaves it at 3, so an
        ' increment would also give 4, but setting it keeps this label right whatever ran before
        ' this page.
        Chapter_Integer = 4
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The notified body shall:"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Chapter4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Chapter4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' This label combines both counters: 4 & "." & 1 & "." gives "4.1.". It prints right after
        ' the chapter heading with no spacer call in between.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "examine the technical documentation and supporting evidence to assess the adequacy of the technical design of the pressure equipment and the manufacturing procedures."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Chapter41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_02", "Chapter41")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Only when the first entry of the print-language list is selected do the "In particular"
        ' lead-in and the materials bullet print here. Page_03 tests the opposite condition and
        ' prints them in every other case.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
            ' In this branch the lead-in and the bullet below use fixed English text with no
            ' lookup. Page_03 prints the same text through lookups under keys "Description41" and
            ' "Punktor41".
            Text_String = "In particular, the notified body shall:"
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            Text_String = "assess the materials where these are not in conformity with the relevant harmonised standards or with a European approval for pressure equipment materials, and check the certificate issued by the material manufacturer in accordance with point 4.3 of Annex I (Directive 2014/68/EU),"
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

    End Sub

    ''' <summary>
    ''' Third page: it prints the materials items when Page_02 didn't, the rest of point 4.1, points
    ''' 4.2 to 4.5 and chapter 5, plus chapter 6 when the first print language is selected. It sets
    ''' the chapter and point numbers outright for chapter 4, then counts on from there.
    ''' </summary>
    Public Sub PrintModuleBProductionType_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This is the complement of Page_02's index test, so every entry but the first ("PL")
        ' prints the two items here.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            ' In this branch both blocks go through lookups under this page's section. Page_02's
            ' copies of the same blocks don't.
            Text_String = "In particular, the notified body shall:"
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Description41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Description41")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            Text_String = "assess the materials where these are not in conformity with the relevant harmonised standards or with a European approval for pressure equipment materials, and check the certificate issued by the material manufacturer in accordance with point 4.3 of Annex I (Directive 2014/68/EU),"
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Punktor41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Punktor41")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If

        ' The two remaining first-level items of point 4.1 print for every language, after
        ' whichever of Page_02 or the branch above printed the materials item.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "approve the procedures for the permanent joining of pressure equipment parts, or check that they have been previously approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Punktor42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Punktor42")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "verify that the personnel undertaking the permanent joining of pressure equipment parts and the non-destructive tests are qualified or approved in accordance with points 3.1.2 or 3.1.3 of Annex I (Directive 2014/68/EU)."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Punktor43") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Punktor43")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Setting both counters outright makes "4.2." print even though Page_02 left the point
        ' counter at 1, and whichever branch ran.
        Chapter_Integer = 4
        Paragraph_Integer = 2
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "verify that the specimen(s) have been manufactured in conformity with the technical documentation and identify the elements which have been designed in accordance with the applicable provisions of the relevant harmonised standards as well as the elements which have been designed using other relevant technical specifications without applying the relevant provisions of those standards."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter42")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each increment advances the point: 2 becomes 3 for "4.3.", and the two increments below
        ' give "4.4." and "4.5.".
        Paragraph_Integer += 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "carry out appropriate examinations and necessary tests to check whether when the manufacturer has chosen to apply the solutions in the relevant harmonised standards, these have been applied correctly."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter43") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter43")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer += 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "carry out appropriate examinations and necessary tests to check whether, where the solutions in the relevant harmonised standards have not been applied, the solutions adopted by the manufacturer applying other relevant technical specifications meet the corresponding essential safety requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter44") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter44")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer += 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "agree with the manufacturer on a location where the examinations and tests will be carried out."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter45") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter45")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The chapter moves from 4 to 5 and the point counter restarts at 1, so the next label is
        ' "5.".
        Chapter_Integer += 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The notified body shall draw up an evaluation report that records the activities undertaken in accordance with point 4 and their outcomes. Without prejudice to its obligations vis-à-vis the notifying authority, the notified body shall release the content of that report, in full or in part, only with the agreement of the manufacturer."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' With the first language selected, chapter 6 prints here: the increment takes the chapter
        ' from 5 to 6, and Page_04 continues from 6. In any other case the chapter number is still
        ' 5 when this page ends, and Page_04 sets 6 itself before printing chapter 6.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then


            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
            Chapter_Integer += 1
            Paragraph_Integer = 1

            Text_String = Chapter_Integer & "."
            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            ' Same default text as Page_04's chapter 6, but looked up under this page's section.
            ' Each copy needs its translation under the section of the page that prints it.
            Text_String = "Where the type meets the requirements of Directive 2014/68/EU, the notified body shall issue an EU-type examination certificate - production type to the manufacturer. Without prejudice to point 7, the certificate shall be valid for 10 years and be renewable and shall contain the name and address of the manufacturer, the conclusions of the examination, the conditions (if any) for its validity and the necessary data for identification of the approved type."
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Chapter6")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            ' The annexed-list paragraph travels with chapter 6, so it is printed under the same
            ' language test as the chapter heading.
            Text_String = "A list of the relevant parts of the technical documentation shall be annexed to the certificate and a copy kept by the notified body."
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Description61") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_03", "Description61")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

    End Sub

    ''' <summary>
    ''' Fourth page: it prints chapter 6 when Page_03 didn't, the certificate and refusal
    ''' paragraphs, and chapters 7 and 8. The two paragraphs that follow chapter 8 print here for
    ''' the first language and on Page_05 otherwise.
    ''' </summary>
    Public Sub PrintModuleBProductionType_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This is the complement of Page_03's chapter 6 test. The chapter is set to 6 because in
        ' this case Page_03 left it at 5.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            Chapter_Integer = 6
            Paragraph_Integer = 1

            Text_String = Chapter_Integer & "."
            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            Text_String = "Where the type meets the requirements of Directive 2014/68/EU, the notified body shall issue an EU-type examination certificate - production type to the manufacturer. Without prejudice to point 7, the certificate shall be valid for 10 years and be renewable and shall contain the name and address of the manufacturer, the conclusions of the examination, the conditions (if any) for its validity and the necessary data for identification of the approved type."
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Chapter6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Chapter6")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            Text_String = "A list of the relevant parts of the technical documentation shall be annexed to the certificate and a copy kept by the notified body."
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description61") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description61")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If

        ' This paragraph and the refusal paragraph below print for every language, after chapter 6
        ' has come from either Page_03 or the branch above.
        Text_String = "The certificate and its annexes shall contain all relevant information to allow the conformity of manufactured pressure equipment with the examined type to be evaluated and to allow for in-service control."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description62") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description62")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        Text_String = "Where the type does not satisfy the applicable requirements of Directive 2014/68/EU, the notified body shall refuse to issue an EU-type examination certificate - production type and shall inform the applicant accordingly, giving detailed reasons for its refusal. Provision shall be made for an appeals procedure."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description63") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description63")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Trace of both paths: for the first language, Page_03 left 6 and this increment gives 7;
        ' for any other, the branch above set 6 and the increment gives 7. The "7." label is right
        ' on both paths only if Page_03 ran before this page.
        Chapter_Integer += 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The notified body shall keep itself apprised of any changes in the generally acknowledged state of the art which indicate that the approved type may no longer comply with the applicable requirements of Directive 2014/68/EU, and shall determine whether such changes require further investigation. If so, the notified body shall inform the manufacturer accordingly."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Chapter7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Chapter7")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall inform the notified body that holds the technical documentation relating to the EU-type examination certificate - production type of all modifications to the approved type that may affect the conformity of the pressure equipment with the essential safety requirements of Directive 2014/68/EU or the conditions for validity of the certificate. Such modifications shall require additional approval in the form of an addition to the original EU- type examination certificate - production type."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description71") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description71")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The chapter goes from 7 to 8 for the last chapter this page prints.
        Chapter_Integer += 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Each notified body shall inform its notifying authority concerning the EU-type examination certificates - production type and/or any additions thereto which it has issued or withdrawn, and shall, periodically or upon request, make available to its notifying authorities the list of certificates and/or any additions thereto refused, suspended or otherwise restricted."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Chapter8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Chapter8")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' No spacer call sits between the chapter 8 body and this test. The spacer lives inside
        ' the branch, so for other languages the page ends on the chapter 8 body with no blank
        ' block after it.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
            Text_String = "Each notified body shall inform the other notified bodies concerning the EU-type examination certificates - production type and/or any additions thereto which it has refused, withdrawn, suspended or otherwise restricted, and, upon request, concerning the certificates and/or additions thereto which it has issued."
            ' This paragraph and the next use keys "Description81" and "Description82" under this
            ' page's section. Page_05 reads the same keys under its own section for the other
            ' languages.
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description81") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description81")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
            Text_String = "The Commission, the Member States and the other notified bodies may, on request, obtain a copy of the EU-type examination certificates - production type and/or additions thereto. On request, the Commission and the Member States may obtain a copy of the technical documentation and the results of the examinations carried out by the notified body. The notified body shall keep a copy of the EU-type examination certificate - production type, its annexes and additions, as well as the technical file including the documentation submitted by the manufacturer, until the expiry of the validity of the certificate."
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description82") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_04", "Description82")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

    End Sub

    ''' <summary>
    ''' Last page: it prints the two paragraphs after chapter 8 when Page_04 didn't, then chapters 9
    ''' and 10, ending the module text.
    ''' </summary>
    Public Sub PrintModuleBProductionType_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This is the complement of Page_04's final test, so these two paragraphs print on one of
        ' the two pages and never on both.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then


            Text_String = "Each notified body shall inform the other notified bodies concerning the EU-type examination certificates - production type and/or any additions thereto which it has refused, withdrawn, suspended or otherwise restricted, and, upon request, concerning the certificates and/or additions thereto which it has issued."
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Description81") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Description81")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
            Text_String = "The Commission, the Member States and the other notified bodies may, on request, obtain a copy of the EU-type examination certificates - production type and/or additions thereto. On request, the Commission and the Member States may obtain a copy of the technical documentation and the results of the examinations carried out by the notified body. The notified body shall keep a copy of the EU-type examination certificate - production type, its annexes and additions, as well as the technical file including the documentation submitted by the manufacturer, until the expiry of the validity of the certificate."
            If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Description82") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Description82")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If


        ' The chapter is set to 9 rather than incremented. Page_04 leaves 8, so the result is the
        ' same, but the last two labels don't depend on earlier pages having run.
        Chapter_Integer = 9
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall keep a copy of the EU-type examination certificate - production type, its annexes and additions together with the technical documentation at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Chapter9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Chapter9")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The chapter goes from 9 to 10. The counter stays at 10 after this page, and Page_01
        ' resets it on the next print job.
        Chapter_Integer += 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Closing paragraph. No spacer call follows it, so the page ends on this text.
        Text_String = "The manufacturer’s authorised representative may lodge the application referred to in point 3 and fulfil the obligations set out in points 7 and 9, provided that they are specified in the mandate."
        If LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Chapter10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBProductionType_Page_05", "Chapter10")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
