''' <summary>
''' Prints Module E over five pages, with one sub per page, each drawing on the PrintPageEventArgs
''' it is given. The pages must be printed in order. Page 3 continues the chapter count from page 2,
''' and several paragraphs and lists run across a page break.
''' </summary>
Module PrintModuleE_STD

    ''' <summary>
    ''' All five page subs share these fields, and a VB Module has a single instance. Their values
    ''' therefore carry over from one page call to the next and from one print job to the next.
    ''' Text_String_01 to Text_String_03 are used only to build the title on page 1.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' Page 1 assigns all three parts before joining them into the title, so a value left over from
    ''' an earlier job never reaches the printout. No other page reads or writes these three fields.
    ''' </summary>
    Private Text_String_01 As String = ""
    Private Text_String_02 As String = ""
    Private Text_String_03 As String = ""
    ''' <summary>
    ''' These are the current chapter and paragraph for the printed labels. The chapter runs from 1
    ''' to 8 across the five pages, and the paragraph restarts at 1 with each chapter.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    ''' <summary>
    ''' This counter is read only by labels of the form chapter, dot, paragraph, dot. Each chapter
    ''' start sets it back to 1, and page 2 sets it to 3 outright. Between those points it only
    ''' grows by one for each numbered paragraph, so no value is carried from one chapter into the
    ''' next.
    ''' </summary>
    Private Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Prints the title, chapters 1 and 2, and chapter 3 up to the start of 3.2. This page must
    ''' come first because it resets the chapter and paragraph counters.
    ''' </summary>
    Sub PrintModuleE_Page_01(e As System.Drawing.Printing.PrintPageEventArgs)


        ' Both counters are reset on every first page because the module fields keep their values
        ' between print jobs. Without this, a second printout would go on numbering from the last
        ' chapter of the previous one.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Calls with an empty text separate the blocks throughout the document, and each page
        ' opens with one.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The two translatable parts of the title come from the sections "PrintGlobalString" and
        ' "Lista_00_Language". Every other text in the module is looked up in a section named
        ' after the sub that prints it. Example: if only the "Lista_00_Language" lookup returns a
        ' word, the title is "Conformity assessment procedure - " followed by that word, a space
        ' and "E".
        Text_String_01 = "Conformity assessment procedure"
        ' Every text follows the same rule: the English wording is kept unless the lookup returns
        ' something other than an empty string. VB's <> "" comparison treats Nothing as empty too,
        ' so a Nothing result also keeps the English. On a hit, the lookup runs twice with the
        ' same arguments.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then
            Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")
        End If
        Text_String_02 = "Module"
        ' The word before the letter comes from the "ModuleTypeLabel.Text" entry of
        ' "Lista_00_Language", so whatever that entry holds in the print language is printed here
        ' unchanged.
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then
            Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
        End If
        ' The module letter is never looked up, so it stays "E" in every print language.
        Text_String_03 = "E"
        ' Example: with no translations, this gives "Conformity assessment procedure - Module E".
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        ' The title is the only text drawn with Font_Bold_16. Its call passes 4 and 5 as the
        ' second and fifth arguments, where every label and marker call passes 1 and 4. After this
        ' call Text_String still holds the joined title until the next label assignment overwrites
        ' it.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The title sits between two spacers: the one that opens the page and this one, which
        ' separates it from the first chapter label.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' A chapter label is the number followed by a dot; for chapter 1 it is "1.".
        Text_String = Chapter_Integer & "."
        ' Each numbered block is printed as a pair. The label goes through PrintText_STD with the
        ' normal font, then its text goes through PrintText_MultiLine_STD, which is called without
        ' brushes or the flag. Both calls receive the same e, so they draw on the same page.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter 1 has a title line only. Its first body text, Description1, follows with neither
        ' a label nor a spacer between them.
        Text_String = "Module E (Conformity to type based on pressure equipment quality assurance)"
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter1")
        End If
        ' Every PrintText_MultiLine_STD call in the module passes the same 2, 4 and normal print
        ' font, whether it prints a heading, a paragraph body or a list item. The only differences
        ' in layout come from the label or marker printed before it.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The English texts cite points 2 to 6 as literal numbers. These match the printed labels
        ' only while the chapters stay numbered 1 to 8 in this order. Renumbering changes the
        ' labels but not the references inside the texts or their translations.
        Text_String = "Conformity to type based on pressure equipment quality assurance is that part of a conformity assessment " &
                       "procedure whereby the manufacturer fulfils the obligations laid down in points 2 and 5, and ensures and " &
                       "declares on his sole responsibility that the pressure equipment concerned is in conformity with the type " &
                       "described in the EU-type examination certificate and satisfies the requirements of Directive 2014/68/EU that " &
                       "apply to it."
        ' All keys in this sub are read from the "PrintModuleE_Page_01" section. The DescriptionN
        ' keys are numbered across the whole module, from 1 to 15, and do not restart on each
        ' page, which is why Description5 is the first one on page 2.
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Worked through page 1, Chapter_Integer is 1 at the start, becomes 2 here and 3 before
        ' the quality system heading. Page 2 later assigns 3 again instead of adding to it.
        Chapter_Integer += 1
        ' The paragraph counter is reset with every new chapter, so the first numbered paragraph
        ' of a chapter is always its chapter number followed by "1.".
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        ' This prints "2." for the manufacturing chapter. Chapter 2, like chapter 1, has no
        ' numbered paragraphs, so the reset just above is never read before chapter 3 resets the
        ' counter again.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The single-digit keys Chapter1 to Chapter8 each hold the text printed right after a
        ' chapter's number label. For chapters 1 to 5 and 8 that text is a heading; for chapters 6
        ' and 7 it is the first body sentence.
        Text_String = "Manufacturing"
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The English text refers to points 3 and 4. These are the chapter labels "3.", printed
        ' later on this page, and "4.", printed on page 3.
        Text_String = "The manufacturer shall operate an approved quality system for the final product inspection and testing of the " &
                      "pressure equipment concerned as specified in point 3 and shall be subject to surveillance as specified in " &
                      "point 4."
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Here 2 becomes 3. Chapter 3 runs across pages 1, 2 and 3, more pages than any other
        ' chapter.
        Chapter_Integer += 1
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Quality system"
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter3")
        End If
        ' Unlike chapters 1 and 2, chapter 3's heading is followed by numbered paragraphs, so
        ' Paragraph_Integer is first read just below.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Paragraph labels join both counters; for chapter 3, paragraph 1, the result is "3.1.".
        ' No empty-text call comes between a chapter heading and its first paragraph label, and
        ' chapters 4 and 5 follow the same layout.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Despite its name, the key "Chapter31" holds the body of paragraph 3.1 and not a heading.
        ' The same is true of every ChapterNN key with two digits, from Chapter31 to Chapter52.
        Text_String = "The manufacturer shall lodge an application for assessment of his quality system with the notified body of his " &
                      "choice, for the pressure equipment concerned."
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter31") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter31")
        End If
        ' The 3.1 body is a complete sentence. The list it leads to comes only after Description3,
        ' and a spacer separates each of these blocks.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description3 has no label of its own, so it reads as a continuation of 3.1 and
        ' introduces the five items that follow.
        Text_String = "The application shall include:"
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' List items print SpecialChar.Character_01 as the marker, using
        ' SpecialChar.Font_Normal_11 instead of the normal print font. Every list item in the
        ' module uses this same marker and font pair.
        Text_String = SpecialChar.Character_01
        ' A marker call differs from a paragraph label call only in its font and its text; the
        ' numeric and brush arguments are identical. The item's own text then goes through
        ' PrintText_MultiLine_STD in the same way as a paragraph body.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' In the English defaults each item ends with a comma and the last item of a list ends
        ' with a full stop, so a list reads as a single sentence. The punctuation is stored inside
        ' each entry, so a translation supplies its own.
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his " &
                      "name and address as well,"
        ' The keys Punktor311 to Punktor315 are the five items under 3.1, in printed order. Each
        ' item has its own key, so adding or reordering items also needs matching entries in the
        ' translations.
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor311") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor311")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' A spacer comes before every item, including the first one after the introducing text.
        ' The gap between items is therefore the same as the gap between paragraphs.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a written declaration that the same application has not been lodged with any other notified body,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor312") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor312")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "all relevant information on the pressure equipment type envisaged,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor313") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor313")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the documentation concerning the quality system,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor314") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor314")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the fifth and last item under 3.1. Page 2 refers to it as "point 3.1, fifth
        ' indent", so that reference holds only while this item stays in fifth place.
        Text_String = "the technical documentation of the approved type and a copy of the EU-type examination certificate."
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor315") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Punktor315")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This moves to 3.2. The paragraph's text carries on at the top of page 2.
        Paragraph_Integer += 1
        ' Worked: Paragraph_Integer was 1 from the start of the chapter, becomes 2, and the label
        ' reads "3.2.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The body of 3.2 and Description4 are printed on this page. The rest of 3.2, which is
        ' Description5 with its four-item list, continues on page 2.
        Text_String = "The quality system shall ensure compliance of the products with the type described in the EU-type examination " &
                      "certificate and with the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter32") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Chapter32")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "All the elements, requirements and provisions adopted by the manufacturer shall be documented in a systematic " &
                      "and orderly manner in the form of written policies, procedures and instructions. This quality system documentation " &
                      "shall permit a consistent interpretation of the quality programmes, plans, manuals and records."
        If LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_01", "Description4")
        End If
        ' This is the last block on page 1. Nothing after it changes the counters, so page 1 ends
        ' with Chapter_Integer at 3 and Paragraph_Integer at 2. Page 2 overwrites both before it
        ' prints any label.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Prints the rest of 3.2 together with paragraphs 3.3 to 3.5. It does not read the counters
    ''' left by page 1.
    ''' </summary>
    Sub PrintModuleE_Page_02(e As System.Drawing.Printing.PrintPageEventArgs)

        ' None of the five subs sets e.HasMorePages or records which page comes next. Each one
        ' only draws its own fixed sequence of blocks on the page it is given.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This text continues paragraph 3.2 from the end of page 1 and has no label of its own. It
        ' must stay the first block on this page, or it would appear under the wrong paragraph.
        Text_String = "It shall, in particular, contain an adequate description of:"
        ' Keys on this page come from the "PrintModuleE_Page_02" section, matching this sub's
        ' name.
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' A spacer separates the continuation text from the first item, as under 3.1 on page 1.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The four items under 3.2 use the keys Punktor321 to Punktor324. The digits give the
        ' chapter, the paragraph and the item number.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the quality objectives and the organisational structure, responsibilities and powers of the management with regard " &
                      "to product quality,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor321") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor321")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the examinations and tests that will be carried out after manufacture,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor322") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor322")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the quality records, such as inspection reports and test data, calibration data, reports concerning the qualifications or approvals " &
                      "of the personnel concerned, particularly those of the personnel undertaking the permanent joining of parts and the non-destructive " &
                      "tests in accordance with points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor323") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor323")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the means of monitoring the effective operation of the quality system."
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor324") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Punktor324")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This spacer comes before the first label on this page. Up to here, page 2 has printed
        ' only the rest of 3.2.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This is set to 3.3 directly rather than incremented, because 3.1 and 3.2 were printed on
        ' page 1. Numbering on this page therefore does not depend on the counters page 1 left
        ' behind.
        Chapter_Integer = 3 : Paragraph_Integer = 3
        ' With Chapter_Integer and Paragraph_Integer both fixed at 3, this label is "3.3."
        ' whichever page ran before.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The reference to point 3.2 matches the label printed near the end of page 1.
        Text_String = "The notified body shall assess the quality system to determine whether it satisfies the requirements referred to " &
                      "in point 3.2. It shall presume conformity with those requirements in respect of the elements of the quality system " &
                      "that comply with the corresponding specifications of the relevant harmonised standard."
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Chapter33") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Chapter33")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description6, Description7 and Description8 have no labels and all belong to 3.3, with a
        ' spacer between each.
        Text_String = "In addition to experience in quality management systems, the auditing team shall have at least one member with " &
                      "experience of evaluation in the relevant pressure equipment field and pressure equipment technology concerned and " &
                      "knowledge of the applicable requirements of Directive 2014/68/EU. The audit shall include an assessment visit to " &
                      "the manufacturer’s premises."
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The "fifth indent" named here is the fifth marker item under 3.1, the one with key
        ' Punktor315 on page 1.
        Text_String = "The auditing team shall review the technical documentation referred to in point 3.1, fifth indent, in order to " &
                      "verify the manufacturer’s ability to identify the relevant requirements of Directive 2014/68/EU and to carry out " &
                      "the necessary examinations with a view to ensuring compliance of the pressure equipment with those requirements."
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description7") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The decision shall be notified to the manufacturer. The notification shall contain the conclusions of the audit " &
                      "and the reasoned assessment decision."
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description8") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Description8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This gives 3.4, counting on from the 3.3 fixed earlier on this page.
        Paragraph_Integer += 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' This prints "3.4.". Paragraph 3.4 has no follow-up text, so the next spacer leads
        ' straight to 3.5.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall undertake to fulfil the obligations arising out of the quality system as approved and to " &
                      "maintain it so that it remains adequate and efficient."
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Chapter34") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Chapter34")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This gives 3.5. Its follow-up texts, Description9 and Description10, are printed on page
        ' 3.
        Paragraph_Integer += 1
        ' 3.5 is the last label on page 2, which ends with Chapter_Integer at 3 and
        ' Paragraph_Integer at 5.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall keep the notified body that has approved the quality system informed of any intended " &
                      "change to the quality system."
        If LanguagePrint_Get_Word("PrintModuleE_Page_02", "Chapter35") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_02", "Chapter35")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Prints the rest of 3.5 and chapter 4 up to the fourth factor listed under 4.4. The chapter
    ''' number comes from the value page 2 left in Chapter_Integer.
    ''' </summary>
    Sub PrintModuleE_Page_03(e As System.Drawing.Printing.PrintPageEventArgs)

        ' Like page 2, this page opens with the unlabeled rest of a paragraph. The text appears
        ' under 3.5 only when page 3 is printed straight after page 2.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This continues paragraph 3.5 from the end of page 2 without a label, so it has to open
        ' this page.
        Text_String = "The notified body shall evaluate any proposed changes and decide whether the modified quality system will continue " &
                      "to satisfy the requirements referred to in point 3.2 or whether a reassessment is necessary."
        ' Description9 refers to point 3.2 by number inside its text. That label was printed on
        ' page 1.
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Description9") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Description9")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "It shall notify the manufacturer of its decision. The notification shall contain the conclusions of the examination " &
                      "and the reasoned assessment decision."
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Description10") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Description10")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Worked with the pages in order: page 2 left 3, so this gives 4, and the labels 4.1 to
        ' 4.4 on this page all use that 4. This is the only line on page 3 that sets the chapter
        ' number.
        Chapter_Integer += 1
        ' Resetting here makes chapter 4 start at 4.1, whatever paragraph page 2 ended on.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This is the chapter 4 heading, the last title line before the chapter 5 heading on page
        ' 4.
        Text_String = "Surveillance under the responsibility of the notified body"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The 4.1 label follows the chapter heading directly, with no empty-text call in between,
        ' as in chapter 3.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' This prints "4.1.", using the 1 set just before the heading.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The purpose of surveillance is to make sure that the manufacturer duly fulfils the obligations arising out of the " &
                      "approved quality system."
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter41") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter41")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This gives 4.2, whose list of three items follows.
        Paragraph_Integer += 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The body of 4.2 ends with a colon and is followed directly by its three marker items,
        ' with no unlabeled text in between.
        Text_String = "The manufacturer shall, for assessment purposes, allow the notified body access to the manufacture, inspection, " &
                      "testing and storage sites and shall provide it with all necessary information, in particular:"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter42") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter42")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The items under 4.2 use the keys Punktor421 to Punktor423.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the quality system documentation,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor421") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor421")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the technical documentation,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor422") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor422")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last item under 4.2. Its English default ends with "etc." rather than a
        ' comma.
        Text_String = "the quality records, such as inspection reports and test data, calibration data, reports concerning the qualifications of " &
                      "the personnel concerned, etc."
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor423") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor423")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Worked: 2 becomes 3, which gives "4.3.". Paragraph 4.3 has a body and nothing else.
        Paragraph_Integer += 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The notified body shall carry out periodic audits to make sure that the manufacturer maintains and applies the " &
                      "quality system and provide the manufacturer with an audit report. The frequency of periodic audits must be such " &
                      "that a full reassessment is carried out every three years."
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter43") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter43")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This gives 4.4. Its list of factors starts on this page and ends with Punktor445 on page
        ' 4.
        Paragraph_Integer += 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Paragraph 4.4 has a one-sentence body. Description11 then introduces its list of
        ' factors.
        Text_String = "In addition the notified body may pay unexpected visits to the manufacturer."
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter44") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Chapter44")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The need for such additional visits, and the frequency thereof, will be determined on the basis of a visit " &
                      "control system operated by the notified body. In particular, the following factors shall be considered in the " &
                      "visit control system:"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Description11") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Description11")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Only four of the five factors are printed on this page, and the last one opens page 4.
        Text_String = SpecialChar.Character_01
        ' The markers under 4.4 are keyed from Punktor441 onward, and the list runs past the end
        ' of this sub.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the category of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor441") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor441")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the results of previous surveillance visits,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor442") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor442")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the need to follow up corrective actions,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor443") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor443")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The fourth factor ends with a comma because the list goes on with Punktor445 at the top
        ' of page 4.
        Text_String = "special conditions linked to the approval of the system, where applicable,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor444") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_03", "Punktor444")
        End If
        ' Page 3 ends here with Chapter_Integer at 4 and Paragraph_Integer at 4. Page 4 assigns
        ' both before its first label, so these values are never printed.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Prints the fifth factor under 4.4 and chapters 5, 6 and 7.
    ''' </summary>
    Sub PrintModuleE_Page_04(e As System.Drawing.Printing.PrintPageEventArgs)

        ' Page 4 opens with a spacer and then the fifth factor's marker, which continues the list
        ' that closes page 3.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "significant changes in manufacturing organisation, policy or techniques."
        ' This is the fifth factor of the list started under 4.4 on page 3, yet its key is looked
        ' up in the "PrintModuleE_Page_04" section. Sections follow the page a text is printed on,
        ' so moving a block to another page also means moving its translation entry.
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor445") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor445")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description12 has no label. It belongs to 4.4 and follows that paragraph's list of
        ' factors.
        Text_String = "During such visits, the notified body may, if necessary, carry out product tests, or have them carried out, in order to verify " &
                      "that the quality system is functioning correctly. The notified body shall provide the manufacturer with a visit report and, " &
                      "if tests have been carried out, with a test report."
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Description12") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Description12")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Setting the counters directly to 5 and 1 makes chapters 5 to 7 number correctly even if
        ' page 3 has not run before this page.
        Chapter_Integer = 5 : Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This prints "5.1." directly after the chapter heading, as chapters 3 and 4 do.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The text refers to point 3.1, which matches the label printed on page 1.
        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 3.1, " &
                      "the latter’s identification number to each individual pressure equipment that is in conformity with the type described " &
                      "in the EU-type examination certificate and satisfies the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter51") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter51")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer += 1
        ' Worked: 1 becomes 2, which gives "5.2.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for each pressure equipment model and keep it " &
                      "at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The " &
                      "EU declaration of conformity shall identify the product model for which it has been drawn up."
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter52") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter52")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Description13 has no label and belongs to 5.2.
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Description13") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Description13")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Worked: 5 becomes 6. Paragraph_Integer is reset here even though chapter 6 prints no
        ' numbered paragraph, so every chapter still starts at paragraph 1.
        Chapter_Integer += 1
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The "Chapter6" key holds the sentence that introduces the list, printed straight after
        ' the "6." label. Chapter 6 has no separate title line.
        Text_String = "The manufacturer shall, for a period ending 10 years after the pressure equipment has been placed on the market, " &
                      "keep at the disposal of the national authorities:"
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Punktor61 to Punktor63 are the items of chapter 6. Their keys carry no paragraph digit
        ' because chapter 6 prints no numbered paragraphs.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the documentation referred to in point 3.1,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor61") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor61")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Point 3.5 here is the paragraph labeled on page 2 and finished on page 3.
        Text_String = "the change referred to in point 3.5, as approved,"
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor62") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor62")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The points cited here, 3.3, 3.5, 4.3 and 4.4, are labels printed on pages 2 and 3.
        Text_String = "the decisions and reports from the notified body which are referred to in points 3.3, 3.5, 4.3 and 4.4."
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor63") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Punktor63")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Worked: 6 becomes 7. Both counters change on one line joined by the colon separator,
        ' with the same effect as the two separate lines at the start of chapter 6.
        Chapter_Integer += 1 : Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The "Chapter7" key holds the first body sentence of chapter 7 and is printed right after
        ' the "7." label. Description14 then completes the chapter.
        Text_String = "Each notified body shall inform its notifying authorities of quality system approvals issued or withdrawn and " &
                      "shall, periodically or upon request, make available to its notifying authorities the list of quality system " &
                      "approvals refused, suspended or otherwise restricted."
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter7") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Chapter7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Each notified body shall inform the other notified bodies of quality system approvals which it has refused, " &
                      "suspended or withdrawn, and, upon request, of quality system approvals which it has issued."
        If LanguagePrint_Get_Word("PrintModuleE_Page_04", "Description14") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_04", "Description14")
        End If
        ' Page 4 ends with Chapter_Integer at 7 and Paragraph_Integer at 1. Page 5 assigns both
        ' before it uses them.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Prints chapter 8 only.
    ''' </summary>
    Sub PrintModuleE_Page_05(e As System.Drawing.Printing.PrintPageEventArgs)

        ' This opening spacer is the only one on page 5. The label, the heading and Description15
        ' follow one another with no spacers between them.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 8 is set directly rather than incremented, so this page numbers correctly even
        ' when printed alone.
        Chapter_Integer = 8
        ' Chapter 8 prints no paragraph label, so this value is never read on this page. After the
        ' page, the counters are left at 8 and 1.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter 8 has a title line, like chapters 1 to 5, while chapters 6 and 7 do not.
        Text_String = "Authorised representative"
        ' The "PrintModuleE_Page_05" section is read for two keys only, Chapter8 and
        ' Description15.
        If LanguagePrint_Get_Word("PrintModuleE_Page_05", "Chapter8") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_05", "Chapter8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Description15 cites points 3.1, 3.5, 5 and 6, which are labels printed on pages 1, 2 and
        ' 4.
        Text_String = "The manufacturer’s obligations set out in points 3.1, 3.5, 5 and 6 may be fulfilled by his authorised representative, " &
                      "on his behalf and under his responsibility, provided that they are specified in the mandate."
        If LanguagePrint_Get_Word("PrintModuleE_Page_05", "Description15") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintModuleE_Page_05", "Description15")
        End If
        ' This is the module's last block. No spacer follows it, unlike the gaps between blocks
        ' inside a page.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
