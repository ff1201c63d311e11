''' <summary>
''' Prints the Module H text across six page routines, one per printed page, each given the
''' PrintPageEventArgs of the page being drawn. Every block follows one pattern: a number or bullet
''' through PrintText_STD, then its text through PrintText_MultiLine_STD, with an empty-text
''' PrintText_STD call between blocks.
''' </summary>
Module PrintModuleH_STD

    ''' <summary>
    ''' These strings are shared by all six pages. Each block overwrites Text_String before use, so
    ''' no text carries from one block or page to the next. The three numbered strings are used only
    ''' for the title line.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Page 1 fills these three fields on each of its calls, before it joins them into the title. A
    ''' language switch between two print runs therefore shows up in the title of the next run. No
    ''' other page reads them.
    ''' </summary>
    Dim Text_String_01 As String = ""
    Dim Text_String_02 As String = ""
    Dim Text_String_03 As String = ""

    ''' <summary>
    ''' These are module-level, so their values survive between page calls. Pages 2 to 6 set them to
    ''' absolute values before their first numbered block, so their numbering does not depend on an
    ''' earlier page having run. Page 1 resets both to 1 and counts up from there.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Chapters 6, 7 and 8 also reset this counter to 1, but they never print a paragraph label.
    ''' Those resets leave the state consistent; they change nothing on the page.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1


    ''' <summary>
    ''' The first page holds the title line, chapters 1 and 2, and chapter 3 up to the third item of
    ''' the nested technical documentation list, which continues on page 2.
    ''' </summary>
    Public Sub PrintModuleH_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The reset makes a second print run start at "1." again instead of continuing from the
        ' values page 6 left behind (8 and 1).
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Every page starts with this empty-text call before its first visible line; keep it so
        ' the top gap matches on all pages.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each text starts as the English literal and is replaced only when LanguagePrint_Get_Word
        ' returns a non-empty string. A missing translation therefore prints English rather than a
        ' blank block. The lookup is made twice, once to test and once to read.
        Text_String_01 = "Conformity assessment procedure"
        ' The title words come from the shared sections "PrintGlobalString" and
        ' "Lista_00_Language", unlike the body texts, which use this routine's own section name.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then
            ' The second call repeats the lookup with the same section and key. Whatever the test
            ' found is read again here and replaces the English default. An empty result leaves
            ' "Conformity assessment procedure" in place.
            Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")
        End If

        Text_String_02 = "Module"
        ' The key "ModuleTypeLabel.Text" is passed as one whole string, dot included. It is looked
        ' up in "Lista_00_Language", so a translation for this word must be stored under that
        ' exact key in that section.
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then
            Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
        End If

        ' The module letter is never looked up and stays "H" in every language.
        Text_String_03 = "H"

        ' In English this yields "Conformity assessment procedure - Module H".
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        ' The title call differs from the number and bullet calls in its second argument (4
        ' instead of 1), its font (Font_Bold_16) and its fifth argument (5 instead of 4). The last
        ' four arguments, the two brushes, False and e, are the same in every PrintText_STD call
        ' in this module.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Every gap call in the module uses the same arguments: 0, 0, 5, Font_Normal_11, 4 and an
        ' empty string. Changing one of them alters only that one gap. All spacing between blocks
        ' comes from these calls, not from the text calls.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Integer & "." joins as text, so Chapter_Integer 1 gives "1.".
        Text_String = Chapter_Integer & "."
        ' The label is drawn with the same 1, 1, 7 arguments as the bullet marks. Numbered
        ' paragraphs and list items therefore start their marker from the same call shape, and
        ' only the font differs for bullets.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Body keys live in the section named after the page routine that prints them. A block
        ' moved to another page needs its key moved to that page's section too, or the lookup
        ' finds nothing and English is printed.
        Text_String = "Module H (Conformity based on full quality assurance)"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter1")
        End If
        ' Every body text in this module goes through PrintText_MultiLine_STD with the same 2, 4,
        ' Font_Normal_11, 4 arguments; only the text changes. Any difference in layout between
        ' blocks therefore comes from the PrintText_STD calls around them.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "Conformity based on full quality assurance is the conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2 and 5, and ensures and declares on his sole responsibility that the pressure equipment concerned satisfies the requirements of Directive 2014/68/EU that apply to it."
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Description1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Description1")
        End If
        ' Description1 follows the chapter heading with no gap call between them. Heading and
        ' description print as consecutive runs of text under the single "1." label.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This gap separates chapter 1 from chapter 2. With the paragraph reset that follows, it
        ' marks the boundary between two chapters.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' CHAPTER 2
        Chapter_Integer += 1
        ' Paragraph numbering restarts with each chapter.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        ' After the increment, Chapter_Integer is 2, so this prints "2.". Only the chapter number
        ' appears; chapter headings never include the paragraph counter.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Manufacturing"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter2")
        End If
        ' The Chapter2 key holds only the short heading "Manufacturing". Its explanatory sentence
        ' is a separate key, Description2, printed directly below with no gap.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "The manufacturer shall operate an approved quality system for design, manufacture, final product inspection and testing of the pressure equipment as specified in point 3 and shall be subject to surveillance as specified in point 4."
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Description2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Description2")
        End If
        ' Description2 names points 3 and 4. Both are chapter numbers printed by this module, 3 on
        ' this page and 4 on page 4, so a change to chapter numbering must keep those references
        ' true.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' CHAPTER 3
        Chapter_Integer += 1
        ' Paragraph_Integer is already 1 here, since chapter 2 reset it and printed no paragraph.
        ' The reset keeps chapter 3 correct even if a paragraph label is later added to chapter 2.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        ' Chapter_Integer is now 3, so this prints "3.". The label "3.1." follows right after the
        ' heading.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Quality system"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter3")
        End If
        ' The Chapter3 key is the heading "Quality system". Paragraph 3.1's text sits in a
        ' separate key, Chapter31, so heading and paragraph can be translated independently.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This yields "3.1." (chapter 3, paragraph 1). It prints directly after the chapter
        ' heading, with no empty-text call between them, as for chapters 4 and 5.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall lodge an application for assessment of his quality system with the notified body of his choice, for the pressure equipment concerned."
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter31") <> "" Then
            ' A numbered paragraph's key joins the chapter and paragraph digits: 3.1 becomes
            ' "Chapter31". The same pattern gives Chapter32, Chapter33 and so on, on later pages.
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Chapter31")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This gap separates the 3.1 paragraph from its continuation sentence. Numbered paragraphs
        ' in this module are followed by such a gap whenever more text belongs to them.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The application shall include:"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Description3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Description3")
        End If
        ' Description3 ends with a colon. It introduces the bullet list that runs through the rest
        ' of page 1 and into page 2 under the same 3.1 paragraph.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Character_01 marks first-level list items. It is drawn with SpecialChar.Font_Normal_11
        ' rather than the body font, so the mark and that font belong together.
        Text_String = SpecialChar.Character_01
        ' Bullets use the same first three arguments, 1, 1, 7, as the number labels, but a
        ' different font from SpecialChar. The mark therefore takes the place of a number before
        ' the text that follows.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Bullet keys count straight through one list, nesting included. Under 3.1, Punktor31 and
        ' Punktor32 are first-level items, Punktor33 to Punktor38 are the nested ones, and
        ' Punktor39 and Punktor310 are first-level again. An inserted item needs a new key;
        ' shifting the existing keys would pair translations with the wrong items.
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his name and address as well,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor31") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor31")
        End If
        ' The multi-line call for a bullet's text uses the same arguments as for paragraphs. A
        ' long item such as this one wraps the same way a paragraph does.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' A gap call follows every list item except the last one on a page. The page routines end
        ' on a text call, so the next page supplies the gap with its own opening call.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Punktor32 ends with a colon and opens the nested list. Description7 on page 3 refers to
        ' this item as "point 3.1, second indent", so its position in the 3.1 list matters to that
        ' text.
        Text_String = "the technical documentation for one model of each type of pressure equipment intended to be manufactured. The technical documentation shall, wherever applicable, contain at least the following elements:"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor32") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor32")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Character_02 marks the second-level items listing the contents of the technical
        ' documentation, nested under the bullet above. The nesting shows only through this mark;
        ' the text indent is the same as for first-level items.
        Text_String = SpecialChar.Character_02
        ' This is the first Character_02 mark. Every nested item from here to Punktor38 on page 2
        ' uses Character_02; Punktor39 returns to Character_01.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "a general description of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor33") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor33")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        ' Punktor34 is the second nested item. Its key number continues the count of the whole 3.1
        ' list rather than restarting at 1 for the nested level.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor34") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor34")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        ' Punktor35 is the last nested item on page 1. Three more nested items, Punktor36 to
        ' Punktor38, follow at the top of page 2.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "descriptions and explanations necessary for the understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor35") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_01", "Punktor35")
        End If
        ' Page 1 ends on this text call with no gap call after it. The space between Punktor35 and
        ' Punktor36 comes from page 2's opening gap call. Adding a trailing gap here would double
        ' that spacing.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Page 2 opens mid-list. The first three items continue the Character_02 sub-list begun on
    ''' page 1, so no number or heading precedes them.
    ''' </summary>
    Public Sub PrintModuleH_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' On this page the opening gap call also serves as the gap between the last nested item of
        ' page 1 and the first one here.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        ' Punktor36 continues the 3.1 list begun on page 1, but its translation is read from the
        ' "PrintModuleH_Page_02" section. Keys for one list are split across sections by the page
        ' each item prints on.
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor36") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor36")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "results of design calculations made, examinations carried out, etc.,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor37") <> "" Then
            ' Punktor37 keeps the Character_02 mark. The nested level ends only where the mark
            ' switches back to Character_01.
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor37")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_02
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "test reports,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor38") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor38")
        End If
        ' Punktor38 is the last nested item. Its English text ends with a comma, as the nested
        ' items do, while the first-level list continues below.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Back to Character_01: these two items belong to the 3.1 list again, after the nested
        ' list ends.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the documentation concerning the quality system, and"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor39") <> "" Then
            ' Punktor39's text ends with "and", joining it to the last item, Punktor310. Both must
            ' stay in this order for the sentence to read correctly.
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor39")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "a written declaration that the same application has not been lodged with any other notified body."
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor310") <> "" Then
            ' The key Punktor310 is the tenth item of the 3.1 list, not a paragraph 3.10. It is
            ' compared as a whole string, so it does not match Punktor31.
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor310")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This gap closes the 3.1 list before the counters are set for 3.2.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Set absolutely to 3.2 rather than incremented, so this label stays "3.2." even when page
        ' 1 was not printed before this routine.
        Chapter_Integer = 3
        Paragraph_Integer = 2

        ' The printed numbers must match the point references inside the texts, for example "point
        ' 3.2" and "points 3.3, 3.4, 4.3 and 4.4". Renumbering a block without changing those
        ' texts and their translations leaves the references pointing at the wrong paragraphs.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The quality system shall ensure compliance of the pressure equipment with the requirements of Directive 2014/68/EU that apply to it."
        ' The key Chapter32 carries paragraph 3.2's opening sentence. Page 3 refers back to this
        ' paragraph twice as "point 3.2".
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Chapter32") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Chapter32")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "All the elements, requirements and provisions adopted by the manufacturer shall be documented in a systematic and orderly manner in the form of written policies, procedures and instructions. That quality system documentation shall permit a consistent interpretation of the quality programmes, plans, manuals and records."
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Description4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Description4")
        End If
        ' Description4 follows a gap and has no label. It continues paragraph 3.2 and is keyed by
        ' its place in the whole-text Description count.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "It shall, in particular, contain an adequate description of:"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Description5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Description5")
        End If
        ' Description5 ends with a colon and introduces the 3.2 bullet list, which uses
        ' Character_01 marks only. It has no nested level.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Under 3.2 the keys run from Punktor321 to Punktor327; the last three items print on page
        ' 3 under that page's section.
        Text_String = "the quality objectives and the organisational structure, responsibilities and powers of the management with regard to design and product quality,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor321") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor321")
        End If
        ' Each Punktor32N key here pairs paragraph 3.2 with the item's position, so Punktor321 is
        ' the first item of the 3.2 list.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the technical design specifications, including standards, that will be applied and, where the relevant harmonised standards will not be applied in full, the means that will be used to ensure that the essential requirements of Directive 2014/68/EU that apply to the pressure equipment will be met,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor322") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor322")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the design control and design verification techniques, processes and systematic actions that will be used when designing the pressure equipment, pertaining to the product type covered, particularly with regard to materials in accordance with point 4 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor323") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor323")
        End If
        ' Punktor323 cites point 4 of Annex I. That is a point of the directive, not a chapter
        ' printed by this module, so renumbering here does not affect it.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the corresponding manufacturing, quality control and quality assurance techniques, processes and systematic actions that will be used, particularly the procedures for the permanent joining of parts as approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor324") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_02", "Punktor324")
        End If
        ' Page 2 ends on the fourth 3.2 item, with no trailing gap. Page 3 continues the same list
        ' with Punktor325 after its own opening gap.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Page 3 opens with the rest of the 3.2 list, then prints 3.3, 3.4 and 3.5.
    ''' </summary>
    Public Sub PrintModuleH_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' This opening gap also spaces Punktor324 from Punktor325 across the page break.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the examinations and tests to be carried out before, during, and after manufacture, and the frequency with which they will be carried out,"
        ' Punktor325 continues the 3.2 list from page 2 but is read from the
        ' "PrintModuleH_Page_03" section, following the rule that keys live in the section of the
        ' page that prints them.
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Punktor325") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Punktor325")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the quality records, such as inspection reports and test data, calibration data, reports concerning the qualifications or approvals of the personnel concerned, particularly those of the personnel undertaking the permanent joining of parts and the non-destructive tests in accordance with points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU), etc.,"
        ' Punktor326 cites points 3.1.2 and 3.1.3 of Annex I. These are directive references
        ' inside the text, not labels built from this module's counters.
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Punktor326") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Punktor326")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the means of monitoring the achievement of the required design and pressure equipment quality and the effective operation of the quality system."
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Punktor327") <> "" Then
            ' Punktor327 is the last 3.2 item. Its English text ends with a full stop where the
            ' earlier items end with commas.
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Punktor327")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This is the absolute start at 3.3; the two increments below give 3.4 and 3.5.
        Chapter_Integer = 3
        Paragraph_Integer = 3

        ' With the values just set, this prints "3.3.". The text below refers to "point 3.2", the
        ' paragraph labelled on page 2.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The notified body shall assess the quality system to determine whether it satisfies the requirements referred to in point 3.2. It shall presume conformity with those requirements in respect of the elements of the quality system that comply with the corresponding specifications of the relevant harmonised standard."
        ' Chapter33 is the 3.3 paragraph's first sentence. Three unnumbered follow-on paragraphs,
        ' Description6 to Description8, belong to the same paragraph.
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Chapter33") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Chapter33")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Unnumbered follow-on paragraphs use "DescriptionN" keys, numbered across the whole text;
        ' only numbered paragraphs use "ChapterN" keys.
        Text_String = "In addition to experience in quality management systems, the auditing team shall have at least one member experienced as assessor in the pressure equipment technology concerned, and knowledge of the applicable requirements of Directive 2014/68/EU. The audit shall include an assessment visit to the manufacturer’s premises."
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The auditing team shall review the technical documentation referred to in point 3.1, second indent, to verify the manufacturer’s ability to identify the applicable requirements of Directive 2014/68/EU and to carry out the necessary examinations with a view to ensuring compliance of the pressure equipment with those requirements."
        ' "Point 3.1, second indent" in this text is the second Character_01 item of the 3.1 list,
        ' Punktor32 on page 1. Moving or inserting items before it would break that reference.
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description7") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer or his authorised representative shall be notified of the decision. The notification shall contain the conclusions of the audit and the reasoned assessment decision."
        ' Description8 is the last follow-on of 3.3. The gap call after it precedes the step to
        ' 3.4.
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description8") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 3.3 becomes 3.4.
        Paragraph_Integer += 1

        ' After the increment this prints "3.4.". Punktor63 and Punktor64 on page 5 refer to this
        ' point by number.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall undertake to fulfil the obligations arising out of the quality system as approved and to maintain it so that it remains adequate and efficient."
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Chapter34") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Chapter34")
        End If
        ' The 3.4 paragraph has no follow-on text. Its gap call leads directly into 3.5.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer += 1

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' Paragraph_Integer is now 5, so this prints "3.5.". Description15 on page 6 lists 3.5
        ' among the points an authorised representative may fulfil.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall keep the notified body that has approved the quality system informed of any intended change to the quality system."
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Chapter35") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Chapter35")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description9 continues 3.5 and ends page 3. The rest of 3.5, Description10, opens page 4
        ' with no label, keeping the paragraph whole across the break.
        Text_String = "The notified body shall evaluate any proposed changes and decide whether the modified quality system will continue to satisfy the requirements referred to in point 3.2 or whether a reassessment is necessary."
        If LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description9") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_03", "Description9")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Page 4 opens with the end of 3.5 from page 3, so the first paragraph carries no number.
    ''' </summary>
    Public Sub PrintModuleH_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description10 is the end of 3.5, but it is keyed in the "PrintModuleH_Page_04" section
        ' because this page prints it.
        Text_String = "It shall notify the manufacturer of its decision. The notification shall contain the conclusions of the examination and the reasoned assessment decision."
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Description10") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Description10")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This gap closes 3.5 before chapter 4 starts with its absolute counter values.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This is the absolute start of chapter 4 at 4.1; the increments below give 4.2, 4.3 and
        ' 4.4.
        Chapter_Integer = 4
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        ' Chapter_Integer is 4, so this prints "4.". Only the chapter number is shown, with the
        ' heading text beside it.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Surveillance under the responsibility of the notified body"
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Paragraph_Integer is still 1 from the reset, so this label is "4.1.". It follows the
        ' heading text with no gap call between them.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The purpose of surveillance is to make sure that the manufacturer duly fulfils the obligations arising out of the approved quality system."
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter41") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter41")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 4.1 becomes 4.2. Every later paragraph of chapter 4 is reached by counting up from the
        ' absolute 4.1 set above.
        Paragraph_Integer += 1

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall, for assessment purposes, allow the notified body access to the design, manufacture, inspection, testing and storage sites and shall provide it with all necessary information, in particular:"
        ' The Chapter42 text ends with a colon and introduces a three-item Character_01 list,
        ' keyed Punktor421 to Punktor423.
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter42") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter42")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the quality system documentation,"
        ' The key Punktor421 follows the paragraph-plus-position pattern: paragraph 4.2, item 1.
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor421") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor421")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the quality records provided for by the design part of the quality system, such as results of analyses, calculations, tests, etc.,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor422") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor422")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the quality records provided for by the manufacturing part of the quality system, such as inspection reports and test data, calibration data, qualification reports on the personnel concerned, etc."
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor423") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor423")
        End If
        ' Punktor423 is the last 4.2 item. Its English text ends with a full stop, and a gap call
        ' follows before the counter steps to 4.3.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 4.2 becomes 4.3. Punktor64 on page 5 cites point 4.3, so this label must stay in step
        ' with that text.
        Paragraph_Integer += 1

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The notified body shall carry out periodic audits to make sure that the manufacturer maintains and applies the quality system and shall provide the manufacturer with an audit report. The frequency of periodic audits shall be such that a full reassessment is carried out every three years."
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter43") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter43")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 4.3 becomes 4.4, the last numbered paragraph of chapter 4. Its follow-on text runs to
        ' the top of page 5.
        Paragraph_Integer += 1

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "In addition, the notified body may pay unexpected visits to the manufacturer."
        ' Chapter44 is only the first sentence of 4.4. Description11 and the bullet list below
        ' continue the same paragraph.
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter44") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Chapter44")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The need for such additional visits, and the frequency thereof, will be determined on the basis of a visit control system operated by the notified body. In particular, the following factors shall be considered in the visit control system:"
        ' Description11 ends with a colon and introduces the five-item list keyed Punktor441 to
        ' Punktor445.
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Description11") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Description11")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the category of the equipment,"
        ' The list is keyed under 4.4, as Punktor44N, even though Description11 introduces it,
        ' because the keys follow the numbered paragraph the list belongs to.
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor441") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor441")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the results of previous surveillance visits,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor442") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor442")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the need to follow up corrective action(s),"
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor443") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor443")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "special conditions linked to the approval of the system, where applicable,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor444") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor444")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "significant changes in manufacturing organisation, policy or techniques."
        If LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor445") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_04", "Punktor445")
        End If
        ' Page 4 ends on Punktor445 with no trailing gap. Page 5's opening gap separates it from
        ' Description12.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Page 5 opens with the last paragraph of 4.4, then prints chapters 5, 6 and 7.
    ''' </summary>
    Public Sub PrintModuleH_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' This gap follows the page-4 list and precedes the last paragraph of 4.4.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "During such visits, the notified body may, if necessary, carry out product tests, or have them carried out, in order to check the proper functioning of the quality system. It shall provide the manufacturer with a visit report and, if tests have been carried out, with a test report."
        ' Description12 still belongs to 4.4. It prints before the counters are set for chapter 5,
        ' so no label is drawn for it.
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Description12") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Description12")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This gap closes chapter 4 before the absolute reset to 5.1.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This is the absolute start at 5.1. The increment below gives 5.2, and chapters 6 and 7
        ' are then reached by counting up from 5.
        Chapter_Integer = 5
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        ' Chapter_Integer is 5, so this prints "5.". As with chapter 4, the first paragraph label
        ' follows the heading without a gap.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' Paragraph_Integer is 1, so this label is "5.1.". Description15 on page 6 refers to point
        ' 5 as a whole.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 3.1, the latter’s identification number to each individual item of pressure equipment that satisfies the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter51") <> "" Then
            ' The Chapter51 text refers to "point 3.1", the paragraph labelled on page 1, so page
            ' 1's chapter 3 numbering must stay as it is for this text to stay correct.
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter51")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 5.1 becomes 5.2, the last numbered paragraph in this module.
        Paragraph_Integer += 1

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for each pressure equipment model and keep it at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment model for which it has been drawn up."
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter52") <> "" Then
            ' Chapter52 opens 5.2. Description13 below is its unnumbered follow-on, separated by a
            ' gap.
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter52")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Description13") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Description13")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This gap closes chapter 5 before the increment to chapter 6.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 5 becomes 6. Chapter 6 prints only its number and a bullet list, with no
        ' paragraph numbers.
        Chapter_Integer += 1
        ' The reset leaves Paragraph_Integer at 1, but chapter 6 prints no paragraph label, so no
        ' printed value depends on it.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        ' Counting up from 5 gives "6.". If chapter 5 were removed or the reset above changed,
        ' this label and chapter 7 would shift too, unlike chapter 8, which is set directly.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall, for a period ending 10 years after the pressure equipment has been placed on the market, keep at the disposal of the national authorities:"
        ' The Chapter6 key holds the chapter's introductory sentence, not a short title. Chapter 6
        ' has no separate heading text.
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the technical documentation referred to in point 3.1,"
        ' Punktor61 refers to "point 3.1", matching the label printed on page 1.
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor61") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor61")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the documentation concerning the quality system referred to in point 3.1,"
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor62") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor62")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the change referred to point 3.4, as approved,"
        ' Punktor63's English text refers to "point 3.4", the paragraph labelled on page 3. Its
        ' wording is printed exactly as stored.
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor63") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor63")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "the decisions and reports of the notified body referred to in points 3.3, 3.4, 4.3 and 4.4."
        ' Punktor64 cites points 3.3, 3.4, 4.3 and 4.4. All four are labels built by this module's
        ' counters on pages 3 and 4, so renumbering any of them needs this text and its
        ' translations updated.
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor64") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Punktor64")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This gap ends chapter 6's list before the increment to chapter 7.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 6 becomes 7.
        Chapter_Integer += 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        ' Counting up from 6 gives "7.". As in chapter 6, the text follows directly with no
        ' paragraph label.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Each notified body shall inform its notifying authorities of quality system approvals issued or withdrawn, and shall, periodically or upon request, make available to its notifying authorities the list of quality system approvals refused, suspended or otherwise restricted."
        ' Chapter7 holds the chapter's whole first paragraph. Description14 follows as its
        ' unnumbered continuation.
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter7") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Chapter7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Each notified body shall inform the other notified bodies of quality system approvals which it has refused, suspended or withdrawn, and, upon request, of quality system approvals which it has issued."
        If LanguagePrint_Get_Word("PrintModuleH_Page_05", "Description14") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_05", "Description14")
        End If
        ' The module's second-to-last page ends here, with no trailing gap. Page 6's opening gap
        ' separates chapter 7 from chapter 8.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' The last page holds chapter 8 only.
    ''' </summary>
    Public Sub PrintModuleH_Page_06(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' This opening gap also separates Description14 on page 5 from the chapter 8 label.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Set to 8 directly, not counted up, so this page's number does not depend on the state
        ' page 5 left.
        Chapter_Integer = 8
        ' No paragraph label is printed on this page, so this value only remains as module state.
        ' Page 1 sets it again at the start of the next run.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        ' Chapter_Integer is 8, so this prints "8.". A reordered page sequence still yields 8
        ' here, because the value is assigned, not counted.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Authorised representative"
        ' Chapter8 holds the short heading "Authorised representative". Its text is the separate
        ' Description15 key.
        If LanguagePrint_Get_Word("PrintModuleH_Page_06", "Chapter8") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_06", "Chapter8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This text prints straight after the heading, with no number and no empty-text call
        ' between them.
        Text_String = "The manufacturer’s obligations set out in points 3.1, 3.5, 5 and 6 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        If LanguagePrint_Get_Word("PrintModuleH_Page_06", "Description15") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleH_Page_06", "Description15")
        End If
        ' This is the last drawing call of the module. Description15 refers to points 3.1, 3.5, 5
        ' and 6, all labels printed on earlier pages, so those numbers must stay as they are for
        ' the reference to hold.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
