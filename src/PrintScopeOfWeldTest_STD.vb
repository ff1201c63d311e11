''' <summary>
''' Prints three pages of a piping weld-test scope sheet: numbered section headings, marked
''' requirement sentences and rows of examination percentages per weld type. Each public Sub fills
''' one page by passing the caller's PrintPageEventArgs to the shared helpers PrintText_STD,
''' PrintText_MultiLine_STD and PrintLine_STD. Every caption starts as an English default and is
''' replaced by LanguagePrint_Get_Word's result whenever that lookup returns a non-empty string.
''' Percentages on pages one and two are read from Master_Form.Active_Form and formatted with
''' Print_Form.Accuracy_02, while page three prints fixed literal values. The module-level
''' Text_String is a scratch buffer that every step overwrites before it prints.
''' </summary>
Module PrintScopeOfWeldTest_STD
    ''' <summary>
    ''' Scratch buffer shared by all three page methods. Every print step assigns it just before
    ''' use, so no value carries over from one section or page to the next.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' Page_01 sets this counter and Paragraph_Integer back to 1 on entry. Page_02 and Page_03
    ''' never touch either one, and no print call here reads them.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    Private Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Fills page one: the title, section 1 with six marked points, section 2 with four
    ''' method-specific points, and the 3.1 and 3.2 percentage rows. The rows read Active_Form
    ''' properties at print time, so Master_Form.Active_Form must refer to the form being printed
    ''' before this runs.
    ''' </summary>
    Public Sub PrintPipeScopeOfWeldTest_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Only this page resets the counters. A print run that begins at Page_02 or Page_03 keeps
        ' whatever values an earlier run left.
        Chapter_Integer = 1
        Paragraph_Integer = 1
        ' The same empty-string call with the normal font comes before every section heading in
        ' the module, so all sections are laid out alike. Changing it here without changing the
        ' others breaks that uniformity.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The title's lookup uses the "PrintForm_Tablica" section, not this page's own section, so
        ' its translation is kept with that other group of words.
        Text_String = "Scope of weld test"
        ' LanguagePrint_Get_Word is called twice: once to test and once to read. A non-empty
        ' result replaces the English default. If the lookup returns "", the default "Scope of
        ' weld test" is printed.
        If LanguagePrint_Get_Word("PrintForm_Tablica", "ScopeOfWeldTest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintForm_Tablica", "ScopeOfWeldTest")
        End If
        ' Font_Bold_16 is used only for this title. Every other text in the module uses an 11-size
        ' font.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Section numbers are literal strings printed in bold by their own call, separate from the
        ' heading text. Chapter_Integer does not produce them.
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Application of NDT"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "1_ApplicationOfNDT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "1_ApplicationOfNDT")
        End If
        ' The heading is printed with first arguments 2 and 4, the same pair used by every section
        ' and subsection title. The number call before it uses 1 and 1.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Every numbered section heading from 1 to 5 is followed by PrintLine_STD. Subsection
        ' titles such as 3.1 are not.
        PrintLine_STD(0, 0, e)
        Text_String = "The following shall be applicable to all welded joints"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "2_ApplicationOfNDT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "2_ApplicationOfNDT")
        End If
        ' The colon is appended after the lookup, so it is added to translated text as well. A
        ' translation that already ends in a colon would print two.
        Text_String = Text_String + ":"
        ' Body sentences go through the multi-line helper, which takes no brushes. Headings and
        ' row cells use PrintText_STD.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Each point is preceded by the glyph in SpecialChar.Character_03. It is drawn with
        ' SpecialChar.Font_Normal_11 rather than a Print_STD_SetUp font, because the glyph comes
        ' from SpecialChar.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Points 1.1 to 1.6 follow one fixed order: marker, English default, lookup under keys
        ' Point_1_1 to Point_1_6, then a multi-line print. A new point needs all four steps in
        ' that order.
        Text_String = "Welded joints shall be visually examined in accordance with EN 970 before any other NDT is peformed."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "The area to be examined shall include the weld metal and the heat affected zone."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The lookup key decides which translation is used, so renumbering points here also means
        ' renaming the keys in the language data.
        Text_String = "Surface examination shall be performed on the outer surface."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Where a welded joint is to be subsequently formed or heat treated, the required NDT shall be carried out on the weld in the final condition."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Long sentences like this rely on PrintText_MultiLine_STD. Passing them to PrintText_STD
        ' instead would change the helper that lays them out.
        Text_String = "If a weld will not be accessible for examination after heat treatment or forming, the parties involved shall agree on a suitable alternative."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "In case of austenitic base or filler material, the method for surface testing shall be PT."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_1_6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Section 2 opens with the same empty-string call, then a bold number and a bold heading
        ' looked up under "2_NDT".
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Surface conditions and preparation for NDT"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "2_NDT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "2_NDT")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)
        ' The "3_NDT" key belongs to section 2's lead-in sentence, not to section 3, whose heading
        ' uses "3_Amount".
        Text_String = "The following criteria shall be met"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "3_NDT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "3_NDT")
        End If
        ' As in section 1, the colon is added after translation.
        Text_String = Text_String + ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Points 2.1 to 2.4 use keys Point_2_1 to Point_2_4. Each has its own English default
        ' naming one test method.
        Text_String = "RT - surface dressing is required where ripples or weld surface irregularities will interfere with the interpretation of the radiographs."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "UT - surface dressing is required where the surfaces in contact with the probe prevent the scanning process."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT - where necessary surface dressing is required to remove foreign matter to permit an accurate interpretation of the indications."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The MT and PT sentences share the same English wording but have separate keys, so they
        ' can be translated differently.
        Text_String = "PT - where necessary surface dressing is required to remove foreign matter to permit an accurate interpretation of the indications."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "Point_2_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' Section 3 has only a heading and a rule line here. Its content is the 3.x subsections,
        ' which continue on Page_02.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Amount of examination"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "3_Amount") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "3_Amount")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        ' Subsection numbers use Font_Normal_11, not bold, which sets them apart visually from
        ' section numbers.
        Text_String = "3.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Circumferential welds"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "CircumferentialWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "CircumferentialWelds")
        End If
        ' The subsection title uses the heading arguments 2 and 4. The rows below use the pairs 2
        ' and 2, 3 and 3, then 4 and 4.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each percentage row is three calls with first arguments 2,2 / 3,3 / 4,4: a label, the
        ' SpecialChar.Character_01 glyph, then the value. The label itself is never looked up, so
        ' "VT [%]" prints the same in every language.
        Text_String = "VT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The value comes from the form property at print time and is turned into text by VB's
        ' Format with the pattern in Print_Form.Accuracy_02. The same pattern is used for every
        ' form-derived percentage on pages one and two.
        Text_String = Format(Master_Form.Active_Form.CircumferentialWelds_VT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT/PT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The MT property feeds the row labelled "MT/PT [%]", and the RT property feeds the row
        ' labelled "RT/UT [%]". One number is printed for each pair of methods.
        Text_String = Format(Master_Form.Active_Form.CircumferentialWelds_MT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "RT/UT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.CircumferentialWelds_RT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Subsection 3.2 repeats the 3.1 block exactly, reading the BranchWelds_VT, _MT and _RT
        ' properties instead.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Branch welds"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "BranchWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_01", "BranchWelds")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "VT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' BranchWelds_VT sits in the same position as CircumferentialWelds_VT in 3.1. Copying a
        ' block means changing the property names as well as the lookup key.
        Text_String = Format(Master_Form.Active_Form.BranchWelds_VT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT/PT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.BranchWelds_MT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "RT/UT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.BranchWelds_RT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    ''' <summary>
    ''' Fills page two: subsections 3.3 to 3.5 continuing section 3 from page one, then section 4
    ''' with its points. It does not reset the module's counters, and like page one it reads
    ''' percentages from Master_Form.Active_Form.
    ''' </summary>
    Public Sub PrintPipeScopeOfWeldTest_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The page begins with the empty-string call that opens every section, here before 3.3.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Socket/fillet welds"
        ' The lookup section is "PrintPipeScopeOfWeldTest_Page_02", so 3.3 to 4.7 are translated
        ' under a different group than 3.1 and 3.2.
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "SocketWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "SocketWelds")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Socket/fillet welds get only VT and MT/PT rows. There is no RT/UT row, and none is read
        ' from Active_Form.
        Text_String = "VT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.SocketWelds_VT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT/PT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.SocketWelds_MT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Seal welds follow the same two-row layout as 3.3, using the SealWelds_VT and
        ' SealWelds_MT properties.
        Text_String = "Seal welds"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "SealWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "SealWelds")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "VT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.SealWelds_VT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT/PT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.SealWelds_MT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The lookup key "LongitudialWelds" is matched exactly as written, so the language data
        ' must use that spelling.
        Text_String = "Longitudial welds"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "LongitudialWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "LongitudialWelds")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "VT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The properties are read as LongitudalWelds_VT, _MT and _RT, spelled as the form declares
        ' them. Subsection 3.5 has all three rows, like 3.1 and 3.2.
        Text_String = Format(Master_Form.Active_Form.LongitudalWelds_VT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT/PT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.LongitudalWelds_MT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "RT/UT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Master_Form.Active_Form.LongitudalWelds_RT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Section 4 uses the same bold number, bold heading and rule line as sections 1 to 3.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Additional conditions"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "4_AdditionalConditions") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "4_AdditionalConditions")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)
        ' Points 4.1 to 4.5 each get the Character_03 marker before their text.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "For piping where creep or fatigue is the controlling factor in design, it shall be assigned to piping category III for determination of NDT, irrespective of PS and DN."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English default spells out the percentages and groups in prose. Nothing in it is
        ' computed from form data.
        Text_String = "For piping in material groups 1.1, 1.2, and 8.1, in categories I or II, volumetic testing shall be a minimum of 10% of circumferential butt and branch welds irrespective of PS and DN, if the piping is > DN25 and contains very toxic or extremely flammable fluids."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Where the specified NDT level is 5%, this shall apply to the first 100 welds made. Where no unacceptable imperfections are identified in this sample, the level of testing may be reduced to an overall level of 2%. However, the minimum number of welds examined shall be 5."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Point 4.4 is plain text as well. Any reduction it describes is not applied to the
        ' percentages printed on page one or two.
        Text_String = "For the circumferential welds where the calculated stresses across the weld are below 70% of the nominal design stress for the design conditions, the amount of testing may be reduced by 50% of the values given in European Standard EN 13480-5."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Piping for steam and superheated water (water at a pressure greater than 0,5bar at a temperature equal to or greater than 110°C) shall be subjected to the following NDT"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_5")
        End If
        ' The colon is appended after the lookup, as in the section 1 and 2 lead-ins, so 4.5 reads
        ' as an introduction to the two lines that follow.
        Text_String = Text_String + ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        Text_String = "where PS*DN>=5000, 100% volumetric testing of butt and brach welds;"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' Both thresholds are part of the text only. PS and DN are not read or compared here.
        Text_String = "where PS*DN>=3500, 25% volumetric testing of butt and branch welds."
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_7") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_02", "Point_4_7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

    ''' <summary>
    ''' Fills page three with section 5. Every percentage is a string literal, not an Active_Form
    ''' property, so these values stay the same whatever is entered on the form. It uses the same
    ''' row layout of label, glyph and value as the earlier pages.
    ''' </summary>
    Public Sub PrintPipeScopeOfWeldTest_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Extent of NDT in case of pneumatic pressure test"
        ' The lookup key is "5_ExtendOfNDT" exactly as written, not "Extent".
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "5_ExtendOfNDT") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "5_ExtendOfNDT")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Section 5's heading gets the rule line like the other numbered sections. Subsections 5.1
        ' to 5.7 follow without one.
        PrintLine_STD(0, 0, e)

        Text_String = "5.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Circumferential welds up to DN<=600"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "CircumferentialWeldsUpToDN600") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "CircumferentialWeldsUpToDN600")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "RT/UT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Literal values skip Format and Accuracy_02, so they print exactly as written. They may
        ' look different from the formatted numbers on pages one and two.
        Text_String = "10"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Circumferential welds from DN>600"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "CircumferentialWeldsOverDN600") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "CircumferentialWeldsOverDN600")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only the suffix is translated. "RT/UT [%] " is prefixed after the lookup, so the
        ' untranslated default prints as "RT/UT [%] of total length of welds".
        Text_String = "of total length of welds"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "OfTotalLengthOfWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "OfTotalLengthOfWelds")
        End If
        ' The prefix ends with a space, so a translation must not start with one, or the label
        ' shows a double space.
        Text_String = "RT/UT [%] " + Text_String
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "10"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Both the English default and the key spell "Brunch" as written. The key must match the
        ' language data exactly.
        Text_String = "Brunch and nozzle welds DN<100 of material groups 1.1, 1.2, 8.1"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleUpToDN100_Group_1_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleUpToDN100_Group_1_1")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT/PT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' At 5 for groups 1.1, 1.2 and 8.1, this is the only MT/PT value on the page besides 5.4's
        ' 25.
        Text_String = "5"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Subsection 5.4 has the same layout as 5.3. Only the key, the default text and the
        ' literal differ.
        Text_String = "Brunch and nozzle welds DN<100 other material groups"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleUpToDN100OtherMaterial") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleUpToDN100OtherMaterial")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "MT/PT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "25"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The key "BrunchAndNozzleDN100UpToDN600" is matched as written.
        Text_String = "Brunch and nozzle welds from DN>=100 up to DN<=600"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleDN100UpToDN600") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleDN100UpToDN600")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "RT/UT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "10"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Brunch and nozzle welds from DN>600"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleOverDN600") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "BrunchAndNozzleOverDN600")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "of total length of welds"
        ' The "OfTotalLengthOfWelds" key is shared with 5.2, so one translation serves both rows.
        ' The section stays "PrintPipeScopeOfWeldTest_Page_03".
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "OfTotalLengthOfWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "OfTotalLengthOfWelds")
        End If
        ' The prefix is added in the same way as 5.2, giving the same label in both rows.
        Text_String = "RT/UT [%] " + Text_String
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "10"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This subsection's title is long, so it goes through PrintText_MultiLine_STD with the
        ' heading arguments 2 and 4, the only subsection title printed that way.
        Text_String = "Longitudinal welds and spiral welds, if not already subject to a NDT or pressure test at the pipe/fitting manufacturer's premises"
        If LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "LongitudinalWelds") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintPipeScopeOfWeldTest_Page_03", "LongitudinalWelds")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' The row after the multi-line title uses the same three calls as every other row, so the
        ' label, glyph and value keep their usual pairs.
        Text_String = "RT/UT [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = SpecialChar.Character_01
        PrintText_STD(3, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' At 100, this is the largest literal on the page. It prints as the plain string "100",
        ' with no formatting applied.
        Text_String = "100"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
