''' <summary>
''' Prints the wording of the Module A (internal production control) conformity assessment procedure
''' across two page routines. Each routine takes the PrintPageEventArgs of a print page. Every text
''' block starts from an English literal. That literal is replaced by the LanguagePrint_Get_Word
''' result for a section and key whenever the result is not empty, so a missing translation keeps
''' the English wording. Both routines share the module-level string buffers and the chapter and
''' paragraph counters. Page_01 numbers chapters 1 to 3, and Page_02 sets chapter 4 itself, so it
''' never depends on the counter Page_01 left behind.
''' </summary>
Module PrintModuleA_STD

#Region "Module A (internal production control)"

    ''' <summary>
    ''' Working buffers shared by both page routines. Each block overwrites Text_String before
    ''' drawing it, so no value carries meaning from one block to the next. Text_String_01 to
    ''' Text_String_03 only hold the pieces of the page heading.
    ''' </summary>
    Dim Text_String As String = ""
    Dim Text_String_01 As String = ""
    Dim Text_String_02 As String = ""
    Dim Text_String_03 As String = ""

    ''' <summary>
    ''' Counters that become the printed numbers such as "2." or "4.1.". They are module-level and
    ''' outlive a single call, so each routine assigns them at its start instead of trusting what an
    ''' earlier call left.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Draws the page heading and chapters 1 to 3: the procedure description, the technical
    ''' documentation chapter with its six bullet items, and the manufacturing obligation.
    ''' </summary>
    Public Sub PrintModuleA_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Needed because the counters persist between calls. Without this reset, a run after
        ' Page_02 would print that routine's final value, 5, as "5." for the first chapter.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Passes an empty string. The same call recurs before and after blocks throughout both
        ' routines and separates them.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String_01 = "Conformity assessment procedure"
        ' The lookup runs twice, once to test for an empty result and once to take it. When the
        ' section and key pair yields an empty string, the English literal assigned above is kept.
        ' Every block below follows the same pattern.
        If (LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "") Then
            Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")
        End If

        Text_String_02 = "Module"
        If (LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "") Then
            Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")
        End If

        ' The module letter is a literal and is never looked up, so it prints as "A" in every
        ' language.
        Text_String_03 = "A"

        ' With no translations the heading reads "Conformity assessment procedure - Module A". It
        ' is the only block here drawn with the bold 16 font.
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 1

        Text_String = Chapter_Integer & "."
        ' The chapter label is drawn by its own call before the heading text. With Chapter_Integer
        ' at 1, the & operator turns it into "1.".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Module A (Internal production control)"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Chapter1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Chapter1")
        End If
        ' Chapter headings and all body texts go through the multi-line routine, so long or
        ' translated strings are passed whole rather than split here.
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Point references inside this and later texts, such as "points 2, 3 and 4", are fixed
        ' wording. They are not built from Chapter_Integer, so changing the chapter numbering does
        ' not update them.
        Text_String = "Internal production control is the conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2, 3 and 4, and ensures and declares on his sole responsibility that the pressure equipment concerned satisfy the requirements of Directive 2014/68/EU."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description1")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Advances to 2 for the technical documentation chapter. The chapter number is raised only
        ' at the start of a chapter, never per bullet.
        Chapter_Integer = Chapter_Integer + 1

        ' 2
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Technical documentation"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Chapter2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Chapter2")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "The manufacturer shall establish the technical documentation."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description21") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description21")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "The technical documentation shall make it possible to assess the conformity of the pressure equipment to the relevant requirements, and shall include an adequate analysis and assessment of the risk(s). The technical documentation shall specify the applicable requirements and cover, as far as relevant for the assessment, the design, manufacture and operation of the pressure equipment. The technical documentation shall, wherever applicable, contain at least the following elements:"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description22") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description22")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each bullet prints SpecialChar.Character_01 with SpecialChar's own font in the label
        ' slot that chapter numbers use. The item text is then printed with the normal font. The
        ' six items use the keys Punktor21 to Punktor26.
        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a general description of the pressure equipment,"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor21") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor21")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "conceptual design and manufacturing drawings and diagrams of components, sub-assemblies, circuits, etc.,"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor22") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor22")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "descriptions and explanations necessary for an understanding of those drawings and diagrams and the operation of the pressure equipment,"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor23") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor23")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a list of the harmonised standards the references of which have been published in the Official Journal of the European Union, applied in full or in part, and a description of the solutions adopted to meet the essential safety requirements of this Directive where those harmonised standards have not been applied. In the event of partly applied harmonised standards, the technical documentation shall specify the parts which have been applied,"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor24") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor24")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "results of design calculations made, examinations carried out, etc.,"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor25") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor25")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "test reports."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor26") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Punktor26")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' 3
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        ' Chapter_Integer is now 3, giving "3.". Page_01 ends after this chapter's description,
        ' with no trailing empty-text call.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Manufacturing"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Chapter3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Chapter3")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "The manufacturer shall take all measures necessary so that the manufacturing process and its monitoring ensure compliance of the manufactured pressure equipment with the technical documentation referred to in point 2 and with the requirements of Directive 2014/68/EU."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description31") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_01", "Description31")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub
    ''' <summary>
    ''' Draws chapters 4 and 5. Chapter 4 covers CE marking with the numbered paragraphs 4.1 and
    ''' 4.2, and chapter 5 covers the authorised representative.
    ''' </summary>
    Public Sub PrintModuleA_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Set to 4 directly rather than continued from Page_01's final 3, so this page numbers
        ' correctly whether or not Page_01 ran first in the same job.
        Chapter_Integer = 4
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "CE marking and EU declaration of conformity"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter4")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Sub-paragraph labels join both counters: chapter 4 and paragraph 1 give "4.1.". The
        ' chapter-only label "4." was printed just before, for the heading.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall affix the CE marking to each individual pressure equipment that satisfies the applicable requirements of Directive 2014/68/EU."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter41") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter41")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Raises the paragraph to 2, giving "4.2.".
        Paragraph_Integer = Paragraph_Integer + 1
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for the pressure equipment model and keep it together with the technical documentation at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment for which it has been drawn up."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter42") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter42")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This extra sentence belongs to paragraph 4.2 and gets no label of its own. Its key,
        ' Description42, differs from Chapter42, which is used for the paragraph text above.
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_02", "Description42") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_02", "Description42")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter becomes 5, giving "5.". Chapter 5 prints only a chapter label, so
        ' Paragraph_Integer stays at 2 and nothing further reads it.
        Chapter_Integer = Chapter_Integer + 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Authorised representative"
        If (LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_02", "Chapter5")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' The "point 4" in this text is fixed wording. It matches the printed numbering only
        ' because chapter 4 is assigned explicitly at the top of this routine.
        Text_String = "The manufacturer’s obligations set out in point 4 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        If (LanguagePrint_Get_Word("PrintModuleA_Page_02", "Description5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintModuleA_Page_02", "Description5")
        End If
        PrintText_MultiLine_STD(2, 2 + 2, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

#End Region

End Module
