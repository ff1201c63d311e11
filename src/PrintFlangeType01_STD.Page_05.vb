' Prints the fifth page of the flange report onto the page being rendered: a bolt dimension block
' numbered 8, a centred bolt picture, and a bolt material block numbered 9. Every data row is the
' same run of PrintText_STD calls, putting the item number, label, separator and value in slots 1
' to 4. Each label comes from LanguagePrint_Get_Word with an English fallback. The numbers come
' from Print_Form, whose Cur_X and Cur_Y cursor this code moves after the picture so the rows that
' follow start below it. Text_String is scratch space that every row overwrites.
Partial Module PrintFlangeType01_STD


#Region "Page 5"

    ''' <summary>
    ''' Draws everything through e.Graphics in one pass and never touches e.HasMorePages, so whether
    ''' another page follows is decided by the caller.
    ''' </summary>
    Sub PrintFlangeType01_Page_05(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' An empty string in slot 0 is printed before each block, to keep it apart from what the
        ' page already holds.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "8."
        ' Section numbers use the bold font in slot 1. The title below passes 2 and 4 as its first
        ' two arguments, where data rows pass an equal pair.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Dimension data"
        ' The lookup runs twice, once to test and once to assign. An empty result keeps the
        ' English default, so a missing translation still prints a label.
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")

        ' Prefixes the bolt description. If BOLT_Description is "X", the heading reads "X -
        ' Dimension data", or the translated word in its place.
        Text_String = Print_Form.BOLT_Description & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Draws a rule under the section heading before the picture and the rows.
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The bolt picture sits between the heading and row 8.1 and is scaled to half its stored
        ' size.
        Dim Img01 As Image = My.Resources.Bolt

        ' CInt rounds the halved Double to the nearest whole number, with ties going to even. A
        ' height of 301 gives 150.5 and then 150, while 303 gives 151.5 and then 152.
        Dim Wysokosc As Integer = CInt(Img01.Height / 2)
        Dim Szerokosc As Integer = CInt(Img01.Width / 2)

        Dim X_0 As Long
        Dim Y_0 As Long

        ' Saves the current cursor into Print_Form.X_0 and Y_0. The picture's top edge is taken
        ' from that Y_0, and the same value is used again below to move the cursor past the
        ' picture.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' Centres the picture horizontally. With Page_Szerokosc 800 and an image 400 wide,
        ' Szerokosc is 200 and X_0 = 400 - 100 = 300, so the picture spans 300 to 500.
        ' Page_Szerokosc has to be in the same units the Graphics draws in.
        X_0 = CLng(Print_Form.Page_Szerokosc / 2 - Szerokosc / 2)
        Y_0 = Print_Form.Y_0

        e.Graphics.DrawImage(Img01, X_0, Y_0, Szerokosc, Wysokosc)
        ' Img01 is released straight after drawing. Nothing later in the method uses it, and any
        ' use after this line would fail.
        Img01.Dispose()

        ' Puts the cursor back at the left margin, converted from millimetres, and just below the
        ' picture's bottom edge, so row 8.1 prints under the image instead of over it. CLng rounds
        ' the margin first, so 12.5 mm becomes 12 before conversion.
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        ' Adds the halved height, not the full image height, because that is the size the picture
        ' was drawn at.
        Print_Form.Cur_Y = Print_Form.Y_0 + Wysokosc

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "8.1."
        ' Start of a data row. Every row in both sections repeats this order of number, label,
        ' separator and value, with the normal 11 font in slots 1, 2 and 4.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Item standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is printed with SpecialChar's font rather than Print_STD_SetUp's, and
        ' every row in both sections does the same.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.BOLT_Geom_Std
        ' Standard names are already strings and are printed as stored, with no Format call.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "8.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Size"
        ' Bolt-specific labels are looked up under this page's own section name, while shared
        ' labels such as Item standard use PrintGlobalString.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltM") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltM")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.BOLT_Bs
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "8.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Pitch of coarse thread"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltPt") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltPt")
        ' The symbol is appended after the lookup, so a translated label still ends with " Pt" and
        ' the symbol itself is never translated.
        Text_String = Text_String & " Pt"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Numeric values go through Format with Accuracy_02, the pattern shared by every number on
        ' this page. If Accuracy_02 were "0.00", a pitch of 1.5 would print as "1.50".
        Text_String = Format(Print_Form.BOLT_Pt, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "8.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Basic minor diameter"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltDb") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltDb")
        ' The unit is part of the literal suffix, so db and [mm] stay the same in every language.
        Text_String = Text_String & " db [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.BOLT_db, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "8.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Basic pitch diameter"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltDb2") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltDb2")
        Text_String = Text_String & " db2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.BOLT_db2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "8.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Average diameter of the thread contact"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltDn") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltDn")
        ' The same label-then-suffix order holds here, giving for example "Average diameter of the
        ' thread contact dn [mm]" when no translation is found.
        Text_String = Text_String & " dn [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.BOLT_dn, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "8.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Shaft cross section area"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltAs") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltAs")
        ' The area unit carries a superscript character, so the font used for slot 2 must be able
        ' to draw it.
        Text_String = Text_String & " As [mm²]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The cross-section area is formatted with the same Accuracy_02 pattern as the diameters.
        Text_String = Format(Print_Form.BOLT_As, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A spacer comes before section 9. No picture follows this heading, so the cursor is left
        ' wherever the last row of section 8 put it.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")

        ' Section 9's heading takes the same BOLT_Description prefix as section 8's, so both
        ' titles name the same bolt.
        Text_String = Print_Form.BOLT_Description & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A rule under this heading as well, but with no spacer between it and row 9.1, unlike
        ' section 8 where a spacer and the picture come first.
        PrintLine_STD(0, 0, e)

        Text_String = "9.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The material standard and material name are strings and are printed without formatting.
        Text_String = Print_Form.BOLT_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "9.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_Form.BOLT_Mat_Name
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "9.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Proof strength at room temperture"
        ' The material rows use PrintGlobalString keys, so changing those translations also
        ' changes every other page that looks them up.
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        Text_String = Text_String & " Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Strength values share the Accuracy_02 pattern, so Rp(T20), Rp(TS) and Rm print with the
        ' same number of decimals.
        Text_String = Format(Print_Form.BOLT_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "9.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        Text_String = Text_String & " Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.BOLT_RpTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "9.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        Text_String = Text_String & " Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.BOLT_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "9.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design stress at room temperature"
        ' Design stress labels return to the page-specific section, like the bolt dimension
        ' labels.
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltFb20") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltFb20")
        Text_String = Text_String & " fb20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.BOLT_fb20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "9.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltFbTS") <> "" Then Text_String = LanguagePrint_Get_Word("PrintFlangeType01_Page_05", "BoltFbTS")
        Text_String = Text_String & " fbTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This is the last row. No spacer or rule follows it, so whatever prints next continues
        ' from the cursor left by this row.
        Text_String = Format(Print_Form.BOLT_fbTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub

#End Region

End Module
