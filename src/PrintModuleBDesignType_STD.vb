''' <summary>
''' Prints a four-page text of the Module B (design type) conformity assessment procedure, with one
''' public sub per page. Each sub takes that page's PrintPageEventArgs and passes it to every
''' PrintText_STD and PrintText_MultiLine_STD call. Every text block starts as a built-in English
''' string, and a non-empty result from LanguagePrint_Get_Word replaces it. The subs share the
''' module-level fields: Text_String is reused for each block, and Chapter_Integer and
''' Paragraph_Integer build printed numbers such as "4.2.". Item 4.3 is printed on page 02 or page
''' 03, depending on the selected print language.
''' </summary>
Module PrintModuleBDesignType_STD
    ''' <summary>
    ''' Each block is assigned to this field before it is used, so no text carries over from one
    ''' block or page to the next.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Text_String_01 to Text_String_03 hold the three pieces of the page 01 title, so each piece
    ''' can be translated separately before they are joined. Only the page 01 sub uses them.
    ''' </summary>
    Dim Text_String_01 As String = ""
    Dim Text_String_02 As String = ""
    Dim Text_String_03 As String = ""
    ''' <summary>
    ''' Holds the current chapter number, printed as "n." before each chapter. Page 01 resets it to
    ''' 1, and pages 02 to 04 overwrite it with fixed values wherever a new run of chapters begins.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Holds the sub-item number within chapter 4 and is combined with Chapter_Integer as "4.n.".
    ''' Other chapters also reset it to 1, but they print only the chapter number.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1
    ' -------------------------------------------------------------------
    Public Sub PrintModuleBDesignType_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Both counters are reset at the top of page 01. Without this, printing again would
        ' continue from the 10 that page 04 leaves in Chapter_Integer, instead of starting
        ' chapters at 1.
        Chapter_Integer = 1
        Paragraph_Integer = 1
        ' This empty-text call in the normal 11 font is repeated between blocks on every page, so
        ' each block is separated from the one before it by one such call.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Each title piece keeps its English default unless its lookup returns something
        ' non-empty. The first piece is looked up in the PrintGlobalString section and the other
        ' two in Lista_00_Language, not under this page's name.
        Text_String_01 = "Conformity assessment procedure"
        ' The lookup runs twice: once to test for a non-empty result and once to take it. An empty
        ' result leaves the English text in place.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")
        Text_String_02 = "Module"
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
        Text_String_03 = "B (design type)"
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleBDesignType") <> "" Then Text_String_03 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleBDesignType")
        ' With no translations, the joined title reads "Conformity assessment procedure - Module B
        ' (design type)": piece one, a dash with a space on each side, piece two, a single space,
        ' then piece three.
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        ' The title is the only block printed in the bold 16 font. It is also the only text block
        ' passed to PrintText_STD instead of the multi-line routine.
        Call PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Chapter_Integer is joined to "." by implicit conversion, so the first heading reads
        ' "1.". The number and the chapter text are two separate calls: the number goes through
        ' PrintText_STD and the text through PrintText_MultiLine_STD.
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Text on this page is looked up in the section named PrintModuleBDesignType_Page_01, with
        ' keys such as Chapter1, Description1 and Punktor31. Any key that returns an empty string
        ' keeps the English text written here.
        Text_String = "Module B (EU-Type examination - Design type)"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Chapter1")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "EU-type examination – design type is the part of a conformity assessment procedure in which a notified body examines the technical design of the pressure equipment and verifies and attests that the technical design of the pressure equipment meets the requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Description1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Description1")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Chapter numbers on this page come from incrementing, so they depend on the reset at the
        ' top: 1, then 2 here, then 3 for the application chapter.
        Chapter_Integer = Chapter_Integer + 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The EU-type examination – design type shall consist of an assessment of the adequacy of the technical design of the pressure equipment through examination of the technical documentation and supporting evidence referred to in point 3, without examination of a specimen."
        ' Chapter 2 uses the Chapter2 key and the paragraph after it uses Description2. Because
        ' each block has its own key, a translation can replace one block without the other.
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Chapter2")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Description2 continues chapter 2 without a number of its own. Unnumbered paragraphs go
        ' straight to the multi-line call after a spacer.
        Text_String = "The experimental design method provided for in point 2.2.4 of Annex I (Directive 2014/68/EU) shall not be used in the context of this module."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Description2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Description2")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Chapter 3 is the last increment on this page. Page 02 does not build on this value,
        ' because it sets chapter 4 itself.
        Chapter_Integer = Chapter_Integer + 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall lodge an application for EU-type examination — design type with a single notified body of his choice."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Chapter3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Chapter3")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Description3 introduces the list that follows. Its items carry no numbers, only a marker
        ' character.
        Text_String = "The application shall include:"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Description3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Description3")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' List items print a SpecialChar marker in SpecialChar's own font, not a counter, and then
        ' the item text. Character_01 marks the top-level items of the application list.
        Text_String = CStr(SpecialChar.Character_01)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his name and address as well,"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor31") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor31")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_01)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a written declaration that the same application has not been lodged with any other notified body,"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor32") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor32")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_01)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This item ends with a colon and opens a nested list. The entries that follow switch to
        ' Character_02 as their marker.
        Text_String = "the technical documentation. The technical documentation shall make it possible to assess the conformity of the pressure equipment with the applicable requirements of Directive 2014/68/EU and shall include an adequate analysis and assessment of the risk(s). The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design, manufacture and operation of the pressure equipment. The technical documentation shall contain, wherever applicable, at least the following elements:"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor33") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor33")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Character_02 marks the nested entries under the technical documentation item. They run
        ' from here through the first three entries of page 02, after which Character_01 returns.
        Text_String = CStr(SpecialChar.Character_02)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a general description of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor34") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor34")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_02)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor35") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor35")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_02)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Page 01 ends after Punktor36 with the nested list still open. Page 02 continues the list
        ' with the same Character_02 marker, so the page break falls inside the list.
        Text_String = "descriptions and explanations necessary for the understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor36") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_01", "Punktor36")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
    End Sub 'PrintModuleBDesignType_Page_01
    ' -------------------------------------------------------------------
    Public Sub PrintModuleBDesignType_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Page 02 opens with the spacer and the remaining nested entries. No counter is read or
        ' set until chapter 4 begins further down.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_02)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and descriptions of the solutions adopted to meet the essential safety requirements of Directive 2014/68/EU where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        ' Keys on this page use the section name PrintModuleBDesignType_Page_02, even for items
        ' that continue page 01's list. Translations for Punktor37 onward therefore belong under
        ' this section.
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor37") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor37")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_02)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "results of design calculations made, examinations carried out, etc.,"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor38") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor38")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_02)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "information regarding the qualifications or approvals required under points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor39") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor39")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The marker switches back to Character_01 here, because supporting evidence is a
        ' top-level item of the application list: a sibling of the technical documentation item,
        ' not one of its entries.
        Text_String = CStr(SpecialChar.Character_01)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the supporting evidence for the adequacy of the technical design solution. This supporting evidence shall mention any documents that have been used, in particular where the relevant harmonised standards have not been applied in full. This supporting evidence shall include, where necessary, the results of tests carried out by the appropriate laboratory of the manufacturer or by another testing laboratory on his behalf and under his responsibility."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor310") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor310")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Description4 closes chapter 3 as an unnumbered paragraph.
        Text_String = "The application may cover several versions of the pressure equipment provided that the differences between the versions do not affect the level of safety."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Description4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Description4")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Chapter 4 sets both counters to fixed values instead of incrementing. The printed
        ' numbers are therefore correct even if this sub runs without page 01 having run first.
        Chapter_Integer = 4
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The notified body shall:"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Chapter4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Chapter4")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Sub-item numbers join both counters: 4 & "." & 1 & "." gives "4.1.". Unlike other
        ' numbered blocks, no spacer is printed between the chapter 4 text and this first
        ' sub-item.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "examine the technical documentation and supporting evidence to assess the adequacy of the technical design of the product."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Chapter41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Chapter41")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Description5 belongs to 4.1 and introduces two items marked with Character_01.
        Text_String = "In particular, the notified body shall:"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Description5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Description5")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_01)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The two marker items under 4.1 are looked up as Punktor41 and Punktor42 in this page's
        ' section.
        Text_String = "assess the materials where these are not in conformity with the relevant harmonised standards or with a European approval for pressure equipment materials,"
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor41")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = CStr(SpecialChar.Character_01)
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "approve the procedures for the permanent joining of pressure equipment parts, or check that they have been previously approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU)."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Punktor42")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Incrementing from the reset value of 1 gives "4.2.".
        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The 4.2 text comes from the Chapter42 key. The 4.3 text has no key on this page, only
        ' the Chapter43 key on page 03.
        Text_String = "carry out appropriate examinations to check whether where the manufacturer has chosen to apply the solutions in the relevant harmonised standards these have been applied correctly."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Chapter42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_02", "Chapter42")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Item 4.3 is printed here only when the language at index 0 is selected, and always in
        ' the built-in English because this branch does no translation lookup. Page 03 prints the
        ' same item for every other entry ("PL").
        If My.Forms.Print_Form.ComboBox_PrintLanguage.SelectedIndex = 0 Then
            ' Paragraph_Integer goes from 2 to 3 here, giving "4.3.". Page 03 sets the same number
            ' directly for its copy of this item.
            Paragraph_Integer = Paragraph_Integer + 1
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
            Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            ' This text matches page 03's English default for item 4.3 word for word.
            Text_String = "carry out appropriate examinations to check whether, where the solutions in the relevant harmonised standards have not been applied, the solutions adopted by the manufacturer meet the corresponding essential safety requirements of Directive 2014/68/EU."
            Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        End If
    End Sub 'PrintModuleBDesignType_Page_02
    ' -------------------------------------------------------------------
    Public Sub PrintModuleBDesignType_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Both counters are set directly to 4 and 3 whatever language is selected, so the number
        ' used for item 4.3 never depends on page 02's branch having run.
        Chapter_Integer = 4
        Paragraph_Integer = 3
        ' This is the counterpart of the index-0 branch on page 02. For "PL", item 4.3 opens this
        ' page instead and uses the Chapter43 translation. The test is the complement of page 02's,
        ' so the item prints on one of the two pages whatever entry is selected.
        If (My.Forms.Print_Form.ComboBox_PrintLanguage.SelectedIndex <> 0) Then
            Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
            Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            Text_String = "carry out appropriate examinations to check whether, where the solutions in the relevant harmonised standards have not been applied, the solutions adopted by the manufacturer meet the corresponding essential safety requirements of Directive 2014/68/EU."
            If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter43") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter43")
            Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
            ' This spacer sits inside the branch. With index 0 selected, the page therefore has
            ' only the opening spacer before chapter 5.
            Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        ' Chapter_Integer goes from 4 to 5 here, and then to 6 and 7 below. Each step resets
        ' Paragraph_Integer to 1, even though these chapters print no sub-items.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Text on this page is looked up in the section PrintModuleBDesignType_Page_03, under keys
        ' Chapter5 to Chapter7 and Description6 to Description9.
        Text_String = "The notified body shall draw up an evaluation report that records the activities undertaken in accordance with point 4 and their outcomes. Without prejudice to its obligations vis-à-vis the notifying authorities, the notified body shall release the content of that report, in full or in part, only with the agreement of the manufacturer."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter5")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Where the design meets the requirements of Directive 2014/68/EU, the notified body shall issue an EU-type examination certificate - design type to the manufacturer. Without prejudice to point 7, the certificate shall be valid for 10 years and be renewable and shall contain the name and address of the manufacturer, the conclusions of the examination, the conditions (if any) for its validity and the necessary data for identification of the approved design."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter6")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Description6 to Description8 are unnumbered paragraphs of chapter 6, each preceded by a
        ' spacer.
        Text_String = "A list of the relevant parts of the technical documentation shall be annexed to the certificate and a copy kept by the notified body."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description6")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "The certificate and its annexes shall contain all relevant information to allow the conformity of manufactured pressure equipment with the examined design to be evaluated and to allow for in-service control."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description7")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Where the design does not satisfy the applicable requirements of Directive 2014/68/EU, the notified body shall refuse to issue an EU-type examination certificate - design type and shall inform the applicant accordingly, giving detailed reasons for its refusal."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description8")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 7 is the last chapter on this page. The sub ends after Description9 with no
        ' trailing spacer, and page 04 opens with one.
        Text_String = "The notified body shall keep itself apprised of any changes in the generally acknowledged state of the art which indicate that the approved design may no longer comply with the applicable requirements of Directive 2014/68/EU, and shall determine whether such changes require further investigation. If so, the notified body shall inform the manufacturer accordingly."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Chapter7")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall inform the notified body that holds the technical documentation relating to the EU-type examination certificate - design type of all modifications to the approved design that may affect the conformity of the pressure equipment with the essential safety requirements of Directive 2014/68/EU or the conditions for validity of the certificate. Such modifications shall require additional approval in the form of an addition to the original EU-type examination certificate - design type."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_03", "Description9")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
    End Sub 'PrintModuleBDesignType_Page_03
    ' -------------------------------------------------------------------
    Public Sub PrintModuleBDesignType_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Page 04 sets chapter 8 directly, continuing from the 7 reached on page 03 without
        ' reading it.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Chapter_Integer = 8
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Keys on this page use the section PrintModuleBDesignType_Page_04: Chapter8 to Chapter10,
        ' Description10 and Description11.
        Text_String = "Each notified body shall inform its notifying authorities concerning the EU-type examination certificates - design type and/or any additions thereto which it has issued or withdrawn, and shall, periodically or upon request, make available to its notifying authorities the list of certificates and/or any additions thereto refused, suspended or otherwise restricted."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Chapter8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Chapter8")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Each notified body shall inform the other notified bodies concerning the EU-type examination certificates - design type and/or any additions thereto which it has refused, withdrawn, suspended or otherwise restricted, and, upon request, concerning the certificates and/or additions thereto which it has issued."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Description10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Description10")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Description11 is the longest block on page 04. Like every text block, it is handled only
        ' by the multi-line call, with no separate treatment for length.
        Text_String = "The Commission, the Member States and the other notified bodies may, on request, obtain a copy of the EU-type examination certificates - design type and/or additions thereto. On request, the Commission and the Member States may obtain a copy of the technical documentation and the results of the examinations carried out by the notified body. The notified body shall keep a copy of the EU-type examination certificate - design type, its annexes and additions, as well as the technical file including the documentation submitted by the manufacturer, until the expiry of the validity of the certificate."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Description11") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Description11")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Chapter_Integer goes from 8 to 9 here, then to 10 below. The value 10 stays in the field
        ' after printing ends, and page 01 resets it on the next run.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall keep a copy of the EU-type examination certificate - design type, its annexes and additions together with the technical documentation at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Chapter9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Chapter9")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Chapter_Integer = Chapter_Integer + 1
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 10 is the final block of the last page.
        Text_String = "The manufacturer’s authorised representative may lodge the application referred to in point 3 and fulfil the obligations set out in points 7 and 9, provided that they are specified in the mandate."
        If LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Chapter10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleBDesignType_Page_04", "Chapter10")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
    End Sub 'PrintModuleBDesignType_Page_04
End Module 'PrintModuleBDesignType_STD
