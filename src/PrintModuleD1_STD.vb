''' <summary>
''' Prints the Module D1 conformity assessment text over six page routines. Each Sub draws one page
''' onto the PrintPageEventArgs it is given. English text is built in, and a translation is looked
''' up for each passage.
''' </summary>
Module PrintModuleD1_STD

    ''' <summary>
    ''' Text_String is overwritten before every draw call, so no text carries over from one passage
    ''' or page to the next.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' These three fields hold only the parts of the title on page 1, where they are joined into
    ''' Text_String.
    ''' </summary>
    Dim Text_String_01 As String = ""
    ''' <summary>
    ''' Like the other text fields, this one is module-level, so it keeps its page 1 value after
    ''' that Sub returns. No other Sub in this module reads it, so changing it affects only the
    ''' title.
    ''' </summary>
    Dim Text_String_02 As String = ""
    ''' <summary>
    ''' This is assigned a literal each time page 1 runs. Its empty initializer is therefore never
    ''' what reaches the title.
    ''' </summary>
    Dim Text_String_03 As String = ""

    ''' <summary>
    ''' The chapter and paragraph counters are module fields, so they outlive a single page call.
    ''' Every page sets them to absolute values before first use, so it prints the right numbers
    ''' even if the page before it was skipped or reprinted. Only the increments inside one page
    ''' depend on the order of statements.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Neither initial value of 1 is ever printed. Every Sub that builds a number assigns both
    ''' counters before reading them, and both fields are private to this module.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    '*************************************************************************************************************************************************
    '
    '   Printing Page 01
    '
    '*************************************************************************************************************************************************
    Sub PrintModuleD1_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page 1 starts the count at chapter 1. Chapters 2 and 3 below are derived from it by
        ' adding 1 each time.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Title
        Text_String_01 = "Conformity assessment procedure"
        ' A translation is used only when the lookup returns a non-empty string; an empty result
        ' keeps the English text. The test and the assignment must name the same section and key,
        ' or the check and the printed text would come from different entries.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")
        ' The English default is assigned first so the optional lookup on the next statement can
        ' overwrite it. Swapping the two statements would throw away any translation that was
        ' found.
        Text_String_02 = "Module"
        ' The word for "Module" is read from the section "Lista_00_Language", not from one of this
        ' module's page sections.
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
        ' The module code "D1" is never looked up and prints the same in every language.
        Text_String_03 = "D1"
        ' Example: with no translations found this gives "Conformity assessment procedure - Module
        ' D1".
        Text_String = Text_String_01 + " - " + Text_String_02 + " " + Text_String_03
        ' This is the only call in the module that uses Font_Bold_16 and passes 5 as the fifth
        ' argument. Every other PrintText_STD call passes 4 there. Its second argument is also 4,
        ' where numbered markers pass 1.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The & operator turns the Integer into its decimal text, so Chapter_Integer 1 gives "1."
        ' here. On page 6 the same expression with 10 gives "10.".
        Text_String = Chapter_Integer & "."
        ' A numbered chapter takes two calls: the number, here "1.", drawn with PrintText_STD,
        ' then the text drawn with PrintText_MultiLine_STD.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Headings go through PrintText_MultiLine_STD with the same arguments (2, 4,
        ' Font_Normal_11, 4) as body passages. A change to heading layout therefore means editing
        ' each of these calls.
        Text_String = "Module D1 (Quality assurance of the production process)"
        ' Every lookup on this page uses the section string "PrintModuleD1_Page_01", matching the
        ' Sub's name. The page's translations are found only under that section, and any passage
        ' whose lookup comes back empty prints in English.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Chapter1")
        ' No empty line separates this heading from the description after it. The blank line comes
        ' only before chapter 2.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The "points 2, 4 and 7" in this text are literal. They match the chapters this module
        ' prints on pages 1, 2 and 5, but changing the counters would not update them.
        Text_String = "Quality assurance of the production process is the conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2, 4 and 7, and ensures and declares on his sole responsibility that the pressure equipment concerned satisfy the requirements of Directive 2014/68/EU that apply to it."
        ' Each passage calls LanguagePrint_Get_Word twice with identical arguments, once for the
        ' test and once for the value. The printed text is whatever the second call returns.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Description1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Description1")
        ' Description1 belongs to chapter 1 and gets no number of its own. Only the heading above
        ' it was paired with a number call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 2
        Chapter_Integer = Chapter_Integer + 1
        ' The paragraph count restarts at 1 with each new chapter.
        Paragraph_Integer = 1

        ' After the increment above, Chapter_Integer is 1 + 1 = 2, so this builds "2.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English heading for chapter 2 is the fallback. It is replaced when "Chapter2" is
        ' found under this page's section.
        Text_String = "Technical documentation"
        ' Heading keys are "Chapter" followed by the printed number without dots: "Chapter2" here,
        ' "Chapter51" for point 5.1 on page 2, and "Chapter10" on page 6.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Chapter2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The text ends with a colon. The six bullet passages that follow on this page are its
        ' list.
        Text_String = "The manufacturer shall establish the technical documentation. The documentation shall make it possible to assess the conformity of the pressure equipment with the relevant requirements and shall include an adequate analysis and assessment of the risk(s). The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design, manufacture and operation of the product. The technical documentation shall, wherever applicable, contain at least the following elements:"
        ' Descriptions are numbered across the whole module, not per page. This page holds
        ' "Description1" and "Description2", and page 6 ends the series with "Description14".
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Description2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Description2")
        ' The description of chapter 2 is drawn under its heading without an empty line between
        ' them, the same as chapter 1.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 2.1
        Text_String = SpecialChar.Character_01
        ' The bullet character is always drawn with SpecialChar.Font_Normal_11, never with a
        ' Print_STD_SetUp font. Every bullet in this module keeps SpecialChar.Character_01 paired
        ' with that font.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bullets carry no counter. Adding, removing or reordering an item changes no printed
        ' number on this page or any other.
        Text_String = "a general description of the pressure equipment,"
        ' Bullet keys on this page run from "Punktor21" to "Punktor26": the chapter number
        ' followed by the item's position in the list.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor21") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor21")
        ' The text follows the bullet drawn just before it. The marker and the text are two
        ' separate calls, in the same order as a number and its heading.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 2.2
        Text_String = SpecialChar.Character_01
        ' The second bullet repeats the same sequence: set the marker, draw it, set the English
        ' default, try the lookup, draw the text.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The list items end with commas and the last one with a full stop. They read as one
        ' sentence continuing the colon at the end of Description2.
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        ' The key "Punktor22" marks the second item in chapter 2. The keys follow list position,
        ' not any counter.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor22") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor22")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 2.3
        Text_String = SpecialChar.Character_01
        ' Each bullet starts by loading SpecialChar.Character_01 into Text_String, replacing the
        ' previous item's text before the marker is drawn.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The third item refers back to the drawings listed in the second. Moving items would
        ' break that reading but no code.
        Text_String = "descriptions and explanations necessary for an understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor23") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor23")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 2.4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the longest passage on page 1. It goes through the same multi-line call as the
        ' short items and is not split anywhere in this code.
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        ' A translation stored under "Punktor24" replaces the whole passage, including its mention
        ' of partly applied standards.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor24") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor24")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 2.5
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The text ends with "and", which joins it to the final item, "test reports.".
        Text_String = "results of design calculations made, examinations carried out, etc., and"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor25") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor25")
        ' The empty-line call after each bullet separates the list items. It uses the same
        ' arguments (0, 0, 5, Font_Normal_11, 4) everywhere in the module.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 2.6
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The full stop ends the list that Description2 opened with a colon.
        Text_String = "test reports."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor26") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Punktor26")
        ' This is the last bullet of chapter 2. Chapter 3 follows after one more empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 3
        Chapter_Integer = Chapter_Integer + 1
        ' The reset happens even though no "3.x" point follows on this page. Page 2 then sets both
        ' counters itself, so nothing from here reaches it.
        Paragraph_Integer = 1

        ' Chapter_Integer is now 1 + 1 + 1 = 3, so this builds "3.".
        Text_String = Chapter_Integer & "."
        ' The chapter number "3." is drawn with the same arguments as "1." and "2.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 3 has no separate heading. Its whole sentence is printed as the chapter text
        ' next to "3.".
        Text_String = "The manufacturer shall keep the technical documentation at the disposal of the relevant national authorities for 10 years after the pressure equipment has been placed on the market."
        ' The key "Chapter3" holds the whole sentence rather than a short heading. Its translation
        ' should likewise be the full text.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Chapter3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_01", "Chapter3")
        ' Page 1 ends with this draw and has no closing empty line. Page 2 starts with an empty
        ' line of its own.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    '*************************************************************************************************************************************************
    '
    '   Printing Page 02
    '
    '*************************************************************************************************************************************************
    Sub PrintModuleD1_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 4
        Chapter_Integer = 4
        ' Restarts the paragraph count for chapter 4. Chapter 5 below resets it again before 5.1
        ' is printed.
        Paragraph_Integer = 1
        ' Chapter_Integer was just set to 4, so this builds "4.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Every lookup on this page uses the section "PrintModuleD1_Page_02", starting with the
        ' "Chapter4" heading here.
        Text_String = "Manufacturing"
        ' A translation is used only when "Chapter4" returns non-empty text. Otherwise
        ' "Manufacturing" prints.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter4")
        ' The heading and the description after it are drawn with no empty line between them.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' The "point 5" and "point 6" in this text are literal. They match chapter 5, printed
        ' later on this page, and chapter 6, printed on page 4.
        Text_String = "The manufacturer shall operate an approved quality system for production, final product inspection and testing of the pressure equipment concerned as specified in point 5, and shall be subject to surveillance as specified in point 6."
        ' "Description3" continues the module-wide series after page 1's "Description2".
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description3")
        ' This text has no number. It belongs to chapter 4 under the heading drawn above.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5
        Chapter_Integer = Chapter_Integer + 1
        ' Paragraph_Integer is reset here and again just before 5.1 below. Both assign 1, so the
        ' heading "5." and the point "5.1." see the same value.
        Paragraph_Integer = 1
        ' Chapter_Integer is 4 + 1 = 5, so this builds "5.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The "Quality system" heading is followed directly by point 5.1, with no empty line in
        ' between.
        Text_String = "Quality system"
        ' The key "Chapter5" is the heading of chapter 5. Its points use keys "Chapter51" and
        ' "Chapter52" on this page, and "Chapter53" to "Chapter55" on page 3.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Paragraph 5.1
        Paragraph_Integer = 1
        ' Prints "5.1.". The later "5.2." comes from adding 1 to this value.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' Point numbers such as "5.1." are drawn with Print_STD_SetUp.Font_Normal_11 and the same
        ' arguments as chapter numbers. Only bullets use SpecialChar's font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The text of point 5.1 is printed beside its number. The notified body mentioned here is
        ' the one point 7.1 refers back to on page 5.
        Text_String = "The manufacturer shall lodge an application for assessment of his quality system with the notified body of his choice for the pressure equipment concerned."
        ' The dotted number 5.1 becomes "51" in the key "Chapter51".
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter51") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter51")
        ' The text is drawn after the number "5.1." and before the empty line that precedes the
        ' second passage of 5.1.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.1 
        Text_String = "The application shall include:"
        ' "Description4" is an unnumbered lead-in. The five bullets that follow are the contents
        ' of the application it introduces.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description4")
        ' The lead-in ends with a colon, and the next call begins the bullet list.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.1.1
        Text_String = SpecialChar.Character_01
        ' This is the first of five bullets under 5.1. None of them changes Chapter_Integer or
        ' Paragraph_Integer.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bullets under 5.1 use two-digit keys, "Punktor51" to "Punktor55". The 5.2 list below
        ' uses three-digit keys starting with "Punktor521", so key length tells the two lists
        ' apart.
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his name and address as well,"
        ' If "Punktor51" returns empty text, the English sentence about the name and address
        ' prints unchanged.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor51") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor51")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.1.2
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English default is replaced only by a non-empty "Punktor52" entry.
        Text_String = "a written declaration that the same application has not been lodged with any other notified body,"
        ' The key follows list position: the second bullet of 5.1 is "Punktor52".
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor52") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor52")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.1.3
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The third bullet's text is set here. The marker for it was drawn just before.
        Text_String = "all relevant information on the pressure equipment type envisaged,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor53") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor53")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.1.4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This fourth bullet names the quality system documentation that point 5.2 then describes
        ' in detail.
        Text_String = "the documentation concerning the quality system,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor54") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor54")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.1.5
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "point 2" is a literal reference to chapter 2, printed on page 1.
        Text_String = "the technical documentation referred to in point 2."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor55") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor55")
        ' This is the last bullet under 5.1. Point 5.2 follows after an empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2
        Paragraph_Integer = Paragraph_Integer + 1
        ' Prints "5.2.". The bullets between 5.1 and here never touch Paragraph_Integer, so the
        ' count stays in step.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The key "Chapter52" follows the same no-dots pattern as "Chapter51".
        Text_String = "The quality system shall ensure compliance of the pressure equipment with the requirements of Directive 2014/68/EU that apply to it."
        ' A translation replaces the text of point 5.2 only when it is non-empty.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter52") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Chapter52")
        ' The text of 5.2 is drawn after the number, and two unnumbered passages of the same point
        ' follow.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2 
        Text_String = "All the elements, requirements and provisions adopted by the manufacturer shall be documented in a systematic and orderly manner in the form of written policies, procedures and instructions. This quality system documentation shall permit a consistent interpretation of the quality programmes, plans, manuals and records."
        ' This is a second passage under 5.2 and gets no number. Only the first passage of a point
        ' is paired with a number call.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description5")
        ' Unnumbered passages use the same PrintText_MultiLine_STD arguments as numbered ones, so
        ' they line up with the text beside a number.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2 
        Text_String = "It shall, in particular, contain an adequate description of:"
        ' "Description6" is looked up here under page 2's section. Page 3 uses the same key for a
        ' different passage.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Description6")
        ' The text ends with a colon. The bullets after it continue across the page break.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2.1
        Text_String = SpecialChar.Character_01
        ' The 5.2 list begins with "Punktor521" and "Punktor522" on this page. It continues on
        ' page 3 with "Punktor523" to "Punktor525" under page 3's section.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The first item of the 5.2 list is looked up under "Punktor521".
        Text_String = "the quality objectives and the organisational structure, responsibilities and powers of the management with regard to the quality of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor521") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor521")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2.2
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "point 3.1.2 of Annex I" belongs to the directive, not to this module. It is plain text
        ' that no counter produces.
        Text_String = "the corresponding manufacturing, quality control and quality assurance techniques, processes and systematic measures that will be used, particularly the procedures used for the permanent joining of parts as approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor522") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_02", "Punktor522")
        ' Page 2 ends after the second item of the 5.2 list. Page 3 resumes the list without
        ' repeating the lead-in.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


    End Sub

    '*************************************************************************************************************************************************
    '
    '   Printing Page 03
    '
    '*************************************************************************************************************************************************
    Sub PrintModuleD1_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2.3
        Text_String = SpecialChar.Character_01
        ' These bullets continue the 5.2 list begun on page 2, so no number is printed before
        ' them.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The section switches to "PrintModuleD1_Page_03" here even though the list began under
        ' page 2's section. A translation of this item must be stored under page 3.
        Text_String = "the examinations and tests that will be carried out before, during and after manufacture, and the frequency with which they will be carried out,"
        ' The key "Punktor523" continues the numbering of the keys from page 2, so the list's keys
        ' stay in order across the break.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Punktor523") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Punktor523")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2.4
        Text_String = SpecialChar.Character_01
        ' The bullet for the fourth 5.2 item is drawn before its text, as with every bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the quality records, such as inspection reports and test data, calibration data, reports concerning the qualifications or approvals of the personnel concerned, particularly those of the personnel undertaking the permanent joining of parts in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU), etc.,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Punktor524") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Punktor524")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.2.5
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last 5.2 item, and its text ends with a full stop.
        Text_String = "the means of monitoring the achievement of the required product quality and the effective operation of the quality system."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Punktor525") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Punktor525")
        ' After this list, point 5.3 is numbered from counters set on this page, not from values
        ' left over from page 2.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.3
        Chapter_Integer = 5
        ' Setting Paragraph_Integer to 3 together with Chapter_Integer 5 gives "5.3." without
        ' depending on page 2 having left 5 and 2 behind.
        Paragraph_Integer = 3
        ' The expression concatenates 5, ".", 3 and "." into "5.3.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The text refers to point 5.2 twice. Both references are literal and printed on page 2.
        Text_String = "The notified body shall assess the quality system to determine whether it satisfies the requirements referred to in point 5.2. The elements of the quality system which conform to the relevant harmonised standard are presumed to comply with the corresponding requirements referred to in point 5.2."
        ' The key "Chapter53" holds the full text of point 5.3.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Chapter53") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Chapter53")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.3
        Text_String = "In addition to experience in quality management systems, the auditing team shall have at least one member with experience of evaluation in the pressure equipment technology concerned, and the knowledge of the applicable requirements of Directive 2014/68/EU. The audit shall include an assessment visit to the manufacturer’s premises."
        ' The key "Description6" also appears on page 2, but under the section
        ' "PrintModuleD1_Page_02". The section string keeps the two entries apart, so they can
        ' hold different texts.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description6")
        ' This second passage of 5.3 has no number and follows an empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.3
        Text_String = "The auditing team shall review the technical documentation referred to in point 2 in order to verify the manufacturer’s ability to identify the relevant requirements of Directive 2014/68/EU and to carry out the necessary examinations with a view to ensuring compliance of the pressure equipment with those requirements."
        ' "Description7" comes after the page 3 entry of "Description6". The series goes on to
        ' "Description9" on this page.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description7")
        ' This third passage of 5.3 is likewise unnumbered.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.3
        Text_String = "The decision shall be notified to the manufacturer. The notification shall contain the conclusions of the audit and the reasoned assessment decision."
        ' "Description8" is the last unnumbered passage of 5.3 before point 5.4.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description8")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.4
        Paragraph_Integer = Paragraph_Integer + 1
        ' The value 3 + 1 = 4 gives "5.4.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' The number "5.4." is drawn with the same arguments as the other point numbers.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall undertake to fulfil the obligations arising out of the quality system as approved and to maintain it so that it remains adequate and efficient."
        ' The key "Chapter54" holds the text of point 5.4.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Chapter54") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Chapter54")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.5
        Paragraph_Integer = Paragraph_Integer + 1
        ' The value 4 + 1 = 5 gives "5.5.". Page 4 then sets chapter 5 and paragraph 5 again
        ' itself.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall keep the notified body that has approved the quality system informed of any intended change to the quality system."
        ' The key "Chapter55" is the last point key of chapter 5.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Chapter55") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Chapter55")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.5
        Text_String = "The notified body shall evaluate any proposed changes and decide whether the modified quality system will continue to satisfy the requirements referred to in point 5.2 or whether a reassessment is necessary."
        ' "Description9" continues point 5.5 without a number. Page 4 carries the point on with
        ' "Description10".
        If LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_03", "Description9")
        ' Page 3 ends here with no closing empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    '*************************************************************************************************************************************************
    '
    '   Printing Page 04
    '
    '*************************************************************************************************************************************************
    Sub PrintModuleD1_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 5.5
        Chapter_Integer = 5
        ' The chapter value 5 is what the increment below turns into 6. The paragraph value is
        ' replaced by 1 there before any number is built from it.
        Paragraph_Integer = 5
        ' Continues point 5.5 from page 3 and is printed without a number.
        Text_String = "It shall notify the manufacturer of its decision. The notification shall contain the conclusions of the examination and the reasoned assessment decision."
        ' The key "Description10" is looked up under page 4's section, like every lookup on this
        ' page.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Description10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Description10")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1
        ' Chapter_Integer is 5 + 1 = 6, so this builds "6.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The heading of chapter 6 is followed directly by point 6.1 with no empty line, like
        ' chapter 5 and point 5.1 on page 2.
        Text_String = "Surveillance under the responsibility of the notified body"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Paragraph 6.1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' Point 6.1 uses Paragraph_Integer as just reset, without an increment, so this draws
        ' "6.1.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The purpose of surveillance is to make sure that the manufacturer duly fulfils the obligations arising out of the approved quality system."
        ' The key "Chapter61" holds the text of point 6.1.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter61") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter61")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.2
        Paragraph_Integer = Paragraph_Integer + 1
        ' 1 + 1 gives "6.2.". Points 6.3 and 6.4 follow by the same step.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The text ends with a colon. Three bullets follow, with keys "Punktor621" to
        ' "Punktor623".
        Text_String = "The manufacturer shall, for assessment purposes, allow the notified body access to the manufacture, inspection, testing and storage sites and shall provide it with all necessary information, in particular:"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter62") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter62")
        ' The text of 6.2 is drawn, and its bullet list starts after the next empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.2
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The first item of the 6.2 list is looked up under "Punktor621".
        Text_String = "the quality system documentation,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor621") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor621")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.2
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "point 2" is the literal reference to chapter 2 on page 1.
        Text_String = "the technical documentation referred to in point 2,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor622") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor622")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.2
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This last 6.2 item ends with a full stop. Point 6.3 follows.
        Text_String = "the quality records, such as inspection reports and test data, calibration data, qualification reports of the personnel concerned, etc."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor623") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor623")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.3
        Paragraph_Integer = Paragraph_Integer + 1
        ' The value 2 + 1 = 3 gives "6.3.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Point 6.3 is referred to by number in a chapter 8 bullet on page 5. That reference is
        ' literal, so renumbering here would not follow it.
        Text_String = "The notified body shall carry out periodic audits to make sure that the manufacturer maintains and applies the quality system and provide the manufacturer with an audit report. The frequency of periodic audits shall be such that a full reassessment is carried out every three years."
        ' The key "Chapter63" is the text of point 6.3.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter63") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter63")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.4
        Paragraph_Integer = Paragraph_Integer + 1
        ' The value 3 + 1 = 4 gives "6.4.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The text ends with a colon. Five bullets follow, with keys "Punktor641" to "Punktor645".
        Text_String = "In addition the notified body may pay unexpected visits to the manufacturer. The need for such additional visits, and the frequency thereof, will be determined on the basis of a visit control system operated by the notified body. In particular, the following factors shall be considered in the visit control system:"
        ' The key "Chapter64" is the last numbered point of chapter 6.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter64") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Chapter64")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The first of the five 6.4 factors is looked up under "Punktor641".
        Text_String = "the category of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor641") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor641")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The second factor is set here. Its marker was drawn just above.
        Text_String = "the results of previous surveillance visits,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor642") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor642")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The third factor uses "Punktor643". A translation replaces it only when non-empty.
        Text_String = "the need to follow up corrective action(s),"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor643") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor643")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The fourth factor is looked up under "Punktor644".
        Text_String = "special conditions linked to the approval of the system, where applicable,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor644") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor644")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This last bullet ends with a full stop. Point 6.4 continues unnumbered at the top of
        ' page 5.
        Text_String = "significant changes in manufacturing organisation, policy or techniques."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor645") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_04", "Punktor645")
        ' Page 4 ends here with no closing empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    '*************************************************************************************************************************************************
    '
    '   Printing Page 05
    '
    '*************************************************************************************************************************************************
    Sub PrintModuleD1_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 6.4
        Text_String = "During such visits the notified body may, if necessary, carry out product tests, or have them carried out, in order to verify that the quality system is functioning correctly. The notified body shall provide the manufacturer with a visit report and, if tests have been carried out, with a test report."
        ' "Description11" continues point 6.4 from page 4 without a number. No counter is needed
        ' before it because nothing numbered is drawn yet.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Description11") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Description11")
        ' The continuation of 6.4 is drawn right after the page's opening empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 7
        Chapter_Integer = 7
        ' Chapter 7 is set directly rather than derived from page 4's value of 6, and the
        ' paragraph count restarts at 1.
        Paragraph_Integer = 1
        ' With Chapter_Integer set to 7, this builds "7.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The heading of chapter 7 is followed directly by point 7.1.
        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter7")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Paragraph 7.1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' Paragraph_Integer is still 1 from the reset above, so this draws "7.1.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "point 5.1" is a literal reference to page 2's point 5.1.
        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 5.1, the latter’s identification number to each individual pressure equipment that satisfies the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter71") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter71")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 7.2
        Paragraph_Integer = Paragraph_Integer + 1
        ' The value 1 + 1 = 2 gives "7.2.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for each pressure equipment model and keep it at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the product model for which it has been drawn up."
        ' The key "Chapter72" holds the text of point 7.2.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter72") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter72")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 7 
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        ' This unnumbered passage follows point 7.2 and is looked up under "Description12".
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Description12") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Description12")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 8
        Chapter_Integer = Chapter_Integer + 1
        ' Chapter_Integer becomes 7 + 1 = 8. The paragraph reset keeps the pattern, although
        ' chapter 8 prints only bullets and no "8.x" numbers.
        Paragraph_Integer = 1
        ' With Chapter_Integer at 8, this builds "8.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The text ends with a colon. Three bullets follow, with keys "Punktor81" to "Punktor83".
        Text_String = "The manufacturer shall, for a period ending 10 years after the pressure equipment has been placed on the market, keep at the disposal of the national authorities:"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter8")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 8
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "point 5.1" refers to page 2's point 5.1 and is not linked to any counter.
        Text_String = "the documentation referred to in point 5.1,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Punktor81") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Punktor81")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 8
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "point 5.5" refers to page 3's point 5.5.
        Text_String = "the change referred to in point 5.5,"
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Punktor82") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Punktor82")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 8
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "points 5.5, 6.3 and 6.4" are literal references to pages 3 and 4.
        Text_String = "the decisions and reports of the notified body referred to in points 5.5, 6.3 and 6.4."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Punktor83") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Punktor83")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 9
        Chapter_Integer = Chapter_Integer + 1
        ' Chapter_Integer becomes 8 + 1 = 9.
        Paragraph_Integer = 1
        ' With Chapter_Integer at 9, this builds "9.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Like chapter 3 on page 1, the key "Chapter9" holds a full sentence rather than a short
        ' heading.
        Text_String = "Each notified body shall inform its notifying authorities of the quality system approvals issued or withdrawn, and shall periodically, or upon request, make available to its notifying authorities the list of quality system approvals refused, suspended or otherwise restricted."
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Chapter9")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 9
        Text_String = "Each notified body shall inform the other notified bodies of quality system approvals which it has refused, suspended, or withdrawn, and upon request, of quality system approvals which it has issued."
        ' "Description13" is an unnumbered second passage of chapter 9.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Description13") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_05", "Description13")
        ' After this passage, page 5 draws a closing empty line. It is the only page Sub that ends
        ' with one.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

    End Sub

    '*************************************************************************************************************************************************
    '
    '   Printing Page 06
    '
    '*************************************************************************************************************************************************
    Sub PrintModuleD1_Page_06(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Empty line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Paragraph 10
        Chapter_Integer = 10
        ' Chapter 10 is set directly, and the paragraph count restarts at 1.
        Paragraph_Integer = 1
        ' The & operator gives "10.", three characters against two for the other chapter numbers.
        ' It is drawn with the same arguments as the rest.
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The key "Chapter10" holds the short heading of chapter 10.
        Text_String = "Authorised representative"
        ' The heading is replaced only when "Chapter10" returns non-empty text.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_06", "Chapter10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_06", "Chapter10")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Body text of chapter 10, printed under the heading without a number of its own.
        Text_String = "The manufacturer’s obligations set out in points 3, 5.1, 5.5, 7 and 8 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        ' "points 3, 5.1, 5.5, 7 and 8" are literal references to chapters and points printed on
        ' pages 1 to 5.
        If LanguagePrint_Get_Word("PrintModuleD1_Page_06", "Description14") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleD1_Page_06", "Description14")
        ' This is the last draw call in the module. Page 6 ends without a closing empty line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
