' Lays out the gasket page of the flange printout by drawing straight onto the Graphics of the
' PrintPageEventArgs passed in. Each row is built the same way: a shared Text_String is set, then
' PrintText_STD is called for the item number, the label, the separator and the value. The order
' of assignments and calls therefore decides what lands where. Labels come from
' LanguagePrint_Get_Word with an English fallback, and values come from the GASKET fields of
' Print_Form. The picture step reads and moves Print_Form's cursor fields directly, so the text
' rows after it start below the image.
Partial Module PrintFlangeType11_STD

#Region "Page_04 GASKET"

    'Start_Page_04_GASKET
    ''' <summary>
    ''' Prints the gasket page at the shared cursor in Print_Form. The order is section 6 heading,
    ''' picture, dimension rows 6.1 to 6.5, then section 7 heading and material rows 7.1 to 7.4.
    ''' Each call lays out from where the one before left the cursor.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs)    'Drawing

        ' This empty-text call opens each block here: it comes before the picture, before row 6.1
        ' and before section 7. Its effect on the cursor is left to PrintText_STD.
        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "6."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dimension data"
        ' The English text stays only when the lookup returns an empty string, and the lookup runs
        ' twice when it succeeds.
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        ' The gasket description goes in front, so a description "X" gives "X - Dimension data"
        ' with the English fallback.
        Text_String = Print_Form.GASKET_Description + " - " + Text_String
        ' This call passes 2 and 4 as its first two arguments, where the row texts below pass
        ' equal pairs.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD follows both section headings, here and after the section 7 title.
        Call PrintLine_STD(0, 0, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Dim Image_Pic As Image = My.Resources.GasketIBC
        ' The / operator gives a Double that is rounded to Integer, with halves going to the even
        ' number: a 301-pixel-wide resource gives 150, and a 303-pixel-wide one gives 152.
        Dim Image_tmp_Width As Integer = Image_Pic.Width / 2
        Dim Image_tmp_Height As Integer = Image_Pic.Height / 2
        ' The cursor is saved before drawing, so the picture's top edge and the later cursor move
        ' both use the same Y.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y
        ' This centres the half-size image across the page width: with Page_Szerokosc 595 and a
        ' scaled width of 200, X is 297.5 - 100 = 197.5, which is stored as 198.
        Dim X_Pic As Int64 = Print_Form.Page_Szerokosc / 2 - Image_tmp_Width / 2
        Dim Y_Pic As Int64 = Print_Form.Y_0
        ' The image is drawn at the scaled size, not at the resource's own size.
        e.Graphics.DrawImage(Image_Pic, X_Pic, Y_Pic, Image_tmp_Width, Image_tmp_Height)
        ' The image isn't used after DrawImage, so it is released here within this page call.
        Image_Pic.Dispose()
        ' Cur_X goes back to the left margin, converted from millimetres by Convert_MMToPoint,
        ' because the picture was placed without the text cursor.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' This moves the cursor below the picture by its scaled height; without it, rows 6.1
        ' onward would be printed over the image.
        Print_Form.Cur_Y = Print_Form.Y_0 + Image_tmp_Height

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Rows 6.1 to 7.4 pass 1, 2, 3 and 4 as the first argument pair, for number, label,
        ' separator and value in that order.
        Text_String = "6.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The separator text comes from Print_STD_SetUp but is drawn with SpecialChar's font, as
        ' in every row below.
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Geom_Std
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "6.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Type"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketType") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketType")
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Type
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "6.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUz") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUz")
        ' The unit suffix is added after the lookup, so it is appended to a translated label too
        ' and is never itself translated.
        Text_String = Text_String + " Uz [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Numeric values go through Format with the Print_Form.Accuracy_02 pattern, the same
        ' pattern used for all five numeric rows.
        Text_String = Format(Print_Form.GASKET_Uz, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "6.4."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Inside diameter"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUw") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUw")
        Text_String = Text_String + " Uw [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_Uw, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "6.5."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Thickness"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketGu") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketGu")
        Text_String = Text_String + " gu [mm]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_gu, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Call PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "7."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        ' This follows the same lookup-then-prefix pattern as the section 6 heading.
        Text_String = Print_Form.GASKET_Description + " - " + Text_String
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)

        Text_String = "7.1."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Text values such as the standards and the material name are printed as Print_Form holds
        ' them, with no formatting.
        Text_String = Print_Form.GASKET_Mat_Std
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "7.2."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.GASKET_Mat_Name
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "7.3."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 7.3 and 7.4 share the English fallback "Factor"; without translations they differ
        ' only by the " m" and " y [MPa]" suffixes.
        Text_String = "Factor"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketFactoryM") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketFactoryM")
        Text_String = Text_String + " m"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_Mat_m, Print_Form.Accuracy_02)
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "7.4."
        Call PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Factor"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketFactoryY") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketFactoryY")
        Text_String = Text_String + " y [MPa]"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        Call PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.GASKET_Mat_y, Print_Form.Accuracy_02)
        ' The page ends with row 7.4 and leaves the cursor where this last call put it, for
        ' whatever prints after this page.
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

#End Region

End Module
