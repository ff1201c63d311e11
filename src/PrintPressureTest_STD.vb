''' <summary>
''' Draws the three pages of a printed procedure for pressure proof and leakage testing of piping,
''' one public method per page, each drawing with the PrintPageEventArgs it is given. Every item
''' follows one pattern: a hard-coded English default goes into the shared Text_String,
''' LanguagePrint_Get_Word is asked for a translation by section name and key, a non-empty answer
''' replaces the default, and the result goes to PrintText_STD or PrintText_MultiLine_STD along with
''' e. Headings pair a literal section number with a bold title and a PrintLine_STD rule, and
''' bullets pair the SpecialChar.Character_03 marker with wrapped body text. The three methods carry
''' one numbered outline across page breaks, so it reads in sequence only when they are called 01,
''' 02, 03. Only page 02 reads form state.
''' </summary>
Module PrintPressureTest_STD

    ''' <summary>
    ''' Scratch buffer shared by every item on every page. Each step assigns it in full before
    ''' printing, and an append such as the colon on page 03 only follows an assignment in the same
    ''' step, so no item depends on what the previous one left behind. Because it is a module field,
    ''' it keeps its last value between page calls.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Module-level counter that starts at 1 and keeps its value between print calls.
    ''' PrintPressureTest_Page_01 sets it back to 1 before drawing anything, so a second print run
    ''' starts from the same value as the first. The headings in this module print literal numbers
    ''' such as "1." and do not read it.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Paired with Chapter_Integer: it also starts at 1, and page 01 resets it to 1 on every call.
    ''' Being a module-level Dim, it is private to this module.
    ''' </summary>
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Prints the procedure title and sections 1 to 3, ending after item 3.5. Section 3 is not
    ''' closed here: page 02 resumes with item 3.6 and does not reprint the heading, so moving items
    ''' between these two methods also moves the page break. Apart from the two counter resets, the
    ''' only inputs are the translation lookups and e.
    ''' </summary>
    Public Sub PrintPressureTest_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '1. Ustawienie iteratorow !!!
        Chapter_Integer = 1
        Paragraph_Integer = 1

        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The default title is used only when LanguagePrint_Get_Word returns an empty string for
        ' section "PrintPressureTest_Page_01" and key "PressureTestProcedure".
        Text_String = "Procedure of pressure proof test and leakage test of piping"

        '-> Tlumaczenie na inne jezyki
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "PressureTestProcedure") <> "") Then
            ' The lookup runs twice with identical arguments, once for the test and once for the
            ' value. Any translation text, including trailing punctuation, replaces the whole
            ' default string.
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "PressureTestProcedure")
        End If
        ' The title is the only text using Font_Bold_16. Its fifth numeric argument is 5, the same
        ' value the two formula lines on page 03 use, while headings and bullets pass 4.
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        '1.
        Text_String = "1."
        ' Section numbers are literal strings and are never translated. Every heading on all three
        ' pages prints its number with the leading pair 1, 1 and its title with 2, 4. A new
        ' heading should reuse these pairs so it lines up with the others.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Heading keys follow Point_N and bullet keys follow Point_N_M. For example, this title is
        ' Point_1 and its first bullet is Point_1_1, so a translation file can be filled in
        ' outline order.
        Text_String = "Definitions" '-> Points Numbers
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)
        ' Each of the six headings is followed by one PrintLine_STD call before its first bullet.
        ' Page continuations have no heading and therefore no rule.
        PrintLine_STD(0, 0, e)

        ' The bullet marker comes from SpecialChar, with its own SpecialChar font rather than a
        ' Print_STD_SetUp font. Section 1 markers use SpecialChar.Font_Normal_11, and every later
        ' marker uses SpecialChar.Font_Normal_12, so changing the marker size means editing each
        ' call.
        Text_String = SpecialChar.Character_03
        ' A bullet is always two calls: the marker through PrintText_STD at 1, 1, then the body
        ' through PrintText_MultiLine_STD at 2, 4. Dropping the marker call leaves the body
        ' without its bullet.
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Pressure - pressure related to atmospheric pressure. The value of this pressure above atmospheric pressure is gauge pressure and is expressed as a positive value. All pressures are shown as gauge pressure bar(g)."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_1")
        End If
        ' Body text goes through PrintText_MultiLine_STD, which takes no brushes or flag. Markers,
        ' headings and the short symbol lines on page 03 go through PrintText_STD, so long or
        ' translated sentences belong in the multiline call.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The abbreviations PS, PT, PI and TSmax sit inside the translatable string. A translation
        ' for Point_1_2 to Point_1_5 replaces the symbol as well as its description.
        Text_String = "PS - the highest allowable pressure for which the device is designed."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "PT - the pressure that is applied during the strength test."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "PI - the pressure that is used during the leak test."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "TSmax - the highest allowable temperature for which the device has been designed."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_1_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        '2.
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Section 2 begins here. From this heading on, every marker uses
        ' SpecialChar.Font_Normal_12.
        Text_String = "Initial conditions"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Items 2.1 to 2.9 are fixed sentences. The 24-hour, 15°C and 10–40°C figures in them are
        ' text only; no value here is computed or checked against user input.
        Text_String = "The strength test and the tightness test can be performed 24 hours after the last connection on the pipeline was made."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The hydraulic test of the pipeline is based on internal pressure."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "For the duration of the strength test, all safety elements as well as control and measurement instruments should be dismantled."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "CE marked devices that may be excluded from this test are not subject to the strength test."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The strength test may be performed in stages for individual separated piping segments."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The strength test must be performed under the supervision of the authorized person responsible for the test."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_6") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Health and safety conditions must be strictly observed during the strength test."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_7") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The strength test should be carried out at an ambient temperature of not less than 15°C."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_8") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The temperature of the medium used for the strength test should be in the range of 10°C - 40°C."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_9") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_2_9")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        '3.
        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The section 3 heading is printed on page 01, but its items are split across this page
        ' and page 02.
        Text_String = "Measurement devices"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_3")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Control manometer with graduation 0,1bar(g)."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_3_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_3_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Precision manometer with graduation 0,05bar(g)."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_3_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_01", "Point_3_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The lookup section here is "PrintPressureTest_Page_02" although page 01 prints the item,
        ' and the same holds for 3.4 and 3.5. Translations for these keys must be stored under the
        ' page 02 section name, or the English default is printed.
        Text_String = "Manometers should have a measuring range up to 1,5xPT or up to 4xPT."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Manometers should be equipped with three-way valves enabling venting."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' This is the last item drawn on page 01, and item 3.6 opens page 02. The default sentence
        ' names EN 13190 only as printed text.
        Text_String = "Thermometer with accuracy class 1 according to EN 13190 and measuring range -30°C to +40°C."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub
    ''' <summary>
    ''' Prints the rest of section 3 (from 3.6), all of section 4 and section 5 up to item 5.12.
    ''' Unlike page 01, it resets no counters. It is the only method that reads the active form, for
    ''' item 5.7.
    ''' </summary>
    Public Sub PrintPressureTest_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The page opens with a spacer and then goes straight to a bullet, continuing section 3
        ' without a heading or rule.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' From this item on, the lookup section again matches the printing method,
        ' "PrintPressureTest_Page_02".
        Text_String = "Thermometer with graduation 0,1°C for measuring the temperature of water filling the pipeline."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_6") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Thermometer with graduation 0,5°C to measure the outside temperature."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_7") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_7")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "All measuring instruments should have validated calibrations confirmed."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_8") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_3_8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        '4.
        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Test medium requirements" '-> Tlumaczenie na inne jezyki
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The section 4 defaults end with semicolons because they read as one list. A translation
        ' replaces the punctuation too, so translated entries need their own semicolons to keep
        ' that form.
        Text_String = "Water with a pH of 6,5 to 7,5;"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Salt content below 500mg/l;"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The content of suspensions below 100mg/l;"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "No substances that act aggressively on the pipeline material in aqueous solutions;"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The water temperature at the source should be equal to or higher than 5°C;"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_4_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        '5.
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Section 5 runs across the page break: items 5.1 to 5.12 are here and 5.13 to 5.19 are on
        ' page 03.
        Text_String = "Test execution"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Bullets 5.1 to 5.6 print unconditionally. Only 5.7 depends on the selected test type.
        Text_String = "The minimum pressure for the pressure proof test at any point in the system is to be not less than the value of pressure PT."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "When filling the pipeline, it must be possible to vent it."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "If necessary, wait 24 hours after filling the system with water in order to equalize the temperature."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Printed guidance only, never evaluated. For example, with PT of 10 bar(g) the text
        ' describes raising to about 5, then 6, 7, 8, 9 and 10 in 5-minute steps, which is five
        ' steps and about 25 minutes.
        Text_String = "The pressure during the test should be gradually increased up to the value of about 50% of the test pressure, then it should be successively increased by the value of 10% of the test pressure with intervals of about 5 minutes until the full test pressure PT is reached."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Both this even-increase item and the stepped item above are always printed together.
        ' Neither is chosen by the test-type combo box.
        Text_String = "The pressure during the test should be increased evenly until the test pressure PT is reached."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_5") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' This is a printed limit, not a check. For example, going from PS of 10 to PT of 15
        ' bar(g) at no more than 1 bar(g)/min takes at least 5 minutes.
        Text_String = "The rate of pressure increase from the allowable pressure PS to the test pressure PT should not exceed 1 bar(g)/min."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_6") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The strength-test duration is the only text that depends on form state. It is read from
        ' the combo box on Master_Form.Active_Form at print time, so that form must exist and hold
        ' a selection while the page prints. Index 0 prints the 30-minute hydraulic text and index
        ' 1 the 10-minute pneumatic text, each with its own translation key suffix. For any other
        ' index neither branch assigns Text_String, so the bullet has no text.
        Text_String = ""
        ' SelectedIndex is compared directly with TestPressureType members, so those members must
        ' keep the same order as the combo box items. Reordering either one swaps the printed
        ' duration.
        If (Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test) Then
            Text_String = "Carry out a strength test at PT for 30 minute."
            If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_7_Hydraulic") <> "") Then
                Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_7_Hydraulic")
            End If
        End If
        ' This is a separate If rather than ElseIf, so the pneumatic comparison runs even after
        ' the hydraulic one matched. With distinct member values, at most one branch assigns text.
        If (Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test) Then
            Text_String = "Carry out a strength test at PT for 10 minute."
            If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_7_Pneumatic") <> "") Then
                Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_7_Pneumatic")
            End If
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Item 5.8 comes right after the duration bullet and is printed whichever branch ran
        ' above.
        Text_String = "Inspect the entire pipeline, especially welded and detachable connections."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_8") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_8")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "After a positive strength test, the pressure in the pipeline should be reduced to the value of the inspection test pressure Pi."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_9") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_02", "Point_5_9")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "If necessary, stabilize the temperature of the medium and the pipeline wall."
        ' Items 5.10 to 5.12 are printed on page 02 but looked up under
        ' "PrintPressureTest_Page_03". Their translations must be stored under that section name.
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_10") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_10")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The text sets 24 hours at Pi with a possible 24-hour extension, so a full tightness test
        ' may run 48 hours. Nothing here tracks or computes that.
        Text_String = "Carry out the tightness test for 24 hours at a inspection pressure Pi, in the case of a slight pressure drop, extend the test for another 24 hours."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_11") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_11")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' This is the last item on page 02. Section 5 continues with 5.13 at the top of page 03.
        Text_String = "Inspect the entire pipeline, in particular welded and detachable joints, using water with the addition of a highly foaming agent or soapy water."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_12") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_12")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub
    ''' <summary>
    ''' Prints items 5.13 to 5.19 and section 6, the acceptance criteria. Section 6 has two formulas
    ''' with symbol legends, built by joining fixed symbols to translated descriptions.
    ''' </summary>
    Public Sub PrintPressureTest_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Like page 02, this page opens with a spacer and continues section 5 with no heading or
        ' rule.
        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Detected leaks should be removed in accordance with the technology of connection repair."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_13") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_13")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Record the course of the strength and tightness test with the report."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_14") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_14")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "During the test, pressure and temperature values shall be recorded / recorded."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_15") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_15")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Printed guidance. Over the 24-hour tightness test described on page 02, these intervals
        ' give 24 hourly pressure readings and 4 six-hourly temperature readings after the first
        ' one.
        Text_String = "The pressure should be measured every 1 hour and the temperature every 6 hours."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_16") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_16")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "After completing the test, the pipeline should be completely drained of water."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_17") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_17")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The speed and gas choice are printed text only. Items 5.17 to 5.19 close section 5
        ' before the section 6 heading.
        Text_String = "Remove water from the pipeline using compressed air or another inert gas. Gas should be passed at a speed of about 20m/s."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_18") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_18")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "If necessary, dry the pipeline by blowing dry air (dew point approx. -60°C)."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_19") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_5_19")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        '* Linia przerwy - """"
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        '6.
        Text_String = "6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The section 6 heading uses key Point_6 under the page 03 section, so its lookup section
        ' matches the method that prints it.
        Text_String = "Criteria of acceptance" '-> Tlumaczenie na inne jezyki
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Item 6.1 describes the strength test outcome. The pressure-drop criteria that follow
        ' reuse the symbols defined in section 1.
        Text_String = "The strength test result is considered positive if during the test no cracks, permanent deformations, tears, liquid penetration outside the pipeline were found."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "The value of the absolute pressure drop during the strength and tightness test is calculated from the formula"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_2")
        End If
        ' The colon is appended after the lookup, so it is added to translations as well. A
        ' translated Point_6_2 that already ends in a colon would print two.
        Text_String &= ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' The formula is a fixed literal that is never translated or evaluated. It is drawn with
        ' the leading pair 0, 0 and a fifth numeric argument of 5, like the title, rather than in
        ' bullet layout.
        Text_String = "Pd=p1-p2"
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 5, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' Only the description is looked up under key PressureDrop. The symbol prefix and
        ' semicolon are added afterwards.
        Text_String = "Pressure drop"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "PressureDrop") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "PressureDrop")
        End If
        ' When the lookup is empty, this builds "Pd - Pressure drop;". With a translation T it
        ' builds "Pd - T;", so the symbol always stays in the formula's notation.
        Text_String = "Pd - " & Text_String & ";" '-> Tlumaczenie na inne jezyki
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Initial pressure"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "InitialPressure") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "InitialPressure")
        End If
        ' Builds "p1 - Initial pressure;" by default. Like the Pd line, this short legend line
        ' goes through single-line PrintText_STD at 2, 4.
        Text_String = "p1 - " & Text_String & ";" '-> Tlumaczenie na inne jezyki
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "Final pressure"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "FinalPressure_1") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "FinalPressure_1")
        End If
        ' Uses key FinalPressure_1. The Pend legend further down uses a separate key,
        ' FinalPressure_2, so the two "final pressure" texts are translated independently.
        Text_String = "p2 - " & Text_String & ";" '-> Tlumaczenie na inne jezyki
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The ±3°C condition is printed text only. This code never compares temperatures or
        ' decides whether the correction applies.
        Text_String = "If the temperature difference between the first and final reading is greater than ±3°C, the final pressure should be reduced to the ambient temperature from the first reading according to formula"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_3") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_3")
        End If
        ' As with item 6.2, the colon is added after any translation so it sits directly before
        ' the formula below.
        Text_String &= ":"
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        ' A blank PrintText_STD call, the same spacer form used between sections, separates the
        ' sentence from the formula. A second one at 607 follows the formula.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' A fixed literal with decimal commas, never evaluated. As a worked reading, p2 = 5,0, t1
        ' = 20 and t2 = 17 give (6,0)*(293/290)-1,0 ≈ 6,062-1,0 ≈ 5,06 bar.
        Text_String = "Pend=(p2+1,0)*((273+t1)/(273+t2))-1,0"
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 5, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        Text_String = "final pressure at the final ambient temperature"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "FinalPressure_2") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "FinalPressure_2")
        End If
        ' Unlike the Pd, p1 and p2 legends, these three Pend, t1 and t2 lines carry units in
        ' brackets, have no trailing semicolon, and go through PrintText_MultiLine_STD.
        Text_String = "Pend[bar] - " & Text_String
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "Initial ambient temperature"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "InitialTemperature") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "InitialTemperature")
        End If
        ' Builds "t1[°C] - Initial ambient temperature" unless key InitialTemperature has a
        ' translation. Only the part after the dash changes.
        Text_String = "t1[°C] - " & Text_String
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = "Final ambient temperature"
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "FinalTemperature") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "FinalTemperature")
        End If
        ' The t2 legend uses key FinalTemperature and matches t2 in the Pend formula above.
        Text_String = "t2[°C] - " & Text_String
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        Text_String = SpecialChar.Character_03
        PrintText_STD(1, 1, 7, SpecialChar.Font_Normal_12, 4, Text_String, System.Drawing.Brushes.Black, System.Drawing.Brushes.White, False, e)

        ' The 0,2bar(g) limit is printed text, not a check. For example, p1 = 8,0 and p2 = 7,85
        ' give Pd = 0,15, which this criterion accepts.
        Text_String = "The pipeline tightness test can be considered positive if, after its completion, no pressure drop above 0,2bar(g) is found."
        If (LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_4") <> "") Then
            Text_String = LanguagePrint_Get_Word("PrintPressureTest_Page_03", "Point_6_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

    End Sub

End Module
