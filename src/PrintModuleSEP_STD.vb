''' <summary>
''' Prints page 1 of the SEP module: a heading and five numbered paragraphs. Each text has an
''' English default that a non-empty lookup in the print language replaces, so a missing translation
''' prints English instead of a blank.
''' </summary>
Module PrintModuleSEP_STD
    Private Text_String As String = ""
    ''' <summary>
    ''' Module-level fields keep their values between page events, so PrintModuleSEP_Page_01 resets
    ''' both counters before it uses them.
    ''' </summary>
    Private Chapter_Integer As Integer = 1         '1
    Private Paragraph_Integer As Integer = 1       '1
    '--------------------- PAGE 01 ------------------

    '    Module description
    '    Pressure equipment and assemblies below or equal to the limits set out 
    '    in Directive 2014/68/EU shall be designed and manufactured in accordance 
    '    with the sound engineering practice of a Member State in order to ensure 
    '    safe use. Pressure equipment and assemblies shall be accompanied by 
    '    adequate instructions for use.
    '    Without prejudice to other applicable Union harmonisation legislation 
    '    providing for its affixing, such equipment or assemblies shall not bear
    '    the CE marking referred to Directive 2014/68/EU.
    '    Piping of category 0 shall be designed, manufactured, examined and 
    '    subjected to testing in accordance with technical rules applicable in 
    '    one of the EU or EFTA Member States or in accordance with 
    '    EN 13480 standard.
    '    Piping operating ≤ 0,5 bar shall be designed, manufactured, examined and
    '    subjected to testing in accordance with sound engineering practice 
    '    applicable in one of the EU or EFTA Member States or in accordance with 
    '    EN 13480 standard.
    '    In special cases, deviations from the specified requirements may be 
    '    agreed, provided objective evidance is available to demonstrate that
    '    equivalent safety shall be attained.
    Sub PrintModuleSEP_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Without this reset, a second print or preview would continue from the last run and
        ' number the paragraphs 6. to 10. instead of 1. to 5.
        Chapter_Integer = 1     '1
        Paragraph_Integer = 1   '1
        '-------------- start EMPTY LINE -----------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '-------------- end EMPTY LINE -------------------
        '+++++++++++++++ start LINE +++++++++++++++++++++++++
        Text_String = "SEP Module description"
        ' An empty string from the lookup means no translation, so the default assigned above
        ' stays. The lookup runs twice, once to test and once to read.
        If LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleSEPDescription") <> "" Then _
            Text_String = LanguagePrint_Get_Word("PrintForm_Tablica", "ModuleSEPDescription")
        ' The heading is bold 16 pt; the numbers and paragraphs below use normal 11 pt.
        PrintText_STD(1, 4, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        '+++++++++++++++ end LINE +++++++++++++++++++++++++++
        '-------------- start EMPTY LINE -----------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '*************-- start LINE --*************************
        '1.
        Text_String = Chapter_Integer & "."
        ' The number and its paragraph are printed by separate calls. The number is one short
        ' line, and the body goes through PrintText_MultiLine_STD.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '   Pressure equipment and assemblies below or equal to the limits set out 
        '   in Directive 2014/68/EU shall be designed and manufactured in accordance 
        '   with the sound engineering practice of a Member State in order to ensure 
        '   safe use. Pressure equipment and assemblies shall be accompanied by 
        '   adequate instructions for use.
        Text_String = "Pressure equipment and assemblies below or equal to the limits set out " &
                      "in Directive 2014/68/EU shall be designed and manufactured in accordance " &
                      "with the sound engineering practice of a Member State in order to ensure " &
                      "safe use. Pressure equipment and assemblies shall be accompanied by " &
                      "adequate instructions for use."
        ' Keys run from Point_01 to Point_05 and are fixed per block, while the printed number
        ' comes from Chapter_Integer. Moving a block changes its printed number but not the text
        ' it looks up.
        If LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_01") <> "" Then _
            Text_String = LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_01")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '*************-- end LINE --***************************
        '-------------- start EMPTY LINE -----------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '*************-- start LINE --*************************
        '2.
        Chapter_Integer += 1
        ' Incremented before formatting, so this block prints "2."; each later block adds one,
        ' giving 3., 4. and 5.
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '   Without prejudice to other applicable Union harmonisation legislation 
        '   providing for its affixing, such equipment or assemblies shall not bear
        '   the CE marking referred to Directive 2014/68/EU.
        Text_String = "Without prejudice to other applicable Union harmonisation legislation " &
                      "providing for its affixing, such equipment or assemblies shall not bear " &
                      "the CE marking referred to Directive 2014/68/EU."
        If LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_02") <> "" Then _
            Text_String = LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_02")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '*************-- end LINE --***************************
        '-------------- start EMPTY LINE -----------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '*************-- start LINE --*************************
        '3.
        Chapter_Integer += 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '   Piping of category 0 shall be designed, manufactured, examined and 
        '   subjected to testing in accordance with technical rules applicable in 
        '   one of the EU or EFTA Member States or in accordance with 
        '   EN 13480 standard.
        Text_String = "Piping of category 0 shall be designed, manufactured, examined and " &
                      "subjected to testing in accordance with technical rules applicable in " &
                      "one of the EU or EFTA Member States or in accordance with " &
                      "EN 13480 standard."
        If LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_03") <> "" Then _
            Text_String = LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_03")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '*************-- end LINE --***************************
        '-------------- start EMPTY LINE -----------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '*************-- start LINE --*************************
        '4.
        Chapter_Integer += 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '   Piping operating ≤ 0,5 bar shall be designed, manufactured, examined and
        '   subjected to testing in accordance with sound engineering practice 
        '   applicable in one of the EU or EFTA Member States or in accordance with 
        '   EN 13480 standard.
        Text_String = "Piping operating ≤ 0,5 bar shall be designed, manufactured, examined and " &
                      "subjected to testing in accordance with sound engineering practice " &
                      "applicable in one of the EU or EFTA Member States or in accordance with " &
                      "EN 13480 standard."
        If LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_04") <> "" Then _
            Text_String = LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_04")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '*************-- end LINE --***************************
        '-------------- start EMPTY LINE -----------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '*************-- start LINE --*************************
        '5.
        Chapter_Integer += 1
        Text_String = Chapter_Integer & "."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '   In special cases, deviations from the specified requirements may be 
        '   agreed, provided objective evidance is available to demonstrate that
        '   equivalent safety shall be attained.
        Text_String = "In special cases, deviations from the specified requirements may be " &
                      "agreed, provided objective evidance is available to demonstrate that " &
                      "equivalent safety shall be attained."
        ' This is the last paragraph, so Chapter_Integer ends this page at 5.
        If LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_05") <> "" Then _
            Text_String = LanguagePrint_Get_Word("PrintModuleSEP_Page_01", "ModuleDescription_Point_05")
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)
        '*************-- end LINE --***************************
    End Sub

End Module
