''' <summary>
''' Prints two fixed pages describing the Module F conformity assessment procedure, each method
''' filling one page from the PrintPageEventArgs it passes through to the print helpers. Every
''' passage starts as an English default and is replaced by what LanguagePrint_Get_Word returns for
''' a section and key, whenever that text is non-empty. Chapter and paragraph labels are built from
''' two module-level counters shared by both pages. Page_01 resets them to 1, and Page_02 sets them
''' to 4 and 2 itself, so its labels do not depend on what Page_01 left behind. Single entries and
''' labels go through PrintText_STD, and body passages go through PrintText_MultiLine_STD.
''' </summary>
Module PrintModuleF_STD
    '---------------------------------------------------------------------------------------------------------------
    'Global var.:
    Private Text_String As String = ""
    ''' <summary>
    ''' Pieces of the page-one title, joined into one string in PrintModuleF_Page_01 and not used
    ''' anywhere else in the module.
    ''' </summary>
    Private Text_String_01 As String = ""
    Private Text_String_02 As String = ""
    Private Text_String_03 As String = ""

    ''' <summary>
    ''' Current chapter number, shared by both page methods and printed as "N." in chapter labels.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Current paragraph number within the chapter, reset to 1 whenever the chapter advances and
    ''' combined with it as "N.M.".
    ''' </summary>
    Private Paragraph_Integer As Integer = 1
    '---------------------------------------------------------------------------------------------------------------
    Public Sub PrintModuleF_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '---------------------------------------------------------------------------------------------------------------
        Chapter_Integer = 1
        ' Resetting both counters at the start of page one makes each print start again from
        ' chapter 1, instead of continuing from 7 and 1, the values Page_02 leaves behind.
        Paragraph_Integer = 1

        ' An empty-text entry; the same call recurs between blocks throughout both pages as a
        ' separator before the next heading or passage.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String_01 = "Conformity assessment procedure"
        ' The lookup runs twice when it finds a translation, once to test and once to assign; an
        ' empty result keeps the English default.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure")

        Text_String_02 = "Module"
        ' The word "Module" comes from a different section, the one keyed by a screen label's text
        ' property, so the printed title follows that label's translation.
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text")

        ' The letter is never passed to the lookup, so it stays the same in every language.
        Text_String_03 = "F"

        ' With no translations found this gives "Conformity assessment procedure - Module F".
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        ' The title uses the bold 16 font and different leading arguments from the number labels,
        ' which all use 1, 1, 7 with the normal 11 font.
        Call PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter_Integer is 1 here, so the label reads "1."; the number and its heading are
        ' printed by two separate calls.
        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Module F (Conformity to type based on pressure equipment verification)"
        ' Keys in this method are passed with the PrintModuleF_Page_01 section name, while page
        ' two passes PrintModuleF_Page_02.
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter1")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The passage refers to points 2, 3 and 5 by fixed numbers; they match the printed chapter
        ' labels only while the chapter order and counter steps stay as they are.
        Text_String = "Conformity to type based on pressure equipment verification is the part of a conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2 and 5, and ensures and declares on his sole responsibility that the pressure equipment concerned, which has been subject to the provisions of point 3, is in conformity with the type described in the EU-type examination certificate and satisfies the requirements of Directive 2014/68/EU which apply to it."

        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description1")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each new chapter increments the counter and resets the paragraph counter, so this label
        ' prints "2.".
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Manufacturing"
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter2")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "The manufacturer shall take all measures necessary so that the manufacturing process and its monitoring ensure conformity of the manufactured products with the approved type described in the EU-type examination certificate and with the requirements of Directive 2014/68/EU which apply to them."
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description2")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The same step again: 2 becomes 3 for the Verification chapter.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Verification"
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter3")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "A notified body chosen by the manufacturer shall carry out the appropriate examinations and tests in order to check the conformity of the pressure equipment with the approved type described in the EU-type examination certificate and with the appropriate requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description3")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Chapter 3 has two passages and no numbered paragraphs, so Paragraph_Integer stays at 1
        ' without being printed.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The text refers ahead to point 4, which is the next chapter printed below.
        Text_String = "The examinations and tests to check the conformity of the pressure equipment with the appropriate requirements shall be carried out by examination and testing of every product as specified in point 4."
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description4")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 4 is the only chapter on this page with a numbered paragraph under its heading.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Verification of conformity by examination and testing of every item of pressure equipment"
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter4")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Built from both counters: Chapter_Integer 4 and Paragraph_Integer 1 give "4.1.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "All pressure equipment shall be individually examined and appropriate tests set out in the relevant harmonised standard(s) or equivalent tests shall be carried out in order to verify conformity with the approved type and described in the EU-type examination certificate and with the appropriate requirements of Directive 2014/68/EU. In the absence of such a harmonised standard, the notified body concerned shall decide on the appropriate tests to be carried out."
        ' The passage key is Chapter41, matching the label printed just above it.
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter41") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Chapter41")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Introduces the list of marker-led items that carries over onto the next page.
        Text_String = "In particular, the notified body shall:"
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Description5")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The list marker comes from SpecialChar in its own font and is printed with the same
        ' first three arguments as the number labels, in the place a number would take.
        Text_String = SpecialChar.Character_01
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Each list item is a marker entry followed by a multi-line passage; the keys Punktor411
        ' and Punktor412 here and Punktor413 on the next page follow the list order.
        Text_String = "verify that the personnel undertaking the permanent joining of parts and the non-destructive tests are qualified or approved in accordance with points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Punktor411") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Punktor411")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "verify the certificate issued by the materials manufacturer in accordance with point 4.3 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleF_Page_01", "Punktor412") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_01", "Punktor412")
        ' Page one ends mid-list with Chapter_Integer at 4 and Paragraph_Integer at 1; the third
        ' item is printed by PrintModuleF_Page_02.
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
    End Sub
    '---------------------------------------------------------------------------------------------------------------
    Public Sub PrintModuleF_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '---------------------------------------------------------------------------------------------------------------
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Page two opens with the last list item of paragraph 4.1, so nothing before the next
        ' label reads the counters.
        Text_String = SpecialChar.Character_01
        Call PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "carry out or have carried out the final inspection and proof test referred to in point 3.2 of Annex I (Directive 2014/68/EU) and examine the safety devices, if applicable."
        ' From here on the lookups use the PrintModuleF_Page_02 section, including this item that
        ' belongs to the list started on page one.
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Punktor413") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Punktor413")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Setting the counters outright instead of incrementing them makes the label read "4.2."
        ' even if Page_01 did not run first; after Page_01 the result is the same as adding 1 to
        ' Paragraph_Integer.
        Chapter_Integer = 4
        Paragraph_Integer = 2

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The notified body shall issue a certificate of conformity in respect of the examinations and tests carried out, and shall affix its identification number or have it affixed under its responsibility to each approved item of pressure equipment."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter42") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter42")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This passage continues paragraph 4.2 without a new label.
        Text_String = "The manufacturer shall keep the certificates of conformity available for inspection by the national authorities for 10 years after the pressure equipment has been placed on the market."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description6")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter becomes 5 and the paragraph counter returns to 1.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter5")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Chapter 5 puts a numbered paragraph directly under its heading, so this label prints
        ' "5.1.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 3, the latter’s identification number to each individual item of pressure equipment that is in conformity with the approved type described in the EU-type examination certificate and satisfies the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter51") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter51")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The only place the paragraph counter is incremented rather than set, giving "5.2." for
        ' the next label.
        Paragraph_Integer = Paragraph_Integer + 1

        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for each pressure equipment model and keep it at the disposal of the national authorities, for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment model for which it has been drawn up."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter52") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter52")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Further passages of paragraph 5.2 carry no label of their own.
        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description7")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "If the notified body referred to in point 3 agrees and under its responsibility, the manufacturer may also affix the notified body’s identification number to the pressure equipment."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description8")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 6 prints a full sentence where other chapters print a heading, and it has no
        ' separate description passage.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "If the notified body agrees and under its responsibility, the manufacturer may affix the notified body’s identification number to the pressure equipment during the manufacturing process."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter6")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Chapter 7 is the last; the counters end at 7 and 1, which Page_01 overwrites at its
        ' start.
        Chapter_Integer = Chapter_Integer + 1
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Authorised representative"
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Chapter7")
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The text refers to point 2, the Manufacturing chapter printed on page one.
        Text_String = "The manufacturer’s obligations may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate. An authorised representative may not fulfil the manufacturer’s obligations set out in point 2."
        If LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintModuleF_Page_02", "Description9")
        ' Page two ends after this passage, with no separator entry after it.
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
    End Sub
    '---------------------------------------------------------------------------------------------------------------
End Module
