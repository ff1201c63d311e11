''' <summary>
''' Prints the five pages of the Module D text, with one Sub per page, meant to be called in page
''' order 1 to 5 from a PrintPage handler. Every heading, paragraph and bullet follows the same
''' steps: set the English wording, replace it with the translation when the lookup returns a
''' non-empty string, then print it.
''' </summary>
Module PrintModuleD_STD

    '***********************************************************************************************************************************************
    'Moduł_D
    '***********************************************************************************************************************************************

    Dim Text_String As String = ""
    ''' <summary>
    ''' These three parts are only used to build the page 1 title. Every other block goes through
    ''' Text_String, which each block overwrites before it prints, so no text carries over from one
    ''' block to the next.
    ''' </summary>
    Dim Text_String_01 As String = ""
    ''' <summary>
    ''' Text_String_02 gets an English default before its lookup, so the title stays readable when
    ''' the Lista_00_Language key has no translation. It is joined into the title between the first
    ''' separator and the module letter.
    ''' </summary>
    Dim Text_String_02 As String = ""
    ''' <summary>
    ''' Text_String_03 is only ever assigned "D" in this module. It is kept apart from the
    ''' translated parts so that no lookup can change the letter.
    ''' </summary>
    Dim Text_String_03 As String = ""
    ''' <summary>
    ''' The chapter and paragraph counters are module-level, so their values outlive a single call
    ''' and a single print job. Each page sets them to fixed values before it prints its first
    ''' number. That way a page printed on its own still shows the right numbering. If blocks move
    ''' between pages, these fixed values must move with them.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' The paragraph counter is the second part of labels such as "3.2.". It only has meaning
    ''' together with the chapter counter, and labels for a whole chapter such as "4." do not use
    ''' it.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' First page: the title, then points 1 to 3.2. It ends partway through point 3.2, which page 2
    ''' continues.
    ''' </summary>
    Public Sub PrintModuleD_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The reset is needed because a module keeps its fields for the life of the program. After
        ' a full run the counters still hold 8 and 1 from page 5, so without the reset a second
        ' print would start numbering at 9.
        Chapter_Integer = 1
        ' Both counters are set before anything is printed. Chapter 1 and 2 labels use only
        ' Chapter_Integer, so the paragraph value set here is first used at point 3.1, after its
        ' own reset.
        Paragraph_Integer = 1

        ' This empty PrintText_STD call prints no text. It serves as the vertical gap between
        ' blocks, and the same spacer recurs throughout.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5
        Text_String_01 = "Conformity assessment procedure"
        ' An empty lookup result means there is no translation, so the English wording is kept.
        ' The lookup runs once for the test and again for the value, so both calls must name the
        ' same section and key.
        If LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure") <> "" Then Text_String_01 = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ConformityAssessmentProcedure"))
        ' Text_String_02 gets its English default first, for the same reason as Text_String_01: a
        ' missing key leaves the English word in the title instead of an empty gap.
        Text_String_02 = "Module"
        ' The word "Module" reuses the translation of an on-screen label from the
        ' Lista_00_Language section. Renaming that label's key in the translation data also
        ' affects this title.
        If LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text") <> "" Then Text_String_02 = CStr(LanguagePrint_Get_Word("Lista_00_Language", "ModuleTypeLabel.Text"))
        ' The module letter is never translated.
        Text_String_03 = "D"
        ' The separators are fixed text. With no translations the title reads "Conformity
        ' assessment procedure - Module D".
        Text_String = Text_String_01 & " - " & Text_String_02 & " " & Text_String_03
        ' The title goes through PrintText_STD, the same call used for number labels, not
        ' PrintText_MultiLine_STD, and it uses Print_STD_SetUp.Font_Bold_16. It is the only call
        ' in the module with that font.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        ' On every page, consecutive paragraphs and bullets are divided by a spacer, but a heading
        ' and the block right after it are not. For example, chapter 1's heading and Description1
        ' have no spacer between them.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = Chapter_Integer & "."
        ' The number label is printed by its own call before the wrapped body text.
        ' Chapter_Integer & "." gives "1." here.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter_Integer is still 1 here, so the label printed just above reads "1." and this
        ' heading is point 1.
        Text_String = "Module D (Conformity to type based on quality assurance of the production process)"
        ' Keys on this page are looked up under the PrintModuleD_Page_01 section. If a block moves
        ' to another page, change the section name in both lookup calls, and make sure the
        ' translation data holds the key under the new section.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter1") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter1"))
        ' Every body text in this module goes through PrintText_MultiLine_STD with identical
        ' arguments. Only Text_String changes, so the look of a block is set inside that routine
        ' and not here.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Point numbers quoted inside the text, such as "points 2 and 5", are plain wording and do
        ' not follow the counters. If the numbering changes, they and their translations must be
        ' edited by hand. The same applies to every quoted point number in this module.
        Text_String = "Conformity to type based on quality assurance of the production process is that part of a conformity assessment procedure whereby the manufacturer fulfils the obligations laid down in points 2 and 5, and ensures and declares on his sole responsibility that the pressure equipment or assembly concerned is in conformity with the type described in the EU-type examination certificate and satisfies the requirements of Directive 2014/68/EU that apply to it."
        ' Description keys are numbered across the whole module, not per page. Description1 to
        ' Description3 are on this page, and page 2 goes on with Description4 under its own
        ' section.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Description1") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Description1"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' This spacer closes point 1 before the chapter counter moves to 2.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer += 1
        ' Every new chapter resets the paragraph counter, so the first sub-point of a chapter is
        ' always numbered x.1.
        Paragraph_Integer = 1
        ' After the increment from 1 to 2, the label reads "2.". The paragraph counter, just reset
        ' to 1, is not part of this label.
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Manufacturing"
        ' Chapter keys carry the printed number without dots: Chapter2 here, Chapter31 for point
        ' 3.1 and Chapter32 for 3.2. A renumbered point therefore keeps its old key unless the key
        ' is renamed in both the code and the translation data.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter2") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter2"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "The manufacturer shall operate an approved quality system for production, final product inspection and testing of the pressure equipment concerned as specified in point 3 and shall be subject to surveillance as specified in point 4."
        ' Description2 is the body of chapter 2 and follows its heading with no label of its own.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Description2") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Description2"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)


        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer += 1
        ' Chapter 3 is the first chapter with sub-points. After the reset, the first label is
        ' "3.1." with no increment.
        Paragraph_Integer = 1
        ' Chapter_Integer goes from 2 to 3 just above, so this label reads "3.". The reset of
        ' Paragraph_Integer before it is what lets the next label come out as "3.1.".
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Quality system"
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter3") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter3"))
        ' The heading of chapter 3 is followed directly by the "3.1." label, with no spacer, as
        ' with other headings.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Chapter & "." & Paragraph & "." gives "3.1." here. The paragraph counter is only
        ' increased before the second and later sub-points.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        ' Sub-point labels use the same PrintText_STD arguments and Print_STD_SetUp.Font_Normal_11
        ' as chapter labels. Only the text differs: "3.1." here, built from both counters.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall lodge an application for assessment of his quality system with the notified body of his choice for the pressure equipment concerned."
        ' Chapter31 holds the text of point 3.1, so it is keyed as a chapter entry even though it
        ' is a sub-point.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter31") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter31"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "The application shall include:"
        ' The lead-in sentence and each bullet after it have their own keys, so a translation can
        ' supply any of them without the others.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Description3") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Description3"))
        ' Description3 ends with a colon and leads into the five bullets below. If it is moved,
        ' the bullets lose their introduction.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        ' Bullets use SpecialChar's character and SpecialChar's font instead of Print_STD_SetUp's
        ' font. Keep the character and the font from the same source when changing either one.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the name and address of the manufacturer and, if the application is lodged by the authorised representative, his name and address as well,"
        ' Bullet keys follow the point they sit under: Punktor31 to Punktor35 are the five bullets
        ' of point 3.1.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor31") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor31"))
        ' The bullet text itself uses Print_STD_SetUp.Font_Normal_11. Only the bullet mark just
        ' above uses the SpecialChar font, so the mark and the text can differ in font.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "a written declaration that the same application has not been lodged with any other notified body,"
        ' Each bullet falls back to English on its own. If Punktor31 is translated but Punktor32
        ' is not, this one bullet prints in English among translated ones.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor32") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor32"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "all relevant information on the pressure equipment type envisaged,"
        ' This is the third of the five bullets of point 3.1, key Punktor33. Its place in the list
        ' is fixed only by the order of these calls.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor33") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor33"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        ' A new bullet in this list needs all three steps copied: the spacer, the SpecialChar mark
        ' and the text with its own Punktor key, such as Punktor36. The translation data would
        ' also need that key.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the documentation concerning the quality system,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor34") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor34"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the technical documentation of the approved type and a copy of the EU-type examination certificate."
        ' Punktor35 is the last bullet of point 3.1 and the only one whose English text ends with
        ' a full stop. Page 3 refers to it as "point 3.1, fifth indent".
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor35") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Punktor35"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Paragraph_Integer += 1
        ' Paragraph_Integer goes from 1 to 2 just above, so this label reads "3.2.". It is the
        ' first increment of the paragraph counter in the module.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The quality system shall ensure that the pressure equipment is in conformity with the type described in the EU-type examination certificate and comply with the requirements of Directive 2014/68/EU that apply to it."
        ' This is the last block on page 1. Point 3.2 continues at the top of page 2 with
        ' Description4, which has no label of its own.
        If LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter32") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_01", "Chapter32"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Second page: the rest of point 3.2, then point 3.3. No number is printed until the counters
    ''' are set to fixed values, so this page does not depend on page 1 having run first.
    ''' </summary>
    Public Sub PrintModuleD_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Each of the five pages starts with this same spacer before its first block, whether that
        ' block is a paragraph, a label or a bullet.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "All the elements, requirements and provisions adopted by the manufacturer shall be documented in a systematic and orderly manner in the form of written policies, procedures and instructions. This quality system documentation shall permit a consistent interpretation of the quality programmes, plans, manuals and records."
        ' Description4 continues point 3.2 from page 1. The "3.2." label was already printed
        ' there, so no number is needed before it and the counters are not read here.
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description4") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description4"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "It shall, in particular, contain an adequate description of:"
        ' This lead-in introduces five bullets keyed Punktor321 to Punktor325. Each key is the
        ' point number 32 followed by the bullet's place in the list.
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description5") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description5"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the quality objectives and the organisational structure, responsibilities and powers of the management with regard to the quality of the pressure equipment,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor321") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor321"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' "point 3.1.2 of Annex I" refers to the directive, not to this module's counters. It must
        ' not be changed when this module's numbering changes.
        Text_String = "the corresponding manufacturing, quality control and quality assurance techniques, processes and systematic actions that will be used, particularly the procedures used for the permanent joining of parts as approved in accordance with point 3.1.2 of Annex I (Directive 2014/68/EU),"
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor322") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor322"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the examinations and tests that will be carried out before, during and after manufacture, and the frequency with which they will be carried out,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor323") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor323"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This bullet ends with "and" because the next bullet closes the list with a full stop.
        ' Reordering the bullets means moving these endings in the English text and in every
        ' translation.
        Text_String = "the quality records, such as inspection reports and test data, calibration data, reports concerning the qualifications or approvals of the personnel concerned, particularly those of the personnel undertaking the permanent joining of parts and the non-destructive tests in accordance with points 3.1.2 and 3.1.3 of Annex I (Directive 2014/68/EU), etc., and"
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor324") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor324"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the means of monitoring the achievement of the required quality and the effective operation of the quality system."
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor325") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Punktor325"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer = 3
        ' Both counters are assigned, not incremented. After page 1 they hold 3 and 2, so
        ' assigning 3 and 3 gives the same "3.3." that one increment would, and it also works when
        ' page 1 was not printed first.
        Paragraph_Integer = 3
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The notified body shall assess the quality system to determine whether it satisfies the requirements referred to in point 3.2."
        ' Chapter33 holds the first sentence of point 3.3. The three paragraphs after it belong to
        ' the same point and carry no label.
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Chapter33") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Chapter33"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "It shall presume conformity with those requirements in respect of the elements of the quality system that comply with the corresponding specifications of the relevant harmonised standard."
        ' Description6 continues point 3.3 and prints right after a spacer, with no number.
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description6") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description6"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "In addition to experience in quality management systems, the auditing team shall have at least one member with experience of evaluation in the relevant pressure equipment field and pressure equipment technology concerned, and knowledge of the applicable requirements of Directive 2014/68/EU. The audit shall include an inspection visit to the manufacturer’s premises."
        ' Description7 is the last part of point 3.3 on page 2. The point goes on at the top of
        ' page 3 with Description8.
        If LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description7") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_02", "Description7"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Third page: the end of point 3.3, points 3.4 and 3.5, then chapter 4 with points 4.1 to 4.3.
    ''' </summary>
    Public Sub PrintModuleD_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "The auditing team shall review the technical documentation referred to in point 3.1, fifth indent, to verify the manufacturer’s ability to identify the relevant requirements of Directive 2014/68/EU and to carry out the necessary examinations with a view to ensuring compliance of the product with those requirements."
        ' Description8 still belongs to point 3.3 and has no label. Its "point 3.1, fifth indent"
        ' is the fifth bullet of point 3.1, the Punktor35 text on page 1.
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description8") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description8"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "The decision shall be notified to the manufacturer. The notification shall contain the conclusions of the audit and the reasoned assessment decision."
        ' Description9 ends point 3.3. The next block sets the counters for "3.4.".
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description9") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description9"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer = 3
        ' The counters are set to 3 and 4 here. After page 2 they already held 3 and 3, so the
        ' fixed values give the same "3.4." an increment would, with no dependency on page 2.
        Paragraph_Integer = 4
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall undertake to fulfil the obligations arising out of the quality system as approved and to maintain it so that it remains adequate and efficient."
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter34") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter34"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Paragraph_Integer += 1
        ' Paragraph_Integer goes from 4 to 5, so this label reads "3.5.". Within a page, only the
        ' first label is set by assignment, and later labels are reached by increments.
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall keep the notified body that has approved the quality system informed of any intended change to the quality system."
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter35") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter35"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "The notified body shall evaluate the proposed changes and decide whether the modified quality system will continue to satisfy the requirements referred to in point 3.2 or whether a reassessment is necessary."
        ' Description10 and Description11 belong to point 3.5 and print without labels. Their
        ' quoted "point 3.2" is fixed wording.
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description10") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description10"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "It shall notify the manufacturer of its decision. The notification shall contain the conclusions of the examination and the reasoned assessment decision."
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description11") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Description11"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer += 1
        ' Chapter_Integer goes from 3 to 4 and the paragraph counter restarts at 1. The heading
        ' then reads "4.", and the label after it reads "4.1.".
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Surveillance under the responsibility of the notified body"
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter4") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter4"))
        ' Chapter4 is a short heading. Unlike chapters 6 and 7, whose heading text is their whole
        ' first paragraph, chapter 4 gets its content from the sub-points that follow.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Right after a chapter heading, the first sub-point is printed without an increment,
        ' giving "4.1.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The purpose of surveillance is to make sure that the manufacturer duly fulfils the obligations arising out of the approved quality system."
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter41") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter41"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Paragraph_Integer += 1
        ' Paragraph_Integer goes from 1 to 2 just above, so this label reads "4.2.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall, for assessment purposes, allow the notified body access to the manufacture, inspection, testing and storage sites and shall provide it with all necessary information, in particular:"
        ' Chapter42 ends with a colon and leads into the bullets Punktor421 and Punktor422, the
        ' only two bullets of point 4.2.
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter42") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter42"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the quality system documentation,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Punktor421") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Punktor421"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Punktor422 is the last bullet of point 4.2. Its English text ends with "etc." and needs
        ' no further full stop.
        Text_String = "the quality records, such as inspection reports and test data, calibration data, qualification reports of the personnel concerned, etc."
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Punktor422") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Punktor422"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Paragraph_Integer += 1
        ' This label reads "4.3.". Page 4 does not rely on this value, because it assigns 4 and 4
        ' itself before printing "4.4.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The notified body shall carry out periodic audits to make sure that the manufacturer maintains and applies the quality system and provide the manufacturer with an audit report. The frequency of periodic audits shall be such that a full reassessment is carried out every three years."
        If LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter43") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_03", "Chapter43"))
        ' Chapter43 is the last text block of page 3. The spacer after it closes the page.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

    End Sub

    ''' <summary>
    ''' Fourth page: point 4.4 with its bullets, chapter 5, then the heading of chapter 6 and its
    ''' first bullet. The remaining bullets of chapter 6 are printed at the top of page 5.
    ''' </summary>
    Public Sub PrintModuleD_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer = 4
        ' The counters are set to 4 and 4, which gives "4.4.". After page 3 they held 4 and 3, so
        ' the fixed values match a single increment.
        Paragraph_Integer = 4
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This lead-in introduces the five bullets below. Their keys Punktor441 to Punktor445
        ' belong to point 4.4.
        Text_String = "In addition the notified body may pay unexpected visits to the manufacturer. The need for such additional visits, and the frequency thereof, will be determined on the basis of a visit control system operated by the notified body. In particular, the following factors shall be considered in the visit control system:"
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter44") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter44"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the category of the pressure equipment,"
        ' The bullets of point 4.4 are keyed Punktor441 to Punktor445 under the
        ' PrintModuleD_Page_04 section, the same section as the Chapter44 lead-in.
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor441") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor441"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the results of previous surveillance visits,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor442") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor442"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the need to follow up corrective actions,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor443") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor443"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "special conditions linked to the approval of the system, where applicable,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor444") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor444"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Punktor445 is the last bullet of point 4.4. Its English text is the only one of the five
        ' that ends with a full stop, closing the sentence begun by the Chapter44 lead-in.
        Text_String = "significant changes in manufacturing organisation, policy or techniques."
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor445") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor445"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "During such visits the notified body may, if necessary, carry out product tests or have them carried out in order to verify that the quality system is functioning correctly. The notified body shall provide the manufacturer with a visit report and, if tests have been carried out, with a test report."
        ' Description12 follows the bullet list but still belongs to point 4.4, so it is printed
        ' without a label.
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Description12") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Description12"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer += 1
        ' Chapter_Integer goes from 4 to 5 and the paragraph counter restarts. The heading then
        ' reads "5.", and the label after it reads "5.1." with no increment.
        Paragraph_Integer = 1

        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "CE marking and EU declaration of conformity"
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter5") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter5"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' No spacer separates the chapter 5 heading from its first sub-point, the same as chapter
        ' 4 and 4.1. This label uses the reset value and reads "5.1.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall affix the CE marking and, under the responsibility of the notified body referred to in point 3.1, the latter’s identification number to each individual pressure equipment that is in conformity with the type described in the EU-type examination certificate and satisfies the applicable requirements of Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter51") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter51"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Paragraph_Integer += 1
        ' Paragraph_Integer goes from 1 to 2 just above, so this label reads "5.2.".
        Text_String = Chapter_Integer & "." & Paragraph_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall draw up a written EU declaration of conformity for each pressure equipment model and keep it at the disposal of the national authorities for 10 years after the pressure equipment has been placed on the market. The EU declaration of conformity shall identify the pressure equipment model for which it has been drawn up."
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter52") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter52"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "A copy of the EU declaration of conformity shall be made available to the relevant authorities upon request."
        ' Description13 belongs to point 5.2 and has no label of its own.
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Description13") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Description13"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer += 1
        ' Chapter_Integer goes from 5 to 6. Chapter 6 has no numbered sub-points, only a lead-in
        ' and three bullets split across pages 4 and 5, so Paragraph_Integer is not printed
        ' anywhere in chapter 6.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The manufacturer shall, for a period ending 10 years after the pressure equipment has been placed on the market, keep at the disposal of the national authorities:"
        ' Chapter6 holds the whole lead-in sentence, ending in a colon, and serves as the
        ' chapter's heading text before its bullets.
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter6") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Chapter6"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only the first bullet of chapter 6 is on this page. Its key is looked up under this
        ' page's section, while the next two bullets use PrintModuleD_Page_05.
        Text_String = "the documentation referred to point 3.1,"
        If LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor61") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_04", "Punktor61"))
        ' Page 4 ends right after this bullet with no spacer. The spacer at the top of page 5
        ' separates it from the next bullet.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Fifth page: the last two bullets of chapter 6, then chapters 7 and 8.
    ''' </summary>
    Public Sub PrintModuleD_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer = 6
        ' Page 5 sets the counters to 6 and 1 before anything else, so the increments below yield
        ' 7 and 8 whether or not page 4 ran. After page 4 they already hold 6 and 1.
        Paragraph_Integer = 1

        ' This bullet is printed without a preceding spacer, because the spacer at the top of the
        ' page already separates it from the page start.
        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "the change referred to in point 3.5, as approved,"
        ' Punktor62 carries on the bullet numbering from Punktor61 on page 4, but it is looked up
        ' under PrintModuleD_Page_05. Both sections must be filled in the translation data for
        ' chapter 6 to be fully translated.
        If LanguagePrint_Get_Word("PrintModuleD_Page_05", "Punktor62") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_05", "Punktor62"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = CStr(SpecialChar.Character_01)
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The points quoted here, 3.3, 3.5, 4.3 and 4.4, are all labels printed by the counters on
        ' pages 2 to 4. If any of those labels change, this text and its translations must be
        ' edited to match.
        Text_String = "the decisions and reports of the notified body referred to in points 3.3, 3.5, 4.3 and 4.4."
        If LanguagePrint_Get_Word("PrintModuleD_Page_05", "Punktor63") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_05", "Punktor63"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer += 1
        ' Chapter_Integer goes from 6 to 7, so this label reads "7.". The paragraph reset keeps
        ' the rule that each chapter starts at x.1, even though chapter 7 prints no sub-point
        ' labels.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Each notified body shall inform its notifying authorities of the quality system approvals issued or withdrawn, and shall, periodically or upon request, make available to its notifying authorities the list of quality system approvals refused, suspended or otherwise restricted."
        ' Chapter7 holds the full first paragraph of chapter 7. There is no separate short heading
        ' for this chapter.
        If LanguagePrint_Get_Word("PrintModuleD_Page_05", "Chapter7") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_05", "Chapter7"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Text_String = "Each notified body shall inform the other notified bodies of the quality system approvals which it has refused, suspended, withdrawn or otherwise restricted, and, upon request, of quality system approvals which it has issued."
        ' Description14 is the second paragraph of chapter 7 and prints after a spacer with no
        ' label.
        If LanguagePrint_Get_Word("PrintModuleD_Page_05", "Description14") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_05", "Description14"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '2mm=5

        Chapter_Integer += 1
        ' These are the last changes to the counters in the module, so the values the fields keep
        ' after a full print, chapter 8 and paragraph 1, come from these two lines.
        Paragraph_Integer = 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Authorised representative"
        ' Chapter8 is a short heading. Its body follows directly below with no spacer, like the
        ' other heading and body pairs.
        If LanguagePrint_Get_Word("PrintModuleD_Page_05", "Chapter8") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_05", "Chapter8"))
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The points quoted here (3.1, 3.5, 5 and 6) are fixed wording and must match the labels
        ' printed on the earlier pages.
        Text_String = "The manufacturer’s obligations set out in points 3.1, 3.5, 5 and 6 may be fulfilled by his authorised representative, on his behalf and under his responsibility, provided that they are specified in the mandate."
        If LanguagePrint_Get_Word("PrintModuleD_Page_05", "Description15") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintModuleD_Page_05", "Description15"))
        ' Description15 is the last block of the module, and no trailing spacer follows it.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
