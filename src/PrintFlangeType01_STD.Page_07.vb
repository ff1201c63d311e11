' Prints section 12 of a flange report onto the page supplied by a print event: a heading followed
' by numbered subsections 12.1 to 12.7. Each subsection prints its number, a title, and one or two
' rows of formula text, separator and value. Titles and formula texts come from the language
' lookup when it returns a non-empty word, and otherwise from the English literal assigned just
' before the lookup. Every printed number is read from a Print_Form field that is already
' computed, so this page only formats results and never derives them.
Partial Module PrintFlangeType01_STD


    ''' <summary>
    ''' Prints all content in a single pass, in call order, onto e's graphics. The leading arguments
    ''' follow one pattern throughout: 1,1 for a section number, 2,4 for a title, and 2,2, 3,3 and
    ''' 4,4 for formula, separator and value.
    ''' </summary>
    Public Sub PrintFlangeType01_Page_07(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        'Start Page ------------------------------------------------------------------------------

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Text_String is not declared in this method. Each row overwrites it right before the call
        ' that prints it, so a new row that skips the assignment would print the previous row's
        ' text.
        Text_String = "12."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange moments"
        ' The lookup is called twice, once to test and once to use the result. An empty return
        ' keeps the English literal, so a missing translation key never prints a blank title.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeMoments") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeMoments")
        ' The flange name is prefixed after translation, so it is never part of the looked-up
        ' text.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Called only once, directly after the section heading and before 12.1.
        PrintLine_STD(0, 0, e)

        Text_String = "12.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Hydrostatic end force applied via shell to flange"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHD") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHD")
        ' The symbol and unit are appended after the lookup, so a translated title still ends in "
        ' HD [N]" and translations must not include it.
        Text_String = Text_String & " HD [N]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition: HDtest=PI/4*(Aw^2*Ptest)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHDtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHDtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with SpecialChar's font rather than Print_STD_SetUp's, while the
        ' text and value on either side use the normal font.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Format applies the format string held in Print_Form.Accuracy_02 to the stored
        ' test-condition value. The formula text printed beside it is a label only and takes no
        ' part in producing the number.
        Text_String = Format(Print_Form.FLANGE_HD_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition: HDdesign=PI/4*(Aw^2*PS)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHDdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHDdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each two-row block prints the test condition first and the design condition second,
        ' reading the _Test and _TS fields respectively.
        Text_String = Format(Print_Form.FLANGE_HD_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "12.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Radial distance hD [mm] from bolt circle to circle on which HD acts"
        ' The key "FlangehD" differs from "FlangeHD" only in letter case, so the two titles stay
        ' distinct only if the lookup compares keys case-sensitively.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangehD") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangehD")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This formula text is a fixed literal with no lookup, so it prints the same in every
        ' language. For example, K=200 and Aw=100 would give hD=(200-100)/2=50, but the value
        ' printed is whatever VARIABLE_hD holds.
        Text_String = "hD=(K-Aw)/2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_hD, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "12.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Hydrostatic end force due to pressure on flange face"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHT") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHT")
        ' The title is localized but the suffix " HT [N]" is fixed, the same pattern as 12.1.
        Text_String = Text_String & " HT [N]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The label states HT as the total end force minus HD. The printed value is FLANGE_HT_Test
        ' as stored and is not recomputed here from the 12.1 figure.
        Text_String = "Test condition: HTtest=Htest-HDtest"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHTtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHTtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_HT_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition: HTdesign=Hdesign-HDdesign"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHTdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangeHTdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_HT_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "12.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Radial distance hT [mm] from bolt circle to circle on which HT acts"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangehT") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "FlangehT")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Worked with K=200, Aw=100 and G=120, the text reads (2*200-100-120)/4 = 180/4 = 45. The
        ' printed value still comes only from VARIABLE_hT.
        Text_String = "hT=(2*K-Aw-G)/4"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_hT, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "12.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design bolt load for assembly condition"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltW") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltW")
        Text_String = Text_String & " W [N]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Only the assembly condition is shown for W, so this subsection has a single formula row
        ' and no test/design pair.
        Text_String = "W=0,5*(ABMin+n*As)*fb20"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' VARIABLE_W is formatted with the same Accuracy_02 pattern as every other value on this
        ' page, so changing that pattern changes all of them together.
        Text_String = Format(Print_Form.VARIABLE_W, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "12.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Total moment acting upon flange for assembly condition"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMA") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMA")
        Text_String = Text_String & " MA [Nm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' MA is printed as a single assembly-condition row, like W, using the stored VARIABLE_MA.
        Text_String = "MA=W*hG"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_MA, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "12.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Total moment acting upon flange for operating condition"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMOP")
        Text_String = Text_String & " MOP [Nm]"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' MOP sums three force-times-lever-arm terms. The HD and HT forces and the hD and hT arms
        ' printed above are terms of this label, but the value comes from FLANGE_MOP_Test and is
        ' not rebuilt from them.
        Text_String = "Test condition: MOPtest=HDtest*hD+HTtest*hT+HGtest*hG"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMOPtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMOPtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_MOP_Test, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This design-condition label mirrors the test row term for term, with design forces in
        ' place of test forces.
        Text_String = "Design condition: MOPdesign=HDdesign*hD+HTdesign*hT+HGdesign*hG"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMOPdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_07", "BoltMOPdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last row of the page, and the method returns without adding anything after
        ' it.
        Text_String = Format(Print_Form.FLANGE_MOP_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

End Module
