' Prints sections 10 and 11 of a flange calculation report onto one page: gasket widths and loads,
' then bolt loads, the required bolt area, a pass/fail area check and a utilization percentage.
' The one method reads precomputed results from fields of Print_Form and only formats them; the
' only value worked out here is the product BOLT_As * FLANGE_Bn used in the final check. Each row
' follows one pattern: set the shared Text_String, replace it with a translated word from
' LanguagePrint_Get_Word when one exists, and pass it with the page event args to PrintText_STD,
' with PrintLine_STD after each section heading.
Partial Module PrintFlangeType01_STD
    ''' <summary>
    ''' Receives the PrintPageEventArgs of the page being drawn and passes e unchanged to every
    ''' drawing call, so all output lands on that page. Text_String is a shared variable reused as
    ''' scratch for every item, so each row overwrites it before printing and no text carries over
    ''' from the previous row.
    ''' </summary>
    Public Sub PrintFlangeType01_Page_06(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty-string item with arguments 0, 0 and 5 is issued here and again before heading
        ' 11, ahead of each numbered section heading.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Section numbers use arguments 1,1 with the bold font; most captions use 2,4, formulas
        ' 2,2, the separator 3,3 and values 4,4, and the rows below repeat this pattern.
        Text_String = "10." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum gasket load"
        ' An empty result from the lookup under this page's key keeps the English text assigned
        ' just above; the lookup is called twice, once to test for a translation and once to take
        ' it.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketMinimumLoad") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketMinimumLoad")
        ' FLANGE_Name prefixes the heading, so a flange named F1 shows "F1 - Minimum gasket load"
        ' or its translated equivalent.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD is called only after each section heading, never between rows.
        PrintLine_STD(0, 0, e)

        Text_String = "10.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Contact width of gasket, as limited by gasket width and flange facing"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketW") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketW")
        ' The symbol and unit are appended after translation, so a translated caption always ends
        ' in the same untranslated " w [mm]".
        Text_String = Text_String & " w [mm]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula is a fixed literal, not looked up for translation, and keeps its comma
        ' decimal and ";" separators as typed; the value shown comes from VARIABLE_ww, not from
        ' evaluating this text. Worked through the printed formula: d1=120, Uz=110, Aw=90, Uw=95
        ' gives (110-95)/2 = 7.5.
        Text_String = "w=(MIN(d1;Uz)-MAX(Aw;Uw))/2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The separator is drawn with a SpecialChar font, while every other item on the page uses
        ' a Print_STD_SetUp font.
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Accuracy_02 is the format pattern for every length, force and area value on this page;
        ' only the utilization at the end uses Accuracy_00.
        Text_String = Format(Print_Form.VARIABLE_ww, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Basic gasket or joint seating width"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketBo") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketBo")
        Text_String = Text_String & " bo [mm]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Continuing the example, w=7.5 gives bo=3.75.
        Text_String = "bo=w/2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_bo, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Effective gasket or joint seating width"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketB") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketB")
        Text_String = Text_String & " b [mm]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Continuing the example, b = 2.52*SQRT(3.75) ≈ 2.52*1.936 ≈ 4.88.
        Text_String = "b=2,52*SQRT(bo)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_b, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of gasket load reaction"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketG") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketG")
        Text_String = Text_String & " G [mm]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Continuing the example, MIN(d1;Uz)=110 and b≈4.88 give G ≈ 110-9.76 = 100.24.
        Text_String = "G=MIN(d1;Uz)-2*b" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_G, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.5." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Total hydrostatic end force"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketH") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketH")
        Text_String = Text_String & " H [N]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Here the translation replaces the whole line, formula included, so any text stored under
        ' GasketHtest must carry the formula itself; no unit is appended to these sub-rows.
        Text_String = "Test condition: Htest=PI/4*(G^2*Ptest)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test value is read from FLANGE_H_Test and the design value from FLANGE_H_TS; the
        ' same _Test and _TS field pairing holds for HG, WOP and ABMin below.
        Text_String = Format(Print_Form.FLANGE_H_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition: Hdesign=PI/4*(G^2*PS)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Test and design rows differ only in the pressure named in the printed formula and in the
        ' field read, so adding another load case means copying this four-call block with a new
        ' key and field.
        Text_String = Format(Print_Form.FLANGE_H_TS, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.6." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Compression load on gasket to ensure tight joint"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHG") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHG")
        Text_String = Text_String & " HG [N]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Worked through the printed formula: G=100.24, b=4.88, m=3, Ptest=1.5 gives
        ' 2*PI*100.24*4.88*3*1.5 ≈ 13 831 N; the printed number is FLANGE_HG_Test as stored.
        Text_String = "Test condition: HGtest=2*PI*G*b*m*Ptest"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHGtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHGtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_HG_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition: HGdesign=2*PI*G*b*m*PS"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHGdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHGdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_HG_TS, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "10.7." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Radial distance from gasket load reaction HG to bolt circle"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHg") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "GasketHg")
        Text_String = Text_String & " hG [mm]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Worked through the printed formula: K=150 and G=100.24 give hG = 49.76/2 = 24.88.
        Text_String = "hG=(K-G)/2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_hG, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The second section follows on the same page with the same heading pattern as section 10:
        ' empty item, bold number, bold name-prefixed caption, then a line.
        Text_String = "11." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Bolt loads and areas"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltLoads") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltLoads")
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "11.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required bolt load"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltMinimumLoads") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltMinimumLoads")
        Text_String = Text_String & " [N]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The assembly row has a single value, VARIABLE_WA, with no test/design split.
        Text_String = "Assembly condition: Wa=PI*b*G*y"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltWa") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltWa")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.VARIABLE_WA, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition: WOPtest=Hdtest+HGtest"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltWOPtest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltWOPtest")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_WOP_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Both WOP rows print sums held in FLANGE_WOP_Test and FLANGE_WOP_TS; the H and HG values
        ' they name are the ones printed in section 10 above.
        Text_String = "Design condition: WOPdesign=Hdesign+HGdesign"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltWOPdesign") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltWOPdesign")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_WOP_TS, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "11.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Total required cross-sectional area of bolts"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltABMin") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltABMin")
        Text_String = Text_String & " ABMin [mm²]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Test condition"
        ' The condition labels are looked up in the shared PrintGlobalString group rather than
        ' under this page's key, and a colon is appended after translation.
        If LanguagePrint_Get_Word("PrintGlobalString", "TestCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestCondition")
        Text_String = Text_String & ":" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Unlike the design formula below, this formula has no translation lookup and always
        ' prints as written. Worked through it: Wa=50000 and fb20=200 give 250, WOPtest=60000 and
        ' fbTS=180 give 333.33, so ABMintest=333.33.
        Text_String = "ABMintest=MAX(Wa/fb20;WOPtest/fbTS)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_ABMin_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DesignCondition")
        Text_String = Text_String & ":" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "ABMindesign=MAX(Wa/fb20;WOPdesign/fbTS)"
        ' The design formula is translatable under the key BoltABMinProj, replacing the whole
        ' formula text.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltABMinProj") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltABMinProj")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The design-condition area shown here is FLANGE_ABMin_TS; the pass/fail check below reads
        ' neither this nor FLANGE_ABMin_Test but VARIABLE_ABMin.
        Text_String = Format(Print_Form.FLANGE_ABMin_TS, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Necessary condition As*n>=MAX(ABMintest;ABMindesign)"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltNecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_06", "BoltNecessaryCond")
        Text_String = Text_String & ":" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The left side is computed here as BOLT_As times FLANGE_Bn, the right side is
        ' VARIABLE_ABMin; each is formatted, trimmed of padding and joined by ">=" with no spaces.
        ' With As=84.3 and Bn=8, and Accuracy_02 giving two decimals, the text is
        ' "674.40>=600.00".
        Text_String = Trim(Format(Print_Form.BOLT_As * Print_Form.FLANGE_Bn, Print_Form.Accuracy_02).ToString) & ">=" & Trim(Format(Print_Form.VARIABLE_ABMin, Print_Form.Accuracy_02).ToString)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The comparison uses unrounded values, so text and verdict can disagree at the rounding
        ' edge: a product of 599.996 against 600 prints as "600.00>=600.00" yet takes the NOT DONE
        ' branch. Equal values count as passing.
        If Print_Form.BOLT_As * Print_Form.FLANGE_Bn >= Print_Form.VARIABLE_ABMin Then
            Text_String = "DONE"
            ' The verdict words come from the shared PrintGlobalString group under the keys as
            ' spelled here, so they must match the stored keys exactly or the English default
            ' prints.
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        ' This caption uses arguments 2,2 rather than 2,4 and carries no section number, so it
        ' prints as a sub-row of 11.2.
        Text_String = Text_String & " [%]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' VARIABLE_ProcentAb is printed as stored with Accuracy_00; it is not derived here from
        ' the area values compared above.
        Text_String = Format(Print_Form.VARIABLE_ProcentAb, Print_Form.Accuracy_00) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
End Module
