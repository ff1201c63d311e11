''' <summary>
''' Prints the two pages of a design validation checklist onto a System.Drawing print page, with one
''' public Sub for each page. Each Sub draws a fixed sequence of numbered sections, each with a
''' heading, an optional introductory sentence and a set of list items. Every text starts as an
''' English literal and is replaced by the result of LanguagePrint_Get_Word only when that lookup
''' returns a non-empty string, so an empty lookup result falls back to English. Both Subs write
''' into the shared field Text_String and pass it, with the caller's PrintPageEventArgs, to
''' PrintText_STD, PrintText_MultiLine_STD and PrintLine_STD. Section numbers are hard-coded
''' literals, so page 1 prints 1 to 3 and page 2 prints 4 to 7 whatever order the two Subs are
''' called in.
''' </summary>
Module PrintDesignValidation_STD

    ''' <summary>
    ''' Scratch buffer shared by both page routines. Every block assigns it before the print call
    ''' that reads it, so no value carries over from one block to the next, and a new block must set
    ''' it before printing.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Page 1 sets this field and Paragraph_Integer to 1 at its start. Page 2 resets neither, and
    ''' neither value is passed to any print call in this module.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Draws sections 1 to 3, in order, onto the page held in e. Every row repeats the same literal
    ''' argument pairs: numbers and markers use 1, 1 and headings and item text use 2, 4. A layout
    ''' change therefore has to be repeated at each matching call, or rows will stop matching each
    ''' other.
    ''' </summary>
    Public Sub PrintDesignValidation_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Module-level fields keep their values between print jobs in the same process. Resetting
        ' them here means each call to page 1 starts both at 1, whatever an earlier job left
        ' behind.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Opening call with empty text. The same empty-text call with these arguments also comes
        ' before sections 2 and 3, and before each section on page 2, so every section begins the
        ' same way.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "Design validation"
        ' The title is looked up in the PrintForm_Tablica section of the language data, while the
        ' body lines use a section named after the page Sub. LanguagePrint_Get_Word is called
        ' twice, once to test the result and once to take it. An empty result keeps the English
        ' literal assigned on the line above.
        If LanguagePrint_Get_Word("PrintForm_Tablica", "DesignValidation") <> "" Then Text_String = LanguagePrint_Get_Word("PrintForm_Tablica", "DesignValidation")
        ' Only the title uses the 16-point bold font and the 0, 0, 7 arguments. Section headings
        ' below use Font_Bold_11 with the 2, 4, 7 arguments.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Section number and heading are two separate calls. The number is printed with position
        ' arguments 1, 1 and the heading with 2, 4, the same pairs that the list marker and item
        ' text use below.
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Documentation"
        ' The section and key are literal strings that must match the language data exactly.
        ' Renaming this Sub does not change the section name passed here.
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "1_Documentation") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "1_Documentation")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD is called after every section heading and before the section's first body
        ' line. The same pattern repeats in every section on both pages.
        PrintLine_STD(0, 0, e)

        Text_String = "Documentation shall be provided to demonstrate compliance with European Standard EN 13480-5 and shall include"
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "2_Documentation") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "2_Documentation")
        ' The colon is appended after the lookup, so translated text gets it too. For example, a
        ' translation that already ends in ":" would print "::". Translations of introductory
        ' sentences should therefore be stored without a trailing colon.
        Text_String += ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' The list marker and its font both come from SpecialChar, not Print_STD_SetUp. Keeping
        ' the character and its font from the same source keeps the pair consistent if either one
        ' changes.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Construction drawings."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_1")
        ' Introductions and every list item go through PrintText_MultiLine_STD, while numbers,
        ' headings and markers go through PrintText_STD. The multi-line call takes only two
        ' positions, a font, one further number, the text and e, so it has no brush or flag
        ' arguments.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Parts lists."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        ' Each list item takes three steps in a fixed order: assign and print the marker, assign
        ' the English literal and try the lookup, then print the item text. The marker must be
        ' printed before Text_String is overwritten with the item text.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design calculations."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Technical schedule for fabrication/installation."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_1_4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Section 2 repeats the block order of section 1: empty-text call, number, heading, line,
        ' colon-terminated introduction, then marker-and-text pairs.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design calculations"
        ' The key is used exactly as spelled. Changing the spelling asks the language data for a
        ' different entry, and if that entry comes back empty the English heading prints instead.
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "1_DesignCalcultion") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "1_DesignCalcultion")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "Where calculation are performed by hand or with the aid a computer, the following minimum data shall be provided"
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "2_DesignCalcultion") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "2_DesignCalcultion")
        ' The same colon rule as in section 1 applies. The English literal has no colon of its
        ' own, so the printed introduction ends with exactly one.
        Text_String += ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Section 2 has nine items, keyed Point_2_1 to Point_2_9 in the order they are printed.
        ' Adding an item means adding another full marker-and-text block with the next key.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Explanation of notations."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Calculation input data, including material details."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Reference number of the standard including the edition and reference number of formula."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Full traceability of the calculations performed."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Results of intermediate formulae."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Calculated minimum thickness or the calculated stress compared with the design stress."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Corrosion, wastage and other allowances where applicable."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_7")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Thickness tolerances."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_8")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The selected thickness."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_2_9")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Section 3 starts with the same empty-text call and keeps the block order used by
        ' sections 1 and 2.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Technical schedule"
        ' The heading and introduction keys follow the number-then-name pattern,
        ' 3_TechnicalSchedule and 4_TechnicalSchedule, under the page 1 section name.
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "3_TechnicalSchedule") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "3_TechnicalSchedule")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "The technical schedule shall consist of"
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "4_TechnicalSchedule") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "4_TechnicalSchedule")
        ' The colon is appended after the lookup here too, so translated text gets it as well.
        Text_String += ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Section 3 items use keys Point_3_1 to Point_3_7. Each item reuses Text_String
        ' immediately after its marker.
        Text_String = "A detailed description of the fabrication/installation plan."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Welding procedure specifications together with the welding procedure approval records."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "NDT procedures."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Heat treatment procedures, where applicable."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Leak testing procedures, where applicable."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Pressure test procedures where necessary."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Seventh and last item of section 3. Nothing is printed after it in this Sub.
        Text_String = "Any additional procedures specifically requested."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_01", "Point_3_7")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Draws sections 4 to 7 onto the page held in e, with the same block order and argument pairs
    ''' as page 1. Its lookups use the PrintDesignValidation_Page_02 section name. It prints no
    ''' title and does not touch Chapter_Integer or Paragraph_Integer. Its first call is the
    ''' empty-text call that begins every section.
    ''' </summary>
    Public Sub PrintDesignValidation_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "System design review"
        ' The key prefix 4_ matches the hard-coded section number 4 printed just above. The
        ' numbers come from the literals, not from the keys.
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "4_SystemDesignReview") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "4_SystemDesignReview")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "A review of isometrics and/or construction drawings, including parts lists and technical schedules, shall be performed with regard to operating conditions of the following items"
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "5_SystemDesignReview") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "5_SystemDesignReview")
        ' The colon is appended after the lookup, so a translation with its own trailing colon
        ' prints two.
        Text_String += ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Section 4 items use keys Point_4_1 to Point_4_7 and follow the marker-then-text order
        ' used throughout.
        Text_String = "The suitability of the material for the pressurised and un-pressurised parts including the required material inspection documents."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English literal is printed as written whenever the lookup for Point_4_2 returns
        ' empty.
        Text_String = "The sutability of welding procedure specifications and approvals."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Sutability of weld joint design."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Provision for appropriate in-service testing and inspection, where necessary."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_4")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Structural stability, including supports and fixed points."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_5")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Provision and adequacy of safety devices."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_6")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This closing sentence is printed as a seventh list item with its own marker, not as a
        ' separate paragraph after the list.
        Text_String = "The system design review shall be performed against the requirements of European Standard EN 13480-5."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_4_7")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Section 5 begins with the same empty-text call used before every other section.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Review of design calculations"
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "5_ReviewOfDesignCalculation") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "5_ReviewOfDesignCalculation")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        ' Section 5 has no introductory sentence, so its first marker comes straight after the
        ' heading's PrintLine_STD, and no colon is appended anywhere in the section.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The review of design calculations shall be carried out to verify that the dimensions specified meet the requirements of EN 13480-3."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_5_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_5_1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The longest item on page 2 goes through the same multi-line call as the short items,
        ' with identical arguments.
        Text_String = "The review shall also ensure that the stresses considered include pressure, temperature and that all loads that may be applied during operating and testing have been considered."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_5_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_5_2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Section 6 starts here. It shows that a section may hold a single paragraph instead of a
        ' list.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Incomplete documentation"
        ' The key is used exactly as spelled, under the page 2 section name. The 7_ key for the
        ' paragraph below follows the same spelling.
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "6_IncopleteDocumentation") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "6_IncopleteDocumentation")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        ' The paragraph is printed without a leading marker and without an appended colon, at the
        ' 2, 4 positions used by other body text.
        Text_String = "When all required data is not available at the time of the design validation, fabrication/installation may proceed provided it shall not go beyond the applicable fabrication/installation stage, until approval is received."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "7_IncopleteDocumentation") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "7_IncopleteDocumentation")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Section 7 returns to the full pattern: empty-text call, number, heading, line,
        ' introduction with colon, then list items.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Additional precedures/qualifications"
        ' The English heading literal is printed as written whenever the lookup for this key
        ' returns empty.
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "7_AdditionalProcedure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "7_AdditionalProcedure")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "Prior to the performance of the specific task involved, for category III the following shall be verified, preferably as part of the design examination"
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "8_AdditionalProcedure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "8_AdditionalProcedure")
        ' The colon is appended after the lookup, as in the other introductions that lead into a
        ' list.
        Text_String += ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Section 7 has three items, keyed Point_7_1 to Point_7_3.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Approval of welders."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_7_1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_7_1")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Qualification and certification of NDT personnel."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_7_2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_7_2")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Last item of page 2. The Sub ends after it, so anything added to page 2 goes after this
        ' block.
        Text_String = "Procedures for finishing, e.g. cleaning, painting, insulation etc."
        If LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_7_3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintDesignValidation_Page_02", "Point_7_3")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


    End Sub

End Module
