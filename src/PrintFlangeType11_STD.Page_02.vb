' Prints a flange's dimension-data page: a section title, a scheme picture of the flange taken
' from the application resources, then numbered rows 3.1 to 3.19 of dimensions. Each row makes the
' same four PrintText_STD calls in the same order: number, label, separator, value. A label comes
' from LanguagePrint_Get_Word when that returns non-empty text, and falls back to its English
' default otherwise. Values are read from Print_Form fields and only formatted here; nothing is
' calculated. The picture step writes Print_Form.Cur_X and Cur_Y directly so that the rows after
' it start beneath the image.
Partial Module PrintFlangeType11_STD

    ''' <summary>
    ''' Everything is drawn through e. The picture uses e.Graphics directly, and all text and rules
    ''' go through PrintText_STD and PrintLine_STD. The method never touches e.HasMorePages, so
    ''' whether another page follows is left to the code that raises the print event.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '-----------------
        '  PAGE 2  ''
        '-----------------
        'Draw Blank Line, 
        '----------------------------------------------------
        'Title: DIMENSION DATA
        '----------------------------------------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '------- 3.
        Text_String = "3."
        ' The section number uses the bold font in the first slot (first two arguments 1,1); the
        ' data rows below use the same slot with the normal font, so only the weight sets the
        ' heading apart.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Def. of Dimension Data
        Text_String = "Dimension data"
        ' Every translated label follows this pattern. The lookup is called once to test and once
        ' to use; if it returns "", the English default assigned just above stays. For example, a
        ' missing "DimensionData" entry leaves "Dimension data".
        If Not (LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "DimensionData"), String)
        End If
        '------- Drawing Name
        Text_String = Print_Form.FLANGE_Description & " - " & Text_String
        ' The title is built as FLANGE_Description, " - ", then the word, e.g. "Type 11 -
        ' Dimension data". It passes 2 and 4 as its first two arguments, where data rows use 2,2,
        ' 3,3 and 4,4 separately for label, separator and value.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '----- Line under Title
        PrintLine_STD(0, 0, e)
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '------------------------------------------
        '----  Print Flange Scheme (First)  --
        '------------------------------------------
        Dim W_Image_Bitmap As Integer
        Dim H_Image_Bitmap As Integer
        Dim Xd As Long
        Dim Yd As Long

        '--- Flange Cross Section Scheme (from RESOURCES)
        Dim Flange_Image As Image
        ' The resource image is used for this single DrawImage call and disposed right after it,
        ' so every print of this page fetches it again from My.Resources.
        Flange_Image = My.Resources.Flange11B
        W_Image_Bitmap = Flange_Image.Width
        ' Halving prints the picture at half its pixel size. The / operator yields a Double, and
        ' storing it in an Integer rounds .5 to the even neighbour: a width of 601 gives 300.5 and
        ' then 300, while 603 gives 301.5 and then 302.
        W_Image_Bitmap = W_Image_Bitmap / 2
        H_Image_Bitmap = Flange_Image.Height
        H_Image_Bitmap = H_Image_Bitmap / 2

        ' The starting point is saved before drawing because Cur_Y is overwritten afterwards; Y_0
        ' is the value the new Cur_Y is computed from.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' Centres the picture on Page_Szerokosc, ignoring Cur_X. For example, Page_Szerokosc 600
        ' and a scaled width of 300 give Xd = 300 - 150 = 150, leaving 150 on each side. The top
        ' edge sits at the current print line.
        Xd = Print_Form.Page_Szerokosc / 2 - W_Image_Bitmap / 2
        Yd = Print_Form.Y_0

        ' Passing width and height stretches the image to the halved size instead of drawing it at
        ' its own size.
        e.Graphics.DrawImage(Flange_Image, Xd, Yd, W_Image_Bitmap, H_Image_Bitmap)
        Flange_Image.Dispose()
        ' After the picture the cursor goes back to the left margin, which Convert_MMToPoint
        ' converts from millimetres. Cur_Y moves down by the scaled height so the next text starts
        ' under the image instead of overlapping it.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        Print_Form.Cur_Y = Print_Form.Y_0 + H_Image_Bitmap
        '--------- End Draw Picture ----
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '------- 3.1.
        Text_String = "3.1."
        ' From here on, each row prints its number in the normal font in slot 1,1, then the label,
        ' separator and value in slots 2, 3 and 4.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Item standard
        Text_String = "Item standard"
        ' This label and the title look up their words in the "PrintGlobalString" group. The
        ' dimension labels below use the "PrintFlangeType11_Page_02" group, so their translations
        ' sit under this page's own keys.
        If Not (LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The separator is drawn with SpecialChar.Font_Normal_11, while the label and value use
        ' Print_STD_SetUp.Font_Normal_11, so changing one font does not change the other.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard is printed exactly as stored, with no Format pattern and no unit appended.
        Text_String = Print_Form.FLANGE_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.2.
        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Outside diameter
        Text_String = "Outside diameter"
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterD") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterD"), String)
        End If
        ' The symbol and unit are appended after the lookup, so a translation replaces only the
        ' descriptive words; a translated word "X" gives "X D [mm]".
        Text_String = Text_String & " D [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Format applies the pattern held in Print_Form.Accuracy_02. With a pattern such as
        ' "0.00", a value of 165 prints as "165.00". Every numeric row on this page uses that same
        ' pattern.
        Text_String = Format(Print_Form.FLANGE_D, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.3.
        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Diameter of bolt circle
        Text_String = "Diameter of bolt circle"
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterK") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterK"), String)
        End If
        Text_String = Text_String & " K [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_K, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.4.
        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Diameter of bolt hole
        Text_String = "Diameter of bolt hole"
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterL") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterL"), String)
        End If
        Text_String = Text_String & " L [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_L, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.5.
        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Number of bolting n
        Text_String = "Number of bolting n [qty.]"
        ' Unlike the diameter rows, this default already contains the symbol and unit and nothing
        ' is appended afterwards, so a translation for "BoltingNumberN" must include "n [qty.]"
        ' itself or it will not appear.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "BoltingNumberN") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "BoltingNumberN"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bolt count is formatted with the same Accuracy_02 pattern as the lengths, so it
        ' shows the same number of decimals.
        Text_String = Format(Print_Form.FLANGE_Bn, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.6.
        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Size of Bolting 
        Text_String = "Size of bolting"
        ' As in row 3.5, no symbol or unit is appended to this label.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "BoltingSizeM") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "BoltingSizeM"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bolt size is printed as stored text, with no Format pattern.
        Text_String = Print_Form.FLANGE_Bs
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.7.
        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Outside diameter of neck
        Text_String = "Outside diameter of neck"
        ' The symbol A printed here is the A used in the Aw formula of row 3.16.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterA") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterA"), String)
        End If
        Text_String = Text_String & " A [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_A, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.8.
        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Flange thickness
        Text_String = "Flange thickness"
        ' C2 printed here is the C2 subtracted in the h formula of row 3.18.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "ThicknessC2") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "ThicknessC2"), String)
        End If
        Text_String = Text_String & " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_C2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.9.
        Text_String = "3.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Length
        Text_String = "Length"
        ' Rows 3.9 and 3.10 share the default "Length" and differ only in the appended symbol, so
        ' separate keys LengthH2 and LengthH3 let translations tell them apart.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "LengthH2") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "LengthH2"), String)
        End If
        Text_String = Text_String & " H2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_H2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '------- 3.10.
        Text_String = "3.10."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Length
        Text_String = "Length"
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "LengthH3") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "LengthH3"), String)
        End If
        Text_String = Text_String & " H3 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_H3, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.11.        
        Text_String = "3.11."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Neck Diameter 
        Text_String = "Neck diameter"
        ' N1 printed here is the N1 in the g1 formula of row 3.17.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterN1") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterN1"), String)
        End If
        Text_String = Text_String & " N1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_N1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.12.
        Text_String = "3.12."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Wall thickness
        Text_String = "Wall thickness"
        ' The label shows S, matching the S in the Aw formula, while the value comes from
        ' FLANGE_s.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "ThicknessS") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "ThicknessS"), String)
        End If
        Text_String = Text_String & " S [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_s, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.13.     
        Text_String = "3.13."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Flange facing type
        Text_String = "Flange facing type"
        ' The translated label for the facing type gets no symbol or unit.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "FaceType") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "FaceType"), String)
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The facing type is printed as stored text, with no Format pattern.
        Text_String = Print_Form.FLANGE_Face_Type
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.14.     
        Text_String = "3.14."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------- Raised face diameter
        Text_String = "Raised face diameter"
        ' The appended symbol is lowercase d1, which keeps it apart from D in row 3.2.
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterD1") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "DiameterD1"), String)
        End If
        Text_String = Text_String & " d1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_d1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.15.     
        Text_String = "3.15."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------- Raised face thickness
        Text_String = "Raised face thickness"
        If Not (LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "ThicknessF1") = "") Then
            Text_String = CType(LanguagePrint_Get_Word("PrintFlangeType11_Page_02", "ThicknessF1"), String)
        End If
        Text_String = Text_String & " f1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_f1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.16.
        Text_String = "3.16."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Drawing explanation
        Text_String = "Aw=A-2*S"
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The stored FLANGE_Aw is printed; the formula in the label is not evaluated here, so the
        ' label and value agree only if whatever set FLANGE_Aw used that same formula.
        Text_String = Format(Print_Form.FLANGE_Aw, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- 3.17.
        Text_String = "3.17."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Drawing explanation
        Text_String = "g1=(N1-Aw)/2"
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_g1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '--------- 3.18.
        Text_String = "3.18."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Drawing explanation
        Text_String = "h=H2-H3-C2"
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_h, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '------- 3.19.
        Text_String = "3.19."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '------- Drawing explanation
        Text_String = "DeltaB=PI*K/n"
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last row on the page; the value uses the same Accuracy_02 pattern as the
        ' other numeric rows.
        Text_String = Format(Print_Form.FLANGE_DeltaB, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
End Module
