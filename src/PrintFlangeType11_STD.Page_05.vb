' Lays out one printed page of the flange report by drawing bolt data held on Print_Form onto the
' graphics of a print page event. The single routine works from top to bottom: a section 8 header,
' a centered half-size bolt image, seven dimension rows, a section 9 header and seven material
' rows. Each row is a run of PrintText_STD calls for the number, label, separator and value. Each
' label comes from LanguagePrint_Get_Word, with a built-in English fallback. Position carries
' between calls in Print_Form's cursor fields, so the call order sets the page order; the image
' step is the only code here that moves the cursor itself.
Partial Module PrintFlangeType11_STD
    'PRINT_STD_FLANGE_11_PAGE_05 BOLT DESCRIPTION
    ''' <summary>
    ''' Prints sections 8 and 9 of this page: a half-size bolt picture, the bolt dimension rows,
    ''' then the bolt material rows. Rows are laid out from the shared Print_Form cursor, so the
    ''' order of calls is the order on the page. Text_String is a module field reused by every row,
    ''' so each row assigns it before printing.
    ''' </summary>
    Public Sub PrintFlangeType11_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '=============================================================
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, "", Brushes.Black, Brushes.White, False, e)
        ' The section number goes in the Font_Bold_11 slot 1,1; the dimension rows below put their
        ' plain-font numbers in the same slot, so headings and rows line up.
        Text_String = "8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dimension data"
        ' The English text stays whenever the lookup returns an empty string, so a missing
        ' translation still prints a label. The lookup runs a second time to fetch the value.
        ' Every label in this routine uses this same pattern.
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        End If
        ' The bolt description becomes a prefix on the translated heading. A description D gives
        ' "D - Dimension data" when no translation exists.
        Text_String = Print_Form.BOLT_Description + " - " + Text_String
        ' Passes 2 and 4 as its first two arguments, where the rows below pass 2,2, 3,3 and 4,4.
        ' The heading text is therefore given the whole range that label, separator and value
        ' share in a row.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '=============================================================
        PrintLine_STD(0, 0, e)
        ' The empty-string call, with 5 as its third argument, adds a spacer between the rule and
        ' the picture. The same call appears before and after the image and before section 9.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, "", Brushes.Black, Brushes.White, False, e)
        '=============================================================
        Dim myimage As Image
        ' The image is read from the project resources and released at the end of this block, once
        ' it has been drawn.
        myimage = My.Resources.Bolt
        ' VB's / operator gives a Double, and assigning it to Integer rounds to the nearest even
        ' number. A width of 301 gives 150.5, which becomes 150; a width of 303 gives 151.5, which
        ' becomes 152. The height on the next line is rounded the same way.
        Dim Szerokosc As Integer = myimage.Width / 2
        Dim Wysokosc As Integer = myimage.Height / 2
        '---------------------------------------------
        ' calc offset 
        Print_Form.X_0 = Print_Form.Cur_X
        ' The current cursor is saved into Print_Form. Only Y_0 is read again below, as the top
        ' edge of the image and the base for the next cursor position.
        Print_Form.Y_0 = Print_Form.Cur_Y
        ' Subtracting half the drawn width from half the page width centers the picture
        ' horizontally. With a Page_Szerokosc of 800 and a drawn width of 300, X_0 = 400 - 150 =
        ' 250. This local X_0 is separate from Print_Form.X_0 set above.
        Dim X_0 As Long = CLng(Print_Form.Page_Szerokosc / 2 - Szerokosc / 2)
        Dim Y_0 As Long = Print_Form.Y_0
        ' The four-value DrawImage overload scales the bitmap to the halved width and height
        ' rather than drawing it at its natural size.
        e.Graphics.DrawImage(myimage, X_0, Y_0, Szerokosc, Wysokosc)
        ' Disposing releases the bitmap's resources straight after the draw; nothing later in the
        ' routine touches myimage.
        myimage.Dispose()
        '---------------------------------------------

        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Moving the cursor below the image stops the next row overlapping it. With a Y_0 of 500
        ' and a drawn height of 120, text resumes at 620.
        Print_Form.Cur_Y = Print_Form.Y_0 + Wysokosc

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, "", Brushes.Black, Brushes.White, False, e)
        '=============================================================
        Text_String = "8.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        End If
        ' Label text goes in slot 2,2 next to the number printed in slot 1,1 just above.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is drawn with SpecialChar.Font_Normal_11 rather than the Print_STD_SetUp
        ' font used for the label and value, so the separator character renders in its own font.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.BOLT_Geom_Std
        ' BOLT_Geom_Std is printed as it stands, with no numeric formatting, unlike the measured
        ' values in rows 8.3 to 8.7.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '----------------BOLT SIZE--------------------------
        Text_String = "8.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Size"
        ' The key comes from this page's own group, PrintFlangeType11_Page_05, rather than the
        ' PrintGlobalString group used for the headings and for 8.1.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltM") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltM")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.BOLT_Bs
        ' BOLT_Bs is written without Format, the same as the standard in 8.1.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        'PITCH OF THE THREAD
        Text_String = "8.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Pitch of coarse thread"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltPt") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltPt")
        End If
        ' The symbol "Pt" is added after the lookup, so it stays the same whatever language the
        ' label is in. Every row from 8.4 onward adds its symbol and unit this way.
        Text_String = Text_String + " " + "Pt"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Format applies the pattern held in Accuracy_02 to the number. If that pattern were
        ' "0.00", a pitch of 2.5 would print as "2.50". Rows 8.4 to 8.7 and 9.3 to 9.7 use the
        ' same pattern, so their decimals match.
        Text_String = Format(Print_Form.BOLT_Pt, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        'PART Db
        Text_String = "8.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Basic minor diameter"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltDb") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltDb")
        End If
        ' The unit goes inside the brackets of the label cell, not the value cell, so the value
        ' column holds only the formatted number.
        Text_String = Text_String + " " + "db [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.BOLT_db, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        'PART Db2
        Text_String = "8.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Basic pitch diameter"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltDb2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltDb2")
        End If
        ' The fallback text, symbol and key follow the 8.4 row; only the field changes, to
        ' BOLT_db2.
        Text_String = Text_String + " " + "db2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.BOLT_db2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        'PART Dn
        Text_String = "8.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Average diameter of the thread contact"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltDn") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltDn")
        End If
        ' A longer translated label widens only the slot 2,2 text; nothing here wraps or trims it.
        Text_String = Text_String + " " + "dn [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.BOLT_dn, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        'PART As
        Text_String = "8.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Shaft cross section area"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltAs") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltAs")
        End If
        ' The unit string carries the superscript-two character directly, so the printing font
        ' must include that glyph.
        Text_String = Text_String + " " + "As [mm²]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.BOLT_As, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)

        '=============================================================
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, "", Brushes.Black, Brushes.White, False, e)
        '=============================================================
        Text_String = "9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        End If
        ' The section 9 heading reuses the bolt description prefix from the section 8 heading, so
        ' both headings name the same bolt.
        Text_String = Print_Form.BOLT_Description + " - " + Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '=============================================================
        PrintLine_STD(0, 0, e)
        '=============================================================
        Text_String = "9.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The material standard and the material name in 9.2 are printed as plain strings, without
        ' numeric formatting.
        Text_String = Print_Form.BOLT_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        ' MATERIAL NAME
        Text_String = "9.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.BOLT_Mat_Name
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '--------------Rp20---------------------------
        Text_String = "9.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at room temperture"
        ' Rows 9.3 to 9.5 take their labels from PrintGlobalString, while the design stress rows
        ' 9.6 and 9.7 use this page's own group.
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        End If
        ' The symbol Rp(T20) and the unit MPa are appended outside the translation, as in the
        ' dimension rows.
        Text_String = Text_String + " " + "Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.BOLT_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '--------------RpTS---------------------------
        Text_String = "9.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        End If
        ' This row matches 9.3 except for the key, the symbol and the field BOLT_RpTS.
        Text_String = Text_String + " " + "Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.BOLT_RpTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '--------------Rm-----------------------------
        Text_String = "9.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        End If
        ' The symbol Rm carries no temperature suffix, unlike the two Rp rows above it.
        Text_String = Text_String + " " + "Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.BOLT_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------------fb20------------------------------
        Text_String = "9.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at room temperature"
        ' The design stress keys come from the PrintFlangeType11_Page_05 group, not
        ' PrintGlobalString.
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltFb20") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltFb20")
        End If
        Text_String = Text_String + " " + "fb20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        ' BOLT_fb20 is formatted with Accuracy_02, like the other numeric rows.
        Text_String = Format(Print_Form.BOLT_fb20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------------fbts------------------------------
        Text_String = "9.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltFbTS") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintFlangeType11_Page_05", "BoltFbTS")
        End If
        ' The symbol for this row is written as fbTS, while the lookup key is BoltFbTS.
        Text_String = Text_String + " " + "fbTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This is the last value on the page. The routine ends without moving the cursor again, so
        ' whatever prints next starts wherever the final PrintText_STD call leaves it.
        Text_String = Format(Print_Form.BOLT_fbTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, Cell_Alignment.LeftAlignment, Text_String, Brushes.Black, Brushes.White, False, e)
    End Sub
End Module
