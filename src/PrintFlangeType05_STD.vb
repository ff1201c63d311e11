Imports System.Drawing.Printing
''' <summary>
''' This module holds the page printers for the type 05 blind flange report. Each Public Sub draws
''' one page into the PrintPageEventArgs it receives. It reads results from Print_Form, and on page
''' 5 from Master_Form.Active_Form, and moves the shared cursor Cur_X / Cur_Y as rows and pictures
''' are placed. None of these subs computes a result; they only format and place values.
''' </summary>
Module PrintFlangeType05_STD

    ''' <summary>
    ''' Text_String is the one scratch buffer for every cell on every page. Each row assigns it
    ''' before each PrintText_STD call. A branch that does not assign it prints whatever the
    ''' previous cell left there, which is usually the separator character. Chapter_Integer and
    ''' Paragraph_Integer are module-wide and keep their values between pages.
    ''' PrintFlangeType05And01_Page_01 sets both back to 1.
    ''' </summary>
    Private Text_String As String = "" : Private Chapter_Integer As Integer = 1 : Private Paragraph_Integer As Integer = 1

    'Flanges TYPE 05 - EN 13480-5
    Public Sub PrintFlangeType05And01_Page_01(e As System.Drawing.Printing.PrintPageEventArgs)
        ' This is the first page when the blind flange closes a type 01 flange. It prints process
        ' data (chapter 1), the connection drawing and the parts list (chapter 2). It has a pipe
        ' row at 2.2 that the type 11 variant lacks, and it resets both counters before printing
        ' anything.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' An empty row is printed ahead of each chapter heading and each picture. It passes 5 as
        ' the third argument, where content cells pass 7.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Each table row is four calls through Text_String: the number with 1, 1, the label with
        ' 2, 2, the separator with 3, 3 and the value with 4, 4 as the first two arguments.
        ' Chapter headings pass 2, 4 instead of 2, 2 and skip the separator and value calls.
        ' Chapter and row numbers are literal strings, so renumbering means editing each one.
        Text_String = "1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the translation rule used on every label. The English text is the default, and
        ' it is replaced only when LanguagePrint_Get_Word returns a non-empty string for the
        ' section and key. On a hit the lookup runs twice: once for the test and once for the
        ' value.
        Text_String = "Process data" : If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        ' The heading reads as the flange name, a hyphen, then the translated chapter title.
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each chapter follows the same order: a blank row, the number cell, the heading cell,
        ' then this PrintLine_STD call before the first numbered row. A new chapter should keep
        ' that order so that its heading matches the others on the page.
        PrintLine_STD(0, 0, e)

        '---------------------------------------------------------------------------------
        '1.1
        '---------------------------------------------------------------------------------
        Text_String = "1.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The unit suffix " PS [bar]" is appended after the lookup. A translation for PSPressure
        ' must therefore hold only the words; otherwise the symbol and unit print twice. The same
        ' holds for every row that appends a symbol in code.
        Text_String = "Maximum allowable pressure" : If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        ' With no translation, the label cell reads "Maximum allowable pressure PS [bar]". With a
        ' PSPressure entry of, say, "Max pressure", it reads "Max pressure PS [bar]". The suffix
        ' is added in a separate statement after the lookup, so the same suffix follows either
        ' text.
        Text_String = Text_String & " PS [bar]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The separator cell uses SpecialChar.Font_Normal_11, while every other cell uses a font
        ' from Print_STD_SetUp. New rows should keep that split so their separators match the
        ' existing ones.
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' If PS_Global holds text, CDbl parses it with the current culture and throws
        ' InvalidCastException when it is not a number. The same applies to TS_Global below.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        ' Only the two page 1 process values go through CDbl before Format. When the conversion
        ' throws, the label and separator of this row are already drawn and the value cell is
        ' never reached. For example, a PS_Global of "16" becomes the Double 16, which Format then
        ' shapes with the Accuracy_02 pattern.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '1.2
        '---------------------------------------------------------------------------------
        Text_String = "1.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The key is spelled "TSTeperature". Changing the spelling here changes which language
        ' entry is looked up. The same applies to the other keys passed as literals, such as
        ' GasketFactoryM, CondAprove and the MinimumRequiredWallThickenss keys.
        Text_String = "Maximum allowable temperature" : If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        ' ChrW(176) is the degree sign, giving "TS [°C]" after the translated words.
        Text_String = Text_String & " TS [" & ChrW(176) & "C]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '1.3
        '---------------------------------------------------------------------------------
        Text_String = "1.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' No symbol or unit is appended to this label, because the value beside it is the name of
        ' a standard rather than a number. A CalculationStandard translation is therefore printed
        ' as the whole label.
        Text_String = "Calculation standard" : If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard name is printed as held in Print_Form, with no translation.
        Text_String = Print_Form.FLANGE_TYPE05_Calculation_STD : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '2
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The chapter 2 heading is the flange name on its own. Unlike chapter 1, no translated
        ' title is looked up or appended, so it reads the same in every language.
        Text_String = "2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The heading passes 2, 4 in the bold font, the same shape as the chapter 1 heading, so
        ' the name fills the label, separator and value span.
        Text_String = Print_Form.FLANGE_Name : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        '---------------------------------------------------------------------------------
        '2.1
        '---------------------------------------------------------------------------------
        '-------------------------------------------------------------------------
        'Photo
        '-------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This is the drawing block, repeated on each page that has a picture. The resource image
        ' is drawn at half size, centred on the page width, and the cursor is moved below it. X_0
        ' and Y_0 record where the cursor stood at the top of the picture.
        Dim X As Long
        Dim Y As Long
        ' Photo is disposed as soon as it has been drawn, so any new use of it, such as reading
        ' another size, must be placed before the Dispose call below.
        Dim Photo As Image = My.Resources.FlangeCon0105
        ' The picture is drawn at half its pixel size. CInt rounds halves to even, so an 801 x 601
        ' image gives 400 x 300.
        Dim Photo_Width_05 As Integer = CInt(Photo.Width / 2)
        Dim Photo_Height_05 As Integer = CInt(Photo.Height / 2)
        ' Y_0 is the one value that both DrawImage and the later Cur_Y update are computed from.
        ' The picture top and the start of the next row therefore stay consistent even though
        ' Cur_Y is overwritten.
        Print_Form.X_0 = Print_Form.Cur_X : Print_Form.Y_0 = Print_Form.Cur_Y
        ' This centres on Page_Szerokosc, the full page width, not on the span between the
        ' margins. With unequal margins the picture is therefore not centred over the text. For
        ' example, Page_Szerokosc 827 and a half width of 400 give 413.5 - 200 = 213.5, which CLng
        ' rounds to even, 214.
        X = CLng((Print_Form.Page_Szerokosc / 2) - (Photo_Width_05 / 2)) : Y = Print_Form.Y_0
        e.Graphics.DrawImage(Photo, X, Y, Photo_Width_05, Photo_Height_05)
        ' Dispose comes before the cursor update. That is possible only because the cursor
        ' arithmetic uses the saved Photo_Height_05 and never touches Photo again.
        Photo.Dispose()
        ' The drawing does not advance the cursor by itself. Cur_X goes back to the left margin,
        ' which is held in millimetres and converted with Convert_MMToPoint before the next row is
        ' placed.
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        ' The picture was drawn Photo_Height_05 page units tall, so adding the same number moves
        ' the next row directly below it. The only space after it is the empty row printed next.
        Print_Form.Cur_Y = Print_Form.Y_0 + Photo_Height_05

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Row 2.1 has no translated label. The flange description itself fills the label cell and
        ' its geometry standard fills the value cell. Rows 2.2 to 2.4 on this page follow the same
        ' pattern with the pipe, gasket and blind flange fields.
        Text_String = Print_Form.FLANGE_Description : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' FLANGE_Geom_Std is printed again as row 3.1, Item standard, on
        ' PrintFlangeType05_Page_02. Both rows therefore show the same text.
        Text_String = Print_Form.FLANGE_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '2.2
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only the type 01 variant lists the pipe. In PrintFlangeType05And11_Page_01 the gasket
        ' moves up to 2.2 and the blind flange to 2.3.
        Text_String = Print_Form.PIPE_Description : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PIPE_Geom_Std is printed only in this row of the module. Chapter 3 takes just the pipe
        ' diameter and wall thickness from PIPE_ fields, and only when Flange_TYPE01_Status is
        ' set.
        Text_String = Print_Form.PIPE_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '2.3
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Description : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' GASKET_Geom_Std is printed again as row 6.1 on PrintFlangeType05_Page_03, so the parts
        ' list and the gasket chapter show the same standard.
        Text_String = Print_Form.GASKET_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Material name
        Text_String = "Material name" : If LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName")
        ' The label and the material name share the label cell as "label: name". The value cell
        ' gets the material standard.
        Text_String = Text_String & ": " & Print_Form.GASKET_Mat_Name : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The same GASKET_Mat_Std and GASKET_Mat_Name fields reappear as rows 7.1 and 7.2 on
        ' PrintFlangeType05_Page_03. There they sit in separate label and value cells instead of
        ' the combined "label: name" text.
        Text_String = Print_Form.GASKET_Mat_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '2.4
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' FLANGE_TYPE05_ fields are the ones printed with the type 05 drawing in chapter 8. The
        ' plain FLANGE_ fields are the type 01 or 11 flange of chapter 3.
        Text_String = Print_Form.FLANGE_TYPE05_Description : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' FLANGE_TYPE05_Geom_Std is printed again as row 8.1 on PrintFlangeType05_Page_04.
        Text_String = Print_Form.FLANGE_TYPE05_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Material name
        Text_String = "Material name" : If LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName")
        ' Like the gasket's material row, this row makes no 1, 1 call, so nothing is printed in
        ' the number column and it sits under row 2.4. With a material name of "X" and no
        ' translation, the label cell reads "Material name: X".
        Text_String = Text_String & ": " & Print_Form.FLANGE_TYPE05_Mat_Name : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' FLANGE_TYPE05_Mat_Std and FLANGE_TYPE05_Mat_Name appear again as rows 4.1 and 4.2 on
        ' PrintFlangeType05_Page_05.
        Text_String = Print_Form.FLANGE_TYPE05_Mat_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    'Flanges TYPE 05 - EN 13480-5
    Public Sub PrintFlangeType05And11_Page_01(e As System.Drawing.Printing.PrintPageEventArgs)
        '---------------------------------------------------------------------------------
        '1
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This is the first page when the blind flange closes a type 11 flange. The layout matches
        ' PrintFlangeType05And01_Page_01 without the calculation standard row 1.3 and without the
        ' pipe row, so the gasket is 2.2 and the blind flange 2.3 here. It leaves Chapter_Integer
        ' and Paragraph_Integer as they were.
        Text_String = "1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The chapter 1 heading logic is copied from PrintFlangeType05And01_Page_01 statement for
        ' statement. A change to the heading text or its lookup has to be made in both subs.
        Text_String = "Process data" : If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        '---------------------------------------------------------------------------------
        '1.1
        '---------------------------------------------------------------------------------
        Text_String = "1.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 1.1 and 1.2 match the type 01 page, including the CDbl conversion of PS_Global and
        ' TS_Global, so the same parse failure stops this page at the same point.
        Text_String = "Maximum allowable pressure" : If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        Text_String = Text_String & " PS [bar]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '1.2
        '---------------------------------------------------------------------------------
        Text_String = "1.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable temperature" : If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        Text_String = Text_String & " TS [" & ChrW(176) & "C]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '---------------------------------------------------------------------------------
        '2
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Chapter 2 starts straight after row 1.2 here, because this variant has no calculation
        ' standard row before it.
        Text_String = Print_Form.FLANGE_Name : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)
        '---------------------------------------------------------------------------------
        '2.1
        '---------------------------------------------------------------------------------
        '-------------------------------------------------------------------------
        'Photo
        '-------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This is the same half-size, centred drawing as on the type 01 page, using the type 11
        ' connection image.
        Dim X As Long
        Dim Y As Long
        Dim Photo As Image = My.Resources.FlangeCon1105
        Dim Photo_Width_05 As Integer = CInt(Photo.Width / 2)
        Dim Photo_Height_05 As Integer = CInt(Photo.Height / 2)
        Print_Form.X_0 = Print_Form.Cur_X : Print_Form.Y_0 = Print_Form.Cur_Y
        X = CLng((Print_Form.Page_Szerokosc / 2) - (Photo_Width_05 / 2)) : Y = Print_Form.Y_0
        e.Graphics.DrawImage(Photo, X, Y, Photo_Width_05, Photo_Height_05)
        Photo.Dispose()
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        Print_Form.Cur_Y = Print_Form.Y_0 + Photo_Height_05


        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Description : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '---------------------------------------------------------------------------------
        '2.2
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Description : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Material name
        Text_String = "Material name" : If LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName")
        ' The statements here are split across separate lines instead of being joined with colons.
        ' They run in the same order as the one-line form on the type 01 page and print the same
        ' cells.
        Text_String = Text_String & ": " & Print_Form.GASKET_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Mat_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '---------------------------------------------------------------------------------
        '2.3
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_TYPE05_Description : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_TYPE05_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'Material name
        Text_String = "Material name" : If LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05And01_Page_01", "MaterialName")
        Text_String = Text_String & ": " & Print_Form.FLANGE_TYPE05_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_TYPE05_Mat_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
    'Flanges TYPE 05 - EN 13480-5
    Public Sub PrintFlangeType05_Page_02(e As System.Drawing.Printing.PrintPageEventArgs)
        'DATA
        '---------------------------------------------------------------------------------
        '3
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This is chapter 3, the dimensions of the type 01 or type 11 flange. Rows 3.7, 3.8 and
        ' 3.10 switch their source on Flange_TYPE01_Status and Flange_TYPE11_Status. All other
        ' rows read FLANGE_ fields for both types.
        Text_String = "3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The DimensionData entry titles chapters 3, 6 and 8. Each of those headings puts a
        ' different description in front, so one translation changes all three headings.
        Text_String = "Dimension data" : If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        ' This heading starts with FLANGE_Description, whereas the page 1 headings start with
        ' FLANGE_Name.
        Text_String = Print_Form.FLANGE_Description & " - " & Text_String
        ' Like every chapter heading, this passes 2, 4 in the bold font, so the combined text
        ' spans the label, separator and value cells.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '-------------------------------------------------------------------------
        'Photo
        '-------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Dim X As Long
        Dim Y As Long
        ' Flange01B is the picture used when neither flag is set. TYPE11 is tested after TYPE01,
        ' so with both flags set the type 11 drawing wins. The same order decides rows 3.7, 3.8
        ' and 3.10.
        Dim Photo As Image = My.Resources.Flange01B
        ' With only Flange_TYPE01_Status set, Photo stays Flange01B, the same image as the
        ' default. Only the TYPE11 test below can change the picture.
        If Print_Form.Flange_TYPE01_Status Then Photo = My.Resources.Flange01B
        If Print_Form.Flange_TYPE11_Status Then Photo = My.Resources.Flange11B
        Dim Photo_Width_05 As Integer = CInt(Photo.Width / 2)
        Dim Photo_Height_05 As Integer = CInt(Photo.Height / 2)
        Print_Form.X_0 = Print_Form.Cur_X : Print_Form.Y_0 = Print_Form.Cur_Y
        X = CLng((Print_Form.Page_Szerokosc / 2) - (Photo_Width_05 / 2)) : Y = Print_Form.Y_0
        e.Graphics.DrawImage(Photo, X, Y, Photo_Width_05, Photo_Height_05)
        Photo.Dispose()
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        ' After this, Cur_Y sits at the bottom of whichever image was chosen. If Flange01B and
        ' Flange11B differ in height, chapter 3's rows start lower or higher for the two types.
        Print_Form.Cur_Y = Print_Form.Y_0 + Photo_Height_05

        '---------------------------------------------------------------------------------
        '3.1
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Row 3.1 follows the blank row printed after the picture. From 3.2 to the end of the
        ' chapter, the rows follow each other with no blank row in between.
        Text_String = "3.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The ItemStandard label from PrintGlobalString is also used for rows 6.1 and 8.1, so all
        ' three item standard rows translate together.
        Text_String = "Item standard" : If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.2
        '---------------------------------------------------------------------------------
        Text_String = "3.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The labels on this page come from section "PrintFlangeType01_Page_02". Chapter 8 on
        ' PrintFlangeType05_Page_04 looks up the same keys, so one translation changes both
        ' chapters.
        Text_String = "Outside diameter" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD")
        Text_String = Text_String & " D [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' From here on, the dimension fields go to Format as they are, without the CDbl step used
        ' for PS_Global and TS_Global on page 1. For example, a FLANGE_D of 200 appears in the
        ' value cell as Format(200, Accuracy_02).
        Text_String = Format(Print_Form.FLANGE_D, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.3
        '---------------------------------------------------------------------------------
        Text_String = "3.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of bolt circle" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterK") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterK")
        Text_String = Text_String & " K [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_K, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.4
        '---------------------------------------------------------------------------------
        Text_String = "3.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of bolt hole" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterL") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterL")
        Text_String = Text_String & " L [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_L, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.5
        '---------------------------------------------------------------------------------
        Text_String = "3.5." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Unlike the other rows, the bolt count label carries its symbol and unit, "n [qty.]",
        ' inside the translatable text, and nothing is appended afterwards. A translation for
        ' BoltingNumberN must include them itself.
        Text_String = "Number of bolting n [qty.]" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingNumberN") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingNumberN")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bolt count is formatted with the same Accuracy_02 pattern as the lengths.
        Text_String = Format(Print_Form.FLANGE_Bn, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.6
        '---------------------------------------------------------------------------------
        Text_String = "3.6." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Nothing is appended after this label. Whatever text the BoltingSizeM entry holds, or
        ' "Size of bolting" without one, is the whole label.
        Text_String = "Size of bolting" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingSizeM") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingSizeM")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bolt size is printed as stored, with no numeric formatting.
        Text_String = Print_Form.FLANGE_Bs : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.7
        '---------------------------------------------------------------------------------
        Text_String = "3.7." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter of neck" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterA") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterA")
        Text_String = Text_String & " A [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' For type 01, A is taken from the pipe outside diameter PIPE_Do; for type 11 it comes
        ' from FLANGE_A. With neither flag set, Text_String is not reassigned and still holds the
        ' separator from the call above.
        If Print_Form.Flange_TYPE01_Status Then Text_String = Format(Print_Form.PIPE_Do, Print_Form.Accuracy_02)
        ' Because this test runs second, a FLANGE_A value replaces a PIPE_Do value already placed
        ' in Text_String. For example, with only TYPE01 set and PIPE_Do = 114.3, the cell shows
        ' 114.3 shaped by Accuracy_02. With TYPE11 also set, FLANGE_A is shown instead.
        If Print_Form.Flange_TYPE11_Status Then Text_String = Format(Print_Form.FLANGE_A, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.8
        '---------------------------------------------------------------------------------
        Text_String = "3.8." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange thickness" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessC1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessC1")
        ' The appended symbol follows the flag: C1 for type 01, C2 for type 11. With neither flag
        ' set, the label carries no symbol or unit.
        If Print_Form.Flange_TYPE01_Status Then Text_String = Text_String & " C1 [mm]"
        ' Both Ifs append rather than assign. With both flags set, the label therefore gets both
        ' suffixes and reads "Flange thickness C1 [mm] C2 [mm]" in English.
        If Print_Form.Flange_TYPE11_Status Then Text_String = Text_String & " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Here the second If replaces the value. With both flags set, the label shows both symbols
        ' but the cell shows FLANGE_C2 only. With neither flag set, Text_String still holds the
        ' separator from the call above, and that is what prints as the value.
        If Print_Form.Flange_TYPE01_Status Then Text_String = Format(Print_Form.FLANGE_C1, Print_Form.Accuracy_02)
        If Print_Form.Flange_TYPE11_Status Then Text_String = Format(Print_Form.FLANGE_C2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.9
        '---------------------------------------------------------------------------------
        Text_String = "3.9." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' N1 is read from FLANGE_N1 whatever the flags say. Rows 3.7, 3.8 and 3.10 are the only
        ' ones in this chapter that check the flags.
        Text_String = "Neck diameter" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterN1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterN1")
        Text_String = Text_String & " N1 [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_N1, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.10
        '---------------------------------------------------------------------------------
        Text_String = "3.10." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The label always ends in " S [mm]", and only the value switches source. With neither
        ' flag set, the value cell again repeats the separator left in Text_String.
        Text_String = "Wall thickness" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessS")
        Text_String = Text_String & " S [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' S comes from the pipe's PIPE_en for type 01 and from FLANGE_s for type 11.
        If Print_Form.Flange_TYPE01_Status Then Text_String = Format(Print_Form.PIPE_en, Print_Form.Accuracy_02)
        If Print_Form.Flange_TYPE11_Status Then Text_String = Format(Print_Form.FLANGE_s, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.11
        '---------------------------------------------------------------------------------
        Text_String = "3.11." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange facing type" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "FaceType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "FaceType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The facing type is assigned straight from FLANGE_Face_Type, with no Format call, so
        ' whatever text it holds is printed.
        Text_String = Print_Form.FLANGE_Face_Type : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '---------------------------------------------------------------------------------
        '3.12
        '---------------------------------------------------------------------------------
        Text_String = "3.12." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Raised face diameter" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD1")
        ' The symbol d1 and f1 on the next row are appended in lower case exactly as written. A
        ' label translation must not repeat them.
        Text_String = Text_String & " d1 [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_d1, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.13
        '---------------------------------------------------------------------------------
        Text_String = "3.13." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Raised face thickness" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessF1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessF1")
        Text_String = Text_String & " f1 [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_f1, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.14
        '---------------------------------------------------------------------------------
        Text_String = "3.14." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula is a literal label, and the value printed is FLANGE_Aw from Print_Form. As a
        ' worked example of the label, A = 114.3 and S = 6.3 give Aw = 114.3 - 12.6 = 101.7.
        Text_String = "Aw=A-2*S" : Text_String = Text_String & " [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Nothing here evaluates A-2*S. The cell shows FLANGE_Aw exactly as Print_Form holds it,
        ' formatted by Accuracy_02, so the label is only a description of that stored value.
        Text_String = Format(Print_Form.FLANGE_Aw, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.15
        '---------------------------------------------------------------------------------
        Text_String = "3.15." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Continuing the example, Aw = 101.7 and N1 = 130 give g1 = 28.3 / 2 = 14.15.
        Text_String = "g1=(N1-Aw)/2" : Text_String = Text_String & " [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' As with Aw, FLANGE_g1 is printed as stored; no value from rows 3.9 or 3.14 is combined
        ' here.
        Text_String = Format(Print_Form.FLANGE_g1, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '3.16
        '---------------------------------------------------------------------------------
        Text_String = "3.16." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Comma decimals in formula labels are literal text and are not localised. As an example,
        ' S = 6.3 gives h = 1.4 * 6.3 / 1.414 ≈ 6.24.
        Text_String = "h=2*0,7*S/SQRT(2)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The label has no " [mm]" suffix, unlike rows 3.14 and 3.15. It is a literal string with
        ' no lookup, so it reads the same in every language.
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_h, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

    'Flanges TYPE 05 - EN 13480-5
    Public Sub PrintFlangeType05_Page_03(e As System.Drawing.Printing.PrintPageEventArgs)

        '---------------------------------------------------------------------------------
        '6
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This page prints chapters 6 and 7, the gasket dimensions and the gasket material. The
        ' numbers are literal strings, and PrintFlangeType05_Page_06 also opens with "6.".
        Text_String = "6." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dimension data" : If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        Text_String = Print_Form.GASKET_Description & " - " & Text_String
        ' The heading puts GASKET_Description in front of the translated title. Chapter 7 below
        ' uses the same prefix, so both gasket chapters carry the same name.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '-------------------------------------------------------------------------
        'Photo
        '-------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Dim X As Long
        Dim Y As Long
        ' GasketIBC is drawn for every gasket. Unlike chapter 3, no flag or field is consulted to
        ' choose the picture.
        Dim Photo As Image = My.Resources.GasketIBC
        Dim Photo_Width_05 As Integer = CInt(Photo.Width / 2)
        Dim Photo_Height_05 As Integer = CInt(Photo.Height / 2)
        Print_Form.X_0 = Print_Form.Cur_X : Print_Form.Y_0 = Print_Form.Cur_Y
        X = CLng((Print_Form.Page_Szerokosc / 2) - (Photo_Width_05 / 2)) : Y = Print_Form.Y_0
        e.Graphics.DrawImage(Photo, X, Y, Photo_Width_05, Photo_Height_05)
        Photo.Dispose()
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        Print_Form.Cur_Y = Print_Form.Y_0 + Photo_Height_05

        '---------------------------------------------------------------------------------
        '6.1
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' As in chapter 3, a blank row separates the picture from row 6.1, and rows 6.2 to 6.5
        ' follow with no blank rows in between.
        Text_String = "6.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard" : If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '6.2
        '---------------------------------------------------------------------------------
        Text_String = "6.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The gasket labels come from section "PrintFlangeType01_Page_04", not from a type 05
        ' section.
        Text_String = "Type" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketType")
        ' The GasketType entry replaces only the label. The value comes from GASKET_Type as text
        ' and is never looked up.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The gasket type is printed as stored, with no translation.
        Text_String = Print_Form.GASKET_Type
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '6.3
        '---------------------------------------------------------------------------------
        Text_String = "6.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English default "Outside diameter" is the same as for DiameterD in chapter 3. It is
        ' looked up under another section and key, though, so the gasket and flange labels can
        ' translate differently.
        Text_String = "Outside diameter" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUz") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUz")
        Text_String = Text_String & " Uz [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_Uz, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '6.4
        '---------------------------------------------------------------------------------
        Text_String = "6.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Inside diameter" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUw") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUw")
        Text_String = Text_String & " Uw [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Uz, Uw and gu are independent fields, each formatted with Accuracy_02 on its own row.
        ' For example, Uz = 150 and Uw = 110 print as two separate values with no relation
        ' computed here.
        Text_String = Format(Print_Form.GASKET_Uw, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '6.5
        '---------------------------------------------------------------------------------
        Text_String = "6.5." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Thickness" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketGu") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketGu")
        Text_String = Text_String & " gu [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_gu, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '7
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "7." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data" : If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        Text_String = Print_Form.GASKET_Description & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Chapter 7 has no picture and no blank row after PrintLine_STD. Row 7.1 is placed
        ' straight after the heading line.
        PrintLine_STD(0, 0, e)
        '---------------------------------------------------------------------------------
        '7.1
        '---------------------------------------------------------------------------------
        Text_String = "7.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The MaterialStandard entry from PrintGlobalString also labels row 4.1, so both material
        ' standard rows translate together.
        Text_String = "Material standard" : If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Mat_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '---------------------------------------------------------------------------------
        '7.2
        '---------------------------------------------------------------------------------
        Text_String = "7.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Here "Material name" is looked up in PrintGlobalString. The "label: name" rows of
        ' chapter 2 use the page section instead, so the two places can translate differently.
        Text_String = "Material name" : If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Mat_Name : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '7.3
        '---------------------------------------------------------------------------------
        Text_String = "7.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' m gets no unit in the label, while y below is given in MPa.
        Text_String = "Factor" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryM") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryM")
        ' With a GasketFactoryM entry of "Gasket factor", the label reads "Gasket factor m".
        ' Without one, it reads "Factor m".
        Text_String = Text_String & " m" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_Mat_m, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '7.4
        '---------------------------------------------------------------------------------
        Text_String = "7.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Both factor rows start from the same default word "Factor". When no translation exists,
        ' only the appended " m" or " y [MPa]" tells the two rows apart.
        Text_String = "Factor" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryY") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryY")
        Text_String = Text_String & " y [MPa]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_Mat_y, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
    'Flanges TYPE 05 - EN 13480-5
    Public Sub PrintFlangeType05_Page_04(e As System.Drawing.Printing.PrintPageEventArgs)

        '---------------------------------------------------------------------------------
        '8
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This is chapter 8, the dimensions of the type 05 blind flange, all read from
        ' FLANGE_TYPE05_ fields. It reuses the label keys of chapter 3 but has no neck, wall or
        ' weld rows. Its thickness is C4, the value tested against e on the last page.
        Text_String = "8." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The chapter 8 heading puts FLANGE_TYPE05_Description in front of the DimensionData
        ' title. Chapter 3 uses FLANGE_Description, so the two dimension chapters differ only in
        ' that prefix.
        Text_String = "Dimension data" : If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        Text_String = Print_Form.FLANGE_TYPE05_Description & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '-------------------------------------------------------------------------
        'Photo
        '-------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Dim X As Long
        Dim Y As Long
        ' The picture is always Flange05B. Unlike chapter 3, no flag is consulted.
        Dim Photo As Image = My.Resources.Flange05B
        Dim Photo_Width_05 As Integer = CInt(Photo.Width / 2)
        Dim Photo_Height_05 As Integer = CInt(Photo.Height / 2)
        Print_Form.X_0 = Print_Form.Cur_X : Print_Form.Y_0 = Print_Form.Cur_Y
        X = CLng((Print_Form.Page_Szerokosc / 2) - (Photo_Width_05 / 2)) : Y = Print_Form.Y_0
        e.Graphics.DrawImage(Photo, X, Y, Photo_Width_05, Photo_Height_05)
        Photo.Dispose()
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        Print_Form.Cur_Y = Print_Form.Y_0 + Photo_Height_05

        '---------------------------------------------------------------------------------
        '8.1
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' As in chapters 3 and 6, only the first row after the picture is preceded by a blank row.
        Text_String = "8.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard" : If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_TYPE05_Geom_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.2
        '---------------------------------------------------------------------------------
        Text_String = "8.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD")
        Text_String = Text_String & " D [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 8.2 to 8.6 mirror rows 3.2 to 3.6 one for one: same labels and suffixes, but
        ' reading the FLANGE_TYPE05_ counterparts of D, K, L, Bn and Bs.
        Text_String = Format(Print_Form.FLANGE_TYPE05_D, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.3
        '---------------------------------------------------------------------------------
        Text_String = "8.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of bolt circle" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterK") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterK")
        Text_String = Text_String & " K [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_K, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.4
        '---------------------------------------------------------------------------------
        Text_String = "8.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of bolt hole" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterL") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterL")
        Text_String = Text_String & " L [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_L, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.5
        '---------------------------------------------------------------------------------
        Text_String = "8.5." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Number of bolting n [qty.]" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingNumberN") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingNumberN")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_Bn, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.6
        '---------------------------------------------------------------------------------
        Text_String = "8.6." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Size of bolting" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingSizeM") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingSizeM")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bolt size is printed as text, as in row 3.6.
        Text_String = Print_Form.FLANGE_TYPE05_Bs : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.7
        '---------------------------------------------------------------------------------
        Text_String = "8.7." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange thickness" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessC1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessC1")
        ' This uses the same translated label as the C1/C2 row in chapter 3; only the appended
        ' symbol differs.
        Text_String = Text_String & " C4 [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Here C4 goes through Format with Accuracy_02. The verdict line of
        ' PrintFlangeType05_Page_06 prints the same C4 with ToString, so the two renderings of one
        ' value can differ, for example when the pattern rounds the stored digits.
        Text_String = Format(Print_Form.FLANGE_TYPE05_C4, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.8
        '---------------------------------------------------------------------------------
        Text_String = "8.8." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange facing type" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "FaceType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "FaceType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' FLANGE_TYPE05_Face_Type is printed as stored text, as the facing type is in row 3.11.
        Text_String = Print_Form.FLANGE_TYPE05_Face_Type : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '---------------------------------------------------------------------------------
        '8.9
        '---------------------------------------------------------------------------------
        Text_String = "8.9." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Raised face diameter" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD1")
        Text_String = Text_String & " d1 [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_d1, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '8.10
        '---------------------------------------------------------------------------------
        Text_String = "8.10." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Raised face thickness" : If LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessF1") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessF1")
        Text_String = Text_String & " f1 [mm]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_f1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
    'Flanges TYPE 05 - EN 13480-5
    Public Sub PrintFlangeType05_Page_05(e As System.Drawing.Printing.PrintPageEventArgs)
        'DATA
        '---------------------------------------------------------------------------------
        '4
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This page prints chapters 4 and 5, the blind flange material strengths and the test
        ' pressure. Test type and test pressure are read from Master_Form.Active_Form controls
        ' when the page prints, not from Print_Form.
        Text_String = "4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data" : If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        ' The chapter 4 heading puts FLANGE_TYPE05_Description in front of the MaterialData title.
        ' Chapter 7 uses the same title key with the gasket description.
        Text_String = Print_Form.FLANGE_TYPE05_Description & " - " & Text_String : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        '---------------------------------------------------------------------------------
        '4.1
        '---------------------------------------------------------------------------------
        Text_String = "4.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' From 4.1 to 4.8, every value is a FLANGE_TYPE05_ field passed straight to Format or
        ' printed as text. No value on this page before row 5.2 depends on form controls.
        Text_String = "Material standard" : If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' FLANGE_TYPE05_Mat_Std and the name in row 4.2 are the same fields printed in the "label:
        ' name" row under 2.4 on page 1.
        Text_String = Print_Form.FLANGE_TYPE05_Mat_Std : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '---------------------------------------------------------------------------------
        '4.2
        '---------------------------------------------------------------------------------
        Text_String = "4.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name" : If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_TYPE05_Mat_Name : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '4.3
        '---------------------------------------------------------------------------------
        Text_String = "4.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at room temperture" : If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        Text_String = Text_String & " Rp(T20) [MPa]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '4.4
        '---------------------------------------------------------------------------------
        Text_String = "4.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at elevated temperature" : If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        Text_String = Text_String & " Rp(TS) [MPa]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_RpTS, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '4.5
        '---------------------------------------------------------------------------------
        Text_String = "4.5." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tensile strength at room temperature" : If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        Text_String = Text_String & " Rm [MPa]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '4.6
        '---------------------------------------------------------------------------------
        Text_String = "4.6." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' f20, fTS and ftest are printed as stored. The thickness formulas on the last page quote
        ' them by these names.
        Text_String = "Design stress at room temperature" : If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")
        Text_String = Text_String & " f20 [MPa]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_f20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '---------------------------------------------------------------------------------
        '4.7
        '---------------------------------------------------------------------------------
        Text_String = "4.7." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at elevated temperature" : If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        Text_String = Text_String & " fTS [MPa]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '---------------------------------------------------------------------------------
        '4.8
        '---------------------------------------------------------------------------------
        Text_String = "4.8." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at test conditions" : If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        Text_String = Text_String & " ftest [MPa]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '5
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The chapter 5 title uses the TestPressureCondition entry. Row 5.3 below uses
        ' TestPressure, so the heading and the row can translate differently.
        Text_String = "Test pressure" : If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")
        Text_String = Print_Form.FLANGE_TYPE05_Description & " - " & Text_String : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '---------------------------------------------------------------------------------
        '5.1
        '---------------------------------------------------------------------------------
        Text_String = "5.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure standard" : If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test pressure standard is a fixed string; it is not translated and not read from
        ' Print_Form.
        Text_String = "EN 13480-5" : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '5.2
        '---------------------------------------------------------------------------------
        Text_String = "5.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof test type" : If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Only indexes 0 and 1 are handled. The combo item text is the default, and a non-empty
        ' language entry for the matching key replaces it. For any other index, including -1 when
        ' nothing is selected, the value cell stays empty.
        Text_String = ""
        ' SelectedIndex is compared with TestPressureType members, while the text is read from
        ' fixed positions. Item 0 is read in the Hydrostaticky_Test branch and item 1 in the
        ' Pneumaticky_Test branch, so the combo's item order must match those members.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' Items returns Object, and this assignment relies on its implicit conversion to
            ' String.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)
            ' The translation comes from section Lista_00_Language, not PrintGlobalString. A
            ' non-empty entry replaces the combo text entirely.
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            ' Items(1) is read by position. Reordering or inserting combo items changes which text
            ' prints here, even though the index test above still compares against the enum
            ' member.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
        End If

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------
        '5.3
        '---------------------------------------------------------------------------------
        Text_String = "5.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The default label already contains the symbol "Ptest", and only " [bar]" is appended. A
        ' TestPressure translation must therefore include the symbol itself, unlike rows that
        ' append their symbol in code.
        Text_String = "Test pressure Ptest" : If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        Text_String = Text_String & " [bar]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' CDbl parses the text box with the current culture's number format. It throws
        ' InvalidCastException on empty or non-numeric text. The exception leaves this page with
        ' only the rows drawn up to 5.3.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        ' Row 5.3 shows the number typed in TextBox_TestPressure, not FLANGE_TYPE05_P_W1 or P_W2.
        ' The printed test pressure is whatever the form holds when this page is drawn.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The three variants follow as unnumbered rows. As an example of variant I, PS = 16, f20 =
        ' 150 and fTS = 120 give 1.25 * 16 * 150 / 120 = 25 bar.
        Text_String = "Variant" : If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        ' Each variant heading passes 2, 4 like a chapter heading but in the normal font, with no
        ' number cell. The formula and its value then follow on their own row with 2, 2.
        Text_String = Text_String & " I" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Ptest=1,25xPSxf20/fTS" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The value is FLANGE_TYPE05_P_W1 as stored; the formula in the label is not evaluated
        ' here. With the example above, a stored 25 prints as Format(25, Accuracy_02).
        Text_String = Format(Print_Form.FLANGE_TYPE05_P_W1, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant" : If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String & " II" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With the same PS = 16, variant II gives 1.43 * 16 = 22.88 bar.
        Text_String = "Ptest=1,43*PS" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_P_W2, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant" : If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String & " III" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Variant III has no formula label. Its row text is the translated PipeLineTestPressure
        ' entry, or "Pipeline test pressure" without one.
        Text_String = "Pipeline test pressure" : If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Variant III prints the same text box value as row 5.3, so both rows show the same
        ' number, and the same parse failure applies.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
    End Sub
    'Flanges TYPE 05 - EN 13480-5
    Public Sub PrintFlangeType05_Page_06(e As System.Drawing.Printing.PrintPageEventArgs)
        '---------------------------------------------------------------------------------
        '6
        '---------------------------------------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' This page prints the result chapter: the required end thickness for bolting-up (6.1),
        ' design (6.2) and test (6.3), then the governing thickness (6.4) and the pass/fail line.
        ' Every number is read from a FLANGE_TYPE05_ field, and the formulas are literal labels.
        Text_String = "6." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The chapter heading puts FLANGE_Name in front, as page 1 does, and not the
        ' FLANGE_TYPE05_Description used in chapters 4, 5 and 8.
        Text_String = "Minimum required wall thickness for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_01")
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '---------------------------------------------------------------------------------
        '6.1
        '---------------------------------------------------------------------------------
        Text_String = "6.1." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Each case in this chapter starts with a numbered sub-heading spanning 2 to 4 in the
        ' normal font. Then come title rows, also spanning 2 to 4, each followed by a formula row
        ' with the separator and value.
        Text_String = "For the gasket seating condition (bolting-up)" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "GasketSeatingCondition") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "GasketSeatingCondition")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' As a worked example of the label, b = 10, Dp = 100 and y = 20 give FA = π * 10 * 100 *
        ' 20 ≈ 62832.
        Text_String = "FA=PI*b*Dp*y" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Only FA is printed. No row on this page prints b, Dp, y, Dt, m, C0 or C2, so the formula
        ' labels name symbols whose values are not shown beside them.
        Text_String = Format(Print_Form.FLANGE_TYPE05_FA, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The MinimumRequiredWallThickenss_02 entry titles the end-thickness rows of all three
        ' cases: ea in 6.1 and ep in 6.2 and 6.3.
        Text_String = "Minimum required thickness without allowances for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_02")
        ' The appended " [mm]:" ends in a colon, and the formula with its value follows on the
        ' next row.
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This row uses f20 together with FA from the row above. With Dt = 180, Dp = 100, FA =
        ' 62832 and f20 = 150: (3/π) * 80 * 62832 / (100 * 150) ≈ 320.0, so ea ≈ 17.89.
        Text_String = "ea=SQRT(((3/PI)*(Dt-Dp)*FA)/(Dp*f20))" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_ea_Assembly, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        ' The MinimumOrderedWallThickenss_01 key is also used by the ordered-end rows of 6.2 and
        ' 6.3, whose English defaults include the word "and". One translation replaces all three
        ' texts with the same words.
        Text_String = "Minimum ordered thickness with allowances for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_01")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The ordered thickness adds C0 and C2 to ea; for example, ea = 17.89, C0 = 1 and C2 = 0.3
        ' give 19.19.
        Text_String = "eaord=ea+C0+C2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_eaord_Assembly, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------
        '------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' A blank row before 6.2, and another before 6.3, separates the three cases. Each case
        ' repeats the title-then-formula layout of 6.1.
        Text_String = "6.2." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Wall thickness at design condition" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "WallThicknessDesignCondition_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "WallThicknessDesignCondition_01")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required thickness without allowances for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_02")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The design case uses PS and fTS. With Dp = 100, b = 10, m = 2, Dt = 180, PS = 1.6 and
        ' fTS = 120: 0.31 * 10000 = 3100 and 3 * (25 + 40) * 80 = 15600. Then 18700 * 1.6 / 120 ≈
        ' 249.3, so ep ≈ 15.79.
        Text_String = "ep=SQRT((0,31*Dp^2+3(Dp/4+2*b*m)*(Dt-Dp))*PS/fTS)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_ep_Design, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum ordered thickness with allowances and for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_01")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Continuing the 6.2 example, ep = 15.79 with C0 = 1 and C2 = 0.3 gives epord = 17.09. As
        ' with every row here, the printed value is FLANGE_TYPE05_epord_Design as stored.
        Text_String = "epord=ep+C0+C2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_epord_Design, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The MinimumRequiredWallThickenss_03 entry titles the peripheral-area rows in 6.2 and 6.3
        ' only; 6.1 has no peripheral row.
        Text_String = "Minimum required thickness without allowances for the peripheral area" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_03")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' e1 drops the 0.31 * Dp² term of ep. With the same numbers, 15600 * 1.6 / 120 = 208, so
        ' e1 ≈ 14.42.
        Text_String = "e1=SQRT(3*(Dp/4+2*b*m)*(Dt-Dp)*PS/fTS)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_e1_Design, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The ordered peripheral rows use MinimumOrderedWallThickenss_02, a different key from the
        ' ordered end rows, so the two titles translate separately.
        Text_String = "Minimum ordered thickness with allowances for the peripheral area" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_02")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With e1 = 14.42, C0 = 1 and C2 = 0.3, e1ord = 15.72.
        Text_String = "e1ord=e1+C0+C2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_e1ord_Design, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------
        '------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Row 6.3 repeats the four-row layout of 6.2, with each value taken from the matching
        ' _Test field in place of _Design.
        Text_String = "6.3." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Wall thickness at test condition" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "WallThicknessTestCondition_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "WallThicknessTestCondition_01")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required thickness without allowances for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_02")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test case swaps PS for Ptest and fTS for f20.
        Text_String = "ep=SQRT((0,31*Dp^2+3(Dp/4+2*b*m)*(Dt-Dp))*Ptest/f20)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With the 6.2 bracket of 18700, Ptest = 2.0 and f20 = 150 give 18700 * 2.0 / 150 ≈ 249.3,
        ' so ep ≈ 15.79.
        Text_String = Format(Print_Form.FLANGE_TYPE05_ep_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum ordered thickness with allowances and for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_01")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "epord=ep+C0+C2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_epord_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum required thickness without allowances for the peripheral area" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_03") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_03")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This peripheral test row divides by ftest, while the end test row above divides by f20.
        Text_String = "e1=SQRT(3*(Dp/4+2*b*m)*(Dt-Dp)*Ptest/ftest)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' With the bracket of 15600 from 6.2, Ptest = 2.0 and ftest = 200 give 15600 * 2.0 / 200 =
        ' 156, so e1 ≈ 12.49.
        Text_String = Format(Print_Form.FLANGE_TYPE05_e1_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum ordered thickness with allowances for the peripheral area" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_02") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumOrderedWallThickenss_02")
        Text_String = Text_String & " [mm]:" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "e1ord=e1+C0+C2" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_TYPE05_e1ord_Test, Print_Form.Accuracy_02) : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '------------
        Text_String = "6.4." : PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Row 6.4 reuses the chapter heading key _01. Here it carries a " [mm]" suffix instead of
        ' the FLANGE_Name prefix, so both places show the same translated words.
        Text_String = "Minimum required wall thickness for the end" : If LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_01") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType05_Page_06", "MinimumRequiredWallThickenss_01")
        Text_String = Text_String & " [mm]" : PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The label is printed as written. The value is FLANGE_TYPE05_eMAX, the same figure the
        ' verdict below compares against C4.
        Text_String = "e=MAX(eA, ap)" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' .Trim removes any leading or trailing spaces the Accuracy_02 pattern produces. The
        ' thickness rows above are not trimmed, so only this value and the comparison below are
        ' guaranteed to have none.
        Text_String = Format(Print_Form.FLANGE_TYPE05_eMAX, Print_Form.Accuracy_02).Trim : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------------------
        '-------------------
        Text_String = "Necessary condition" : If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        ' The condition text "C4>e" is fixed; only the words before it are translated.
        Text_String = Text_String & " C4>e" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' The same trimmed, formatted eMAX as row 6.4 is reused here as the right-hand side of the
        ' comparison text.
        Text_String = Format(Print_Form.FLANGE_TYPE05_eMAX, Print_Form.Accuracy_02).Trim
        ' C4 goes through ToString with no Accuracy_02 pattern, so it shows whatever precision the
        ' value holds, in the current culture. The right-hand side is the formatted eMAX. For
        ' example, C4 = 20 prints as "20" next to an eMAX formatted by Accuracy_02.
        Text_String = Print_Form.FLANGE_TYPE05_C4.ToString & ">" & Text_String : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The comparison row has no numeric value cell. Its value cell receives the DONE or NOT
        ' DONE verdict chosen below.
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The verdict is a strict greater-than on the unrounded values. A C4 exactly equal to eMAX
        ' prints NOT DONE. Two numbers that look the same after formatting can still fall on
        ' either side of the test, so the printed pair may read equal while the verdict is DONE,
        ' or the other way round.
        If Print_Form.FLANGE_TYPE05_C4 > Print_Form.FLANGE_TYPE05_eMAX Then
            ' For example, C4 = 20 against eMAX = 19.19 takes this branch and prints DONE, or the
            ' CondAprove translation.
            Text_String = "DONE" : If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE" : If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The utilization row follows the verdict directly, with no blank row or number cell, and
        ' it is the last row this page prints.
        Text_String = "Utilization" : If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String = Text_String & " [%]" : PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar : PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Utilization is formatted with Accuracy_00, unlike the thickness values, and is printed
        ' as stored.
        Text_String = Format(Print_Form.FLANGE_TYPE05_Utilization, Print_Form.Accuracy_00).Trim : PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
End Module
