''' <summary>
''' Lays out a flat-end calculation report as rows of text on printed pages, split over three
''' routines that each draw onto the Graphics of the PrintPageEventArgs they receive and together
''' number the sections 1 to 6. Nearly every row is built the same way. An English default label is
''' replaced by a translation from LanguagePrint_Get_Word when one exists, then a separator and a
''' value follow. The values come from Print_Form or, for the test pressure, are read live from
''' controls on Master_Form.Active_Form. Drawing goes through PrintText_STD and PrintLine_STD, while
''' the picture step moves Print_Form.Cur_X and Cur_Y itself. One module-level string carries the
''' text for each call in turn.
''' </summary>
Module PrintFLATENDUDT_01_STD

    ''' <summary>
    ''' Scratch buffer shared by all three page routines. Every row assigns it before each
    ''' PrintText_STD call, so it only ever holds the piece of text about to be drawn. Any branch
    ''' that skips the assignment leaves the previous row's text in place.
    ''' </summary>
    Dim Text_String As String = ""

    Dim Chapter_Integer As Integer = 1

    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' First page: section 1 (pressure, temperature and standard of the process) and section 2
    ''' (dimensions, factors and allowances, preceded by the flat-end picture). Every data row takes
    ''' four PrintText_STD calls in a fixed order: number, label, separator, value. Keep that order
    ''' when adding a row so it lines up with its neighbours.
    ''' </summary>
    Public Sub PrintFlatEndUdtPage_01(e As System.Drawing.Printing.PrintPageEventArgs)

        ' Both module counters go back to 1 each time the first page is drawn, so printing the
        ' report again starts them from the same values.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        'Drawing Word- make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "1."
        Text_String = "1."
        ' Section numbers and row numbers use the argument pair (1, 1). Labels use (2, 2),
        ' separators (3, 3) and values (4, 4). Titles and stand-alone text lines instead use (2,
        ' 4) with no separator or value after them, as on the next title call.
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "Process data"
        Text_String = "Process data"
        ' The lookup is called twice, once to test and once to fetch. When it returns an empty
        ' string the English literal set just above stays in Text_String, so a missing translation
        ' still prints readable text. The same pattern repeats for every label in the module.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        End If
        ' Each section title is prefixed with the item name. For example, an item named END-1
        ' prints as "END-1 - Process data", or with the translated words in place of "Process
        ' data".
        Text_String = Print_Form.FLATENDUDT_01_Item_Name & " - " & Text_String
        ' Section titles use the bold font and the (2, 4) pair. The PrintLine_STD call right after
        ' draws the rule under the title.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Line
        Call PrintLine_STD(0, 0, e)

        'Drawing Word - "1.1."
        Text_String = "1.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Maxmimum allowable pressure"
        Text_String = "Maximum allowable pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        End If
        ' The symbol and unit are appended after the translation step, so " PS [bar]" stays the
        ' same in every language and only the descriptive words change.
        Text_String = Text_String & " PS [bar]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Every separator in this module is drawn with SpecialChar.Font_Normal_11 rather than a
        ' Print_STD_SetUp font. Keep that font if the separator text is changed.
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PS_Global is converted with CDbl before Format, so the numeric pattern in Accuracy_02 is
        ' applied to a number. If PS_Global holds text that does not convert, CDbl throws
        ' InvalidCastException and the rest of this page is not drawn.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "1.2."
        Text_String = "1.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Maxmimum allowable temperature"
        Text_String = "Maximum allowable temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        End If
        Text_String = Text_String & " TS [°C]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' TS_Global goes through the same CDbl conversion and Accuracy_02 format as PS above, so
        ' it has the same numeric precondition.
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "1.3."
        Text_String = "1.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Calculation standard"
        Text_String = "Calculation standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard")
        End If
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The calculation standard is printed exactly as stored in Print_Form, with no formatting
        ' or translation.
        Text_String = Print_Form.FLATENDUDT_01_Calculation_STD
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)



        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2."
        Text_String = "2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Dimension data"
        Text_String = "Dimension data"
        ' Section 2 follows the same title layout as section 1: a blank spacing call, the bold
        ' number, the item-prefixed title, and a rule.
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        End If
        Text_String = Print_Form.FLATENDUDT_01_Item_Name & " - " & Text_String
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Line
        Call PrintLine_STD(0, 0, e)

        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        'Drawing figure / picture of flat end
        Dim Photo_Print As Image
        ' The picture is drawn at half its pixel size. These two integers hold that halved width
        ' and height, and they are used both to place the picture and to move the cursor below it.
        Dim Photo_Print_SzerokoscPoint As Integer
        Dim Photo_Print_WysokoscPoint As Integer
        Dim Start_Photo_X As Long
        Dim Start_Photo_Y As Long

        ' The flat-end figure comes from the project resources. It is disposed of further down,
        ' once it has been drawn.
        Photo_Print = My.Resources.FlatEndUDT_01
        ' CInt rounds halves to the nearest even number. A width of 801 gives 400.5 and becomes
        ' 400, while 803 gives 401.5 and becomes 402.
        Photo_Print_SzerokoscPoint = CInt(Photo_Print.Width / 2)
        Photo_Print_WysokoscPoint = CInt(Photo_Print.Height / 2)

        ' The current cursor is saved in X_0 and Y_0 before drawing. The picture's top edge and
        ' the new cursor height after it are both measured from Y_0.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y
        ' Centres the halved picture on the page width. With Page_Szerokosc 827 and a drawn width
        ' of 400, the result is 413.5 - 200 = 213.5, which CLng rounds to even, giving 214.
        Start_Photo_X = CLng(Print_Form.Page_Szerokosc / 2 - Photo_Print_SzerokoscPoint / 2)
        Start_Photo_Y = Print_Form.Y_0
        ' Passing an explicit width and height makes DrawImage scale the picture to the halved
        ' size, not draw it at its own resolution.
        e.Graphics.DrawImage(Photo_Print, Start_Photo_X, Start_Photo_Y, Photo_Print_SzerokoscPoint, Photo_Print_WysokoscPoint)
        ' Both sizes are read before Dispose. Reading Width or Height after this point would fail,
        ' so any new use of the picture's size must come before this line.
        Photo_Print.Dispose()
        ' After the picture, the cursor goes back to the left margin, converted from millimetres,
        ' and drops by the drawn height. With Y_0 at 300 and a drawn height of 250, text resumes
        ' at 550, directly under the picture.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        Print_Form.Cur_Y = Print_Form.Y_0 + Photo_Print_WysokoscPoint


        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "2.1."
        Text_String = "2.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Outside diameter of shell D1 [mm]"
        Text_String = "Outside diameter of shell"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemD1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemD1")
        End If
        ' The symbol D1 and the unit are appended outside the translation, like every other
        ' dimension label below.
        Text_String = Text_String & " D1 [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This value is formatted straight from Print_Form without CDbl, unlike the global values
        ' in section 1, which go through CDbl first.
        Text_String = Format(Print_Form.FLATENDUDT_01_Do, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "2.2."
        Text_String = "2.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Nominal thickness of shell En1 [mm]"
        Text_String = "Nominal thickness of shell"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemEn1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemEn1")
        End If
        Text_String = Text_String & " En1 [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_en1, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.3."
        Text_String = "2.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Outside diameter of flat end Di [mm]"
        Text_String = "Outside diameter of flat end"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemDi") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemDi")
        End If
        Text_String = Text_String & " Di [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_Di, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.4."
        Text_String = "2.4."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Nominal thickness of flat end En2 [mm]"
        Text_String = "Nominal thickness of flat end"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemEn2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "ItemEn2")
        End If
        Text_String = Text_String & " En2 [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_en2, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.5."
        Text_String = "2.5."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Outside diameter of opening Dmax [mm]"
        Text_String = "Outside diameter of opening"
        ' The Dmax label uses the key "Dmax" in the page-specific group, not an "Item…" key like
        ' the rows above it.
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Dmax") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Dmax")
        End If
        Text_String = Text_String & " Dmax [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_Dmax, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "2.6."
        Text_String = "2.6."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Factor A"
        Text_String = "Factor"
        ' Rows 2.6 to 2.8 all share the single "Factor" translation. The distinguishing letter A,
        ' X or Z is appended afterwards, so a translation of "Factor" must read correctly when
        ' followed by a single letter.
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Factor") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Factor")
        End If
        Text_String = Text_String & " A"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The A, X and Z factors are printed as already held in Print_Form. They are not computed
        ' here, and all three use the same Accuracy_02 pattern.
        Text_String = Format(Print_Form.FLATENDUDT_01_A_Factor, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.7."
        Text_String = "2.7."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Factor X"
        Text_String = "Factor"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Factor") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Factor")
        End If
        Text_String = Text_String & " X"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_X_Factor, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.8."
        Text_String = "2.8."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Factor Z"
        Text_String = "Factor"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Factor") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_01", "Factor")
        End If
        Text_String = Text_String & " Z"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_Z_Factor, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.9."
        Text_String = "2.9."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Corrosion allowance C0 [mm]"
        Text_String = "Corrosion allowance"
        ' C0 and C2 are read from global values through CDbl, like PS and TS. C1 in the next row
        ' comes straight from the flat-end fields, so the allowance rows do not all share one
        ' source.
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC0") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC0")
        End If
        Text_String = Text_String & " C0 [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.C0_Global), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.10."
        Text_String = "2.10."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Negative tolerance taken from the material standard C1 [mm]"
        Text_String = "Negative tolerance taken from the material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC1")
        End If
        Text_String = Text_String & " C1 [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' C1 is formatted directly, without the CDbl conversion used for C0 and C2.
        Text_String = Format(Print_Form.FLATENDUDT_01_C1, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "2.11."
        Text_String = "2.11."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Extra force factory C2 [mm]"
        Text_String = "Extra force factory"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC2")
        End If
        Text_String = Text_String & " C2 [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.C2_Global), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    ''' <summary>
    ''' Second page: section 3 (material data taken from Print_Form) and section 4 (test pressure).
    ''' Part of section 4 reads the type combo box and the pressure text box on
    ''' Master_Form.Active_Form at print time, so those controls must still hold their values while
    ''' the page is drawn.
    ''' </summary>
    Public Sub PrintFlatEndUdtPage_02(e As System.Drawing.Printing.PrintPageEventArgs)

        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "3."
        Text_String = "3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Material data"
        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        End If
        Text_String = Print_Form.FLATENDUDT_01_Item_Name & " - " & Text_String
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Line
        Call PrintLine_STD(0, 0, e)


        'Drawing Word - "3.1."
        Text_String = "3.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Material standard"
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        End If
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The material standard and, in the next row, the material name are plain strings printed
        ' as stored, without Format.
        Text_String = Print_Form.FLATENDUDT_01_Mat_Std
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "3.2."
        Text_String = "3.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Material name"
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        End If
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLATENDUDT_01_Mat_Name
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "3.3."
        Text_String = "3.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Proof strength at room temperature"
        Text_String = "Proof strength at room temperture"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        End If
        ' The symbol Rp(T20) and the unit [MPa] stay outside the translation. The same suffix
        ' style is used for Rp(TS), Rm, f20, fTS and ftest below.
        Text_String = Text_String & " Rp(T20) [MPa]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_Rp20, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "3.4."
        Text_String = "3.4."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Proof strength at elevated temperature"
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        End If
        Text_String = Text_String & " Rp(TS) [MPa]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_RpTS, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "3.5."
        Text_String = "3.5."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Tensile strength at room temperature"
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        End If
        Text_String = Text_String & " Rm [MPa]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_Rm, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "3.6."
        Text_String = "3.6."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Design stress at room temperature"
        Text_String = "Design stress at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")
        End If
        Text_String = Text_String & " f20 [MPa]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_f20, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "3.7."
        Text_String = "3.7."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Design stress at elevated temperature"
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        End If
        Text_String = Text_String & " fTS [MPa]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_fTS, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "3.8."
        Text_String = "3.8."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Design stress at test conditions"
        Text_String = "Design stress at test conditions"
        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        End If
        Text_String = Text_String & " ftest [MPa]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test-condition design stress is printed from FLATENDUDT_01_fTEST, and its label uses
        ' the lower-case symbol ftest.
        Text_String = Format(Print_Form.FLATENDUDT_01_fTEST, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "make line"
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "4."
        Text_String = "4."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Test pressure"
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")
        End If
        Text_String = Print_Form.FLATENDUDT_01_Item_Name & " - " & Text_String
        ' Section 4 title, prefixed with the item name like the other section titles.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Line
        Call PrintLine_STD(0, 0, e)

        'Drawing Word - "4.1."
        Text_String = "4.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Test pressure standard"
        Text_String = "Test pressure standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")
        End If
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test-pressure standard is fixed text. It does not follow
        ' FLATENDUDT_01_Calculation_STD printed in row 1.3.
        Text_String = "EN 13480-5"
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "4.2."
        Text_String = "4.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Test pressure type"
        Text_String = "Proof test type"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")
        End If
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only indexes 0 and 1 set the test type. With no selection (SelectedIndex -1) or a third
        ' item, it stays empty.
        Text_String = ""
        ' The selection is read from the live combo box, not from Print_Form. The combo item text
        ' becomes the default, and a non-empty entry from the "Lista_00_Language" group replaces
        ' it. The two checks are independent Ifs, so at most one of them matches any index.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' CStr turns the combo item object into its display text, which serves as the default
            ' when no translation exists.
            Text_String = CStr(Master_Form.Active_Form.ComboBox_TestPressureType.Items(0))
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
            End If
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Text_String = CStr(Master_Form.Active_Form.ComboBox_TestPressureType.Items(1))
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
            End If
        End If
        ' The value cell is drawn even when neither branch above matched.
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "4.3."
        Text_String = "4.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Test pressure"
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        End If
        Text_String = Text_String & " Ptest [bar]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The pressure is parsed from the text box with CDbl, which follows the current culture,
        ' so with a comma decimal separator "15,5" parses as fifteen and a half. Empty or
        ' non-numeric text throws and stops the page here.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "Variant 1"
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        End If
        Text_String = Text_String & " I"
        ' Each variant starts with a stand-alone "Variant I/II/III" line in the (2, 4) style, then
        ' a row whose label cell shows the formula text.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula is static text. The printed value comes from P_W1, computed elsewhere, and
        ' matches the text only if computed that way. For example, PS 10, f20 150 and fTS 120 give
        ' 1.25 × 10 × 150 / 120 = 15.625.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_P_W1, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "Variant 2"
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        End If
        Text_String = Text_String & " II"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Static formula text again. The value comes from P_W2, so with PS 10 the text implies
        ' 1.43 × 10 = 14.3.
        Text_String = "Ptest=1,43*PS"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_P_W2, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - "Variant 3"
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        End If
        Text_String = Text_String & " III"
        ' Variant III has no formula text. Its label is the pipeline test pressure wording.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Pipeline test pressure"
        Text_String = "Pipeline test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")
        End If
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Variant III re-reads the same text box as row 4.3, so both rows show the same number and
        ' share the same parsing rule and failure on non-numeric text.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    ''' <summary>
    ''' Third page: section 5 (geometric ratio, then thickness at design and at test conditions,
    ''' each with a pass/fail verdict and utilization) and section 6 (maximum operating pressure).
    ''' Sections 5.2 and 5.3 mirror each other, with 5.2 reading the _TS fields and 5.3 the _20
    ''' fields, so a change to one usually belongs in the other too.
    ''' </summary>
    Public Sub PrintFlatEndUdtPage_03(e As System.Drawing.Printing.PrintPageEventArgs)


        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "5."
        Text_String = "5."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Thickness"
        Text_String = "Thickness"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "Thickness") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "Thickness")
        End If
        Text_String = Print_Form.FLATENDUDT_01_Item_Name & " - " & Text_String
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Line
        Call PrintLine_STD(0, 0, e)

        'Drawing Word - "5.1."
        Text_String = "5.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Geometric condition"
        Text_String = "Geometric condition"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "GeometricCond") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "GeometricCond")
        End If
        ' The geometric condition heading is a stand-alone line in the (2, 4) style. The ratio row
        ' follows.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - thickness ratio
        If Print_Form.FLATENDUDT_01_Geometry_W1 = True Then
            Text_String = "En1/En2"
        End If
        ' W2 is tested after W1, so when both flags are set the En2/En1 label is the one kept.
        If Print_Form.FLATENDUDT_01_Geometry_W2 = True Then
            Text_String = "En2/En1"
        End If
        ' The limit "<=2,5" is literal text with a comma decimal, appended to whichever ratio
        ' label was chosen, for example "En1/En2<=2,5".
        Text_String = Text_String & "<=2,5"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The ratio follows the same flag order as the label. With en1 10 and en2 8, W1 prints
        ' 10/8 = 1.25 and W2 prints 8/10 = 0.8. The ratio is only shown here; no verdict is
        ' printed for it, unlike the en>eord checks below.
        If Print_Form.FLATENDUDT_01_Geometry_W1 = True Then
            Text_String = Format(Print_Form.FLATENDUDT_01_en1 / Print_Form.FLATENDUDT_01_en2, Print_Form.Accuracy_02)
        End If
        If Print_Form.FLATENDUDT_01_Geometry_W2 = True Then
            Text_String = Format(Print_Form.FLATENDUDT_01_en2 / Print_Form.FLATENDUDT_01_en1, Print_Form.Accuracy_02)
        End If
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "5.2."
        Text_String = "5.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Flat end wall thickness at design conditions"
        Text_String = "Flat end wall thickness at design conditions"
        ' Section 5.2 heading, followed by two description lines, each with a formula row beneath
        ' it.
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "CalThickness") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "CalThickness")
        End If
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required thickness without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness01") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness01")
        End If
        Text_String = Text_String & " emin [mm]:"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula text is fixed. The value is FLATENDUDT_01_emin_TS as computed elsewhere,
        ' using PS and Rp(TS) as the design case.
        Text_String = "emin=A*Di*SQRT(PS/(Rp(TS)/X))/SQRT(Z)"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_emin_TS, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness02") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness02")
        End If
        Text_String = Text_String & " eord [mm]:"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Fixed summation text. If eord_TS follows it, emin 11.23 with C0 1, C1 0.3 and C2 0 gives
        ' 12.53.
        Text_String = "eord=emin+C0+C1+C2"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_eord_TS, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "Necessary condition"
        Text_String = "Necessary condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        End If
        ' The label says "en", but the check below always uses the flat-end thickness en2, not
        ' en1.
        Text_String = Text_String & " en>eord:"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Trim strips any spaces the format pattern adds, so the row reads compactly, for example
        ' "12.50>12.53".
        Text_String = Trim(Format(Print_Form.FLATENDUDT_01_en2, Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.FLATENDUDT_01_eord_TS, Print_Form.Accuracy_02))
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The comparison is strict and uses the raw values, not the formatted text. Equal values
        ' print NOT DONE, and two values that Accuracy_02 formats to the same text can still give
        ' either verdict.
        If Print_Form.FLATENDUDT_01_en2 > Print_Form.FLATENDUDT_01_eord_TS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            ' The failing verdict uses the same translation pattern as the passing one, with its
            ' own key.
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "Utilization"
        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        End If
        Text_String = Text_String & " [%]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Utilization is the only value formatted with Accuracy_00. It is taken from
        ' FLATENDUDT_01_Factor_TS as stored, with no arithmetic done here.
        Text_String = Format(Print_Form.FLATENDUDT_01_Factor_TS, Print_Form.Accuracy_00)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "5.3."
        Text_String = "5.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Flat end wall thickness at test conditions"
        Text_String = "Flat end wall thickness at test conditions"
        ' Section 5.3 repeats the layout of 5.2 for test conditions. Labels and keys are shared
        ' with 5.2, and only the values switch to the _20 fields.
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "TestThickness") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "TestThickness")
        End If
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required thickness without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness01") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness01")
        End If
        Text_String = Text_String & " emin [mm]:"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The fixed text names Ptest and Rp(T20). The value is FLATENDUDT_01_emin_20, not
        ' recomputed from the section 4 pressures.
        Text_String = "emin=A*Di*SQRT(Ptest/(Rp(T20)/X))/SQRT(Z)"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLATENDUDT_01_emin_20, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness02") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlatEndUDT_01_Page_03", "MinThickness02")
        End If
        Text_String = Text_String & " eord [mm]:"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "eord=emin+C0+C1+C2"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' eord for the test case comes from FLATENDUDT_01_eord_20 and uses the same displayed
        ' summation as the design case.
        Text_String = Format(Print_Form.FLATENDUDT_01_eord_20, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "Necessary condition"
        Text_String = "Necessary condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        End If
        Text_String = Text_String & " en>eord:"
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Compares the same en2 as in 5.2, this time against the test-case eord.
        Text_String = Trim(Format(Print_Form.FLATENDUDT_01_en2, Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.FLATENDUDT_01_eord_20, Print_Form.Accuracy_02))
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Same strict rule as the design check: en2 equal to eord_20 gives NOT DONE.
        If Print_Form.FLATENDUDT_01_en2 > Print_Form.FLATENDUDT_01_eord_20 Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
            End If
        End If
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "Utilization"
        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        End If
        Text_String = Text_String & " [%]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Test-case utilization, printed with Accuracy_00 like the design case.
        Text_String = Format(Print_Form.FLATENDUDT_01_Factor_20, Print_Form.Accuracy_00)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        'Drawing Word - make line
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'Drawing Word - "6."
        Text_String = "6."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Drawing Word - "Maximum operating pressure"
        Text_String = "Maximum operating pressure"
        ' The "MOP" key is used here for the section title and again in the row below. The row's
        ' label therefore repeats the title's wording, framed as "MOP - … [bar]".
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        End If
        Text_String = Print_Form.FLATENDUDT_01_Item_Name & " - " & Text_String
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Drawing Line
        Call PrintLine_STD(0, 0, e)

        'Drawing Word - "MOP - Maximum operating pressure"
        Text_String = "Maximum operating pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        End If
        ' The abbreviation and unit wrap the translated words, so only the middle part changes
        ' with the language.
        Text_String = "MOP - " & Text_String & " [bar]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The maximum operating pressure is printed from Print_Form as stored. This is the last
        ' row the module draws on the third page.
        Text_String = Format(Print_Form.FLATENDUDT_01_MOP, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


    End Sub

End Module
