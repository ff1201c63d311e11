' Prints one page of the flange type 01 report: section 6 with the gasket's dimensions and a
' centred gasket picture, then section 7 with the gasket's material data. Each data row is four
' PrintText_STD calls whose first two arguments go 1,1 then 2,2 then 3,3 then 4,4, carrying the
' item number, the label, the separator character and the value. Each label starts as an English
' default and is replaced by the LanguagePrint_Get_Word result when that result is non-empty. All
' values come from Print_Form fields, and the picture reads and then moves the shared
' Print_Form.Cur_X/Cur_Y cursor, so the rows after it rely on that update.
Imports System.Drawing.Printing

Partial Module PrintFlangeType01_STD

    ''' <summary>
    ''' All drawing goes to e.Graphics of the page being printed. The Print_Form gasket fields and
    ''' Accuracy_02 must be filled before this runs. The module-level Text_String is overwritten
    ''' before every call, so it carries nothing from one row to the next.
    ''' </summary>
    Public Sub PrintFlangeType01_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Oszczędne formatowanie
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Dane Kołnierz
        Text_String = "Dimension data"
        ' The lookup runs twice when it succeeds, once to test and once to assign. An empty result
        ' keeps the English default.
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        ' The gasket description is put in front of the translated heading, giving a title such as
        ' "<description> - Dimension data".
        Text_String = Print_Form.GASKET_Description & " - " & Text_String
        ' The title is passed with 2,4 as its first two arguments, where the rows below pass
        ' matching pairs.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' RYSUNEK
        PrintLine_STD(0, 0, e)


        ' Oszczędne formatowanie
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ' RYSUNEK
        Dim img As Image = My.Resources.GasketIBC

        ' Ustawienia wysokości i szerokości
        Dim Image_Width As Integer = img.Width / 2
        ' "/" gives a Double, and storing it in an Integer rounds half to even. A 301-pixel-high
        ' resource gives 150.5 and is stored as 150, while 303 gives 151.5 and becomes 152.
        Dim Image_Heigth As Integer = img.Height / 2

        ' Ustawienia położeń X --- Y
        Dim X_Local As Long
        Dim Y_Local As Long
        ' The cursor is saved as the picture's origin, so the top of the picture sits where the
        ' previous text left the cursor.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' The left edge is half the page width minus half the scaled picture width. With a page
        ' width of 600 and Image_Width 200 this gives 300 - 100 = 200, which centres the picture
        ' whatever the horizontal cursor was.
        X_Local = (Print_Form.Page_Szerokosc / 2) - Image_Width / 2
        Y_Local = Print_Form.Y_0

        ' The picture is drawn at half its resource size, because Image_Width and Image_Heigth
        ' were halved above.
        e.Graphics.DrawImage(img, X_Local, Y_Local, Image_Width, Image_Heigth)
        ' The bitmap is not used after drawing, so it is released here, once for every time the
        ' page is printed.
        img.Dispose()

        ' DrawImage does not move the text cursor, so it is reset here. Without this the following
        ' rows would print over the picture. X returns to the left margin converted from
        ' millimetres.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Y moves down by exactly the drawn height. Nothing checks that the picture fits on the
        ' page.
        Print_Form.Cur_Y = Print_Form.Y_0 + Image_Heigth


        ' Oszczędne formatowanie
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ' Kształt uszczelki
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "6.1."
        ' Item numbers use the normal font, while the section numbers 6 and 7 use the bold one.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Item standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with the SpecialChar font, not the Print_STD_SetUp font the rest
        ' of the row uses.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' GASKET_Geom_Std is printed as it stands, with no Format call, unlike the numeric rows.
        Text_String = Print_Form.GASKET_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "6.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Type"
        ' This label is looked up in the "PrintFlangeType01_FLANGE_TYPE_11_Page_04" section, while
        ' items 6.3 to 6.5 use "PrintFlangeType01_Page_04".
        If LanguagePrint_Get_Word("PrintFlangeType01_FLANGE_TYPE_11_Page_04", "GasketType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_FLANGE_TYPE_11_Page_04", "GasketType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.GASKET_Type
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ' Średnica
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "6.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Outside diameter"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUz") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUz")
        ' The symbol and unit are appended after translation, so every language shows them, e.g.
        ' "Outside diameter Uz [mm]".
        Text_String = Text_String & " Uz [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Every numeric value on this page uses the same Accuracy_02 pattern, so changing that
        ' pattern changes all six numeric rows at once.
        Text_String = Format(Print_Form.GASKET_Uz, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "6.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Inside diameter"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUw") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketUw")
        ' As with Uz, the suffix " Uw [mm]" is added after any translated text.
        Text_String = Text_String & " Uw [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.GASKET_Uw, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ' Grubość uszczelki
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "6.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Thickness"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketGu") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketGu")
        ' The symbol here is lower-case "gu", matching the GASKET_gu field.
        Text_String = Text_String & " gu [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Thickness uses the same Accuracy_02 pattern as the diameters above.
        Text_String = Format(Print_Form.GASKET_gu, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        ' Oszczędne formatowanie
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ' Dane Materiał
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "7."
        ' Section 7 repeats the heading pattern of section 6: a bold number, then the description
        ' joined to the translated title with " - ".
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        Text_String = Print_Form.GASKET_Description & " - " & Text_String
        ' As in section 6, the title is passed 2,4 and is followed by a PrintLine_STD rule before
        ' the first row.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' RYSUNEK
        PrintLine_STD(0, 0, e)

        ' Norma materiału uszczelki
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "7.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' GASKET_Mat_Std is printed as text with no formatting.
        Text_String = Print_Form.GASKET_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ' Nazwa materiału uszczelki
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "7.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The material name is also printed unformatted, and an empty field leaves the value blank
        ' after the separator.
        Text_String = Print_Form.GASKET_Mat_Name
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ' Współczynnik m
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "7.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Factor"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryM") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryM")
        ' Factor m gets only its symbol and no unit, unlike y below, which also gets " [MPa]".
        Text_String = Text_String & " m"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' m is formatted with the same Accuracy_02 pattern as the dimensions.
        Text_String = Format(Print_Form.GASKET_Mat_m, Print_Form.Accuracy_02)

        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''


        ' Współczynnik y
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        Text_String = "7.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Factor"
        ' Both factor rows start from the same default "Factor" and differ only by lookup key and
        ' suffix. If neither key is translated, they show "Factor m" and "Factor y [MPa]".
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryY") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_04", "GasketFactoryY")
        Text_String = Text_String & " y [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.GASKET_Mat_y, Print_Form.Accuracy_02)

        ' This is the last row. The cursor is left wherever PrintText_STD leaves it, and the
        ' routine sets nothing about further pages.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

    End Sub

End Module
