''' <summary>
''' Four page routines each write one report page through the PrintPageEventArgs they receive.
''' Sections 1 to 9 are split across them in order. Results are read from Print_Form; only the
''' pass/fail verdicts of sections 5 and 8 are evaluated here.
''' </summary>
Module PrintDishedEnds_STD
    ''' <summary>
    ''' This is module-level state shared by all four page routines. Text_String is reassigned
    ''' before almost every print; its leftover value matters only where a branch can skip
    ''' assignment, as in the test type and Beta label rows.
    ''' </summary>
    Dim Text_String As String = ""
    ''' <summary>
    ''' Only page one resets these counters to 1. The section numbers printed on the pages are
    ''' literal strings, so inserting a row means renumbering those strings by hand.
    ''' </summary>
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1

    ''' <summary>
    ''' Page one covers process data (section 1), the dished end picture and dimension data (section
    ''' 2). It starts by resetting the chapter and paragraph counters.
    ''' </summary>
    Sub Strona_Obliczenia_DISHEDEND_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs) 'Print_STD_SetUp

#Region ""
        ' Chapter_Integer and Paragraph_Integer are module fields, so their values carry over from
        ' one print run to the next. This reset at the top of page one is the only statement in
        ' the module that returns them to 1 for a new report.
        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' An empty-text call before each section heading leaves the gap between sections.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' Top-level section numbers such as "1." are printed in the bold font. Sub-row numbers
        ' such as "1.1." use the normal font. The heading text that follows uses the same bold
        ' font, so a new section should pair both bold calls.
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Process data"

        ' Each label starts as English text and is replaced only when the lookup returns a
        ' non-empty string, so a missing key prints the English default rather than a blank.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then
            ' Each lookup is called twice, once in the test and once in the assignment, with the
            ' same section and key. When renaming a key, change both calls. Otherwise the test can
            ' pass on one entry while a different entry, possibly empty, is printed.
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        End If
        ' Section headings take the form item name, " - ", then the localised section title.
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        ' Headings and notes pass 2 and 4 where plain labels pass 2 and 2. Numbers go in 1 and 1,
        ' separators in 3 and 3, and values in 4 and 4. Keep this pattern when adding rows so they
        ' line up.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Each section heading in this module is followed by PrintLine_STD(0, 0, e) before its
        ' first data row. Keep that call when adding a section so the new heading matches the
        ' other nine.
        PrintLine_STD(0, 0, e)

        ' From here, each numbered row is four PrintText_STD calls in a fixed order: number,
        ' label, separator, value. Keep that order and that set of calls when adding or moving a
        ' row, because every row in the module repeats it.
        Text_String = "1.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable pressure"

        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        End If
        ' The symbol and unit are appended after the localisation step, so " PS [bar]" stays the
        ' same in every language. A translated entry for PSPressure should hold only the
        ' descriptive words, or the symbol would appear twice.
        Text_String = Text_String & " PS [bar]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Every separator in the module reads Print_STD_SetUp.SeparatorChar at print time.
        ' Changing that one setting changes the separator on all four pages together.
        Text_String = Print_STD_SetUp.SeparatorChar
        ' The separator is printed with the SpecialChar font rather than the Print_STD_SetUp font.
        ' Every separator row in this module does the same.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Numeric values pass through CDbl before Format, so the pattern in Print_Form.Accuracy_02
        ' controls the printed decimals.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        ' The value goes in the fourth column with the normal font. Only the separator call in a
        ' row uses the SpecialChar font.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable temperature"

        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        End If
        Text_String = Text_String & " TS [°C]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' CDbl converts whatever type TS_Global holds into a Double before Format is applied. If
        ' the field holds text, CDbl parses it with the current culture and throws on text that is
        ' not a number, which stops this page.
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Calculation standard has no unit suffix because its value is text, not a number.
        Text_String = "Calculation standard"

        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Text fields such as DISHEDEND_Calculation_STD are printed as they are, with no Format
        ' call. An empty field leaves the value column blank, while the number, label and
        ' separator still print.
        Text_String = Print_Form.DISHEDEND_Calculation_STD
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Section 2 starts here with the same blank-row, bold number, heading and PrintLine_STD
        ' sequence as section 1.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dimension data"

        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        End If
        ' Every section heading is built from DISHEDEND_Item_Name, so a long item name lengthens
        ' all nine headings in the report, not just this one.
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' This second blank call after the heading rule gives space above the dished end picture.
        ' Another blank call follows the picture, before row 2.1.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Each read of a My.Resources image property creates a new Image object. The Dispose call
        ' below releases only this page's copy, and the next print of page one loads a fresh one.
        Dim Obraz_ As Image = My.Resources.DishedEnd
        ' The / operator returns a Double, and assigning it to Integer rounds half to even. A 601
        ' pixel wide image gives 300.5, stored as 300; 603 gives 301.5, stored as 302. The picture
        ' is therefore drawn at half its pixel size.
        Dim Width_ As Integer = Obraz_.Width / 2
        ' The height is halved and rounded the same way as the width, so the picture keeps its
        ' aspect ratio to within one unit.
        Dim Height_ As Integer = Obraz_.Height / 2

        ' The cursor is saved before drawing so the image top sits at the current print line and
        ' Y_0 can be used to move below it.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' This centres the image across the page. A page width of 827 and Width_ of 300 give 413.5
        ' - 150 = 263.5, which the Long stores as 264 (half to even).
        Dim _X As Long = (Print_Form.Page_Szerokosc / 2) - (Width_ / 2)
        ' _Y is the saved cursor position with no offset added. The top edge of the picture is
        ' therefore exactly where the next text row would otherwise have started.
        Dim _Y As Long = Print_Form.Y_0

        ' This DrawImage overload scales the image into the Width_ by Height_ box. The printed
        ' size therefore follows the halved pixel dimensions, not any resolution stored in the
        ' image resource.
        e.Graphics.DrawImage(Obraz_, _X, _Y, Width_, Height_)
        ' Dispose must stay after DrawImage. Disposing the image first would make the draw call
        ' fail.
        Obraz_.Dispose()

        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        ' The cursor moves down by the drawn height and back to the left margin. Without this, the
        ' 2.x rows would print over the picture. CLng rounds the margin in millimetres half to
        ' even before conversion, so 20.5 becomes 20.
        Print_Form.Cur_Y = Print_Form.Y_0 + Height_

