''' <summary>
''' Prints a three-page text describing a conformity assessment procedure. Each page sub draws a
''' fixed sequence of numbered headings, paragraphs and bulleted items onto the PrintPageEventArgs
''' it is given. Every piece of text starts as an English default and is replaced by the result of
''' LanguagePrint_Get_Word when that lookup returns a non-empty string. The subs share module-level
''' string buffers and chapter and paragraph counters. Pages 2 and 3 set their first chapter number
''' outright, so their numbering does not depend on an earlier page having run. Each sub holds only
''' its own part of the text, so the whole procedure appears only when all three are called in
''' numeric order.
''' </summary>
Module PrintModuleA2_STD
    ''' <summary>
    ''' Scratch buffer reused for every label and paragraph in all three page subs. It is
    ''' overwritten before each print call, so no value needs to survive from one block to the next.
    ''' </summary>
    Dim Text_String As String = ""
    Dim Text_String_01 As String = ""
    Dim Text_String_02 As String = ""
    Dim Text_String_03 As String = ""

    ''' <summary>
    ''' Module-level counters, so their values persist between page calls. Each page sub sets them
    ''' at its start rather than relying on what the previous page left behind.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Draws the title, chapter 1 and chapter 2 with its six bulleted documentation elements. It is
    ''' the only page that resets both counters to 1, which gives chapters 1 and 2 here.
    ''' </summary>
    Public Sub PrintModuleA2_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' An empty-text PrintText_STD call with the normal 11 font. The same call sits between
        ' every block in this module as a separator, so adding or removing one changes the spacing
        ' of everything that follows.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String_01 = "Conformity assessment procedure"
        ' Translation pattern used throughout: keep the English default unless the lookup for this
        ' section and key returns something non-empty. The lookup is made twice, once to test and
        ' once to assign. For example, a missing key that yields "" leaves "Conformity assessment
        ' procedure" in place.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")

        Text_String_02 = "Module"
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")

        ' The module code is fixed text with no lookup, so it prints unchanged in every language.
        Text_String_03 = "A2"

        ' Joins the three parts with a dash and a space. With no translations found, this gives
        ' "Conformity assessment procedure - Module A2".
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03

        ' The title is the only text in the module printed with the bold 16 font, and it uses
        ' different leading arguments from the chapter labels.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 1
        Text_String = Chapter_Integer & "."
        ' Chapter_Integer is 1 here, so the label reads "1.". The numeric label and the text after
        ' it are sent through two different print calls.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Module A2 (Internal production control plus supervised pressure equipment checks at random intervals)"
        ' Chapter heading and body text are looked up under the page sub's own name as the
        ' section. Translation data must therefore use "PrintModuleA2_Page_01" with keys such as
        ' Chapter1 and Description1.
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Chapter1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "Internal production control plus supervised pressure equipment checks at random intervals is the conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2, 3, 4 and 5, and ensures and declares on his sole responsibility that the pressure equipment concerned satisfy the requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Description1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Description1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Heading
        Chapter_Integer += 1
        ' Incremented from 1, so this heading is numbered "2.". Chapter 2's bullet items below
        ' carry no numbers of their own.
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Technical documentation"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Chapter2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "The manufacturer shall establish the technical documentation. The documentation shall make it possible to assess the conformity of the pressure equipment with the relevant requirements, and shall include an adequate analysis and assessment of the risk(s). The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design, manufacture and operation of the pressure equipment. The technical documentation shall contain, wherever applicable, at least the following elements:"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Description21") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Description21")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Element #1
        Text_String = SpecialChar.Character_01
        ' The bullet glyph comes from SpecialChar and is drawn in SpecialChar's own font, not the
        ' Print_STD_SetUp font used for the item text. The same pair of values is used for every
        ' bullet in the module.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a general description of the pressure equipment,"
        ' Bullet texts use keys Punktor21 to Punktor26 for the six elements of chapter 2, in the
        ' order they are printed.
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor21") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor21")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Element #2
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor22") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor22")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Element #3
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "descriptions and explanations necessary for the understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor23") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor23")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Element #4
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        ' The longest item on this page. Its length is handled by the multi-line print call, which
        ' takes the same arguments as the shorter items.
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor24") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor24")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Element #5
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "results of design calculations made, examinations carried out, etc., and"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor25") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor25")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Element #6
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "test reports."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor26") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_01", "Punktor26")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Page 1 ends with a separator, while pages 2 and 3 end directly after their last
        ' paragraph.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
    End Sub
    ''' <summary>
    ''' Draws chapters 3 and 4, including the unnumbered paragraphs and two bulleted list items of
    ''' chapter 4. Lookups use "PrintModuleA2_Page_02" as the section.
    ''' </summary>
    Public Sub PrintModuleA2_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Heading
        Chapter_Integer = 3
        ' Chapter_Integer was assigned 3 on the line above, not incremented. This page numbers
        ' correctly even if Page_01 was never called or was called more than once. The label reads
        ' "3.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Manufacturing"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Chapter3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Chapter3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "The manufacturer shall take all measures necessary so that the manufacturing process and its monitoring ensure compliance of the manufactured pressure equipment with the technical documentation referred to in point 2 and with the requirements of Directive 2014/68/EU that apply to it."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description31") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description31")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Heading
        Chapter_Integer += 1
        ' Chapter becomes 4. Paragraph_Integer is reset here, but no paragraph label is built on
        ' this page, so the chapter 4 paragraphs print without numbers.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Final assessment and pressure equipment checks"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Chapter4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Chapter4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "The manufacturer shall perform a final assessment of the pressure equipment, monitored by means of unexpected visits by a notified body chosen by the manufacturer."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description41")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Continuation paragraphs under chapter 4 have no label call before them, only a
        ' separator. They use keys Description42 to Description46 in the order they are printed.
        Text_String = "The notified body shall carry out product checks or have them carried out at random intervals determined by the body, in order to verify the quality of the internal checks of the pressure equipment, taking into account, inter alia, the technological complexity of the pressure equipment and the quantity of production."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description42")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "During its unexpected visits, the notified body shall:"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description43") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description43")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' List item 1
        Text_String = SpecialChar.Character_01
        ' Bullets on this page use keys Punktor41 and Punktor42, numbered after chapter 4 rather
        ' than after their position in the list.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "establish that the manufacturer actually performs final assessment in accordance with point 3.2 of Annex I (Directive 2014/68/EU)."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Punktor41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Punktor41")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' List item 2
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "take samples of pressure equipment at the manufacturing or storage premises in order to conduct checks. The notified body assesses the number of items of equipment to sample and whether it is necessary to perform, or have performed, all or part of the final assessment of the pressure equipment samples."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Punktor42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Punktor42")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' After the two list items, the text returns to unbulleted paragraphs still belonging to
        ' chapter 4.
        Text_String = "The acceptance sampling procedure to be applied is intended to determine whether the manufacturing process of the pressure equipment performs within acceptable limits, with a view to ensuring conformity of the pressure equipment."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description44") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description44")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Should one or more of the items of pressure equipment or assembly not conform, the notified body shall take appropriate measures."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description45") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description45")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Last block of the page, with no trailing separator.
        Text_String = "The manufacturer shall, under the responsibility of the notified body, affix the notified body’s identification number during the manufacturing process."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description46") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_02", "Description46")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Draws chapters 5 and 6. Chapter 5 is the only place where two-level labels such as "5.1."
    ''' are printed. Lookups use "PrintModuleA2_Page_03" as the section.
    ''' </summary>
    Public Sub PrintModuleA2_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Heading
        Chapter_Integer = 5
        ' Chapter 5 is set directly and the paragraph counter is reset together with it. The
        ' sub-labels below start at 1 whatever earlier pages left in these fields.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Builds a two-level label by joining both counters with dots. With Chapter_Integer 5 and
        ' Paragraph_Integer 1, it reads "5.1.". Paragraph text is looked up under Chapter51, not a
        ' Description key.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall affix the CE marking to each individual pressure equipment that satisfies the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter51") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter51")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Paragraph_Integer += 1
        ' Paragraph_Integer was just raised to 2, giving "5.2.". Its text is looked up under
        ' Chapter52.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for the pressure equipment model and keep it together with the technical documentation at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment for which it has been drawn up."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter52") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter52")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This paragraph has no label of its own and continues 5.2. Its key Description52 pairs
        ' with the Chapter52 text above it.
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Description52") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Description52")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Heading
        Chapter_Integer += 1
        ' Chapter becomes 6 and the paragraph counter is reset again. Chapter 6 prints only an
        ' unnumbered heading text and one paragraph, so the reset value is not read on this page.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Authorised representative"
        If LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Chapter6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The final block of the module, looked up under Description6. The sub ends here without a
        ' trailing separator.
        Text_String = "The manufacturer’s obligations set out in point 5 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        If LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Description6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleA2_Page_03", "Description6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub
End Module
