Imports System.IO
Imports System.Drawing.Printing

''' <summary>
''' Prints the Module H1 procedure text over eight pages, one Sub per page, each drawing into the
''' PrintPageEventArgs it is given. Each entry starts from English default text and replaces it with
''' Language_STD.LanguagePrint_Get_Word(section, key) when that returns a non-empty string. Page
''' ends move with the print language. Items that end a page when
''' ComboBox_PrintLanguage.SelectedIndex is 0 open the next page for any other index ("PL"). Every page
''' after the first therefore restates Chapter_Integer and Paragraph_Integer, so both layouts number
''' alike. The printed numbers must stay as they are, because the procedure text refers to its own
''' points (3.1, 3.2, 3.5, 4.1, 4.4, 5.3, 5.4 and others).
''' </summary>
Module PrintModuleH1_STD
    ''' <summary>
    ''' Shared scratch text for every entry on every page. Each entry assigns it before printing, so
    ''' no value carries over from one entry to the next.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' Parts of the page 1 title, joined as Text_String_01 &amp; " - " &amp; Text_String_02 &amp; "
    ''' " &amp; Text_String_03. With no translations found, that gives "Conformity assessment
    ''' procedure - Module H1".
    ''' </summary>
    Private Text_String_01 As String = ""
    ''' <summary>
    ''' Middle title word, set on page 1 from the Lista_00_Language lookup or the default "Module".
    ''' Page 1 is the only Sub that reads or writes it, so its "" initializer is overwritten before
    ''' any print.
    ''' </summary>
    Private Text_String_02 As String = ""
    ''' <summary>
    ''' Module letter for the title. Page 1 sets it to "H1" with no lookup, so this suffix stays the
    ''' same whichever print language is chosen.
    ''' </summary>
    Private Text_String_03 As String = ""

    ''' <summary>
    ''' Numbering state kept at module level across the eight page calls. How far a page counts
    ''' depends on the language branches it took. Later pages therefore assign both counters fixed
    ''' values before printing, instead of trusting what the previous page left.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Second number of the "N.M." labels. Labels built as Chapter_Integer &amp; "." ignore it, so
    ''' its value matters only on lines that join both counters.
    ''' </summary>
    Private Paragraph_Integer As Integer = 1
    '#######################################################################################################
    '\\_PAGE_TK_WO01_Start_###############################################################################
    '#######################################################################################################
    Public Sub PrintModuleH1_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page 1 holds the title, chapters 1 and 2, the chapter 3 heading, 3.1 and the start of
        ' its nested technical documentation list. Both counters are reset to 1 so a repeated
        ' print starts at 1. Otherwise it would carry on from the chapter 8 value left by page 8.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Every page begins with this empty-text call before its first entry. The same call
        ' separates entries throughout the module.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '\\_Nazwa_Module
        Text_String_01 = "Conformity assessment procedure"
        ' Lookup pattern used for every translatable entry. The key is read once to test and once
        ' to assign. A missing or empty translation leaves the English default in place.
        If Not Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") = "" Then
            ' Reached only when the test found a non-empty result. VB's String = treats Nothing as
            ' equal to "", so a lookup that returns Nothing also keeps the English default.
            Text_String_01 = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")
        End If

        ' English fallback for the middle title word. It applies when the caption key below has no
        ' non-empty entry for the chosen print language.
        Text_String_02 = "Module"
        ' This label comes from the Lista_00_Language section under a control caption key, not
        ' from this page's own section. The title therefore uses the same word as that caption.
        If Not Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") = "" Then
            ' Section and key are passed as two literal strings, the key with its dot. The
            ' language data must hold the entry under exactly this pair for the caption word to
            ' replace "Module".
            Text_String_02 = Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
        End If

        ' The module letter has no lookup and prints the same in every language.
        Text_String_03 = "H1"

        ' The joiners " - " and " " are literals outside any lookup, so only the first two parts
        ' translate. With translations A and B the title reads A & " - " & B & " H1".
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03

        ' This is the only call in the module drawn with Font_Bold_16. Its arguments (1, 4, 7,
        ' ..., 5) also differ from the number-label pattern (1, 1, 7, ..., 4), so copy this line,
        ' not a label line, for another title of this weight.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)


        ' Separator call between the title and the first chapter label, using the same empty-text
        ' pattern that opens the page.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter labels read "N.": concatenating an Integer with & gives its decimal text, so 1
        ' becomes "1.".
        Text_String = Chapter_Integer & "."

        ' Chapter label and chapter text are two separate draw calls. This call passes only "1.",
        ' and the multi-line call below passes the words, so the two must stay paired and in this
        ' order.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Wprowadzenie enclosure
        Text_String = "Module H1 (Conformity based on full quality assurance plus design examination)"
        ' Section PrintModuleH1_Page_01 with key Chapter1 holds the chapter 1 heading. Each page
        ' uses its own name as its lookup section, except where a key is read from another page's
        ' section.
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter1") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter1")
        End If
        ' The chapter 1 heading and its description are printed by two multi-line calls with no
        ' separator call between them, unlike the separator calls placed between list items.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Description1 names points 2 and 6. The module prints those as the chapter labels "2." on
        ' this page and "6." on page 8, so the references hold only while the counters reach
        ' exactly those values there.
        Text_String = "Conformity based on full quality assurance plus design examination and special surveillance of the final assessment is the conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2 and 6, and ensures and declares on his sole responsibility that the pressure equipment concerned satisfy the requirements of Directive 2014/68/EU that apply to it."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Description1") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Description1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Separator call placed before the counters change. Every chapter label in this module
        ' ("1." to "8.") comes right after a separator call.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each new chapter increments Chapter_Integer and resets Paragraph_Integer to 1, so its
        ' first sub-point reads "N.1.".
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        ' Chapter_Integer is now 2, so this builds "2.". The trailing dot is part of every label
        ' string, so sub-points read "3.1." rather than "3.1".
        Text_String = Chapter_Integer & "."

        ' Same label arguments as "1." above. Chapter labels differ only in the text passed.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Manufacturing
        Text_String = "Manufacturing"
        ' Chapter2 holds the heading "Manufacturing". Like Chapter1, it is followed by its
        ' description with no separator call between them.
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter2") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Description2 refers to points 3, 4 and 5. Those are the chapter labels printed on page
        ' 1, page 4 and page 6, and the counter assignments on those pages keep the references
        ' matching.
        Text_String = "The manufacturer shall operate an approved quality system for design, manufacture and final product inspection and testing of the products concerned as specified in point 3 and shall be subject to surveillance as specified in point 5. The adequacy of the technical design of the pressure equipment shall have been examined in accordance with point 4."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Description2") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Description2")
        End If
        ' Description2 ends chapter 2. The separator and counter step that follow open chapter 3.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter_Integer goes from 2 to 3 here. With the Paragraph_Integer reset on the next
        ' line, this gives "3." now and "3.1." for the first sub-point.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        ' Builds "3.", the last chapter label on page 1. Pages 2 to 4 keep Chapter_Integer at 3 by
        ' assigning it directly instead of relying on this value.
        Text_String = Chapter_Integer & "."

        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Quality system
        Text_String = "Quality system"
        ' Chapter3 holds the heading "Quality system". The 3.1 label follows it directly, with no
        ' separator call in between.
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter3") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '3.1 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Chapter_Integer 3 and Paragraph_Integer 1 give "3.1.". Page 1 never increments
        ' Paragraph_Integer, so this is its only sub-point label.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter31 holds the body of 3.1 itself, not a heading. Sub-point keys join the chapter
        ' and paragraph digits without a dot.
        Text_String = "The manufacturer shall lodge an application for assessment of his quality system with the notified body of his choice, for the pressure equipment concerned."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter31") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Chapter31")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Separator call between the 3.1 body and the sentence that introduces its list.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description3 ends with a colon. It introduces the Character_01 list that runs from
        ' Punktor31 here to Punktor34 on page 2.
        Text_String = "The application shall include:"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Description3") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Description3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Each list item is a separator call, then a marker call, then a text call. Copying or
        ' moving an item means moving all three together.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Character_01 marks top-level list items; Character_02 marks items nested under a
        ' preceding "following elements:" entry. Markers are drawn with SpecialChar.Font_Normal_11
        ' rather than the body font, and each marker is always paired with that font.
        Text_String = SpecialChar.Character_01
        ' The marker is drawn with the same arguments as a number label except for the font. A
        ' bullet item and a numbered point therefore share one call pattern.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor31 is the first top-level item. Keys for the 3.1 list run from Punktor31 to
        ' Punktor34, and nested items add a third digit (Punktor311 and up).
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his name and address as well,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor31") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor31")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor32 ends with "following elements:". Description7 on page 3 calls this entry
        ' "point 3.1, second indent", so it must stay the second Character_01 item of the list.
        Text_String = "the technical documentation for one model of each type of pressure equipment intended to be manufactured. The technical documentation shall, wherever applicable, contain at least the following elements:"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor32") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor32")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Start of the nested level. These items belong to the technical documentation item above,
        ' so they take Character_02.
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor311 is the first nested item. Page 5 prints the same English text under key
        ' Punktor4231 in section PrintModuleH1_Page_05, so the two need separate translations.
        Text_String = "a general description of the pressure equipment,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor311") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor311")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor312 has the same default as page 5's Punktor4232. Editing the English wording
        ' here does not change the 4.2 copy.
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor312") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor312")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor313 is the last nested item on this page. Its English default appears again on
        ' page 5 as Punktor4233.
        Text_String = "descriptions and explanations necessary for the understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor313") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_01", "Punktor313")
        End If
        ' Page 1 ends in the middle of the nested list. Page 2 picks it up with further
        ' Character_02 items and no heading.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub


    ''' <summary>
    ''' Page 2 holds the rest of the 3.1 nested list, the last top-level items of 3.1, then 3.2 and
    ''' its list. Under index 0 only, it also holds the final 3.2 item.
    ''' </summary>
    Public Sub PrintModuleH1_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page 1 ends on a text call with no trailing separator. This opening separator therefore
        ' stands between Punktor313 and the continued list, the same single separator used between
        ' items within a page.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        ' Character_02 again, because items four to six of the nested technical documentation list
        ' (Punktor314 to Punktor316) continue here.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor314 is read from section PrintModuleH1_Page_02, not page 1's section. The
        ' translations of this one list are split across two sections at the page boundary.
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor314") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor314")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor315. Its page 5 counterpart Punktor4235 adds ", and" at the end, so the two
        ' defaults are not identical strings.
        Text_String = "results of design calculations made, examinations carried out, etc.,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor315") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor315")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor316 closes the nested list. The item after it returns to the top level.
        Text_String = "test reports,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor316") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor316")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Back to the top level of the 3.1 list after the nested items, hence Character_01.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor33 is the third top-level item of 3.1. Punktor71 on page 8 refers back to this
        ' documentation as "point 3.1".
        Text_String = "the documentation concerning the quality system,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor33") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor33")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor34 ends with a full stop and closes the 3.1 list. The separator below precedes
        ' the 3.2 label.
        Text_String = "a written declaration that the same application has not been lodged with any other notified body."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor34") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor34")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' Fixed at 3.2 rather than incremented. Page 1 leaves Paragraph_Integer at 1, and
        ' assigning the value keeps this label right whatever page 1 counts.
        Chapter_Integer = 3
        Paragraph_Integer = 2
        ' Builds "3.2." from the values just assigned. Chapter33 on page 3 and Description10 on
        ' page 4 refer to this point by that number.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter32 is the body of 3.2. Description4 and Description5 continue it as separate
        ' entries, each after a separator call.
        Text_String = "The quality system shall ensure compliance of the pressure equipment with the requirements of Directive 2014/68/EU that apply to it."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Chapter32") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Chapter32")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "All the elements, requirements and provisions adopted by the manufacturer shall be documented in a systematic and orderly manner in the form of written policies, procedures and instructions. This quality system documentation shall permit a consistent interpretation of the quality programmes, plans, manuals and records."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Description4") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Description4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description5 ends with a colon. It introduces the 3.2 list, Punktor321 to Punktor327,
        ' which spans pages 2 and 3.
        Text_String = "It shall, in particular, contain an adequate description of:"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Description5") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Description5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor321 is the first of the seven 3.2 items. All of them use Character_01, because
        ' this list has no nested level.
        Text_String = "the quality objectives and the organisational structure, responsibilities and powers of the management with regard to design and product quality,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor321") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor321")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the technical design specifications, including standards, that will be applied and, where relevant harmonised standards will not be applied in full, the means that will be used to ensure that the essential safety requirements of Directive 2014/68/EU that apply to the pressure equipment will be met,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor322") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor322")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor323 is the last 3.2 item printed unconditionally on page 2. Under "PL" the page
        ' ends after it.
        Text_String = "the design control and design verification techniques, processes and systematic actions that will be used when designing the pressure equipment pertaining to the pressure equipment type covered, particularly with regard to materials in accordance with point 4 of Annex I (Directive 2014/68/EU),"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor323") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_02", "Punktor323")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Under the language at index 0, the last item of 3.2 ends page 2 and is printed as
        ' written, with no translation lookup. Under "PL" the same item opens page 3 instead, with
        ' lookup key Punktor324. This test reads SelectedIndex while page 3 tests Text. The item
        ' prints exactly once only when just one of the two tests holds for the chosen language,
        ' so change both together.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            ' Page 3 guards its copy of this item with SelectedIndex <> 0, the exact complement of
            ' this test. For any index, including -1 when no entry is selected, the item therefore
            ' appears on exactly one page.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Under index 0 this line is the only source of the item's text. No section or key is
            ' consulted, so a Punktor324 translation has no effect in this layout.
            Text_String = "the corresponding manufacturing, quality control and quality assurance techniques, processes and systematic actions that will be used, particularly the procedures for the permanent joining of parts as approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

    End Sub
    ''' <summary>
    ''' Page 3 holds the rest of the 3.2 list, then 3.3 and 3.4. Under index 0 it also holds the
    ''' start of 3.5; under "PL" it first carries the item moved from page 2.
    ''' </summary>
    Public Sub PrintModuleH1_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Under index 0 this separator follows the item that ended page 2; under "PL" it follows
        ' Punktor323. In both layouts one separator precedes the next item.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' "PL" counterpart of the index-0 block at the end of page 2. The item moves here so page
        ' 2 ends one entry earlier for that language. Its English default matches the text printed
        ' on page 2, so both layouts carry the same wording when no translation exists.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            Text_String = SpecialChar.Character_01
            ' Marker and text here mirror the index-0 block on page 2. The difference is that this
            ' copy consults key Punktor324 in section PrintModuleH1_Page_03.
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "the corresponding manufacturing, quality control and quality assurance techniques, processes and systematic actions that will be used, particularly the procedures for the permanent joining of parts as approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor324") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor324")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Trailing separator of the block. Under "PL" it sits between Punktor324 and
            ' Punktor325, while under index 0 the page's opening separator alone precedes
            ' Punktor325.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If

        ' Fifth 3.2 item, printed in both layouts, so its Punktor325 lookup runs whatever language
        ' is chosen.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the examinations and tests that will be carried out before, during and after manufacture, and the frequency with which they will be carried out,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor325") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor325")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the quality records, such as inspection reports and test data, calibration data, reports concerning the qualifications or approvals of the personnel concerned, particularly those of the personnel undertaking the permanent joining of parts and the non-destructive tests in accordance with points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU), etc.,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor326") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor326")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor327 ends with a full stop and is the last 3.2 item. The separator below leads to
        ' 3.3.
        Text_String = "the means of monitoring the achievement of the required design and pressure equipment quality and the effective operation of the quality system."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor327") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Punktor327")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)





        ' Restated as 3.3 because page 2 sets 3.2 and never increments. The increment further down
        ' then gives 3.4.
        Chapter_Integer = 3
        Paragraph_Integer = 3
        ' Builds "3.3." from the two values assigned just above, whatever page 2 left behind.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter33 refers back to point 3.2, the label page 2 produces from its fixed values.
        Text_String = "The notified body shall assess the quality system to determine whether it satisfies the requirements referred to in point 3.2."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Chapter33") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Chapter33")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "It shall presume conformity with those requirements in respect of the elements of the quality system that comply with the corresponding specifications of the relevant harmonised standard. In addition to experience in quality management systems, the auditing team shall have at least one member experienced as an assessor in the relevant pressure equipment field and pressure equipment technology concerned, and knowledge of the applicable requirements of Directive 2014/68/EU. The audit shall include an assessment visit to the manufacturer’s premises."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description6") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' "point 3.1, second indent" in Description7 is the Punktor32 item on page 1, the second
        ' Character_01 marker under 3.1. Reordering the top-level items there would break this
        ' reference.
        Text_String = "The auditing team shall review the technical documentation referred to in point 3.1, second indent, to verify the manufacturer’s ability to identify the applicable requirements of Directive 2014/68/EU and to carry out the necessary examinations with a view to ensuring compliance of the pressure equipment with those requirements."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description7") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description8 and Description9 are separate entries with a separator call between them,
        ' so each has its own key and translation.
        Text_String = "The manufacturer or his authorised representative shall be notified of the decision."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description8") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The notification shall contain the conclusions of the audit and the reasoned assessment decision."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description9") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Description9")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' Paragraph_Integer goes from 3 to 4, giving "3.4." in both layouts, because the value 3
        ' was assigned a few steps earlier on this page.
        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter34 is the last entry page 3 prints under "PL".
        Text_String = "The manufacturer shall undertake to fulfil the obligations arising out of the quality system as approved and to maintain it so that it remains adequate and efficient."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Chapter34") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_03", "Chapter34")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Under index 0, paragraph 3.5 starts at the foot of this page, taking Paragraph_Integer
        ' from 4 to 5, and its text is printed without a lookup. Under "PL" the page stops after
        ' 3.4, and page 4 prints the 3.5 heading with the Chapter35 translation.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then


            ' Separator inside the index-0 block. Under "PL" the next separator is the one that
            ' opens page 4.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            ' Paragraph_Integer goes from 4 to 5 for the label "3.5.". Page 4 assigns 5 again, so
            ' this increment only affects the label drawn on this page.
            Paragraph_Integer = Paragraph_Integer + 1
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Printed without a lookup. Under index 0 the Chapter35 key on page 4 is therefore not
            ' consulted for this sentence.
            Text_String = "The manufacturer shall keep the notified body that has approved the quality system informed of any intended change to the quality system."
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        End If

    End Sub

    ''' <summary>
    ''' Page 4 holds 3.5 (heading only under "PL"), 3.6, the chapter 4 heading, 4.1, and 4.2 with
    ''' its top-level items. Under index 0 it also holds two nested items.
    ''' </summary>
    Public Sub PrintModuleH1_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Opening separator. Under index 0 it falls between the 3.5 sentence carried over from
        ' page 3 and Description10.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Fixed values rather than increments. Page 3 leaves Paragraph_Integer at 5 under index 0
        ' but at 4 under "PL". Restating 3.5 makes the increment further down give 3.6 in both
        ' layouts.
        Chapter_Integer = 3
        Paragraph_Integer = 5

        ' Under "PL" the 3.5 heading and its first sentence are printed here. Under index 0 they
        ' already ended page 3, and this page continues straight on with the Description10
        ' sentence of 3.5, with no heading of its own.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            ' Builds "3.5." from the assigned 3 and 5. Punktor72 and Punktor73 on page 8 refer to
            ' this point.
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "The manufacturer shall keep the notified body that has approved the quality system informed of any intended change to the quality system."
            ' Chapter35 sits in section PrintModuleH1_Page_04 and is read only inside this block,
            ' so a translation added for it appears only in the "PL" layout.
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter35") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter35")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

        ' Description10 prints in both layouts and refers to point 3.2. It continues 3.5 without a
        ' label of its own.
        Text_String = "The notified body shall evaluate any proposed changes and decide whether the modified quality system will continue to satisfy the requirements referred to in point 3.2 or whether a re-assessment is necessary."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Description10") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Description10")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description11 ends 3.5. The separator and increment below move on to 3.6.
        Text_String = "It shall notify the manufacturer of its decision. The notification shall contain the conclusions of the examination and the reasoned assessment decision."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Description11") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Description11")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer = Paragraph_Integer + 1
        ' Builds "3.6." from the fixed 5 plus one.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter36 and Description12 form 3.6. No list follows, so the next step is the chapter
        ' change.
        Text_String = "Each notified body shall inform its notifying authorities of quality system approvals issued or withdrawn, and shall, periodically or upon request, make available to its notifying authorities the list of quality system approvals refused, suspended or otherwise restricted."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter36") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter36")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Each notified body shall inform the other notified bodies of quality system approvals which it has refused, suspended or withdrawn, and, upon request, of quality system approvals which it has issued."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Description12") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Description12")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Separator call that precedes the chapter 4 label.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)






        ' Chapter 3 becomes 4 from the value fixed at the top of this page, and Paragraph_Integer
        ' restarts at 1 for 4.1.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        '4 
        Text_String = Chapter_Integer & "."

        ' Builds "4." from Chapter_Integer 4.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter4 holds the heading "Design examination". As in chapter 3, the first sub-point
        ' label follows the heading directly.
        Text_String = "Design examination"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter4") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        '4.1 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Chapter_Integer 4 and Paragraph_Integer 1 give "4.1.". Description24 on page 8 refers to
        ' this point.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter41 refers back to "the notified body referred to in point 3.1", the label printed
        ' on page 1.
        Text_String = "The manufacturer shall lodge an application for examination of the design of each item of pressure equipment not covered by a previous design examination with the notified body referred to in point 3.1."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter41") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter41")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' 4.1 becomes 4.2.
        Paragraph_Integer = Paragraph_Integer + 1

        '4.2 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Builds "4.2." from 4 and 2.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter42 ends with "It shall include:". It introduces the top-level list Punktor421 to
        ' Punktor424, whose last item prints on page 5.
        Text_String = "The application shall make it possible to understand the design, manufacture and operation of the pressure equipment, and to assess the conformity with the requirements of Directive 2014/68/EU that apply to it. It shall include:"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter42") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Chapter42")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor421. The 4.2 list keys join chapter, paragraph and position digits, the same
        ' scheme as the 3.1 list.
        Text_String = "the name and address of the manufacturer,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Punktor421") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Punktor421")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor422 repeats the wording of page 2's Punktor34 but ends with a comma. It is a
        ' separate key, so translating one does not translate the other.
        Text_String = "a written declaration that the same application has not been lodged with any other notified body,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Punktor422") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Punktor422")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor423 ends with "following elements:", so the items after it use Character_02 as
        ' the nested level.
        Text_String = "the technical documentation. The documentation shall make it possible to assess the conformity of the pressure equipment with the relevant requirements, and shall include an adequate analysis and assessment of the risk(s). The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design and operation of the pressure equipment. The technical documentation shall, wherever applicable, contain at least the following elements:"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Punktor423") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_04", "Punktor423")
        End If
        ' Last unconditional draw on page 4. Under "PL" the page ends here, and page 5 opens with
        ' the first nested items.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Under index 0 the first two nested items of the technical documentation list in 4.2 end
        ' this page, without lookups. Under "PL" they open page 5 with the Punktor4231 and
        ' Punktor4232 translations.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            ' The index-0 block starts with a separator because the preceding item ended without
            ' one.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            Text_String = SpecialChar.Character_02
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Same English text as page 5's Punktor4231 default, printed here with no lookup.
            Text_String = "a general description of the pressure equipment,"
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            Text_String = SpecialChar.Character_02
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Same default as Punktor4232 on page 5. Editing one copy does not change the other.
            Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If



    End Sub

    ''' <summary>
    ''' Page 5 holds the remaining nested items of 4.2, its last top-level item and 4.3. Under index
    ''' 0 it also holds 4.4.
    ''' </summary>
    Public Sub PrintModuleH1_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Opening separator. Under index 0 it follows the second nested item from page 4; under
        ' "PL" it follows Punktor423.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' "PL" counterpart of the two nested items printed at the end of page 4 under index 0. The
        ' rest of the nested list below prints for every language.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            Text_String = SpecialChar.Character_02
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "a general description of the pressure equipment,"
            ' Punktor4231 lives in section PrintModuleH1_Page_05 and is consulted only in the "PL"
            ' layout.
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4231") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4231")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            Text_String = SpecialChar.Character_02
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
            ' Punktor4232 is the second nested item. The block's trailing separator follows it.
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4232") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4232")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Trailing separator, so the third nested item below is preceded by one separator in
            ' both layouts.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If

        ' From the third nested item on, printing is the same for every language. Keys Punktor4233
        ' to Punktor4236 are consulted in both layouts.
        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "descriptions and explanations necessary for the understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4233") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4233")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor4234's default differs from page 2's Punktor314 by a comma before "where". They
        ' are separate keys holding separate strings.
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU, where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4234") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4234")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "results of design calculations made, examinations carried out, etc., and"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4235") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4235")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor4236 closes the nested list of 4.2.
        Text_String = "test reports,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4236") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor4236")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Character_01 returns to the top level for the last 4.2 item.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor424 ends with a full stop and closes 4.2. The separator below precedes 4.3.
        Text_String = "the supporting evidence for the adequacy of the technical design. This supporting evidence shall mention any documents that have been used, in particular where the relevant harmonised standards have not been applied in full, and shall include, where necessary, the results of tests carried out by the appropriate laboratory of the manufacturer or by another testing laboratory on his behalf and under his responsibility."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor424") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Punktor424")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Set outright to 4.3. Page 4 ends at 4 and 2 in both layouts, but assigning keeps the
        ' label independent of page 4's counting.
        Chapter_Integer = 4
        Paragraph_Integer = 3
        '4.3 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Chapter_Integer 4 and Paragraph_Integer 3 give "4.3.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter43 is the 4.3 body. Description13 and Description14 continue it after separator
        ' calls.
        Text_String = "The notified body shall examine the application, and where the design meets the requirements of Directive 2014/68/EU that apply to the pressure equipment it shall issue an EU design examination certificate to the manufacturer. The certificate shall give the name and address of the manufacturer, the conclusions of the examination, the conditions (if any) for its validity and the data necessary for identification of the approved design. The certificate may have one or more annexes attached."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Chapter43") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Chapter43")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The certificate and its annexes shall contain all relevant information to allow the conformity of manufactured products with the examined design to be evaluated, and to allow for in-service control, where applicable."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Description13") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Description13")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description14 is the last entry printed in both layouts on this page.
        Text_String = "Where the design does not satisfy the applicable requirements of Directive 2014/68/EU, the notified body shall refuse to issue a design examination certificate and shall inform the applicant accordingly, giving detailed reasons for its refusal."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Description14") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_05", "Description14")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        ' Under index 0, 4.4 ends this page: Paragraph_Integer goes from 3 to 4 and the text
        ' prints without a lookup. Under "PL" page 6 prints 4.4 with the Chapter44 translation.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            ' Separator that opens the index-0 block, placed before the counter step.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            ' Paragraph_Integer goes from 3 to 4. Page 6 assigns 4 again, so this increment only
            ' feeds the label on this page.
            Paragraph_Integer = Paragraph_Integer + 1

            '4.4 
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            ' Builds "4.4.". Description24 on page 8 names this point.
            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Printed with no lookup. A Chapter44 translation is used only when page 6 prints 4.4
            ' in the "PL" layout.
            Text_String = "The notified body shall keep itself apprised of any changes in the generally acknowledged state of the art which indicate that the approved design may no longer comply with the applicable requirements of Directive 2014/68/EU, and shall determine whether such changes require further investigation. If so, the notified body shall inform the manufacturer accordingly."
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

    End Sub

    ''' <summary>
    ''' Page 6 holds the rest of 4.4, then 4.5, 4.6, the chapter 5 heading and 5.1. Under index 0 it
    ''' also holds the start of 5.2.
    ''' </summary>
    Public Sub PrintModuleH1_Page_06(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Opening separator. Under index 0 it stands between the 4.4 sentence from page 5 and
        ' Description15.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Both layouts meet at 4.4 here. Index 0 already printed the 4.4 heading at the end of
        ' page 5; "PL" prints it in the block below. The increments further down then give 4.5 and
        ' 4.6 either way.
        Chapter_Integer = 4
        Paragraph_Integer = 4
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            '4.4 
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            ' Builds "4.4." from the values assigned just above.
            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "The notified body shall keep itself apprised of any changes in the generally acknowledged state of the art which indicate that the approved design may no longer comply with the applicable requirements of Directive 2014/68/EU, and shall determine whether such changes require further investigation. If so, the notified body shall inform the manufacturer accordingly."
            ' Chapter44 is read from section PrintModuleH1_Page_06, unlike the untranslated copy
            ' on page 5.
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Chapter44") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Chapter44")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Trailing separator of the block. Under "PL" it sits between the 4.4 sentence and
            ' Description15.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If

        ' Description15 continues 4.4 in both layouts, without a label of its own.
        Text_String = "The manufacturer shall keep the notified body that has issued the EU design examination certificate informed of any modification to the approved design that may affect the conformity with the essential safety requirements of Directive 2014/68/EU or the conditions for validity of the certificate. Such modifications shall require additional approval - from the notified body that issued the EU design examination certificate - in the form of an addition to the original EU design examination certificate."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description15") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description15")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 4.4 becomes 4.5 from the fixed values above.
        Paragraph_Integer = Paragraph_Integer + 1

        '4.5 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Builds "4.5." from the fixed 4 plus one.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter45 is the 4.5 body. Description16 to Description18 follow it as separate entries,
        ' each after a separator call.
        Text_String = "Each notified body shall inform its notifying authorities of the EU design examination certificates and/or any additions thereto which it has issued or withdrawn, and shall, periodically or upon request, make available to its notifying authorities the list of certificates and/or any additions thereto refused, suspended or otherwise restricted."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Chapter45") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Chapter45")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Each notified body shall inform the other notified bodies of the EU design examination certificates and/or any additions thereto which it has refused, withdrawn, suspended or otherwise restricted, and, upon request, of the certificates and/or additions thereto which it has issued."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description16") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description16")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The Commission, the Member States and the other notified bodies may, on request, obtain a copy of the EU design examination certificates and/or additions thereto. On request, the Commission and the Member States may obtain a copy of the technical documentation and of the results of the examinations carried out by the notified body."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description17") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description17")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The notified body shall keep a copy of the EU design examination certificate, its annexes and additions, as well as the technical file including the documentation submitted by the manufacturer until the expiry of the validity of the certificate."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description18") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Description18")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 4.5 becomes 4.6.
        Paragraph_Integer = Paragraph_Integer + 1
        '4.6 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Builds "4.6.". Description24 on page 8 names 4.6 among the obligations.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter46 closes chapter 4. The separator below precedes the chapter 5 label.
        Text_String = "The manufacturer shall keep a copy of the EU design examination certificate, its annexes and additions together with the technical documentation at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Chapter46") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_06", "Chapter46")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 4 becomes 5, and Paragraph_Integer restarts at 1 for 5.1.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        '5 
        Text_String = Chapter_Integer & "."

        ' Builds "5." from Chapter_Integer 5.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Surveillance under the responsibility of the notified body"
        ' Chapter 5 keys are read from the PrintModuleH1_Page_07 section even though this is page
        ' 6. Page 7 reads Chapter52 and Punktor521 from that same section, so whichever page
        ' carries those entries prints the same translated text. Moving these keys to another
        ' section needs the language data moved with them.
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter5") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter5")
        End If
        ' The chapter 5 heading is followed directly by the 5.1 label, with no separator call, as
        ' in chapters 3 and 4.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '5.1 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Chapter_Integer 5 and Paragraph_Integer 1 give "5.1.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter51 also comes from section PrintModuleH1_Page_07, like the other chapter 5 keys
        ' on this page.
        Text_String = "The purpose of surveillance is to make sure that the manufacturer duly fulfils the obligations arising out of the approved quality system."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter51") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter51")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Under index 0, the 5.2 heading and its first item end this page, moving
        ' Paragraph_Integer from 1 to 2. Under "PL" both open page 7 instead, using the same
        ' lookup keys.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            ' Separator at the start of the index-0 block, since Chapter51 ended without one.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            ' Paragraph_Integer goes from 1 to 2. Page 7 assigns 2 again, so this increment only
            ' feeds the label below.
            Paragraph_Integer = Paragraph_Integer + 1
            '5.2 
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            ' Builds "5.2.".
            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Same default and key as the "PL" copy on page 7.
            Text_String = "The manufacturer shall, for assessment purposes, allow the notified body access to the design, manufacture, inspection, testing and storage sites, and shall provide it with all necessary information, in particular:"
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter52") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter52")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Separator between the 5.2 body and its first item, matching the "PL" block on page
            ' 7.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            ' First item of the 5.2 list under index 0. The remaining items, Punktor522 and
            ' Punktor523, print on page 7 in both layouts.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "the quality system documentation,"
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor521") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor521")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

    End Sub

    ''' <summary>
    ''' Page 7 holds the rest of the 5.2 list, then 5.3 and 5.4 with its list of factors. Under
    ''' index 0 it also holds 5.5.
    ''' </summary>
    Public Sub PrintModuleH1_Page_07(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Opening separator. Under index 0 it follows Punktor521 from page 6; under "PL" it
        ' follows Chapter51.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Fixed at 5.2 so the increments below give 5.3 and 5.4 in both layouts. Page 6 leaves
        ' Paragraph_Integer at 2 under index 0 but at 1 under "PL", because 5.2 is only counted
        ' there for index 0.
        Chapter_Integer = 5
        Paragraph_Integer = 2

        ' "PL" counterpart of the 5.2 heading and first item printed at the end of page 6 under
        ' index 0. Section and keys match page 6, so the wording is identical in both layouts.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            '5.2 
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            ' Builds "5.2." from the assigned 5 and 2.
            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "The manufacturer shall, for assessment purposes, allow the notified body access to the design, manufacture, inspection, testing and storage sites, and shall provide it with all necessary information, in particular:"
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter52") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter52")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Separator between the 5.2 body and its first item, matching page 6's block.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = "the quality system documentation,"
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor521") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor521")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Trailing separator, so Punktor522 below is preceded by one separator in both
            ' layouts.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If

        ' Second 5.2 item, printed for every language.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor522 covers the design records and Punktor523 the manufacturing records. Both are
        ' top-level Character_01 items of 5.2.
        Text_String = "the quality records as provided for by the design part of the quality system, such as results of analyses, calculations, tests, etc.,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor522") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor522")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor523 ends with a full stop and closes the 5.2 list.
        Text_String = "the quality records as provided for by the manufacturing part of the quality system, such as inspection reports and test data, calibration data, qualification reports on the personnel concerned, etc."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor523") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor523")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 5.2 becomes 5.3.
        Paragraph_Integer = Paragraph_Integer + 1
        '5.3 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Builds "5.3." from 2 plus one. Punktor73 on page 8 names 5.3.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter53 is the whole body of 5.3. The separator below leads straight to 5.4.
        Text_String = "The notified body shall carry out periodic audits to make sure that the manufacturer maintains and applies the quality system and shall provide the manufacturer with an audit report. The frequency of periodic audits shall be such that a full reassessment is carried out every three years."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter53") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter53")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' 5.3 becomes 5.4.
        Paragraph_Integer = Paragraph_Integer + 1
        '5.4 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Builds "5.4.". Punktor73 on page 8 names this point together with 5.3.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter54 is a one-sentence body. Description19 continues it and introduces the factor
        ' list.
        Text_String = "In addition, the notified body may pay unexpected visits to the manufacturer."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter54") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Chapter54")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description19 ends with a colon. It introduces the five factors Punktor541 to
        ' Punktor545, all at the top level.
        Text_String = "The need for such additional visits, and the frequency thereof, will be determined on the basis of a visit control system operated by the notified body. In particular, the following factors must be considered in the visit control system:"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Description19") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Description19")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor541 is the first factor. The key digits follow the item's position in the 5.4
        ' list.
        Text_String = "the category of the equipment,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor541") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor541")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the results of previous surveillance visits,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor542") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor542")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the need to follow up corrective action(s),"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor543") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor543")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "special conditions linked to the approval of the system, where applicable,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor544") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor544")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor545 ends with a full stop and is the last factor.
        Text_String = "significant changes in manufacturing organisation, policy or techniques."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor545") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_07", "Punktor545")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Separator between the factor list and Description20.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "During such visits, the notified body may, if necessary, carry out product tests, or have them carried out, in order to check the proper functioning of the quality system. It shall provide the manufacturer with a visit report and, if tests have been carried out, with a test report."
        ' Read from the PrintModuleH1_Page_08 section although printed on page 7. Page 8 reads the
        ' remaining 5.4 and 5.5 keys (Chapter55, Description21, Description22) from that section
        ' too.
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description20") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description20")
        End If
        ' Description20 is the last entry printed in both layouts. Under "PL" the page ends after
        ' it.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Under index 0, 5.5 ends this page: Paragraph_Integer goes from 4 to 5 and the text
        ' prints as written. Under "PL" page 8 prints 5.5 with the Chapter55, Description21 and
        ' Description22 translations.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            ' The index-0 block starts with a separator because Description20 ended without one.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            ' Paragraph_Integer goes from 4 to 5. Page 8 assigns 5 again, so this increment only
            ' feeds the label below.
            Paragraph_Integer = Paragraph_Integer + 1
            ' Builds "5.5.".
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' The 5.5 heading is printed without a lookup. A Chapter55 translation is consulted
            ' only on page 8 under "PL".
            Text_String = "Special surveillance of the final assessment"
            ' No separator call between the heading and the next sentence. Page 8's "PL" block
            ' uses the same pairing, so both layouts match here.
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' "section 3.2 of Annex I" refers to the directive, not to the 3.2 label produced on
            ' page 2.
            Text_String = "Final assessment as referred to in section 3.2 of Annex I (Directive 2014/68/EU) is subject to increased surveillance in the form of unexpected visits by the notified body. In the course of such visits, the notified body shall conduct examinations on the pressure equipment."
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Separator between the two sentences of 5.5, as in page 8's block.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            Text_String = "It shall provide the manufacturer with a visit report and, if tests have been carried out, with a test report."
            ' Last draw of page 7 under index 0. Page 8's opening separator follows it.
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If

    End Sub

    ''' <summary>
    ''' Page 8 holds 5.5 (under "PL" only), then chapters 6, 7 and 8.
    ''' </summary>
    Public Sub PrintModuleH1_Page_08(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Opening separator. Under index 0 it is the only separator call before the "6." label,
        ' since 5.5 already printed on page 7.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Restated as 5.5 because page 7 leaves Paragraph_Integer at 5 under index 0 and at 4
        ' under "PL". The chapter increment below then gives 6 in both layouts.
        Chapter_Integer = 5
        Paragraph_Integer = 5

        ' "PL" counterpart of 5.5 from the end of page 7. Spacing between heading and text matches
        ' that block, so both layouts lay out the paragraph the same way.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then

            ' Builds "5.5." from the assigned values.
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

            PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Chapter55 holds the 5.5 heading, read from this page's own section.
            Text_String = "Special surveillance of the final assessment"
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter55") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter55")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Description21 refers to section 3.2 of Annex I, fixed text independent of the
            ' counters.
            Text_String = "Final assessment as referred to in section 3.2 of Annex I (Directive 2014/68/EU) is subject to increased surveillance in the form of unexpected visits by the notified body. In the course of such visits, the notified body shall conduct examinations on the pressure equipment."
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description21") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description21")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

            ' Description22 closes 5.5 in the "PL" layout.
            Text_String = "It shall provide the manufacturer with a visit report and, if tests have been carried out, with a test report."
            If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description22") = "" Then
                Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description22")
            End If
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            ' Trailing separator. Under "PL" it precedes "6.", matching the single separator the
            ' opening call gives under index 0.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        End If

        ' Chapter 5 becomes 6, and Paragraph_Integer restarts at 1 for 6.1.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        '6 
        Text_String = Chapter_Integer & "."

        ' Builds "6." from 5 plus one. Description1 on page 1 and Description24 below refer to
        ' point 6.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter6 holds the heading. The 6.1 label follows directly without a separator call, as
        ' in chapters 3 to 5.
        Text_String = "CE marking and EU declaration of conformity"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter6") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '6.1 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Builds "6.1." from 6 and 1.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter61 refers to point 3.1 on page 1.
        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 3.1, the latter’s identification number to each individual item of pressure equipment that satisfies the applicable requirements of Directive 2014/68/EU."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter61") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter61")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 6.1 becomes 6.2.
        Paragraph_Integer = Paragraph_Integer + 1

        '6.2 
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."

        ' Builds "6.2." from 6 plus one increment.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter62 is the 6.2 body. Description23 continues it after a separator call.
        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for each pressure equipment model and keep it at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment model for which it has been drawn up and shall mention the number of the design examination certificate."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter62") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter62")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description23 ends chapter 6. The separator below precedes the chapter 7 label.
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description23") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description23")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' Chapter 6 becomes 7. Chapter 7 prints no sub-point labels, so the reset only keeps the
        ' usual pattern.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        '7 
        Text_String = Chapter_Integer & "."

        ' Builds "7.". Description24 names point 7.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter7 ends with a colon. Unlike the short headings after "3." to "6.", the text after
        ' "7." is body text, and its items Punktor71 to Punktor73 are top-level Character_01
        ' entries.
        Text_String = "The manufacturer shall, for a period ending 10 years after the pressure equipment has been placed on the market, keep at the disposal of the national authorities:"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter7") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor71 refers to point 3.1, the label printed on page 1.
        Text_String = "the documentation concerning the quality system referred to in point 3.1,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Punktor71") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Punktor71")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' "point 3.5" in this text refers to the paragraph printed as 3.5 on pages 3 and 4. The
        ' fixed counter values there keep the two aligned.
        Text_String = "the change referred to in point 3.5, as approved,"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Punktor72") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Punktor72")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor73 names points 3.5, 5.3 and 5.4. Those labels come from pages 3 or 4 and page 7.
        Text_String = "the decisions and reports of the notified body referred to in points 3.5, 5.3 and 5.4."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Punktor73") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Punktor73")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' Chapter 7 becomes 8.
        Chapter_Integer = Chapter_Integer + 1
        ' Paragraph_Integer is reset here as well, though chapter 8 prints no sub-point label
        ' either.
        Paragraph_Integer = 1

        '8 
        Text_String = Chapter_Integer & "."

        ' Builds "8.", the last label. Page 8 leaves Chapter_Integer at 8 and Paragraph_Integer at
        ' 1 until page 1 assigns them again.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter8 holds the heading "Authorised representative". Its body follows with no
        ' separator call, as for chapters 1 and 2.
        Text_String = "Authorised representative"
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter8") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Chapter8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This text names points 3.1, 3.5, 4.1, 4.2, 4.4, 4.6, 6 and 7, all labels produced by the
        ' counters on pages 1 to 8. Renumbering any page would leave these references pointing at
        ' the wrong paragraphs.
        Text_String = "The manufacturer’s authorised representative may lodge the application referred to in points 4.1 and 4.2 and fulfil the obligations set out in points 3.1, 3.5, 4.4, 4.6, 6 and 7, on his behalf and under his responsibility, provided that they are specified in the mandate."
        If Not Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description24") = "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintModuleH1_Page_08", "Description24")
        End If
        ' Final draw of the module. Page 8 ends on a text call without a trailing separator call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


    End Sub

End Module
