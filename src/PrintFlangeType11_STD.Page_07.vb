' Prints one report page for a type 11 flange: section 12, flange moments. The page covers the
' hydrostatic end forces HD and HT, their lever arms hD and hT, the assembly bolt load W, and the
' assembly and operating moments MA and MOP. Each quantity becomes a row built from successive
' PrintText_STD calls: item number, heading, formula, separator and value, with blank rows between
' blocks and a rule under the title. Labels come from LanguagePrint_Get_Word under the key
' "PrintFlangeType11_Page_07" and fall back to built-in English text. Every number is read already
' computed from Print_Form and formatted with Print_Form.Accuracy_02. Text_String is shared
' scratch text that is reassigned before each print call, so each assignment must stay directly
' before the call that uses it.
Option Strict Off
Option Explicit On

Partial Module PrintFlangeType11_STD

    ''' <summary>
    ''' Draws page 7 through the event args e, which are only passed on to PrintText_STD and
    ''' PrintLine_STD. This method never sets e.HasMorePages and never draws on e.Graphics itself,
    ''' so moving to the next page is left to its caller. Nothing here calculates anything, so every
    ''' Print_Form value printed below must be filled before the print event is raised.
    ''' </summary>
    Sub PrintFlangeType11_Page_07(ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        '--------------------------------------------------------------------------------
        '   SPACE
        '--------------------------------------------------------------------------------
        PrintText_STD( _
                        0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, _
                        "", Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   HEAD OR TITLE
        '--------------------------------------------------------------------------------
        Text_String = "12."
        ' The section number is the only piece drawn in bold with the 1,1 pair. The sub-items 12.1
        ' to 12.7 use the same 1,1 pair with the normal font, so they line up under it.
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = "Flange moments"
        ' The lookup runs twice, once to test the result and once to assign it. A non-empty result
        ' replaces the whole English default, and an empty result keeps the default, so a missing
        ' translation never leaves the heading blank.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeMoments") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeMoments")
        ' The flange name is prefixed after translation. If FLANGE_Name is "F1" and no translation
        ' exists, the heading reads "F1 - Flange moments".
        Text_String = Print_Form.FLANGE_Name + " - " + Text_String

        ' Headings on this page use the 2,4 pair, formulas 2,2, separators 3,3 and values 4,4.
        ' Keeping these pairs the same in every block keeps the rows laid out alike, so a new row
        ' should copy them.
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   LINE
        '--------------------------------------------------------------------------------
        PrintLine_STD( _
                        0, 0, e)

        '***********************************************************************************************
        '                                   VARIABLE
        '***********************************************************************************************
        '             hydrostatic end force (HD),                         FLANGE_HD_Test or FLANGE_HD_TS
        '             hydrostatic end force,                              FLANGE_HT_Test or FLANGE_HT_TS

        '***********************************************************************************************
        '                                   FORMAULA
        '***********************************************************************************************
        '           12.1 Hydrostatic end force applied via shell to flange HD=PI/4*(Aw^2*Ptest)
        '           12.3. Hydrostatic end force due to pressure on flange face
        '***********************************************************************************************

        '--------------------------------------------------------------------------------
        '   HD-title
        '--------------------------------------------------------------------------------
        Text_String = "12.1."
        ' Sub-item numbers use the normal font, unlike the bold section number above.
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = "Hydrostatic end force applied via shell to flange"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHD") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHD")
        ' The symbol and unit are appended after translation, so a translated "FlangeHD" entry
        ' must hold only the phrase. Otherwise " HD [N]" would appear twice.
        Text_String += " HD [N]"
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   HD-test
        '--------------------------------------------------------------------------------
        Text_String = "Test condition: HDtest=PI/4*(Aw^2*Ptest)"
        ' Here the whole label, formula included, is the translatable text, so a translation
        ' replaces the formula too. As printed, Aw=100 and Ptest=1.5 give HDtest = π/4·(100²·1.5)
        ' ≈ 11781.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHDtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHDtest")
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' The separator is the only piece drawn with SpecialChar's font instead of the
        ' Print_STD_SetUp font used everywhere else on the page.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' VB Format applies whatever pattern Accuracy_02 holds. With a pattern such as "0.00",
        ' 11780.97 would print as "11780.97" and 11781 as "11781.00". The same pattern is used for
        ' every value on the page, so changing it changes them all.
        Text_String = Format(Print_Form.FLANGE_HD_Test, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   HD-design
        '--------------------------------------------------------------------------------
        Text_String = "Design condition: HDdesign=PI/4*(Aw^2*PS)"
        ' The design row repeats the test row's layout, with PS in place of Ptest in the default
        ' label. Its value comes from FLANGE_HD_TS, not from FLANGE_HD_Test.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHDdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHDdesign")
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' Only the stored design value is formatted here. If the formula text above is edited,
        ' this number does not change.
        Text_String = Format(Print_Form.FLANGE_HD_TS, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   SPACE
        '--------------------------------------------------------------------------------
        PrintText_STD( _
                        0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, _
                        "", Brushes.Black, Brushes.White, _
                        False, e)


        '***********************************************************************************************
        '                                   VARIABLE
        '***********************************************************************************************
        '             radial distance from bolt circle-flange face to circle upon which HD acts,                         VARIABLE_hD
        '             radial distance from bolt circle-flange face to circle upon which hydrostatic end load,                         VARIABLE_hT

        '***********************************************************************************************
        '                                   FORMAULA
        '***********************************************************************************************
        '           12.2. hD=(K-Aw-g1)/2
        '           12.4. hT=(2*K-Aw-G)/4
        '***********************************************************************************************

        '--------------------------------------------------------------------------------
        '   hD
        '--------------------------------------------------------------------------------
        Text_String = "12.2."
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' Unlike the HD heading, no unit is appended here, because "[mm]" is part of the default
        ' text. A translation for "FlangehD" must therefore carry its own unit.
        Text_String = "Radial distance hD [mm] from bolt circle to circle on which HD acts"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangehD") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangehD")
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' Formula lines such as this one skip the language lookup and print unchanged in every
        ' language. As printed, K=200, Aw=100 and g1=10 give hD = (200−100−10)/2 = 45.
        Text_String = "hD=(K-Aw-g1)/2"
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' VARIABLE_hD is only formatted, never evaluated from the formula above, so the printed
        ' formula and the printed value can drift apart if only one of them is edited.
        Text_String = Format(Print_Form.VARIABLE_hD, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   SPACE
        '--------------------------------------------------------------------------------
        PrintText_STD( _
                        0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, _
                        "", Brushes.Black, Brushes.White, _
                        False, e)


        '--------------------------------------------------------------------------------
        '   HT
        '--------------------------------------------------------------------------------
        Text_String = "12.3."
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' The same pattern as HD applies: the translation replaces only the phrase, and " HT [N]"
        ' is always appended after it.
        Text_String = "Hydrostatic end force due to pressure on flange face"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHT") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHT")
        Text_String += " HT [N]"
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   HT-test
        '--------------------------------------------------------------------------------
        Text_String = "Test condition: HTtest=Htest-HDtest"
        ' The default label defines HT as a difference, not by its own area formula. For example,
        ' Htest=50000 and HDtest=11781 would give HTtest = 38219. The printed value is whatever
        ' FLANGE_HT_Test holds.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHTtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHTtest")
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Format(Print_Form.FLANGE_HT_Test, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   HT-design
        '--------------------------------------------------------------------------------
        Text_String = "Design condition: HTdesign=Hdesign-HDdesign"
        ' The design variant pairs with FLANGE_HT_TS below, mirroring the HD test and design pair.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHTdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangeHTdesign")
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Format(Print_Form.FLANGE_HT_TS, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   SPACE
        '--------------------------------------------------------------------------------
        PrintText_STD( _
                        0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, _
                        "", Brushes.Black, Brushes.White, _
                        False, e)


        '***********************************************************************************************
        '                                   FORMAULA
        '***********************************************************************************************
        '           12.4. hT=(2*K-Aw-G)/4
        '***********************************************************************************************
        Text_String = "12.4."
        ' 12.4 follows the HT block because it is the lever arm for HT, just as 12.2 follows HD.
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' As with hD, the unit sits inside the translatable text, so translations must keep "[mm]"
        ' themselves.
        Text_String = "Radial distance hT [mm] from bolt circle to circle on which HT acts"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangehT") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "FlangehT")
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' The formula is fixed text and is never translated. As printed, K=200, Aw=100 and G=120
        ' give hT = (2·200−100−120)/4 = 45.
        Text_String = "hT=(2*K-Aw-G)/4"
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Format(Print_Form.VARIABLE_hT, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)


        '--------------------------------------------------------------------------------
        '   SPACE
        '--------------------------------------------------------------------------------
        PrintText_STD( _
                        0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, _
                        "", Brushes.Black, Brushes.White, _
                        False, e)

        '***********************************************************************************************
        '                                   VARIABLE
        '***********************************************************************************************
        '             Total bolt load for the assembly condition,                         VARIABLE_W
        '             Variabel_MOP,                         FLANGE_MOP_Test AND FLANGE_MOP_TS

        '***********************************************************************************************
        '                                   FORMAULA
        '***********************************************************************************************
        '           12.5. Design bolt load for assembly condition W=0,5*(ABMin+n*As)*fb20
        '           12.6. Total moment acting upon flange for assembly condition MA=W*hG
        '           12.7. Total moment acting upon flange for operating condition MOP=HD*hD+HT*hT+HG*hG
        '***********************************************************************************************


        '--------------------------------------------------------------------------------
        '   12.5. W
        '--------------------------------------------------------------------------------
        Text_String = "12.5."
        ' The assembly bolt load has a single value row, with no test and design split.
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = "Design bolt load for assembly condition"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltW") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltW")
        Text_String += " W [N]"
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' The comma in "0,5" is a decimal comma inside fixed text and is printed as written.
        ' Reading it as printed, ABMin=1000, n=8 and As=150 give W = 0.5·(1000+8·150)·fb20 =
        ' 1100·fb20.
        Text_String = "W=0,5*(ABMin+n*As)*fb20"
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' VARIABLE_W is formatted with the same Accuracy_02 pattern as the forces above.
        Text_String = Format(Print_Form.VARIABLE_W, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   SPACE
        '--------------------------------------------------------------------------------
        PrintText_STD( _
                        0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, _
                        "", Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   12.6. MA
        '--------------------------------------------------------------------------------
        Text_String = "12.6."
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = "Total moment acting upon flange for assembly condition"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMA") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMA")
        ' The unit suffix changes to [Nm] for moments. It is appended after translation, as with
        ' the forces.
        Text_String += " MA [Nm]"
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' hG appears in this formula but is not printed anywhere on this page. Only the product
        ' stored in VARIABLE_MA is shown below.
        Text_String = "MA=W*hG"
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Format(Print_Form.VARIABLE_MA, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   SPACE
        '--------------------------------------------------------------------------------
        PrintText_STD( _
                        0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, _
                        "", Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   12.7. MOP
        '--------------------------------------------------------------------------------
        Text_String = "12.7."
        PrintText_STD( _
                        1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' MOP gets one heading followed by separate test and design rows, the same arrangement as
        ' HD and HT.
        Text_String = "Total moment acting upon flange for operating condition"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMOP") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMOP")
        Text_String += " MOP [Nm]"
        PrintText_STD( _
                        2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   MOP-test
        '--------------------------------------------------------------------------------
        Text_String = "Test condition: MOPtest=HDtest*hD+HTtest*hT+HGtest*hG"
        ' As printed, HDtest=11781, hD=45, HTtest=5000, hT=45, HGtest=2000 and hG=30 give 530145 +
        ' 225000 + 60000 = 815145. The printed number is FLANGE_MOP_Test, not a sum taken here.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMOPtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMOPtest")
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' The test value is formatted with Accuracy_02, like every other number on the page.
        Text_String = Format(Print_Form.FLANGE_MOP_Test, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        '--------------------------------------------------------------------------------
        '   MOP-design
        '--------------------------------------------------------------------------------
        Text_String = "Design condition: MOPdesign=HDdesign*hD+HTdesign*hT+HGdesign*hG"
        ' The design label uses the design forces with the same lever arms hD, hT and hG as the
        ' test case.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMOPdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_07", "BoltMOPdesign")
        PrintText_STD( _
                        2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD( _
                        3, 3, 7, SpecialChar.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)

        ' This is the last row on the page. No trailing blank row or rule follows, so anything
        ' added after it prints directly below this value.
        Text_String = Format(Print_Form.FLANGE_MOP_TS, Print_Form.Accuracy_02)
        PrintText_STD( _
                        4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, _
                        Text_String, Brushes.Black, Brushes.White, _
                        False, e)


    End Sub

End Module
