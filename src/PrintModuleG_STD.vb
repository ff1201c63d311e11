''' <summary>
''' Prints three consecutive pages of the Module G conformity assessment text, with one Sub per
''' page, each drawing on the PrintPageEventArgs of the page being printed. Each text block starts
''' from a built-in English string, which is replaced when LanguagePrint_Get_Word returns a
''' non-empty translation for a section name and key. Single-line items go through PrintText_STD and
''' wrapped paragraphs through PrintText_MultiLine_STD. The chapter and paragraph counters are
''' module fields shared by the three Subs, and page 03 continues numbering from the value page 02
''' leaves behind. The closing chapter 4 bullet lands on page 02 or page 03, depending on the
''' selected print language index.
''' </summary>
Module PrintModuleG_STD

    ''' <summary>
    ''' Scratch buffer reused by every block. Each step overwrites it with a default, maybe replaces
    ''' that with a translation, then passes it to a print call, so no value in it needs to survive
    ''' from one block to the next.
    ''' </summary>
    Dim Text_String As String = ""

    ''' <summary>
    ''' Three parts of the page 01 title, joined as first part, " - ", second part, a space, then
    ''' the third part.
    ''' </summary>
    Dim Text_String_01 As String = ""
    Dim Text_String_02 As String = ""
    Dim Text_String_03 As String = ""

    ''' <summary>
    ''' Chapter number shared by all three page Subs. Each Sub sets or advances it before printing a
    ''' chapter label, and page 03 only increments it, so its result depends on where page 02 left
    ''' it.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Sub-number within the current chapter, reset to 1 at each chapter start. Only chapter 5
    ''' prints it, as "5.1." and "5.2.".
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Page 01 covers the title, chapter 1 and chapter 2 up to the "test reports" bullet; the list
    ''' continues on page 02. Both counters are reset at the top, so a reprint starts from chapter 1
    ''' whatever an earlier run left in the fields.
    ''' </summary>
    Public Sub PrintModuleG_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        Chapter_Integer = 1
        Paragraph_Integer = 1


        ' An empty-text PrintText_STD call with these arguments sits between blocks throughout the
        ' module. Here it is the first call, so the title is preceded by one.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************

        Text_String_01 = "Conformity assessment procedure"
        ' Every lookup in the module is made twice, once to test for an empty result and once to
        ' take it. An empty result keeps the English default. The two title parts use the global
        ' print section and the language list section rather than this page's section.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")
        Text_String_02 = "Module"
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
        Text_String_03 = "G"
        ' With no translations found this yields "Conformity assessment procedure - Module G". The
        ' letter G has no lookup, so it is never replaced.
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03

        ' Only the title uses the Font_Bold_16 setup font; every other call in the module uses a
        ' Font_Normal_11 font.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************

        Text_String = Chapter_Integer & "."
        ' Chapter labels and the bullet marks further down share the same first three arguments of
        ' PrintText_STD, so both are laid out the same way. The wrapped text that follows always
        ' goes through PrintText_MultiLine_STD with 2 and 4.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Module G (Conformity based on unit verification)"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Chapter1")
        ' Heading and description are both looked up under this page's section, with keys Chapter1
        ' and Description1. No spacer is printed between a heading and its first paragraph, here
        ' or in later chapters.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The whole paragraph, default or translated, is passed in one call, and any line breaking
        ' is left to PrintText_MultiLine_STD.
        Text_String = "Conformity based on unit verification is the conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2, 3 and 5, and ensures and declares on his sole responsibility that the pressure equipment concerned, which has been subject to the provisions of point 4, is in conformity with the requirements of Directive 2014/68/EU that apply to it."
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************

        Chapter_Integer += 1
        ' Paragraph_Integer is reset although chapter 2 prints no sub-numbers. After the increment
        ' above, Chapter_Integer is 2, so the label reads "2.".
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Technical documentation"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Chapter2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The chapter 2 body is split over keys Description2 to Description4, each printed as its
        ' own wrapped paragraph with a spacer after it. A translation can therefore be supplied
        ' for one paragraph and left out for another.
        Text_String = "The manufacturer shall establish the technical documentation and make it available to the notified body referred to in point 4."
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The documentation shall make it possible to assess the conformity of the pressure equipment with the relevant requirements and shall include an adequate analysis and assessment of the risk(s). The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design, manufacture and operation of the pressure equipment."
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The technical documentation shall, wherever applicable, contain at least the following elements:"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Description4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each bullet uses this pattern: the marker comes from SpecialChar and is drawn with
        ' SpecialChar's own Font_Normal_11 rather than the print setup font, then the item text
        ' follows through the multi-line printer.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a general description of the pressure equipment,"
        ' Bullet keys run Punktor21 to Punktor27 for chapter 2 and Punktor41 to Punktor45 for
        ' chapter 4, so their first digit matches the chapter the list belongs to.
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor21") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor21")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor22") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor22")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "descriptions and explanations necessary for an understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor23") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor23")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards, have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor24") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor24")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "results of design calculations made, examinations carried out, etc.,"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor25") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor25")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "test reports,"
        If LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor26") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_01", "Punktor26")
        ' The page ends after this bullet without a trailing spacer; page 02 opens with one
        ' instead.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub
    ''' <summary>
    ''' Page 02 covers the last chapter 2 bullet and its closing paragraph, then chapters 3 and 4.
    ''' Its lookups use the section name PrintModuleG_Page_02, so a translation for these keys must
    ''' be stored under that section, not under page 01's.
    ''' </summary>
    Public Sub PrintModuleG_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "appropriate details relating to the approval of the manufacturing and test procedures and of the qualifications or approvals of the personnel concerned in accordance with points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU)."
        ' Punktor27 continues the chapter 2 list begun on page 01, but it is looked up under this
        ' page's section name.
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor27") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor27")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall keep the technical documentation at the disposal of the relevant national authorities for 10 years after the pressure equipment has been placed on the market."
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************

        Chapter_Integer = 3
        ' Chapter_Integer is set to 3 directly rather than incremented, so this page's labels do
        ' not depend on page 01 having run. It is then incremented to 4 for the next chapter, the
        ' value page 03 builds on.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Manufacturing"
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Chapter3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Chapter3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "The manufacturer shall take all measures necessary so that the manufacturing process and its monitoring ensure conformity of the manufactured pressure equipment with the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************

        Chapter_Integer += 1
        ' After the increment above, Chapter_Integer is 4, so the label reads "4.".
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Verification"
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Chapter4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Chapter4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "A notified body chosen by the manufacturer shall carry out appropriate examinations and tests, set out in the relevant harmonised standard(s) and/or equivalent tests, to check the conformity of the pressure equipment with the applicable requirements of Directive 2014/68/EU, or have them carried out. In the absence of such a harmonised standard the notified body concerned shall decide on the appropriate tests to be carried out applying other technical specifications."
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description7")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "In particular the notified body shall:"
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Description8")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "examine the technical documentation with respect to the design and the manufacturing procedures,"
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor41")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "assess the materials used where these are not in conformity with the relevant harmonised standards or with a European approval for pressure equipment materials, and check the certificate issued by the material manufacturer in accordance with point 4.3 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor42")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "approve the procedures for the permanent joining of parts or check that they have been previously approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor43") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor43")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "verify the qualifications or approvals required under points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor44") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_02", "Punktor44")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' For index 0 the last chapter 4 bullet is printed here in the fixed English wording, with
        ' no lookup. Every other index gets it on page 03, with lookup key Punktor45. The bullet
        ' appears exactly once only if the selected index stays the same while both pages print.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then

            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            ' No spacer follows inside this block; page 03 starts with its own.
            Text_String = "carry out the final inspection referred to in point 3.2.1 of Annex I (Directive 2014/68/EU), perform or have performed the proof test referred to in point 3.2.2 of Annex I (Directive 2014/68/EU), and examine the safety devices, if applicable."
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        End If
    End Sub

    ''' <summary>
    ''' Page 03 covers the deferred chapter 4 bullet, the certificate paragraph, then chapters 5 and
    ''' 6. It advances the chapter counter from whatever page 02 left. If it ran straight after page
    ''' 01, which leaves 2, it would print "3." and "3.1." before the fixed values below jump the
    ''' numbering to "5.2." and then "6.".
    ''' </summary>
    Public Sub PrintModuleG_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This compares the same index as page 2. Every entry except the first gets the last
        ' chapter 4 bullet on this page, translated through key Punktor45.
        If Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0 Then
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            Text_String = "carry out the final inspection referred to in point 3.2.1 of Annex I (Directive 2014/68/EU), perform or have performed the proof test referred to in point 3.2.2 of Annex I (Directive 2014/68/EU), and examine the safety devices, if applicable."
            If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Punktor45") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Punktor45")
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
            ' The spacer after the bullet exists only in this branch. For index 0 a single spacer
            ' separates the top of the page from the certificate paragraph.
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        ' Description9 still belongs to chapter 4; the chapter counter is not advanced until after
        ' it.
        Text_String = "The notified body shall issue a certificate of conformity in respect of the examinations and tests carried out and shall affix its identification number to the approved pressure equipment, or have it affixed under its responsibility. The manufacturer shall keep the certificates of conformity at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market."
        If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Description9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Description9")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************

        Chapter_Integer += 1
        ' Starting from the 4 left by page 02, the increment above gives chapter 5.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' With Chapter_Integer 5 and Paragraph_Integer 1 this prints "5.1.". The body text that
        ' follows is looked up with key Chapter51 even though it is a paragraph, not a heading.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 4, the latter’s identification number to each item of pressure equipment that satisfies the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter51") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter51")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Both counters are assigned fixed values instead of being derived, so this item always
        ' reads "5.2.", whatever value the chapter counter arrived with.
        Chapter_Integer = 5
        Paragraph_Integer = 2
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall draw up a written EU declaration of conformity and keep it at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment for which it has been drawn up."
        If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter52") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter52")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Description10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Description10")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '*****************************************************************

        Chapter_Integer += 1
        ' The increment above starts from the fixed 5, so the last chapter is numbered 6 however
        ' the earlier pages ran.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Authorised representative"
        If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Chapter6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The module ends after this paragraph with no trailing spacer. None of the three Subs
        ' sets e.HasMorePages, so whether another page follows is left to the code that calls
        ' them.
        Text_String = "The manufacturer’s obligations set out in points 2 and 5 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        If LanguagePrint_Get_Word("PrintModuleG_Page_03", "Description11") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleG_Page_03", "Description11")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
