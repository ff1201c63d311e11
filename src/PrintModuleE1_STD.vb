''' <summary>
''' Prints the Module E1 text over six pages, one Sub per page, each drawing into the
''' PrintPageEventArgs it is given. Every text block follows one pattern: set the English default,
''' replace it only when the translation lookup returns a non-empty string, then print the number or
''' bullet followed by the text.
''' </summary>
Module PrintModuleE1_STD
    '###########################################################################################################################################################################
    '###########################################################################################################################################################################
    'Declaration
    Dim Text_String As String = ""

    ''' <summary>
    ''' The three parts of the page 1 title, joined below. Only the first two can be replaced by a
    ''' translation.
    ''' </summary>
    Dim Text_String_01 As String = ""
    ''' <summary>
    ''' Assigned only on page 1, where it holds the second part of the title. The other page subs
    ''' never read any of the three title fields, so whatever they hold after page 1 has no effect
    ''' on later pages.
    ''' </summary>
    Dim Text_String_02 As String = ""
    ''' <summary>
    ''' Gets the literal "E1" on page 1 with no lookup. The lookup section names
    ''' "PrintModuleE1_Page_01" to "PrintModuleE1_Page_06" also contain E1, but no code links them
    ''' to this value; changing one leaves the others as they are.
    ''' </summary>
    Dim Text_String_03 As String = ""

    ''' <summary>
    ''' Chapter and paragraph counters shared by all page subs. They live at module level, so they
    ''' keep their values from one page to the next. Every page assigns them fixed values before it
    ''' prints its first number, so each page prints the same numbers whichever page ran before it.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Chapters without numbered paragraphs still reset this to 1, so the next chapter that prints
    ''' "n.1." starts from a known value.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    '###########################################################################################################################################################################
    '###########################################################################################################################################################################

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'PrintModuleE1_Page_01
    Sub PrintModuleE1_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Page
        '.......................................................................................................................................................................
        'Declaration        

        Chapter_Integer = 1
        ' Page 1 restarts the count at chapter 1 each time it is drawn, so a second run starts
        ' again from "1." instead of carrying on from the previous run.
        Paragraph_Integer = 1

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The English default is assigned again on every run of page 1. A translation picked up on
        ' one run therefore does not carry into a later run whose lookup returns an empty string.
        Text_String_01 = "Conformity assessment procedure"
        ' The lookup runs twice, once to test and once to read. An empty result keeps the English
        ' default; any other result replaces it. The section is "PrintGlobalString" rather than
        ' the page-named sections used further down.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure"))
        ' Reset to the English word before its lookup, for the same reason as the first part: each
        ' run starts from the default, and only a non-empty lookup result replaces it.
        Text_String_02 = "Module"
        ' This word is read from the "Lista_00_Language" section under a control-text key, not
        ' from a print section. The title follows whatever that entry holds.
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = CStr(LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text"))
        ' "E1" has no lookup, so it is printed unchanged in every language.
        Text_String_03 = "E1"
        ' Example: with no translations the title reads "Conformity assessment procedure - Module
        ' E1". The " - " separator and the single space before "E1" are fixed in every language.
        Text_String = Text_String_01 + " - " + Text_String_02 + " " + Text_String_03
        ' Only the title uses the bold 16 font; every later number and text uses the normal 11
        ' font.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The empty-text call after the title is the same call used between every block in this
        ' module; changing its arguments here would space the title differently from the rest.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(Chapter_Integer) + "."
        ' Each numbered block is a pair of calls: the number through PrintText_STD, then the text
        ' through PrintText_MultiLine_STD at (2, 4). Keep the pair together when moving a block.
        ' Example: Chapter_Integer 1 gives "1.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This assignment overwrites the "1." that Text_String held for the number call just
        ' above, so the number and the heading never end up in the same string.
        Text_String = "Module E1 (Quality assurance of final pressure equipment inspection and testing)"
        ' Both calls use section "PrintModuleE1_Page_01" and key "Chapter1". CStr turns whatever
        ' the lookup returns into the String that Text_String holds. If the lookup returns an
        ' empty string, the English heading above is what prints.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Chapter1") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Chapter1"))
        ' The heading and the description below are printed one after the other with no empty-text
        ' call between them; the empty call comes only after the description.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        Text_String = "Quality assurance of final pressure equipment inspection and testing is the conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2, 4 and 7, and ensures and declares on his sole responsibility that the pressure equipment concerned satisfy the requirements of Directive 2014/68/EU that apply to it."
        ' Key "Description1". The test compares only with the empty string. A lookup that returns
        ' "" keeps the English paragraph. A lookup that returns anything else, even a single
        ' space, replaces the whole paragraph.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Description1") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Description1"))
        ' Uses the same arguments as the heading call above; only the string differs. No font or
        ' position in the code separates a heading from its description.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter 2
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer += 1
        ' The increment just above relies on Chapter_Integer still being 1 from the start of this
        ' sub, giving "2.". Chapter 2 prints no numbered paragraphs.
        Paragraph_Integer = 1

        '.......................................................................................................................................................................
        Text_String = CStr(Chapter_Integer) + "."
        ' The number call takes the arguments (1, 1, 7, Font_Normal_11, 4, black, white, False).
        ' Every chapter and paragraph number in the module uses that set; bullets differ only in
        ' the font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Heading text for chapter 2, key "Chapter2". The digit in the key matches the printed
        ' "2." only because Chapter_Integer went from 1 to 2 through the increment above. Nothing
        ' in the code links key names to counter values.
        Text_String = "Technical documentation"
        ' The test call and the read call must name the same section and key. If only one of them
        ' is edited, a translation could be tested under one key and read under another.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Chapter2") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Chapter2"))
        ' The heading is printed as its own multi-line call, with no spacer before the
        ' description, the same layout as chapter 1.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        Text_String = "The manufacturer shall establish the technical documentation. The technical documentation shall make it possible to assess the conformity of the pressure equipment with the relevant requirements, and shall include an adequate analysis and assessment of the risk(s) The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design, manufacture and operation of the pressure equipment. The technical documentation shall, wherever applicable, contain at least the following elements:"
        ' Key "Description2". The English default ends with a colon that introduces the six
        ' bullets below. The bullets print whatever the translation holds, because no code checks
        ' how the text ends.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Description2") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Description2"))
        ' Printed at (2, 4) like every text in the module. A spacer call follows before the first
        ' bullet glyph.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Bullets print SpecialChar.Character_01 in SpecialChar's own font, while the text beside
        ' them keeps the normal font. Bullets carry no number, so adding or removing one moves no
        ' chapter or paragraph number.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' First of six bullets for the list that the chapter 2 description ends with a colon.
        Text_String = "a general description of the pressure equipment,"
        ' The keys for this list run "Punktor21" to "Punktor26" in print order. A bullet inserted
        ' in the middle needs its own new key; it must not reuse a neighbour's key, or two bullets
        ' would show the same translation.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor21") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor21"))
        ' The bullet text goes to (2, 4) after the glyph call at (1, 1), the same pair of
        ' positions that a number and its text use.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' The glyph is read again from SpecialChar.Character_01 for every bullet. Text_String is
        ' overwritten by each bullet's text in between, so the glyph cannot be kept from the
        ' previous bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English default ends with a comma and continues the list sentence. Only the last
        ' bullet of each list ends with a full stop.
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        ' Key "Punktor22". As everywhere else, the lookup replaces the default only when it is not
        ' empty.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor22") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor22"))
        ' The second bullet's text is followed by the shared spacer call before the third bullet
        ' starts.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the third bullet, printed in SpecialChar.Font_Normal_11 instead of
        ' Print_STD_SetUp's font.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This default refers back to "those drawings and diagrams" in the bullet before it.
        ' Moving it above that bullet would break the English sentence, although the code would
        ' run unchanged.
        Text_String = "descriptions and explanations necessary for the understanding of those drawings and diagrams and the operation of the pressure equipment,"
        ' Key "Punktor23". The section name is still "PrintModuleE1_Page_01", the same for the
        ' whole of page 1.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor23") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor23"))
        ' Multi-line call, so a long translation is left to PrintText_MultiLine_STD with the same
        ' arguments as the shorter bullets.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the fourth bullet. No counter is read or changed anywhere in this list.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The longest bullet default on page 1. It holds two sentences in one string, so a
        ' translation replaces both at once; the second cannot be translated on its own.
        Text_String = "a list of the harmonised standards, the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        ' Key "Punktor24". A language file that leaves this entry empty prints the English text in
        ' the middle of an otherwise translated list.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor24") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor24"))
        ' Printed like the other bullets. The text's length does not change which call is used.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the fifth bullet, with the same arguments as the other bullet glyph calls on
        ' this page.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The trailing "and" in this English default leads into the last bullet. A translation
        ' replaces the whole string, including that word.
        Text_String = "results of design calculations made, examinations carried out, etc., and"
        ' Key "Punktor25". The English default and the translation each hold the whole bullet,
        ' including any joining word at its end.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor25") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor25"))
        ' The fifth bullet's text, followed by a spacer before the last bullet.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the sixth and last bullet of chapter 2.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Last bullet of chapter 2; the empty-text call after it separates the list from chapter
        ' 3.
        Text_String = "test reports."
        ' Key "Punktor26", the last key in the 21 to 26 run for this list.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor26") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Punktor26"))
        ' The last bullet's text. The spacer after it is the only thing separating this list from
        ' "3.".
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  3
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer += 1
        ' Chapter 3 prints its whole text straight after "3." with no separate heading line.
        Paragraph_Integer = 1

        '.......................................................................................................................................................................
        Text_String = CStr(Chapter_Integer) + "."
        ' Prints "3.". Chapter_Integer went from 2 to 3 through the increment above, and the
        ' increment relies on the value still set earlier in this same sub.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The whole chapter 3 text is a single string. No heading or description pair is used,
        ' unlike chapters 1 and 2.
        Text_String = "The manufacturer shall keep the technical documentation at the disposal of the relevant national authorities for 10 years after the pressure equipment has been placed on the market."
        ' Key "Chapter3". Here the key names a whole chapter text, not just a heading as
        ' "Chapter1" and "Chapter2" do.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Chapter3") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_01", "Chapter3"))
        ' Page 1 ends at chapter 3 with no trailing empty-text call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'PrintModuleE1_Page_02
    Sub PrintModuleE1_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Page
        '.......................................................................................................................................................................

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  4
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer = 4
        ' Together with the direct Chapter_Integer = 4 above, page 2 does not depend on page 1
        ' having left the counter at 3. Drawing page 2 alone still prints "4.". Chapter 4 prints
        ' no paragraph numbers, so this reset matters only from chapter 5.
        Paragraph_Integer = 1

        '.......................................................................................................................................................................
        Text_String = CStr(Chapter_Integer) + "."
        ' Prints "4.", using the number arguments shared by every chapter number.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 4 heading default. Its description follows with no spacer between them.
        Text_String = "Manufacturing"
        ' Section "PrintModuleE1_Page_02", key "Chapter4". Each page sub reads keys from the
        ' section named after itself.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter4") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter4"))
        ' Heading printed through the multi-line call, like every heading in the module.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        Text_String = "The manufacturer shall operate an approved quality system for the final product inspection and testing of the pressure equipment as specified in point 5 and shall be subject to surveillance as specified in point 6."
        ' Key "Description3". The default cites points 5 and 6 as literal text. If chapters are
        ' renumbered through the counters, the printed text will still cite 5 and 6.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description3") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description3"))
        ' Followed by the spacer that closes chapter 4.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  5
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer += 1
        ' Chapter 5 is the first chapter that prints numbered paragraphs, so the reset matters
        ' here. The next number printed is "5.1.".
        Paragraph_Integer = 1

        '.......................................................................................................................................................................
        Text_String = CStr(Chapter_Integer) + "."
        ' Prints "5.": the increment above takes the 4 set at the top of this page to 5.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 5 heading default, printed before its first numbered paragraph.
        Text_String = "Quality system"
        ' Key "Chapter5" in section "PrintModuleE1_Page_02".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter5") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter5"))
        ' The heading is printed with no spacer before it, so "5.1." comes straight after it.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' Example: Chapter_Integer 5 and Paragraph_Integer 1 give "5" + "." + "1" + "." = "5.1.".
        ' Paragraph numbers use the same call and font as chapter numbers.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The text of 5.1. Bullet 4 below mentions the quality system documentation, and 5.2 later
        ' describes that documentation in full.
        Text_String = "The manufacturer shall lodge an application for assessment of his quality system with the notified body of his choice, for the pressure equipment concerned."
        ' Key "Chapter51". Paragraph text keys join the chapter and paragraph digits, for example
        ' "Chapter51" for 5.1.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter51") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter51"))
        ' The 5.1 text, followed by a spacer before its unnumbered description.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "The application shall include:"
        ' Key "Description4". The description keys count up across all six pages ("Description1"
        ' to "Description17"), not per page.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description4") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description4"))
        ' The lead-in line for the five bullets. It prints no number, so it reads as part of 5.1.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' First of five bullets listing what the 5.1 application includes; they do not touch the
        ' counters.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The first of the five application items. The keys for this list run "Punktor51" to
        ' "Punktor55".
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his name and address as well,"
        ' Key "Punktor51". Page 2's lookups all use section "PrintModuleE1_Page_02"; copying a
        ' block from page 1 would need the section string changed too.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor51") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor51"))
        ' Bullet text at (2, 4), after the glyph call above.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the second item of the 5.1 list.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English default ends with a comma, so the list sentence carries on to the next
        ' bullet.
        Text_String = "a written declaration that the same application has not been lodged with any other notified body,"
        ' Key "Punktor52". An empty lookup result keeps the English text for this bullet alone;
        ' its neighbours are unaffected.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor52") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor52"))
        ' Printed like the first bullet, then separated by the spacer call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the third item, in SpecialChar's font.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The third application item's default text.
        Text_String = "all relevant information on the pressure equipment type envisaged,"
        ' Key "Punktor53".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor53") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor53"))
        ' The third item's text, followed by the shared spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the fourth item. Bullet glyph calls differ from number calls only in the font
        ' argument.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The trailing "and" leads into the last bullet of the 5.1 list. A translation replaces it
        ' with the rest of the string.
        Text_String = "the documentation concerning the quality system, and"
        ' Key "Punktor54". A translation can carry its own joining word at the end, because the
        ' whole string is replaced.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor54") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor54"))
        ' The fourth item's text. The fifth and last item follows after a spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the last item of the 5.1 list.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default points back to point 2, the technical documentation printed on page 1. The
        ' reference is literal text and does not follow Chapter_Integer.
        Text_String = "the technical documentation referred to in point 2."
        ' Key "Punktor55", closing the 51 to 55 run of keys.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor55") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Punktor55"))
        ' The last bullet text, followed by two spacer-separated steps before 5.2.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        '.......................................................................................................................................................................
        Paragraph_Integer += 1

        ' After the increment this prints "5.2.". Page 3 resumes at 5.3 by setting the value
        ' directly, so a paragraph added after this one would also need page 3's value raised.
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' Prints "5.2.". Chapter_Integer is still 5 from the increment near the top of this page.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The opening text of paragraph 5.2. Its later description blocks continue here and on
        ' page 3.
        Text_String = "The quality system shall ensure compliance of the pressure equipment with the requirements of Directive 2014/68/EU that apply to it."
        ' Key "Chapter52".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter52") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Chapter52"))
        ' The 5.2 text, followed by a spacer before its first unnumbered description.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "Under the quality system, each item of pressure equipment shall be examined and appropriate tests as set out in the relevant standard(s) referred to in Article 12 (Directive 2014/68/EU), or equivalent tests, and particularly final assessment as referred to in point 3.2 of Annex I (Directive 2014/68/EU), shall be carried out in order to ensure its conformity with the requirements of Directive 2014/68/EU which apply to it."
        ' This and the next description belong to 5.2 and print without a number.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description5") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description5"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "All the elements, requirements and provisions adopted by the manufacturer shall be documented in a systematic and orderly manner in the form of written policies, procedures and instructions. This quality system documentation shall permit a consistent interpretation of the quality programmes, plans, manuals and records."
        ' Key "Description6". This is the last lookup on page 2; the call after it ends the page.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description6") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_02", "Description6"))
        ' Page 2 ends in the middle of 5.2; page 3 continues the same paragraph.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'PrintModuleE1_Page_03
    Sub PrintModuleE1_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Page
        '.......................................................................................................................................................................

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "It shall, in particular, contain an adequate description of:"
        ' This page opens in the middle of 5.2 and prints no number. "It" in the default text
        ' refers back to the quality system documentation at the end of page 2, so this block has
        ' to stay directly after that text.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description7") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description7"))
        ' A multi-line call with the usual arguments. The five bullets of 5.2 follow.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' First of five bullets belonging to 5.2, printed before 5.3 is numbered.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The keys for the 5.2 bullets run "Punktor521" to "Punktor525", even though the bullets
        ' print on page 3, and they are read from section "PrintModuleE1_Page_03".
        Text_String = "the quality objectives and the organisational structure, responsibilities and powers of the management with regard to the quality of the pressure equipment,"
        ' Key "Punktor521", section "PrintModuleE1_Page_03". The section follows the page that
        ' prints the text, not the paragraph it belongs to.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor521") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor521"))
        ' The first 5.2 bullet's text at (2, 4).
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the second 5.2 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the procedures used for the permanent joining of parts as approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
        ' Key "Punktor522".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor522") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor522"))
        ' The second bullet's text, followed by a spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the third 5.2 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The third bullet's default text, ending with a comma like the other non-final bullets.
        Text_String = "the examinations and tests that will be carried out after manufacture,"
        ' Key "Punktor523".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor523") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor523"))
        ' The third bullet's text, printed through the same multi-line call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the fourth 5.2 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The longest default in this list. As with every text, the whole string is one lookup
        ' unit.
        Text_String = "the quality records, such as inspection reports and test data, calibration data, reports concerning the qualifications or approvals of the personnel concerned, particularly those of the personnel undertaking the permanent joining of parts in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
        ' Key "Punktor524".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor524") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor524"))
        ' The fourth bullet's text, followed by the spacer before the last bullet.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the last 5.2 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default ends with a full stop and closes the list that began with "It shall, in
        ' particular, contain".
        Text_String = "the means of monitoring the effective operation of the quality system."
        ' Key "Punktor525", closing the run of keys for this list.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor525") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Punktor525"))
        ' The last bullet of 5.2. After the next spacer the counters are set for 5.3.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Chapter_Integer = 5
        ' Paragraph_Integer is assigned directly, not incremented. After page 2 it is 2, so += 1
        ' would also give 3, but only when page 2 ran just before this page. The direct value
        ' prints "5.3." in any order. Chapter_Integer is set to 5 just above for the same reason.
        Paragraph_Integer = 3

        ' Example: "5.3.".
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' Prints "5.3.", with the same number arguments as every other paragraph number.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default cites point 5.2 as literal text. Changing the Paragraph_Integer value on
        ' page 2 or here would not change that reference.
        Text_String = "The notified body shall assess the quality system to determine whether it satisfies the requirements referred to in point 5.2."
        ' Key "Chapter53", section "PrintModuleE1_Page_03".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Chapter53") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Chapter53"))
        ' The 5.3 text, followed by a spacer before its four unnumbered descriptions.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "It shall presume conformity with those requirements in respect of the elements of the quality system that comply with the corresponding specifications of the relevant harmonised standard."
        ' This and the three descriptions after it belong to 5.3 and print without a number.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description8") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description8"))
        ' The first of four description blocks in a row, each separated by the spacer call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "In addition to experience in quality management systems, the auditing team shall have at least one member with experience of evaluation in the relevant pressure equipment field and pressure equipment technology concerned, and knowledge of the applicable requirements of Directive 2014/68/EU. The audit shall include an assessment visit to the manufacturer’s premises."
        ' Key "Description9". The default contains a typographic apostrophe, and the string is
        ' printed exactly as written.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description9") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description9"))
        ' The second 5.3 description, printed at (2, 4).
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "The auditing team shall review the technical documentation referred to in point 2 in order to verify the manufacturer’s ability to identify the relevant requirements of Directive 2014/68/EU and to carry out the necessary examinations with a view to ensuring compliance of the pressure equipment with those requirements."
        ' Key "Description10". This default also cites point 2 as literal text.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description10") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description10"))
        ' The third 5.3 description, followed by a spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "The decision shall be notified to the manufacturer. The notification shall contain the conclusions of the audit and the reasoned assessment decision."
        ' Key "Description11".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description11") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_03", "Description11"))
        ' Page 3 ends on this text with no spacer call after it. Page 4 starts with its own
        ' spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'PrintModuleE1_Page_04
    Sub PrintModuleE1_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Page
        '.......................................................................................................................................................................

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Chapter_Integer = 5
        ' Together with Chapter_Integer = 5 above, this gives "5.4." no matter what page 3 left
        ' behind; page 3 ends with the counters at 5 and 3. The paragraph increment further down
        ' then gives 5.5.
        Paragraph_Integer = 4

        ' Example: "5.4.".
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' Prints "5.4.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The whole 5.4 text, with no separate heading.
        Text_String = "The manufacturer shall undertake to fulfil the obligations arising out of the quality system as approved and to maintain it so that it remains adequate and efficient."
        ' Key "Chapter54", section "PrintModuleE1_Page_04".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter54") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter54"))
        ' The 5.4 text, followed by the spacer before 5.5.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Paragraph_Integer += 1

        ' After the increment this prints "5.5.", the change point that chapter 8 refers to.
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' Prints "5.5." from Chapter_Integer 5 and Paragraph_Integer 4 + 1 = 5.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The opening 5.5 text. Its decision and notification follow as two unnumbered
        ' descriptions.
        Text_String = "The manufacturer shall keep the notified body that has approved the quality system informed of any intended change to the quality system."
        ' Key "Chapter55".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter55") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter55"))
        ' The 5.5 text, followed by a spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "The notified body shall evaluate any proposed changes and decide whether the modified quality system will continue to satisfy the requirements referred to in point 5.2 or whether a reassessment is required."
        ' This and the next description belong to 5.5 and print without a number.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Description12") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Description12"))
        ' The first 5.5 description. Its default cites point 5.2 as literal text.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "It shall notify the manufacturer of its decision. The notification shall contain the conclusions of the examination and the reasoned assessment decision."
        ' Key "Description13". In the default, "It" refers to the notified body of the previous
        ' block, so the two blocks belong in this order.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Description13") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Description13"))
        ' The last 5.5 text, followed by the spacer that closes chapter 5.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  6
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer += 1
        ' Chapter_Integer was 5 from the direct assignment at the top of this page, so the
        ' increment above gives 6. The reset makes "6.1." the first paragraph number printed in
        ' chapter 6.
        Paragraph_Integer = 1

        ' Example: "6.", printed before the heading text.
        Text_String = CStr(Chapter_Integer) + "."
        ' Prints "6.", with the chapter number arguments.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 6 heading default. It has no spacer after it, so "6.1." comes next.
        Text_String = "Surveillance under the responsibility of the notified body"
        ' Key "Chapter6".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter6") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter6"))
        ' The heading text, printed through the multi-line call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' Example: "6.1.", printed with Paragraph_Integer still at the 1 set for the chapter.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The 6.1 text, one sentence in the English default.
        Text_String = "The purpose of surveillance is to make sure that the manufacturer duly fulfils the obligations arising out of the approved quality system."
        ' Key "Chapter61".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter61") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter61"))
        ' The 6.1 text, followed by the spacer before the increment for 6.2.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Paragraph_Integer += 1

        ' 6 + "." + 2 + ".": Paragraph_Integer was 1 before the increment just above.
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' After the increment this prints "6.2.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default ends with "in particular:", introducing the three bullets below.
        Text_String = "The manufacturer shall, for assessment purposes, allow the notified body access to the manufacture, inspection, testing and storage sites and shall provide it with all necessary information, in particular:"
        ' Key "Chapter62".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter62") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter62"))
        ' The 6.2 text, followed by a spacer and then the bullets.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' First of three bullets for the 6.2 list.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The first 6.2 bullet default. The keys for this list run "Punktor621" to "Punktor623".
        Text_String = "the quality system documentation,"
        ' Key "Punktor621", section "PrintModuleE1_Page_04".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Punktor621") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Punktor621"))
        ' The bullet text at (2, 4).
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the second 6.2 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default cites point 2 as literal text, like the other references to the technical
        ' documentation.
        Text_String = "the technical documentation referred to in point 2,"
        ' Key "Punktor622".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Punktor622") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Punktor622"))
        ' The second bullet's text, followed by the spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the third and last 6.2 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The last bullet; its default ends with "etc." and a full stop.
        Text_String = "the quality records, such as inspection reports and test data, calibration data, qualification reports on the personnel concerned, etc."
        ' Key "Punktor623".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Punktor623") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Punktor623"))
        ' The last 6.2 bullet's text, followed by the spacer before 6.3.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Paragraph_Integer += 1

        ' Paragraph_Integer goes from 2 to 3 in the increment above, giving "6.3." with
        ' Chapter_Integer still 6.
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' After the increment this prints "6.3.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The 6.3 text. The "every three years" in it is plain text and is not read by any code.
        Text_String = "The notified body shall carry out periodic audits to make sure that the manufacturer maintains and applies the quality system and provide the manufacturer with an audit report. The frequency of periodic audits shall be such that a full reassessment is carried out every three years."
        ' Key "Chapter63".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter63") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter63"))
        ' The 6.3 text, followed by a spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Paragraph_Integer += 1

        ' Paragraph_Integer goes from 3 to 4 here, so page 4 ends with the counters at 6 and 4.
        ' Page 5 does not use those values; it assigns its own.
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' After the increment this prints "6.4.". Its list of factors continues as bullets at the
        ' top of page 5 without repeating the number.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default ends with a colon. The five bullets it introduces print on page 5 under
        ' section "PrintModuleE1_Page_05".
        Text_String = "In addition the notified body may pay unexpected visits to the manufacturer. The need for such additional visits, and the frequency thereof, will be determined on the basis of a visit control system operated by the notified body. In particular, the following factors shall be considered in the visit control system:"
        ' Key "Chapter64", the last lookup on page 4.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter64") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_04", "Chapter64"))
        ' Page 4 ends on the 6.4 text with no trailing empty-text call; the list follows on page
        ' 5.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'PrintModuleE1_Page_05
    Sub PrintModuleE1_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Page
        '.......................................................................................................................................................................

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' These five bullets continue the list of factors from 6.4 at the bottom of page 4. They
        ' print no number and read no counter, so they print the same whatever the counters hold.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The first of the five factor bullets. The keys for this list run "Punktor641" to
        ' "Punktor645", so they carry 6.4's digits even though they print on page 5.
        Text_String = "the category of the equipment,"
        ' Key "Punktor641", section "PrintModuleE1_Page_05". The section follows the page that
        ' prints the text.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor641") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor641"))
        ' The bullet text at (2, 4), followed by the spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the second factor bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The second factor's default text, ending with a comma.
        Text_String = "the results of previous surveillance visits,"
        ' Key "Punktor642".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor642") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor642"))
        ' The second bullet's text.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the third factor bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The third factor's default, with "(s)" kept as part of the literal text.
        Text_String = "the need to follow up corrective action(s),"
        ' Key "Punktor643".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor643") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor643"))
        ' The third bullet's text, followed by the spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the fourth factor bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The fourth factor's default text.
        Text_String = "special conditions linked to the approval of the system, where applicable,"
        ' Key "Punktor644".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor644") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor644"))
        ' The fourth bullet's text, followed by the spacer before the last bullet.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the last factor bullet, with the same SpecialChar font as the rest.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Last of the five 6.4 bullets; the description after it still belongs to 6.4.
        Text_String = "significant changes in manufacturing organisation, policy or techniques."
        ' Key "Punktor645", closing the run of keys for this list.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor645") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor645"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "During such visits the notified body may, if necessary, carry out product tests, or have them carried out, in order to verify that the quality system is functioning correctly. The notified body shall provide the manufacturer with a visit report and, if tests have been carried out, with a test report."
        ' Closing text of 6.4, printed without a number before chapter 7 starts.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Description14") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Description14"))
        ' The 6.4 closing description, followed by the spacer before chapter 7.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  7
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer = 7
        ' Chapter 7 is set directly and not incremented from page 4's 6, so page 5 prints "7."
        ' even when it is drawn on its own. The paragraph reset sets up "7.1." below.
        Paragraph_Integer = 1

        ' 7 + "." gives "7.". Page 5 prints no chapter 6 number even though it opens with 6.4's
        ' bullets.
        Text_String = CStr(Chapter_Integer) + "."
        ' Example: "7.", printed before the heading text.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 7 heading default, printed with no spacer before "7.1.".
        Text_String = "CE marking and EU declaration of conformity"
        ' Key "Chapter7".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Chapter7") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Chapter7"))
        ' The heading text, followed directly by the 7.1 number.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' Example: "7.1.", with Paragraph_Integer at the 1 set for the chapter.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The 7.1 default cites point 5.1 as literal text and contains a typographic apostrophe.
        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 5.1, the latter’s identification number to each individual item of pressure equipment that satisfies the applicable requirements of Directive 2014/68/EU."
        ' Key "Chapter71".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Chapter71") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Chapter71"))
        ' The 7.1 text, followed by a spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Paragraph_Integer += 1

        ' Paragraph_Integer goes from 1 to 2, so this builds "7.2.".
        Text_String = CStr(Chapter_Integer) + "." + CStr(Paragraph_Integer) + "."
        ' After the increment this prints "7.2.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The 7.2 text, two sentences in one replaceable string.
        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for each pressure equipment model and keep it at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment model for which it has been drawn up."
        ' Key "Chapter72".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Chapter72") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Chapter72"))
        ' The 7.2 text, followed by a spacer before its unnumbered description.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        ' This text belongs to 7.2 and prints without a number.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Description15") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Description15"))
        ' The 7.2 description, followed by the spacer that closes chapter 7.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  8
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer = 8
        ' Chapter 8 has no numbered paragraphs, only "8." followed by its text and three bullets.
        Paragraph_Integer = 1

        ' 8 + "." gives "8.". Chapter_Integer is set directly above, so it does not depend on
        ' chapter 7's value.
        Text_String = CStr(Chapter_Integer) + "."
        ' Chapter 8 prints its text straight after "8." with no separate heading line, like
        ' chapter 3.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default ends with a colon that introduces three bullets, and the 10-year period is
        ' fixed text.
        Text_String = "The manufacturer shall, for a period ending 10 years after the pressure equipment has been placed on the market, keep at the disposal of the national authorities:"
        ' The key here is "Punktor8", not "Chapter8" like the other chapter texts. The lookup uses
        ' the string exactly as written, so renaming it to match its neighbours would read a
        ' different entry.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor8") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor8"))
        ' The chapter 8 text, followed by a spacer and then its bullets.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' First of three bullets for the chapter 8 list.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The first chapter 8 bullet. It cites point 5.1 as literal text. The keys for this list
        ' run "Punktor81" to "Punktor83".
        Text_String = "the documentation referred to in point 5.1,"
        ' Key "Punktor81", section "PrintModuleE1_Page_05".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor81") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor81"))
        ' The first bullet's text, followed by the spacer.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the second chapter 8 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default cites point 5.5, which page 4 prints as "5.5." through its counter. The text
        ' does not follow that counter if it changes.
        Text_String = "the change referred to in point 5.5, as approved,"
        ' Key "Punktor82".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor82") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor82"))
        ' The second bullet's text.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = CStr(SpecialChar.Character_01)
        ' Glyph for the last chapter 8 bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default cites points 5.3, 5.5, 6.3 and 6.4 as literal text. Those numbers match what
        ' pages 3 and 4 print only while their counter assignments stay as they are.
        Text_String = "the decisions and reports of the notified body referred to in points 5.3, 5.5, 6.3 and 6.4."
        ' Key "Punktor83", the last lookup on page 5.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor83") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_05", "Punktor83"))
        ' Page 5 ends on the last chapter 8 bullet with no trailing empty-text call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------

    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------
    'PrintModuleE1_Page_06
    Sub PrintModuleE1_Page_06(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Page
        '.......................................................................................................................................................................

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  9
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer = 9
        ' Page 6 sets chapter 9 directly and leaves page 5's final 8 unused, so this page prints
        ' the same on its own. Chapter 9 has no numbered paragraphs.
        Paragraph_Integer = 1

        ' 9 + "." gives "9.", with the number call arguments used throughout.
        Text_String = CStr(Chapter_Integer) + "."
        ' Chapter 9 prints its text straight after "9." with no separate heading line.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The whole chapter 9 text, printed straight after the number.
        Text_String = "Each notified body shall inform its notifying authorities of quality system approvals issued or withdrawn and shall periodically or upon request, make available to its notifying authorities the list of quality system approvals refused, suspended or otherwise restricted."
        ' Key "Chapter9", section "PrintModuleE1_Page_06".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Chapter9") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Chapter9"))
        ' The chapter 9 text, followed by a spacer before its description.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '.......................................................................................................................................................................
        Text_String = "Each notified body shall inform the other notified bodies of quality system approvals which it has refused, suspended or withdrawn, and, upon request, of quality system approvals which it has issued."
        ' This text belongs to chapter 9 and prints without a number.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Description16") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Description16"))
        ' The chapter 9 description, followed by the spacer before chapter 10.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '.......................................................................................................................................................................
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------
        'Chapter  10
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Chapter_Integer += 1
        ' After the increment just above this is chapter 10, the last chapter; no paragraph number
        ' is printed in it.
        Paragraph_Integer = 1

        ' CStr(10) + "." gives "10.", three characters with no padding. The number takes one more
        ' character than the single-digit chapters, and nothing here adjusts for it.
        Text_String = CStr(Chapter_Integer) + "."
        ' Example: "10.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 10 heading default; its description follows with no spacer between them.
        Text_String = "Authorised representative"
        ' Key "Chapter10".
        If LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Chapter10") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Chapter10"))
        ' The heading text through the multi-line call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Chapter 10's description follows its heading with no empty-text call between, and
        ' nothing is printed after it on this last page.
        Text_String = "The manufacturer’s obligations set out in points 3, 5.1, 5.5, 7 and 8 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        ' The default cites points 3, 5.1, 5.5, 7 and 8 as literal text and contains a typographic
        ' apostrophe. Key "Description17" ends the run of description keys.
        If LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Description17") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleE1_Page_06", "Description17"))
        ' The last call of page 6 and of the module's output, made with the same arguments as
        ' every other text call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '-----------------------------------------------------------------------------------------------------------------------------------------------------------------------

    End Sub
    '---------------------------------------------------------------------------------------------------------------------------------------------------------------------------

End Module
