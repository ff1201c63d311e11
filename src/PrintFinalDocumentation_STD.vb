''' <summary>
''' Prints one page listing what a final documentation package for piping must contain, adapted to
''' the active form's PED category and pressure. Every text starts from an English default and is
''' replaced by the LanguagePrint_Get_Word result for this page and key whenever that result is
''' non-empty. The page has a bold heading and two numbered chapters, then a bulleted list. Whether
''' a bullet is printed depends on TextBox_PEDCat and TextBox_Pressure, and so does whether it gets
''' the "(Text_String_A)" suffix. The module-level strings and counters are shared scratch state, so
''' PrintFinalDocumentation_Page_01 must reset them itself at the start of each call.
''' </summary>
Module PrintFinalDocumentation_STD

    ''' <summary>
    ''' Scratch buffer reused by every entry on the page. Each block overwrites it with a default,
    ''' may replace it with a translation, appends suffixes, and then passes it to a print call. A
    ''' step left out of that sequence would print the previous entry's text.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Suffix placed in parentheses after bullets whose condition calls for it. It is reassigned
    ''' from its default and the language lookup on every page call, so a changed translation takes
    ''' effect on the next print.
    ''' </summary>
    Dim Text_String_A As String = ""
    ''' <summary>
    ''' Suffix that is always appended to the closing instructions bullet, whichever of the two
    ''' variants is printed. It is refreshed on each page call in the same way as Text_String_A.
    ''' </summary>
    Dim Text_String_B As String = ""

    ''' <summary>
    ''' Number of the chapter being printed. It is module-level, so it keeps its value after a page
    ''' has been printed and must be reset before the next page is drawn.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Module-level like Chapter_Integer, so its value carries over between calls until the page
    ''' method resets it.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Draws the whole page into e, one entry after another, in the order the calls appear. Before
    ''' each heading, chapter number and bullet there is a PrintText_STD call with empty text. Its
    ''' first argument is 0, while text-bearing calls use 1 for the label and
    ''' PrintText_MultiLine_STD with 2 for the body. Rearranging blocks therefore changes the
    ''' printed order directly.
    ''' </summary>
    Public Sub PrintFinalDocumentation_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Both counters are reset because they outlive the call. Chapter_Integer ends at 2 after
        ' one page, so without this reset a second print or preview would number the chapters "2."
        ' and "3." instead of "1." and "2.".
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' Default-then-lookup pattern used for every text on the page. The English string is
        ' assigned first and kept when LanguagePrint_Get_Word returns an empty string for this
        ' page name and key; otherwise the returned text replaces it. The lookup is called twice,
        ' once for the test and once for the value.
        Text_String_A = "dependent on manufacturer's decision"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Text_String_A") <> "" Then Text_String_A = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Text_String_A")

        '----------------------------------------------
        Text_String_B = "dependent on manufacturer's decision"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Text_String_B") <> "" Then Text_String_B = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Text_String_B")

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Text_String = "Final documentation package"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "FinalDocumentationPackage") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "FinalDocumentationPackage")
        '--------------------------------------------------------------
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Text_String = Chapter_Integer & "."
        ' Chapter label built from the counter, so on a fresh call Chapter_Integer = 1 gives "1.".
        ' It is printed as a separate short item before the multi-line chapter text.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        Text_String = "The final documentation package shall contain the design and manufacturing documentation package and the operating instructions."
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Chapter1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Chapter1")
        '--------------------------------------------------------------
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Chapter_Integer = Chapter_Integer + 1
        ' The counter is incremented before the label is formatted, so the second chapter prints
        ' "2.". Adding a chapter later means repeating this increment-then-format pair.
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        Text_String = "The content of the final documentation package shall be as specified"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Chapter2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Chapter2")
        ' The colon is appended after the translation lookup, so translated Chapter2 texts should
        ' not end with one or the page would show two.
        Text_String = Text_String & ":"
        '--------------------------------------------------------------
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        Text_String = SpecialChar.Character_01
        ' Each bullet marker is taken from SpecialChar.Character_01 and drawn with SpecialChar's
        ' own font, while the bullet text uses Print_STD_SetUp's font. This first bullet is always
        ' printed. It gets the Text_String_A suffix when PEDCat is "0" or the pressure text is at
        ' most 0.5. VB's Or evaluates both sides, so the pressure text is converted to a number
        ' even when PEDCat is "0". A non-numeric or empty pressure entry then fails that
        ' conversion during printing.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Text_String = "Piping and instrumentation diagram (P & I diagram)"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor1")
        '----------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Or Master_Form.Active_Form.TextBox_Pressure.Text <= 0.5 Then Text_String = Text_String & " (" & Text_String_A & ")"
        '--------------------------------------------------------------
        '----------------------------------------------------------------
        Text_String = Text_String & ";"
        '----------------------------------------------------------------
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        Text_String = SpecialChar.Character_01
        ' Always printed, with the same suffix rule as the first bullet. For example, PEDCat "II"
        ' with pressure "10" gives the plain text followed by ";".
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Text_String = "Summary of design and operating conditions"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor2")
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Or Master_Form.Active_Form.TextBox_Pressure.Text <= 0.5 Then Text_String = Text_String & " (" & Text_String_A & ")"
        '--------------------------------------------------------------
        Text_String = Text_String & ";"
        '----------------------------------------------------------------
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        Text_String = SpecialChar.Character_01
        ' Always printed, again with the suffix when PEDCat is "0" or the pressure is at most 0.5.
        ' The semicolon is appended after the suffix, so the output ends in ");".
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Text_String = "Drawings of the layout of the piping and piping supports with dimensions (may include isometric drawings, as built drawings, views, ground layouts)"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor3") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor3")
        '---------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Or Master_Form.Active_Form.TextBox_Pressure.Text <= 0.5 Then Text_String = Text_String & " (" & Text_String_A & ")"
        '--------------------------------------------------------------
        Text_String = Text_String & ";"
        '----------------------------------------------------------------
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_Pressure.Text > 0.5 Then
            ' Bullets inside a "Pressure > 0.5" block are omitted entirely at or below 0.5. This
            ' is the complement of the "<= 0.5" suffix test used on the unconditional bullets: at
            ' low pressure those bullets are annotated, while these disappear. This one is
            ' suffixed for PEDCat "0" or "I".
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Parts lists for piping components"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor4") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor4")
            '----------------------------------------------------------------
            If Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Or Master_Form.Active_Form.TextBox_PEDCat.Text = "I" Then Text_String = Text_String & " (" & Text_String_A & ")"
            '--------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_Pressure.Text > 0.5 Then
            ' Printed only above 0.5 pressure. Unlike the parts-list bullet, its suffix applies to
            ' PEDCat "I" alone, so PEDCat "0" prints it without the annotation.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Material certificates for base materials and filler material, if required"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor5") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor5")
            '----------------------------------------------------------------
            If Master_Form.Active_Form.TextBox_PEDCat.Text = "I" Then Text_String = Text_String & " (" & Text_String_A & ")"
            '--------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        Text_String = SpecialChar.Character_01
        ' Always printed. It is suffixed under the widest condition on the page: PEDCat "I",
        ' PEDCat "0", or pressure at most 0.5. For example, PEDCat "II" at pressure "0.4" is still
        ' annotated.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Text_String = "Documentation for miscellaneous components, e.g.valves, safety equipment"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor6") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor6")
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text = "I" Or Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Or Master_Form.Active_Form.TextBox_Pressure.Text <= 0.5 Then Text_String = Text_String & " (" & Text_String_A & ")"
        '--------------------------------------------------------------
        Text_String = Text_String & ";"
        '----------------------------------------------------------------
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_Pressure.Text > 0.5 Then
            ' Printed only above 0.5 pressure, and suffixed for PEDCat "I" or "0". PEDCat "II" at
            ' pressure "10" prints it plain.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Welding documents"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor7") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor7")
            '----------------------------------------------------------------
            If Master_Form.Active_Form.TextBox_PEDCat.Text = "I" Or Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Then Text_String = Text_String & " (" & Text_String_A & ")"
            '--------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text <> "0" Then
            ' Printed for every PEDCat other than "0", with no suffix in any case. The test is an
            ' exact string comparison against "0", so an empty category box also counts as "not
            ' 0".
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "NDT documents"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor8") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor8")
            '----------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text <> "0" Then
            ' Same gate as the previous bullet and likewise never suffixed. Both of these bullets
            ' appear or vanish together.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Heat treatment documents"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor9") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor9")
            '----------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_Pressure.Text > 0.5 Then
            ' Printed only above 0.5 pressure, and suffixed only when PEDCat is "0". For example,
            ' PEDCat "0" at pressure "2" prints it annotated.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Pressure test or equivalent test documents"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor10") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor10")
            '----------------------------------------------------------------
            If Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Then Text_String = Text_String & " (" & Text_String_A & ")"
            '--------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If

        '----------------------------------------------------------------
        Text_String = SpecialChar.Character_01
        ' Always printed. Its suffix depends on pressure alone (at most 0.5), not on the category,
        ' so PEDCat "0" at pressure "3" prints it plain.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------------------------------------------------------
        Text_String = "Marking information (see EN 13480‐4, Clause 11)"
        '----------------------------------------------
        If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor11") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor11")
        '---------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_Pressure.Text <= 0.5 Then Text_String = Text_String & " (" & Text_String_A & ")"
        '--------------------------------------------------------------
        Text_String = Text_String & ";"
        '----------------------------------------------------------------
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text <> "0" Then
            ' Printed for any PEDCat other than "0", without the Text_String_A suffix.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Declaration of design compliance"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor12") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor12")
            '--------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text <> "0" Then
            ' Same gate as the design-compliance bullet; the two always appear together.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Declaration of compliance for piping fabrication/installation"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor13") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor13")
            '--------------------------------------------------------------
            Text_String = Text_String & ";"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text <> "0" Then
            ' Text_String_B is appended unconditionally here, with the closing semicolon inside
            ' the same string. This bullet and the next one use opposite tests on PEDCat "0", so
            ' exactly one of the two instruction bullets ends the list.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Operating instructions"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor14") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor14")
            '--------------------------------------------------------------
            Text_String = Text_String & " (" & Text_String_B & ");"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If
        '----------------------------------------------------------------
        If Master_Form.Active_Form.TextBox_PEDCat.Text = "0" Then
            ' Counterpart of the previous bullet for PEDCat "0". For example, PEDCat "0" at
            ' pressure "0.3" prints bullets one to three, misc components and marking, all
            ' annotated, and then this one with Text_String_B. The parts, materials, welding, NDT,
            ' heat-treatment, pressure-test and declaration bullets are all skipped.
            Text_String = SpecialChar.Character_01
            PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            '------------------------------------------------------------
            Text_String = "Adequate instructions for use"
            '----------------------------------------------
            If LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor15") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFinalDocumentation_Page_01", "Punktor15")
            '--------------------------------------------------------------
            Text_String = Text_String & " (" & Text_String_B & ");"
            '----------------------------------------------------------------
            PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

            '------------------------------------------------------------
            PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        End If

    End Sub

End Module
