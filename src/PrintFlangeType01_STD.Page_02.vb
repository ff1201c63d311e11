' Prints the second page of a flange report. It draws a bold "3." heading joined to the flange
' description, then a half-size flange picture centred on the page, then numbered rows 3.1 to 3.17
' for the flange's standard, dimensions and derived values. Each row is four PrintText_STD calls:
' item number, label, separator and value. A label comes from Language_STD when the lookup returns
' text, and otherwise stays the built-in English default. Values are read from Print_Form fields
' filled elsewhere, and the shared cursor Print_Form.Cur_X/Cur_Y is read to place the picture and
' then reset so the rows continue below it.
Partial Module PrintFlangeType01_STD

    '==============================================================================
    ' Strona 2
    '==============================================================================
    Public Sub PrintFlangeType01_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        '=======================================================================
        ' Pusta linia
        '=======================================================================
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3. Dimension data 
        '=======================================================================
        Text_String = "3."
        ' The section number is drawn bold with 1,1 as its first two arguments. Every numbered row
        ' below repeats this call shape with the normal font instead.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The English default survives only when the lookup returns an empty string. The lookup
        ' runs twice, once to test and once to assign, so both calls must use the same section and
        ' key or the label silently stays English.
        Text_String = "Dimension data"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        End If
        ' The description goes in front of the heading, translated or not, giving
        ' "<FLANGE_Description> - Dimension data".
        Text_String = Print_Form.FLANGE_Description & " - " & Text_String
        ' The title passes 2 and 4 as its first two arguments, where every item label below passes
        ' 2 and 2, and it keeps the bold font.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' OPTYMALNE Rysowanie linii Od krawedzi do krawedzi
        PrintLine_STD(0, 0, e)
        '=======================================================================
        ' Pusta linia
        '=======================================================================
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Rysowanie Rysunku modelu
        '=======================================================================
        Dim picX, picY As Integer
        Dim dX, dY As Long

        Dim img As Image = My.Resources.Resources.Flange01B
        ' In VB, "/" produces a Double, and assigning it to an Integer rounds to nearest with ties
        ' to even: a width of 801 gives 400.5, stored as 400, and 803 gives 401.5, stored as 402.
        ' The picture is drawn at half its pixel size, and the same picY later moves the cursor,
        ' so both depend on this halving.
        picX = img.Width / 2
        picY = img.Height / 2

        ' Records where the preceding output left the cursor. Y_0 is read again after drawing to
        ' decide where the rows resume, so it must be captured before Cur_Y is overwritten.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' Centres the picture horizontally as half the page width minus half the drawn width. For
        ' example, Page_Szerokosc 600 and picX 400 give 300 - 200 = 100, so the picture spans 100
        ' to 500. The Double result is rounded into the Long in the same way as above.
        dX = (Print_Form.Page_Szerokosc / 2) - (picX / 2)
        ' The top edge sits at the captured cursor height, just under the blank line. X_0 is
        ' stored but not used for placement; only Y_0 matters here.
        dY = Print_Form.Y_0
        ' DrawImage scales the resource into a picX by picY box, so the on-page size follows the
        ' halved pixel dimensions rather than the image's own resolution.
        e.Graphics.DrawImage(img, dX, dY, picX, picY)
        ' Disposes the bitmap once it has been drawn. img is not touched again, and any later
        ' drawing of the picture must fetch the resource anew.
        img.Dispose()

        '=======================================================================
        ' Przesuniecie do czesci zapisu Tekstu pod pkt. nad Rysunkiem
        '=======================================================================
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Puts the cursor back at the left margin, converted from millimetres by
        ' Convert_MMToPoint, and below the picture by its drawn height. With Y_0 = 120 and picY =
        ' 300, the rows start at 420. DrawImage does not move Cur_Y, so without this the rows
        ' would overprint the picture.
        Print_Form.Cur_Y = Print_Form.Y_0 + picY

        '=======================================================================
        ' Pusta linia
        '=======================================================================
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.1. Item standard 
        '=======================================================================
        Text_String = "3.1."
        ' From here on, each row follows the same layout: 1,1 for the number, 2,2 for the label,
        ' 3,3 for the separator and 4,4 for the value, all in the normal font.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard"
        ' Like the heading, this label comes from the shared "PrintGlobalString" section. From 3.2
        ' onward the keys live in the "PrintFlangeType01_Page_02" section.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator character comes from Print_STD_SetUp.SeparatorChar but is drawn with
        ' SpecialChar's font, unlike the other three columns.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard is printed exactly as stored, without Format, because it is text rather
        ' than a measured value.
        Text_String = Print_Form.FLANGE_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.2. Outside diameter 
        '=======================================================================
        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD")
        End If
        ' The symbol and unit are appended after the lookup, so a translation supplies only the
        ' descriptive words: a translated label X prints as "X D [mm]". The same holds for K, L,
        ' A, C1, N1, S, d1 and f1 below.
        Text_String = Text_String & " D [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Format applies the pattern held in Print_Form.Accuracy_02. Every numeric row on this
        ' page shares it, so changing it changes the decimals shown on all of them at once.
        Text_String = Format(Print_Form.FLANGE_D, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.3. Diameter of bolt circle 
        '=======================================================================
        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of bolt circle"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterK") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterK")
        End If
        Text_String = Text_String & " K [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_K, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.4. Diameter of bolt hole
        '=======================================================================
        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Diameter of bolt hole"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterL") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterL")
        End If
        Text_String = Text_String & " L [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_L, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.5. Number of bolting 
        '=======================================================================
        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Unlike the dimension rows, the symbol and unit are part of the default text and nothing
        ' is appended. A translation stored under BoltingNumberN must therefore carry "n [qty.]"
        ' itself, or the symbol disappears from the printout.
        Text_String = "Number of bolting n [qty.]"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingNumberN") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingNumberN")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bolt count goes through the same Accuracy_02 pattern as the lengths, so it shows
        ' whatever decimals that pattern produces.
        Text_String = Format(Print_Form.FLANGE_Bn, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.6. Size of bolting
        '=======================================================================
        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' No symbol or unit is added to this label, either by default or after translation.
        Text_String = "Size of bolting"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingSizeM") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "BoltingSizeM")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The bolt size is printed as the stored string, with no numeric formatting.
        Text_String = Print_Form.FLANGE_Bs
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.7. Outside diameter of neck
        '=======================================================================
        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter of neck"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterA") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterA")
        End If
        ' Although the label says A, the value comes from Print_Form.PIPE_Do, a pipe field, rather
        ' than a FLANGE_ field. Row 3.10 likewise reads PIPE_en.
        Text_String = Text_String & " A [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.PIPE_Do, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.8. Flange thickness
        '=======================================================================
        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Flange thickness"
        ' The C1 suffix is appended after translation, so a translated word plus " C1 [mm]" forms
        ' the label.
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessC1") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessC1")
        End If
        Text_String = Text_String & " C1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_C1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.9. Neck diameter
        '=======================================================================
        Text_String = "3.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Neck diameter"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterN1") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterN1")
        End If
        Text_String = Text_String & " N1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' N1 printed here is the same quantity used in the g1 formula of row 3.15.
        Text_String = Format(Print_Form.FLANGE_N1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.10. Wall thickness
        '=======================================================================
        Text_String = "3.10."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Wall thickness"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessS") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessS")
        End If
        Text_String = Text_String & " S [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The S shown here is the wall thickness used by the formulas in rows 3.14 and 3.16.
        Text_String = Format(Print_Form.PIPE_en, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.11. Flange facing type
        '=======================================================================
        Text_String = "3.11."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The facing type has no unit, and its value below is printed as stored text without
        ' Format.
        Text_String = "Flange facing type"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "FaceType") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "FaceType")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.FLANGE_Face_Type
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.12. Raised face diameter
        '=======================================================================
        Text_String = "3.12."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Raised face diameter"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD1") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "DiameterD1")
        End If
        ' The symbol is lowercase d1, which is distinct from the uppercase D of row 3.2.
        Text_String = Text_String & " d1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_d1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.13. Raised face thickness
        '=======================================================================
        Text_String = "3.13."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Raised face thickness"
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessF1") <> "" Then
            Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType01_Page_02", "ThicknessF1")
        End If
        ' Lowercase f1 is appended after the lookup, like the other symbols.
        Text_String = Text_String & " f1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_f1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.14. Aw=A-2*S
        '=======================================================================
        Text_String = "3.14."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 3.14 to 3.17 print the formula itself as the label, with no language lookup, so
        ' they read the same in every language. Aw = A - 2*S: with A = 60.3 and S = 2.9, 60.3 -
        ' 5.8 = 54.5.
        Text_String = "Aw=A-2*S"
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This page only formats FLANGE_Aw. The subtraction shown in the label is not performed
        ' here.
        Text_String = Format(Print_Form.FLANGE_Aw, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.15. g1=(N1-Aw)/2
        '=======================================================================
        Text_String = "3.15."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' g1 = (N1 - Aw) / 2: with N1 = 70 and Aw = 54.5, (70 - 54.5) / 2 = 7.75.
        Text_String = "g1=(N1-Aw)/2"
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_g1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.16. h=2*0,7*S/SQRT(2) 
        '=======================================================================
        Text_String = "3.16."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Unlike its neighbours, this label gets no " [mm]" suffix, and its decimal comma is fixed
        ' text, independent of locale. With S = 2.9: 2 * 0.7 * 2.9 / 1.41421 ≈ 2.87.
        Text_String = "h=2*0,7*S/SQRT(2)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.FLANGE_h, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '=======================================================================
        ' Pierwszy zapis 3.17. DeltaB=PI*K/n
        '=======================================================================
        Text_String = "3.17."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' DeltaB is the bolt-circle circumference divided by the bolt count. With K = 125 and n =
        ' 4: 3.14159 * 125 / 4 ≈ 98.17.
        Text_String = "DeltaB=PI*K/n"
        Text_String = Text_String & " [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last row, and the cursor is left wherever this call leaves it. If
        ' Accuracy_02 were "0.00", a stored 98.1748 would print as 98.17.
        Text_String = Format(Print_Form.FLANGE_DeltaB, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
End Module
