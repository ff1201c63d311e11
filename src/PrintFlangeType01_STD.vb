' Lays out the first page of a printed flange calculation report on the Graphics object of a
' PrintPageEventArgs. The page routine resets the module's counters, then emits rows through
' PrintText_STD. First comes a numbered heading with the flange name, followed by the maximum
' allowable pressure, temperature and calculation standard. Next it draws a centred half-scale
' picture, then description rows for the flange, pipe, gasket and bolts with their standards and
' materials. Labels come from LanguagePrint_Get_Word and fall back to an English default when the
' lookup returns an empty string. Values are read from Print_Form, whose Cur_X and Cur_Y fields
' the picture block reads and rewrites.
Partial Module PrintFlangeType01_STD
    ''' <summary>
    ''' Scratch buffer shared by every row: each row assigns it before its PrintText_STD call, so
    ''' its value between rows carries no meaning.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' Module-level counters keep their values between calls, so the page routine sets both back to
    ''' 1 on entry so that each run starts from 1.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    Private Paragraph_Integer As Integer = 1

#Region "PAGE 01"
    ''' <summary>
    ''' Rows follow a fixed argument pattern: the number passes 1,1 as its first two arguments, the
    ''' label 2,2, the separator 3,3 and the value 4,4. Headings pass 2,4 with the bold font, and
    ''' calls with empty text and 0,0,5 appear between sections.
    ''' </summary>
    Public Sub PrintFlangeType01_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' RESET
        Chapter_Integer = 1
        Paragraph_Integer = 1

        '
        '=======================================================================
        '
        ' START PAGE 01 
        '
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'PRINT TYTUL
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Process data"

        ' The lookup is called twice, once to test for an empty result and once to read it; an
        ' empty result keeps the English default assigned just above.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ProcessData"))
        ' The flange name is prefixed after translation, so with a name X and no translation the
        ' heading reads "X - Process data".
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A PrintLine_STD call with 0,0 follows each numbered heading.
        PrintLine_STD(0, 0, e)

        'PRINT 
        Text_String = "1.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Maximum allowable pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "PSPressure"))
        ' The symbol and unit are appended after the lookup, so a translated label still ends in "
        ' PS [bar]".
        Text_String = Text_String & " PS [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator text comes from Print_STD_SetUp, but its font comes from SpecialChar
        ' rather than from Print_STD_SetUp as in the other cells.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' CDbl throws if PS_Global cannot be converted to a number; the number of decimals shown
        ' depends on the pattern held in Accuracy_02.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'PRINT 
        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Maximum allowable temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature"))
        Text_String = Text_String & " TS [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Same conversion and format pattern as the pressure value.
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'PRINT 
        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Calculation standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard"))
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The standard is printed as stored, with no lookup or formatting.
        Text_String = Print_Form.FLANGE_Calculation_STD
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '  PRINT 
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The section 2 heading carries only the flange name, without the suffix used in section
        ' 1.
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.FLANGE_Name
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        '
        '==========================================================================
        ' PRINT FLANGE DATA
        '==========================================================================
        '
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The picture is drawn directly on the page Graphics rather than through PrintText_STD.
        Dim PRINT_Image As System.Drawing.Image = My.Resources.FlangeCon01
        ' Assigning the Double quotient to an Integer rounds half to even, so a 401-pixel width
        ' gives 200.5, stored as 200.
        Dim PRINT_Img_Width As Integer = PRINT_Image.Width / 2
        Dim PRINT_Img_Height As Integer = PRINT_Image.Height / 2

        ' The cursor before the picture is saved; Y_0 becomes the picture's top edge and the base
        ' for the cursor afterwards.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        'VARIABLE "PRINT_X_0"
        Dim PRINT_X_0 As Long = (Print_Form.Page_Szerokosc / 2) - (PRINT_Img_Width / 2)

        'VARIABLE "PRINT_Y_0"
        Dim PRINT_Y_0 As Long = Print_Form.Y_0

        ' The left edge centres the half-size picture: with Page_Szerokosc 600 and a drawn width
        ' of 200, X is 300 - 100 = 200.
        e.Graphics.DrawImage(PRINT_Image, PRINT_X_0, PRINT_Y_0, PRINT_Img_Width, PRINT_Img_Height)
        ' The image is released right after drawing; nothing below reads PRINT_Image again.
        PRINT_Image.Dispose()

        ' DrawImage changes neither cursor field, so X returns to the left margin (converted from
        ' millimetres) and Y drops by the drawn height. For example, with Y_0 at 300 and a height
        ' of 150, the next row begins at 450.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        Print_Form.Cur_Y = Print_Form.Y_0 + PRINT_Img_Height

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.FLANGE_Description
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.FLANGE_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material name"
        ' Material rows put the translated label, ": " and the name together in the label
        ' position, and the material standard in the value position.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_01", "MaterialName") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintFlangeType01_Page_01", "MaterialName"))
        Text_String = Text_String & ": " & Print_Form.FLANGE_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.FLANGE_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The pipe section has only a description row with its geometry standard and no material
        ' row.
        Text_String = Print_Form.PIPE_Description
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.PIPE_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The gasket section repeats the flange layout: a description with its geometry standard,
        ' then the material name with its material standard.
        Text_String = Print_Form.GASKET_Description
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.GASKET_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_01", "MaterialName") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintFlangeType01_Page_01", "MaterialName"))
        Text_String = Text_String & ": " & Print_Form.GASKET_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.GASKET_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The bolt section closes the page with the same layout as the flange and gasket sections.
        Text_String = Print_Form.BOLT_Description
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.BOLT_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_01", "MaterialName") <> "" Then Text_String = CStr(LanguagePrint_Get_Word("PrintFlangeType01_Page_01", "MaterialName"))
        Text_String = Text_String & ": " & Print_Form.BOLT_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.BOLT_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
#End Region ' PAGE 01


End Module
