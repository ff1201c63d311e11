''' <summary>
''' Produces the text of the Module C2 conformity assessment procedure, split over two page methods
''' that take the same PrintPageEventArgs and pass each line, in call order, to PrintText_STD or
''' PrintText_MultiLine_STD. Every printed string starts as built-in English text and is replaced by
''' the result of LanguagePrint_Get_Word when that lookup returns a non-empty string. The
''' module-level chapter and paragraph counters are shared by both methods. Page_01 resets them and
''' numbers chapters 1 to 3. Page_02 sets the chapter to 4 outright and advances it to 5, so its
''' numbering does not depend on Page_01.
''' </summary>
Module PrintModuleC2_STD


    ''' <summary>
    ''' Scratch buffer reused for every line handed to the print helpers; each block overwrites it
    ''' before use, so no value carries over between blocks.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' First part of the page heading, later joined with the two fields below into Text_String.
    ''' </summary>
    Dim Text_String_01 As String = ""
    Dim Text_String_02 As String = ""
    Dim Text_String_03 As String = ""
    ''' <summary>
    ''' Current chapter number, printed as "N." and used as the first half of "N.P." labels; it
    ''' keeps its value between calls and between print jobs because it lives at module level.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Current paragraph number within the chapter; it is reset to 1 whenever the chapter changes,
    ''' so the first "N.P." label of a chapter ends in ".1.".
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    '=========================================================================================================================
    '   PRINT PAGE
    '=========================================================================================================================

    Public Sub PrintModuleC2_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Both counters are reset here because module state survives earlier print jobs. After a
        ' full print Chapter_Integer is 5, so without this reset the first chapter would be
        ' labelled "6." on the next print.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   INDICATION OF THE SECTION
        Text_String_01 = "Conformity assessment procedure"

        ' The lookup runs twice, once to test and once to assign. An empty result leaves the
        ' English fallback in place, and the same pattern guards every string in this module.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")

        Text_String_02 = "Module"
        ' The word for "Module" is looked up in a different section and key from the page texts,
        ' so changing that translation also changes this heading.
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")

        ' The module letter is fixed and is never passed through the translation lookup.
        Text_String_03 = "C2"

        ' With no translations the heading becomes "Conformity assessment procedure - Module C2":
        ' part one, " - ", part two, a space, then part three.
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   PRINT THE CHAPTER
        Text_String = Chapter_Integer & "."
        ' Integer-to-string concatenation gives "1." here. The number goes out in its own call,
        ' before the multi-line call that carries the chapter title.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Module C2 (Conformity to type based on internal production control plus supervised pressure equipment checks at random intervals)"
        ' Page texts use the method name as the lookup section and keys such as ChapterN for
        ' titles and DescriptionN for body text; renaming the method without changing the language
        ' data would leave the English fallbacks in use.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Chapter1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   PRINT THE PARAGRAPH
        Text_String = "Conformity to type based on internal production control plus supervised pressure equipment checks at random intervals is the part of a conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2, 3 and 4, and ensures and declares on his sole responsibility that the pressure equipment concerned is in conformity with the type described in the EU-type examination certificate and satisfy the requirements of Directive 2014/68/EU that apply to it."
        ' Body text of chapter 1 gets no "N.P." label, so the paragraph counter is not used or
        ' advanced here.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   NEW CHAPTER 
        Chapter_Integer = Chapter_Integer + 1
        ' Paragraph_Integer goes back to 1 with each new chapter so that any later
        ' "chapter.paragraph" label restarts at 1.
        Paragraph_Integer = 1

        '   PRINT THE CHAPTER
        Text_String = Chapter_Integer & "."
        ' After the increment Chapter_Integer is 2, so this prints "2.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Manufacturing"
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Chapter2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   PRINT THE PARAGRAPH
        Text_String = "The manufacturer shall take all measures necessary so that the manufacturing process and its monitoring ensure conformity of the manufactured pressure equipment with the type described in the EU-type examination certificate and with the requirements of Directive 2014/68/EU that apply to them."
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   NEW CHAPTER 
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        '   PRINT THE CHAPTER
        Text_String = Chapter_Integer & "."
        ' Third increment, so this prints "3."; chapter 3 continues as several unnumbered
        ' paragraphs through to the start of Page_02.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Final assessment and pressure equipment checks"
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Chapter3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Chapter3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   PRINT THE PARAGRAPH
        Text_String = "A notified body, chosen by the manufacturer, shall carry out checks or have them carried out at random intervals determined by the body, in order to verify the quality of the final assessment and of the internal checks on the pressure equipment, taking into account, inter alia, the technological complexity of the pressure equipment and the quantity of production."
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   PRINT THE PARAGRAPH
        Text_String = "The notified body shall establish that the manufacturer actually performs final assessment in accordance with point 3.2 of Annex I (Directive 2014/68/EU)."
        ' Each chapter 3 paragraph is a separate multi-line call preceded by a blank-line call.
        ' The Description keys run in sequence, Description4 here through Description7 at the end
        ' of this method.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   PRINT THE PARAGRAPH
        Text_String = "An adequate sample of the final pressure equipment, taken on site by the notified body before the placing on the market, shall be examined and appropriate tests as identified by the relevant parts of the harmonised standards, and/or equivalent tests applying other technical specifications, shall be carried out to check the conformity of the pressure equipment with the relevant requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   PRINT THE PARAGRAPH
        Text_String = "The notified body shall assess the number of items of equipment to sample and whether it is necessary to perform, or have performed, all or part of final assessment on the pressure equipment samples."
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   PRINT THE PARAGRAPH
        Text_String = "Where a sample does not conform to the acceptable quality level, the body shall take appropriate measures."
        ' Last text of page 1; the counters are left at chapter 3, paragraph 1 when the method
        ' returns.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_01", "Description7")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Second page: finishes chapter 3 with two more unnumbered paragraphs, then prints chapters 4
    ''' and 5. Only chapter 4 uses "N.P." paragraph labels.
    ''' </summary>
    Public Sub PrintModuleC2_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This paragraph continues chapter 3 from Page_01, so it has no number and its lookup
        ' section is "PrintModuleC2_Page_02", not the page 1 section.
        Text_String = "The acceptance sampling procedure to be applied is intended to determine whether the manufacturing process of the pressure equipment performs within acceptable limits, with a view to ensuring conformity of the pressure equipment."
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description8")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Where the tests are carried out by a notified body, the manufacturer shall, under the responsibility of the notified body, affix the notified body’s identification number during the manufacturing process."
        ' Description numbering carries on from page 1 (8, 9, then 10 and 11 further down), even
        ' though the section name changes.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description9")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   NEW CHAPTER 
        Chapter_Integer = 4
        Paragraph_Integer = 1

        '   PRINT THE CHAPTER
        Text_String = Chapter_Integer & "."
        ' Chapter_Integer was assigned 4 directly just above, not incremented, so this always
        ' prints "4." whether or not Page_01 ran first or the counter was changed elsewhere.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   PRINT THE PARAGRAPH
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' With chapter 4 and paragraph 1 this builds "4.1.", printed as its own call before the
        ' paragraph text.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall affix the CE marking to each individual pressure equipment or assembly that is in conformity with the type described in the EU-type examination certificate and satisfies the applicable requirements of Directive 2014/68/EU."
        ' Numbered paragraphs use keys that join the chapter and paragraph digits, Chapter41 here
        ' and Chapter42 below, rather than Description keys.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter41")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   NEW PARAGRAPH 
        Paragraph_Integer = Paragraph_Integer + 1

        '   PRINT THE PARAGRAPH
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' Paragraph_Integer is now 2, so the label is "4.2.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for a pressure equipment model and keep it at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment model for which it has been drawn up."
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter42")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   PRINT THE PARAGRAPH
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        ' This paragraph has no label of its own and follows the text of 4.2, separated only by a
        ' blank line.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description10")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   BLANK LINE
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '   NEW CHAPTER 
        Chapter_Integer = Chapter_Integer + 1
        ' Chapter_Integer goes from 4 to 5 and the paragraph counter restarts, leaving the module
        ' at chapter 5, paragraph 1 when the method ends.
        Paragraph_Integer = 1

        '   PRINT THE CHAPTER
        Text_String = Chapter_Integer & "."
        ' Prints "5." for the last chapter of the document.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Authorised representative"
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Chapter5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '   PRINT THE PARAGRAPH
        Text_String = "The manufacturer’s obligations set out in point 4 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        ' Final paragraph of the printout. No blank line follows it, so the method ends right
        ' after this call.
        If LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description11") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleC2_Page_02", "Description11")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
