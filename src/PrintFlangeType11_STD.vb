' Draws the first page of a flange-type report onto the page graphics of a PrintPageEventArgs. The
' page has two numbered sections: process data (pressure, temperature, calculation standard), then
' a component section with a centred picture followed by flange, gasket and bolt rows. Every row
' is sent through PrintText_STD and PrintLine_STD, and the picture block reads and then moves the
' shared cursor Print_Form.Cur_X/Cur_Y so that the text printed after it starts below the image.
' Each label falls back to an English default when LanguagePrint_Get_Word returns an empty string.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module PrintFlangeType11_STD

    ''' <summary>
    ''' Scratch buffer shared by every row on the page; each row overwrites it just before its
    ''' PrintText_STD call, so the assignment must stay directly ahead of the call that prints it.
    ''' </summary>
    Dim Text_String As String = ""

    ''' <summary>
    ''' Chapter_Integer and Paragraph_Integer are both reset to 1 at the start of each page call, so
    ''' values left by an earlier print run do not carry into the next one.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Builds the page from the top down, and row order here is print order. A row passes positions
    ''' 1,1 for the number, 2,2 for the label, 3,3 for the separator and 4,4 for the value, while
    ''' headings pass 2,4.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Chapter_Integer = 1
        Paragraph_Integer = 1
        ' A call with empty text like this one is repeated before each numbered section and
        ' between component blocks, which separates the blocks on the page.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Process data"
        ' The lookup runs twice, once to test it and once to take the value. The English text
        ' stays only when the translation for this key is empty.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "ProcessData"), String)
        End If
        ' The heading combines the flange name with the translated label, for example "<name> -
        ' Process data".
        Text_String = Print_Form.FLANGE_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        'PS
        Text_String = "1.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "PSPressure"), String)
        End If
        ' The unit is appended after the lookup, so it is never translated and appears even when a
        ' translated label is used.
        Text_String = Text_String & " PS [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator uses the font from SpecialChar, not the Print_STD_SetUp font used by the
        ' label and value on the same row.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' CDbl converts the stored value before it is formatted with the Accuracy_02 pattern. A
        ' value that cannot be converted raises an exception, and the page stops at this row.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'TS
        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature"), String)
        End If
        Text_String = Text_String & " TS [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Handled the same way as PS above; the lookup key "TSTeperature" is used exactly as it is
        ' spelled.
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'STD
        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Calculation standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard name is printed as stored, with no formatting.
        Text_String = Print_Form.FLANGE_Calculation_STD
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '2.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'FLANGE_Name
        Text_String = Print_Form.FLANGE_Name
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        'FLANGE Picture
        Dim Picture_Flange_01 As Image = My.Resources.FlangeCon11
        ' The image is drawn at half its native size. Under Option Strict Off, assigning the
        ' Double result of "/" to an Integer rounds it to the nearest even number, so a width of
        ' 301 gives 150.5 and is stored as 150.
        Dim Picture_Flange_01_Width As Integer = Picture_Flange_01.Width / 2
        Dim Picture_Flange_01_Hieght As Integer = Picture_Flange_01.Height / 2


        ' The cursor is saved before the picture is drawn, because the picture's top edge and the
        ' text position after it are both measured from Y_0.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' Centres the picture horizontally. For a page width of 595 and a half-width image of 200,
        ' the result is 297.5 - 100 = 197.5, which CLng rounds to 198.
        Dim X0 As Long = CLng(Print_Form.Page_Szerokosc / 2 - Picture_Flange_01_Width / 2)

        Dim Y0 As Long = Print_Form.Y_0


        ' Passing an explicit width and height scales the image to the halved size, not its pixel
        ' size.
        e.Graphics.DrawImage(Picture_Flange_01, X0, Y0, Picture_Flange_01_Width, Picture_Flange_01_Hieght)
        ' The image is released here, so it must not be used after this line.
        Picture_Flange_01.Dispose()

        ' Moves the cursor back to the left margin, which is converted from millimetres, and puts
        ' the next row at the picture's bottom edge so the text does not overlap the image.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        Print_Form.Cur_Y = Print_Form.Y_0 + Picture_Flange_01_Hieght

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '2.1.
        Text_String = "2.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'FLANGE_Description
        Text_String = Print_Form.FLANGE_Description
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'FLANGE material
        Text_String = "Material name"
        ' Material labels are looked up under this page's own section key, while the process-data
        ' labels use "PrintGlobalString". The same key "MaterialName" is reused for the flange,
        ' gasket and bolt rows.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_01", "MaterialName") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_01", "MaterialName"), String)
        End If
        ' The material row prints "label: name" in the label position and puts the material
        ' standard in the value position.
        Text_String = Text_String & ": " & Print_Form.FLANGE_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Spacer after the flange block; another one follows the gasket block.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '2.2.
        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'GASKET_Description
        Text_String = Print_Form.GASKET_Description
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'GASKET material
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_01", "MaterialName") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_01", "MaterialName"), String)
        End If
        Text_String = Text_String & ": " & Print_Form.GASKET_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '2.3.
        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'BOLT_Description
        Text_String = Print_Form.BOLT_Description
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.BOLT_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'BOLT material
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_01", "MaterialName") <> "" Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_01", "MaterialName"), String)
        End If
        Text_String = Text_String & ": " & Print_Form.BOLT_Mat_Name
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.BOLT_Mat_Std
        ' The bolt material standard is the last row on the page; no spacer follows it before the
        ' method returns.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub


End Module