#End Region

        ' This blank call after the picture separates the bottom edge of the image from row 2.1.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "2.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This label and the 2.1 value are read from the PrintGlobalString section and the
        ' DISHEDEND_Geom_Std field, so the same key serves other report types as well as this one.
        Text_String = "Item standard"

        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The geometry standard is a text value, so it is printed without Format, as in row 1.3.
        Text_String = Print_Form.DISHEDEND_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dished end form"

        ' Labels that belong only to dished ends use the PrintDishedEnds_DISHEDEND_Page_01 section
        ' of the language table, while shared labels use PrintGlobalString. A new dished end label
        ' should use the page section so its key cannot clash with another report's.
        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemForm") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemForm")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The form is named ellipsoidal only when K is positive and both W7 and W8 are True. Every
        ' other combination, including K of zero, prints torispherical.
        If Print_Form.DISHEDEND_K_Factor > 0 And Print_Form.DISHEDEND_W7 = True And Print_Form.DISHEDEND_W8 = True Then
            ' Example: K_Factor 2.0 with W7 and W8 both True prints Ellipsoidal. VB's And
            ' evaluates all three operands, so each field is read even when the first test already
            ' fails.
            Text_String = "Ellipsoidal"
            If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "EllipsoidalForm") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "EllipsoidalForm")
            End If
        Else
            ' Example: K_Factor 2.0, W7 True and W8 False reach this branch and print
            ' Torispherical, even though K is positive.
            Text_String = "Torispherical"
            If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "TorisphericalForm") <> "" Then
                Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "TorisphericalForm")
            End If
        End If
        ' Row 2.2 always prints a form name, never a number, because both branches above assign
        ' Text_String before this call.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemDo") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemDo")
        End If
        ' As in section 1, the symbol and unit are appended after localisation, so "Do [mm]" is
        ' the same in every language.
        Text_String = Text_String & " Do [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' DISHEDEND_ fields are formatted directly. Only the _Global fields in this module are
        ' passed through CDbl first.
        Text_String = Format(Print_Form.DISHEDEND_Do, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Nominal thickness"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemEn") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemEn")
        End If
        Text_String = Text_String & " en [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_en, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Radius"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemR1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemR1")
        End If
        Text_String = Text_String & " R1 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_R1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 2.5 and 2.6 share the English default "Radius". In English the R1 and R2 suffixes
        ' are the only difference, so keep the suffixes if the defaults change.
        Text_String = "Radius"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemR2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemR2")
        End If
        Text_String = Text_String & " R2 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_R2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Height"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemH1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemH1")
        End If
        Text_String = Text_String & " H1 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_H1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 2.7 and 2.8 also share one English default, "Height". Only the H1 and H2 suffixes
        ' tell them apart.
        Text_String = "Height"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemH2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemH2")
        End If
        Text_String = Text_String & " H2 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_H2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Internal diameter"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemDi") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_01", "ItemDi")
        End If
        Text_String = Text_String & " Di [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The Di printed here is the DISHEDEND_Di field that the section 5 checks read. Those
        ' checks scale it by 0.2, 0.06, 0.001, 0.08 and 0.003, so this row shows the base of every
        ' Di limit on page three.
        Text_String = Format(Print_Form.DISHEDEND_Di, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.10."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Corrosion allowance"

        ' The allowance labels C0, C1 and C2 come from PrintGlobalString, unlike the other section
        ' 2 dimension labels, which use the page-one section.
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC0") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC0")
        End If
        Text_String = Text_String & " C0 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C0 is read from the shared C0_Global field through CDbl, the same way as PS and TS in
        ' section 1.
        Text_String = Format(CDbl(Print_Form.C0_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.11."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Negative tolerance taken from the material standard"

        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC1")
        End If
        Text_String = Text_String & " C1 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C1 is read from the DISHEDEND_C1 field and formatted directly. C0 and C2 come from
        ' _Global fields through CDbl.
        Text_String = Format(Print_Form.DISHEDEND_C1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.12."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Extra force factory"

        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ItemC2")
        End If
        Text_String = Text_String & " C2 [mm]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' C2 uses the same CDbl path as C0. Section 8 names C0, C1 and C2 in the eord formula
        ' text.
        Text_String = Format(CDbl(Print_Form.C2_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


    End Sub

    ''' <summary>
    ''' Page two covers material data (section 3) and test pressure (section 4). The test pressure
    ''' rows read the active form's controls directly.
    ''' </summary>
    Sub Strona_Obliczenia_DISHEDEND_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs) 'Print_STD_SetUp
        Dim _string As String = ""

        ' Page two begins with the same blank row and heading sequence as the other pages. Unlike
        ' page one, it does not reset the counters or move the print cursor itself.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data"

        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")
        End If
        ' The heading is built from the item name in the same way as on page one.
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "3.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material standard"

        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The material standard is text and is printed without Format.
        Text_String = Print_Form.DISHEDEND_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name"

        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The material name is text and is printed as it is.
        Text_String = Print_Form.DISHEDEND_Mat_Name
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at room temperture"

        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        End If
        ' The unit suffix " Rp(T20) [MPa]" is fixed text appended after the lookup, like the other
        ' symbol suffixes.
        Text_String = Text_String & " Rp(T20) [MPa]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' MPa values use the same Accuracy_02 pattern as the millimetre and bar rows on page one.
        Text_String = Format(Print_Form.DISHEDEND_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at elevated temperature"

        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        End If
        Text_String = Text_String & " Rp(TS) [MPa]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_RpTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tensile strength at room temperature"

        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        End If
        Text_String = Text_String & " Rm [MPa]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at room temperature"

        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "f20")
        End If
        Text_String = Text_String & " f20 [MPa]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_f20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at elevated temperature"

        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        End If
        Text_String = Text_String & " fTS [MPa]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at test conditions"

        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        End If
        Text_String = Text_String & " ftest [MPa]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The value printed in row 3.8 is the quantity named ftest in the test-condition formulas
        ' of section 8.2.
        Text_String = Format(Print_Form.DISHEDEND_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
#Region ""
        ' Section 4 starts here, still on page two, with the usual blank row and bold heading.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "4."

        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"

        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")
        End If
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "4.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' This label is localised, but its value in row 4.1 is not, as the comment below notes.
        Text_String = "Test pressure standard"

        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The test standard is a fixed string here, not taken from Print_Form or from the language
        ' tables.
        Text_String = "EN 13480-5"
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test type label is localised from PrintGlobalString, while the value below is
        ' localised from the Lista_00_Language section.
        Text_String = "Proof test type"

        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestType")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Only indexes 0 and 1 assign a value here. With no selection (-1) or any later item,
        ' the test type stays empty. This reads the live combo box on the active form rather than a value kept
        ' on Print_Form, so the page shows the form as it is at print time.
        Text_String = ""
        ' The branch tests against TestPressureType.Hydrostaticky_Test but reads Items(0) as the
        ' fallback text. The printed text matches the selection only while that member's value is
        ' 0. The next branch depends in the same way on Pneumaticky_Test and Items(1).
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' Items returns an Object, which is converted to String on assignment. Without a
            ' TestPressureType_00 entry, the page prints whatever text the combo box shows for
            ' that item.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(0)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")
            End If
        End If

        ' This is a separate If rather than an ElseIf, and SelectedIndex is read again. Since the
        ' index holds one value, at most one of the two branches assigns, as long as the two enum
        ' members differ.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(1)
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then
                Text_String = LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
            End If
        End If

        ' If neither branch matched, Text_String is still the empty string set above, so the value
        ' column of row 4.2 is blank.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"

        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        End If
        ' As elsewhere, " Ptest [bar]" is fixed text added after the lookup.
        Text_String = Text_String & " Ptest [bar]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' CDbl parses the text box with the current culture and throws InvalidCastException on
        ' empty or non-numeric text, which stops this page from printing. The same value is
        ' printed again for variant III.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The variant rows carry no number column. The variant name uses the wide label call with
        ' 2 and 4, like a heading, and the formula and value follow on the next row.
        Text_String = "Variant"

        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        End If
        ' The Roman numeral is appended after localisation, so only the word before it is
        ' translated.
        Text_String = Text_String & " I"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula text goes in the label column with 2 and 2. The separator and the value
        ' follow, as in a normal row.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The value comes from Print_Form. The formula text is fixed, with comma decimals, and is
        ' not localised, so update it by hand if the rule changes. Example: PS 10, f20 150 and fTS
        ' 120 give 1.25*10*150/120 = 15.625.
        Text_String = Format(Print_Form.DISHEDEND_P_W1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "Variant"

        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        End If
        ' Variant II repeats the name-then-formula pattern of variant I, with a different fixed
        ' suffix.
        Text_String = Text_String & " II"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Ptest=1,43*PS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Example: PS 10 gives 1.43*10 = 14.3. The formula text is fixed and not localised.
        Text_String = Format(Print_Form.DISHEDEND_P_W2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"

        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        End If
        ' Variant III uses the same pattern. Its value comes from the active form's text box, not
        ' from a Print_Form field.
        Text_String = Text_String & " III"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The variant III label is localised through the PipeLineTestPressure key, and no formula
        ' text is printed for it.
        Text_String = "Pipeline test pressure"

        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")
        End If

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' This row repeats the text box parse from row 4.3 and has the same precondition: the text
        ' must be a number in the current culture.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

#End Region
    End Sub

    ''' <summary>
    ''' Page three covers the geometric checks (section 5), coefficients (section 6) and Beta
    ''' (section 7).
    ''' </summary>
    Sub Strona_Obliczenia_DISHEDEND_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs) 'Print_STD_SetUp
        Dim _string As String = ""

        ' Page three opens with the section 5 heading. The checks in this section carry no row
        ' numbers, unlike sections 1 to 4.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Geometric conditions"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_03", "GeometricCond") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_03", "GeometricCond")
        End If
        ' The heading is built from the item name in the same way as on the other pages.
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' Each geometric check prints three parts: the condition text with 2 and 4, the condition
        ' with the numbers put in with 2 and 2, then the separator and the verdict. Keep that
        ' shape when adding a check.
        Text_String = "R2<=0,2*Di"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' These are the same operands as the check below, formatted for display only. With R2 =
        ' 150 and Di = 1000 this prints 150 against 200.
        Text_String = Format(Print_Form.DISHEDEND_R2, Print_Form.Accuracy_01) & "<=" & Format(0.2 * Print_Form.DISHEDEND_Di, Print_Form.Accuracy_01)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The verdict compares unrounded values, while the row above shows them with the
        ' Accuracy_01 pattern. Near the limit the printed pair can look equal or reversed while
        ' the verdict follows the exact numbers. With Di = 1000 the limit is R2 <= 200.
        If Print_Form.DISHEDEND_R2 <= (0.2 * Print_Form.DISHEDEND_Di) Then
            ' "DONE" and "NOT DONE" are the English defaults for the CondAprove and CondNotAprove
            ' keys. Section 8 uses the same keys, so one translation change affects every verdict
            ' in the report.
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
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A blank call separates each check from the next. These calls are the only spacing
        ' between the unnumbered checks.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "R2>=0,06*Di"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Section 5 formats with Accuracy_01, while section 2 uses Accuracy_02. The same R2 can
        ' therefore print with different decimals on page one and here, depending on the two
        ' patterns.
        Text_String = Format(Print_Form.DISHEDEND_R2, Print_Form.Accuracy_01) & ">=" & Format(0.06 * Print_Form.DISHEDEND_Di, Print_Form.Accuracy_01)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The lower bound is inclusive. With Di = 1000, R2 must be at least 60; together with the
        ' check above this keeps X = R2/Di within the range the Beta rows interpolate over.
        If Print_Form.DISHEDEND_R2 >= (0.06 * Print_Form.DISHEDEND_Di) Then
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
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "R2>=2*en"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Example: R2 = 150 and en = 10 print as 150 against 20, and the verdict row below reports
        ' the approved text.
        Text_String = Format(Print_Form.DISHEDEND_R2, Print_Form.Accuracy_01) & ">=" & Format(2 * Print_Form.DISHEDEND_en, Print_Form.Accuracy_01)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Inclusive bound. With en = 10, R2 must be at least 20.
        If Print_Form.DISHEDEND_R2 >= (2 * Print_Form.DISHEDEND_en) Then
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
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "0,001*Di<=en<=0,08*Di"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The three-part display is the lower Di limit, then en, then the upper Di limit, joined
        ' by "<=". With Di = 1000 and en = 10, it shows 1, 10 and 80.
        Text_String = Format(0.001 * Print_Form.DISHEDEND_Di, Print_Form.Accuracy_01) &
                      "<=" &
                      Format(Print_Form.DISHEDEND_en, Print_Form.Accuracy_01) &
                      "<=" &
                      Format(0.08 * Print_Form.DISHEDEND_Di, Print_Form.Accuracy_01)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Both bounds are inclusive. With Di = 1000, en must lie between 1 and 80.
        If 0.001 * Print_Form.DISHEDEND_Di <= Print_Form.DISHEDEND_en And Print_Form.DISHEDEND_en <= 0.08 * Print_Form.DISHEDEND_Di Then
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
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "R1<=Do"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' R1 and Do are printed side by side with no factor applied. The check below compares them
        ' directly.
        Text_String = Format(Print_Form.DISHEDEND_R1, Print_Form.Accuracy_01) & "<=" & Format(Print_Form.DISHEDEND_Do, Print_Form.Accuracy_01)
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Inclusive bound: R1 equal to Do passes.
        If Print_Form.DISHEDEND_R1 <= (Print_Form.DISHEDEND_Do) Then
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
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' This block prints only when W6 is True, and its test is a strict less-than. With Di =
        ' 1000, en must be below 3, so en = 3 reports NOT DONE.
        If Print_Form.DISHEDEND_W6 = True Then


            ' Neither this block nor the K block below starts with its own blank call. With W6
            ' False, the blank call above is followed directly by the K block, or by section 6
            ' when the K block is skipped too.
            Text_String = "en<0,003*Di"
            PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' The display uses "<" to match the strict test below, unlike the "<=" and ">=" checks
            ' above.
            Text_String = Format(Print_Form.DISHEDEND_en, Print_Form.Accuracy_01) & "<" & Format(0.003 * Print_Form.DISHEDEND_Di, Print_Form.Accuracy_01)
            PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = Print_STD_SetUp.SeparatorChar
            PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            If Print_Form.DISHEDEND_en < (0.003 * Print_Form.DISHEDEND_Di) Then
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
            PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
            ' The English default ends with ", and" so that the fixed " TS<100 [°C]" suffix
            ' completes the sentence. A translation of CarbonSteelOnly needs the same open ending
            ' to read correctly.
            Text_String = "Only Carbon Steel and Austenitic Stainless Steel ends, and"
            ' This label comes from LanguageMain_Get_Word, not LanguagePrint_Get_Word, so its
            ' translation lives in the main language table. The " TS<100 [°C]" suffix added after
            ' it is fixed text.
            If LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "CarbonSteelOnly") <> "" Then
                Text_String = LanguageMain_Get_Word("Obliczenia_DnoElipsoidalne_01", "CarbonSteelOnly")
            End If
            Text_String = Text_String & " TS<100 [°C]"

            ' The note row uses the SpecialChar font, unlike other label rows.
            PrintText_STD(2, 4, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        End If

        ' CInt(True) is -1 and CInt(False) is 0 in Visual Basic, so this sum is -2 only when
        ' both DISHEDEND_W7 and DISHEDEND_W8 are True. In every other flag state the sum is 0 or -1
        ' and the K range row is skipped. The form name row on page one tests each flag for True
        ' separately, so check both places when changing how these flags are read.
        If (CInt(Print_Form.DISHEDEND_W7) + CInt(Print_Form.DISHEDEND_W8)) = -2 Then
            ' The range text uses comma decimals and is fixed, not localised, like the other
            ' formula strings on this page.
            Text_String = "1,7<=K<=2,2"
            PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' The bounds 1,7 and 2,2 are literal text. Only K is formatted with Accuracy_01, so
            ' the bounds keep one decimal whatever that pattern holds.
            Text_String = "1,7<=" & Format(Print_Form.DISHEDEND_K_Factor, Print_Form.Accuracy_01) & "<=2,2"
            PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            Text_String = Print_STD_SetUp.SeparatorChar
            PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

            ' Both bounds are inclusive. K of 2.2 passes and 2.25 fails.
            If 1.7 <= Print_Form.DISHEDEND_K_Factor And Print_Form.DISHEDEND_K_Factor <= 2.2 Then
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
            PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        End If

        ' Section 6 starts here, still on page three. It follows the section 5 checks, or the note
        ' row when W6 is True.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Coefficients"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_03", "Coefficients") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_03", "Coefficients")
        End If
        ' The coefficient heading follows the usual item-name pattern.
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)


        ' Y is capped at 0.04, so 1/Y in the Z row is at least 25. With en = 10 and R1 = 1000, Y
        ' is 0.01.
        Text_String = "Y=MIN[en/R1;0,04]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Y, Z, X and N are read from Print_Form already computed. This page prints them and does
        ' not derive them.
        Text_String = Format(Print_Form.DISHEDEND_Y_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Z is printed as its formula text. The value is whatever DISHEDEND_Z_Factor holds.
        Text_String = "Z=LOG(1/Y)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_Z_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' X is the ratio that chooses the Beta formula text in section 7.
        Text_String = "X=R2/Di"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Example: R2 = 150 and Di = 1000 give X = 0.15. That falls in the open range 0.1 to 0.2,
        ' so section 7 prints the second interpolation formula.
        Text_String = Format(Print_Form.DISHEDEND_X_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Evaluating the printed formula with Y = 0.01 gives 90*Y = 0.9, 0.9^4 = 0.6561, 1/6.8561
        ' ≈ 0.1459, so N ≈ 1.006 - 0.1459 ≈ 0.860.
        Text_String = "N=1,006-1/(6,2+(90*Y)^4)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_N_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

#Region ""

        ' Section 7 starts here. Its formula rows, like those of section 6, have no number column.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Calculation of Beta"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_03", "CalculationOfBeta") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_03", "CalculationOfBeta")
        End If
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' The polynomial text is fixed and not localised. The value printed beside it is
        ' DISHEDEND_Beta006_Factor from Print_Form, not computed from this text.
        Text_String = "Beta0,06=N*(-0,3635*Z^3+2,2124*Z^2-3,2937*Z+1,8873)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_Beta006_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' As with Beta0,06, only the text is written here. The value is read from
        ' DISHEDEND_Beta01_Factor.
        Text_String = "Beta0,1=N*(-0,1833*Z^3+1,0383*Z^2-1,2943*Z+0,837)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_Beta01_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Beta0,2 has a floor of 0.5, so the printed value is never below 0.5.
        Text_String = "Beta0,2=MAX[0,532-1,843*Y-78,375*Y^2;0,5]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_Beta02_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The endpoint branches use exact Double equality, so X must equal the literal bit for
        ' bit. A value a hair off an endpoint falls into the neighbouring open range instead, and
        ' that formula gives the same Beta there. For example, X = 0.1 in the first formula gives
        ' 25*(0*Beta0,06 + 0.04*Beta0,1) = Beta0,1. If X is below 0.06 or above 0.2, no branch
        ' assigns and the Beta0,2 value string from the row above is printed as the label. X is
        ' R2/Di, so it stays within 0.06 to 0.2 when both R2 checks in section 5 pass.
        If Print_Form.DISHEDEND_X_Factor = 0.06 Then
            Text_String = "Beta=Beta0,06"
        End If
        If 0.06 < Print_Form.DISHEDEND_X_Factor And Print_Form.DISHEDEND_X_Factor < 0.1 Then
            ' The factor 25 is 1/(0.1-0.06), so the two weights always sum to 1. With X = 0.08
            ' both weights are 25*0.02 = 0.5, giving Beta as the plain average of Beta0,06 and
            ' Beta0,1.
            Text_String = "Beta=25*((0,1-X)*Beta0,06+(X-0,06)Beta0,1)"
        End If
        ' This equality branch and the one at 0.06 print a single Beta name instead of a weighted
        ' formula.
        If Print_Form.DISHEDEND_X_Factor = 0.1 Then
            Text_String = "Beta=Beta0,1"
        End If
        ' VB's And evaluates both comparisons, so X is read twice here. The result is the same as
        ' a short-circuit test.
        If 0.1 < Print_Form.DISHEDEND_X_Factor And Print_Form.DISHEDEND_X_Factor < 0.2 Then
            ' The factor 10 is 1/(0.2-0.1). With X = 0.15 both weights are 10*0.05 = 0.5, giving
            ' the average of Beta0,1 and Beta0,2.
            Text_String = "Beta=10*((0,2-X)*Beta0,1+(X-0,1)*Beta0,2)"
        End If
        ' At exactly 0.2, Beta is printed as Beta0,2 alone.
        If Print_Form.DISHEDEND_X_Factor = 0.2 Then
            Text_String = "Beta=Beta0,2"
        End If
        ' The label column shows the formula picked above. The value column shows Print_Form's
        ' Beta.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The value printed here does not depend on which branch chose the label. It is whatever
        ' DISHEDEND_Beta_Factor holds, so the label and the value agree only if that field was
        ' computed with the same rule.
        Text_String = Format(Print_Form.DISHEDEND_Beta_Factor, Print_Form.Accuracy_01)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
#End Region
    End Sub

    ''' <summary>
    ''' Page four covers wall thickness at design and test conditions (section 8) and maximum
    ''' operating pressure (section 9).
    ''' </summary>
    Sub Strona_Obliczenia_DISHEDEND_Page_04(ByVal e As System.Drawing.Printing.PrintPageEventArgs) 'Print_STD_SetUp
        Dim _string As String = ""

        ' Page four opens with section 8. As on pages two and three, no counter or cursor reset
        ' happens here.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Thickness"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "Thickness") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "Thickness")
        End If
        ' The section 8 heading uses the item name like the others.
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        Text_String = "8.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 8.1 and 8.2 are the only numbered rows on this page. Everything under them is
        ' unnumbered label, formula and value lines.
        Text_String = "Dished end wall thickness at design conditions"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "CalThickness") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "CalThickness")
        End If

        ' The subheading text uses the wide 2 and 4 call and has no separator or value after it.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum required thickness without allowances and tolerances"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness01") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness01")
        End If

        ' The trailing colon marks this line as a lead-in for the formula rows below it. It is
        ' appended after localisation.
        Text_String = Text_String & " emin [mm]:"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The formula text is fixed. The value beside it is read from DISHEDEND_es_TS.
        Text_String = "es=PS*R1/(2*fTS*Z-0,5*PS)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_es_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' In the text, (0,75*R1+0,2*Di) with R1 = 1000 and Di = 1000 is 750 + 200 = 950. The
        ' printed value comes from DISHEDEND_ekny_TS.
        Text_String = "ekny=Beta*PS*(0,75*R1+0,2*Di)/fTS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_ekny_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The same 0,75*R1+0,2*Di term appears here. Only the label is written; DISHEDEND_eknb_TS
        ' supplies the value.
        Text_String = "eknb=(0,75*R1+0,2*Di)*(PS/(111*fTS)*(Di/R2)^0,825)^(1/1,5)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Format(Print_Form.DISHEDEND_eknb_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' emin is the largest of the three rows above, so the printed emin is never less than es,
        ' ekny or eknb.
        Text_String = "emin=MAX(es;ekny;eknb)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Section 8.1 prints emin from DISHEDEND_emin_TS. It is not recomputed here from the three
        ' values above.
        Text_String = Format(Print_Form.DISHEDEND_emin_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


#Region ""
        ' The ordered-thickness lead-in reuses the MinThickness02 key, as section 8.2 does later.
        Text_String = "Minimum ordered thickness with allowances and tolerances"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness02") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness02")
        End If

        Text_String = Text_String & " eord [mm]:"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Worked example: emin 4.20, C0 1.00, C1 0.50 and C2 0 give eord 5.70.
        Text_String = "eord=emin+C0+C1+C2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' eord is read from Print_Form, like emin. The page does not add the allowances itself.
        Text_String = Format(Print_Form.DISHEDEND_eord_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Necessary condition"

        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        End If

        ' The suffix " en>eord:" is fixed text after the localised "Necessary condition".
        Text_String = Text_String & " en>eord:"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Trim strips any spaces Format leaves around each number, so ">" sits directly between
        ' them. This row is the only display row that trims.
        Text_String = Trim(Format(Print_Form.DISHEDEND_en, Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.DISHEDEND_eord_TS, Print_Form.Accuracy_02))

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The test is a strict greater-than. en equal to eord, for example both 8.00, reports NOT
        ' DONE.
        If Print_Form.DISHEDEND_en > Print_Form.DISHEDEND_eord_TS Then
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
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The utilisation row has no separate lead-in. Its label uses 2 and 2, like an ordinary
        ' value row.
        Text_String = "Utilization"

        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        End If

        Text_String = Text_String & " [%]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Utilisation uses the Accuracy_00 pattern, unlike the thickness rows, which use
        ' Accuracy_02.
        Text_String = Format(Print_Form.DISHEDEND_Factor_TS, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
#End Region

        ' This blank call between 8.1 and 8.2 sits outside both regions. Keep it if the regions
        ' are moved.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
#Region ""
        ' Row 8.2 repeats the 8.1 layout line for line, with the test-condition field set.
        Text_String = "8.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dished end wall thickness at test conditions"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "TestThickness") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "TestThickness")
        End If

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The same MinThickness01 key as in 8.1 is reused here, so one translation serves both
        ' sections.
        Text_String = "Minimum required thickness without allowances and tolerances"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness01") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness01")
        End If

        Text_String = Text_String & " emin [mm]:"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Test-condition rows read the _20 fields, while the design-condition rows above read the
        ' _TS fields. Keep each section on its own set when editing.
        Text_String = "es=Ptest*R1/(2*ftest*Z-0,5*Ptest)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' es for test conditions comes from DISHEDEND_es_20.
        Text_String = Format(Print_Form.DISHEDEND_es_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "ekny=Beta*Ptest*(0,75*R1+0,2*Di)/ftest"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ekny for test conditions comes from DISHEDEND_ekny_20.
        Text_String = Format(Print_Form.DISHEDEND_ekny_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "eknb=(0,75*R1+0,2*Di)*(Ptest/(111*ftest)*(Di/R2)^0,825)^(1/1,5)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' eknb for test conditions comes from DISHEDEND_eknb_20.
        Text_String = Format(Print_Form.DISHEDEND_eknb_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "emin=MAX(es;ekny;eknb)"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' emin for test conditions comes from DISHEDEND_emin_20.
        Text_String = Format(Print_Form.DISHEDEND_emin_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Minimum ordered thickness with allowances and tolerances"

        If LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness02") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintDishedEnds_DISHEDEND_Page_04", "MinThickness02")
        End If

        Text_String = Text_String & " eord [mm]:"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "eord=emin+C0+C1+C2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' eord for test conditions comes from DISHEDEND_eord_20.
        Text_String = Format(Print_Form.DISHEDEND_eord_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Necessary condition"

        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        End If

        Text_String = Text_String & " en>eord:"

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Both numbers are trimmed, as in 8.1, and the nominal en is compared against eord_20
        ' here.
        Text_String = Trim(Format(Print_Form.DISHEDEND_en, Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.DISHEDEND_eord_20, Print_Form.Accuracy_02))

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Strict greater-than, as in the design-condition check. The test-condition verdict is
        ' independent, so one section can pass while the other fails.
        If Print_Form.DISHEDEND_en > Print_Form.DISHEDEND_eord_20 Then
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
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Utilization"

        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        End If

        Text_String = Text_String & " [%]"

        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Utilisation at test conditions comes from DISHEDEND_Factor_20 with the Accuracy_00
        ' pattern, as in 8.1.
        Text_String = Format(Print_Form.DISHEDEND_Factor_20, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
#End Region
        ' Section 9 is the last section and ends the report.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum operating pressure"

        ' The MOP key is used twice: once for this heading and once for the row label below. A
        ' single translation therefore changes both.
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        End If
        Text_String = Print_Form.DISHEDEND_Item_Name & " - " & Text_String

        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' The row label starts from the same English default as the heading.
        Text_String = "Maximum operating pressure"

        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        End If
        ' The "MOP - " prefix and the unit are fixed; only the middle text is localised.
        Text_String = "MOP - " & Text_String & " [bar]"


        ' The MOP row has no number column, like the formula rows on this page.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' The maximum operating pressure is read from DISHEDEND_MOP and formatted with
        ' Accuracy_02. It is the last value printed in the report.
        Text_String = Format(Print_Form.DISHEDEND_MOP, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
    End Sub

End Module
