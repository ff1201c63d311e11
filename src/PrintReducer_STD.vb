' Builds the printed calculation report for a reducer, the cone between two pipe diameters, as
' three page routines that a print handler calls with its PrintPageEventArgs. Each routine lays
' out numbered rows of cells: a section number, a label, a separator glyph and a formatted value,
' all passed to PrintText_STD. Labels and some values fall back to built-in English text unless
' LanguagePrint_Get_Word returns a non-empty entry. Input values are read from fields on
' Print_Form and from controls on Master_Form.Active_Form. Page one also draws a picture chosen
' from the geometry standard, type and model, and moves the shared Print_Form cursor below it.
Imports System.Drawing.Printing
Imports System.Drawing

''' <summary>
''' The module keeps one shared text buffer that all three page routines overwrite cell by cell.
''' Every row follows the same four calls with first two arguments 1,1 then 2,2 then 3,3 then 4,4.
''' Chapter headings instead pass 2 and 4 for the title, covering the slots that the label,
''' separator and value use in the rows below.
''' </summary>
Module PrintReducer_STD
    ''' <summary>
    ''' Scratch text for the cell being built; each step assigns it before passing it on, so no
    ''' value carries over between cells or between pages.
    ''' </summary>
    Private Text_String As String = ""
    ''' <summary>
    ''' These two counters are set back to 1 at the start of page one; every section number in this
    ''' module is written as a literal string such as "2.3." instead.
    ''' </summary>
    Private Chapter_Integer As Integer = 1
    Private Paragraph_Integer As Integer = 1

#Region "REDUCER - PAGE 01"

    ''' <summary>
    ''' Prints chapter 1 (process data) and chapter 2 (dimensions, with a drawing) from values
    ''' already stored on Print_Form. It reads Print_Form.Cur_Y to place the drawing and writes
    ''' Cur_X and Cur_Y afterwards, so the rows after the picture start under it.
    ''' </summary>
    Public Sub PrintReducer_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Chapter_Integer = 1
        Paragraph_Integer = 1

        ' An empty-text call with 5 as the third argument comes before each chapter heading
        ' throughout the module, and again after the drawing.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' The number cell uses the bold font for chapter headings and the normal font for the
        ' numbered rows under them.
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Built-in English default; it is kept only when the language lookup below returns an
        ' empty string.
        Text_String = "Process data"

        ' The lookup runs twice: once to test for a non-empty entry and once to take it. Section
        ' "PrintGlobalString" holds labels shared with other report modules.
        If LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ProcessData"))
        End If
        ' The heading is prefixed with the item name, so for an item named "R-1" with no
        ' translation the title reads "R-1 - Process data".
        Text_String = Print_Form.REDUCER_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PrintLine_STD follows each chapter title, so a line sits between the heading and its
        ' first row.
        PrintLine_STD(0, 0, e)

        ' The row number is "1.1" without a trailing dot, unlike the rows that follow it; it is a
        ' literal and prints exactly as written.
        Text_String = "1.1"
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "PSPressure"))
        End If
        ' The symbol and unit are appended after translation, so " PS [bar]" stays the same in
        ' every language and only the wording before it changes.
        Text_String = Text_String & " PS [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The separator cell takes its glyph from Print_STD_SetUp.SeparatorChar but its font from
        ' SpecialChar, so the glyph is drawn in a font other than the label's.
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' PS_Global goes through CDbl before Format, so any value CDbl accepts is shown with the
        ' Accuracy_02 pattern; a value CDbl cannot convert raises an exception and stops the page.
        Text_String = Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum allowable temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature"))
        End If
        ' The degree sign is part of the literal suffix and is not translated.
        Text_String = Text_String & " TS [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' TS_Global follows the same CDbl then Format path as the pressure above.
        Text_String = Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Calculation standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The calculation standard is printed as stored, with no lookup or formatting.
        Text_String = Print_Form.REDUCER_Calculation_STD
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Dimension data"
        If LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "DimensionData"))
        End If
        ' The dimension chapter uses the same item-name prefix pattern as chapter 1.
        Text_String = Print_Form.REDUCER_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Reducer_Custom is the starting picture. It remains in use when a known geometry standard
        ' is matched but its type or model falls outside the cases listed below.
        Dim Reducer_Image As Image = My.Resources.Reducer_Custom
        ' Records whether the geometry standard matched one of the four listed strings; it decides
        ' whether the straight-cone fallback below runs.
        Dim Rysunek_Custom As Boolean = False

        ' Exact string match on the geometry standard, the same value printed later in row 2.1.
        If Print_Form.REDUCER_Geom_Std = "EN 10253-1" Then

            ' Under this standard only types 3 and 4 pick a picture, and model 0 or 1 selects the
            ' concentric or eccentric drawing of each form.
            If Print_Form.REDUCER_Type = 3 Then 'REDUCING 01
                If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerForm01Concentric
                If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerForm01Eccentric
            End If
            If Print_Form.REDUCER_Type = 4 Then 'REDUCING 02
                If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerForm02Concentric
                If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerForm02Eccentric
            End If

            ' The flag is set for any EN 10253-1 item, even a type other than 3 or 4, so such an
            ' item keeps Reducer_Custom instead of reaching the straight fallback.
            Rysunek_Custom = True
        End If
        ' This standard ignores the type and chooses only by model, so any type with model 1 gets
        ' ReducerForm02Eccentric.
        If Print_Form.REDUCER_Geom_Std = "EN 10253-2" Then 'REDUCING 02

            If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerForm02Concentric
            If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerForm02Eccentric

            Rysunek_Custom = True
        End If
        ' Type 0 and type 5 pick pictures here; for example, type 0 with model 1 yields
        ' ReducerForm02Eccentric and type 5 with model 0 yields ReducerStraightConcentric.
        If Print_Form.REDUCER_Geom_Std = "EN 10253-3" Then

            If Print_Form.REDUCER_Type = 0 Then 'REDUCING 01
                If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerForm02Concentric
                If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerForm02Eccentric
            End If
            ' Type 5 draws the straight pictures, and the same choice appears under EN 10253-4
            ' below.
            If Print_Form.REDUCER_Type = 5 Then 'STRAIGHT
                If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerStraightConcentric
                If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerStraightEccentric
            End If

            Rysunek_Custom = True
        End If
        ' Types 1 and 2 share the form 02 pictures under this standard; Or evaluates both
        ' comparisons, which makes no difference for these simple field reads.
        If Print_Form.REDUCER_Geom_Std = "EN 10253-4" Then

            If Print_Form.REDUCER_Type = 1 Or Print_Form.REDUCER_Type = 2 Then 'REDUCING 01 and 02
                If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerForm02Concentric
                If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerForm02Eccentric
            End If
            If Print_Form.REDUCER_Type = 5 Then 'STRAIGHT
                If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerStraightConcentric
                If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerStraightEccentric
            End If

            Rysunek_Custom = True
        End If

        ' Runs only when the geometry string matched none of the four standards; the straight
        ' picture is then chosen by model, and a model other than 0 or 1 leaves Reducer_Custom in
        ' place.
        If Rysunek_Custom = False Then
            If Print_Form.REDUCER_Model = 0 Then Reducer_Image = My.Resources.ReducerStraightConcentric
            If Print_Form.REDUCER_Model = 1 Then Reducer_Image = My.Resources.ReducerStraightEccentric
        End If

        ' The picture is drawn at half its pixel size. CInt rounds halves to even, so a width of
        ' 801 gives 400.5 and rounds to 400, while 803 gives 401.5 and rounds to 402.
        Dim Szerokosc_rzeczywista_TimgGraphics As Integer = CInt(Reducer_Image.Width / 2)
        Dim Wysokosc_rzeczywista_TimgGraphics As Integer = CInt(Reducer_Image.Height / 2)

        ' The current cursor is saved as the drawing origin before anything moves, because Cur_Y
        ' is rewritten from Y_0 once the picture is drawn.
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        Dim Zmienna_temp_01_Long As Long
        ' Centers the scaled picture across Page_Szerokosc: with Page_Szerokosc 600 and a scaled
        ' width of 400, the left edge is 600/2 - 400/2 = 100. The horizontal cursor is not used
        ' for this.
        Zmienna_temp_01_Long = CLng(Print_Form.Page_Szerokosc / 2 - Szerokosc_rzeczywista_TimgGraphics / 2)

        ' The picture's top edge sits at the saved vertical cursor, so it starts where the
        ' preceding empty-text call left the layout.
        Dim Zmienna_temp_02_Long As Long = Print_Form.Y_0

        ' The width and height passed here are the halved values, so the picture is scaled into
        ' that box rather than drawn at its native size.
        e.Graphics.DrawImage(Reducer_Image, Zmienna_temp_01_Long, Zmienna_temp_02_Long, Szerokosc_rzeczywista_TimgGraphics, Wysokosc_rzeczywista_TimgGraphics)
        ' The image is disposed once drawn; nothing later in this routine refers to it.
        Reducer_Image.Dispose()

        ' The horizontal cursor returns to the left margin, passed as a whole number through
        ' Convert_MMToPoint.
        Print_Form.Cur_X = Convert_MMToPoint(CLng(Print_Form.Margines_Left))
        ' The vertical cursor moves down by the drawn (halved) height, so the next row starts just
        ' below the picture; adding the full Height here would leave a gap.
        Print_Form.Cur_Y = Print_Form.Y_0 + Wysokosc_rzeczywista_TimgGraphics

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = "2.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Item standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ItemStandard"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The same geometry string that chose the picture is printed as the row value.
        Text_String = Print_Form.REDUCER_Geom_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Outside diameter of cone"
        ' Labels for this chapter's dimensions come from the "PrintReducer_Page_01" language
        ' section instead of the shared one.
        If LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemD1") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemD1"))
        End If
        Text_String = Text_String & " D1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' REDUCER_D1 is formatted directly, without the CDbl conversion used for the global
        ' process values.
        Text_String = Format(Print_Form.REDUCER_D1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Nominal thickness of cone"
        If LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemEn1") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemEn1"))
        End If
        Text_String = Text_String & " En1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_en1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Rows 2.2 and 2.4 share the same English default label; without a translation, only the "
        ' D1" or " D2" suffix tells them apart. The same holds for 2.3 and 2.5.
        Text_String = "Outside diameter of cone"
        If LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemD2") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemD2"))
        End If
        Text_String = Text_String & " D2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_D2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Nominal thickness of cone"
        If LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemEn2") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemEn2"))
        End If
        Text_String = Text_String & " En2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The two thickness rows print en1 and en2 separately; page three compares the smaller of
        ' them against the ordered thickness.
        Text_String = Format(Print_Form.REDUCER_en2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Angle of cone Alpha"
        If LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemAlfa") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemAlfa"))
        End If
        ' Only the bracketed degree unit is appended; no symbol precedes it, unlike the other
        ' dimension rows.
        Text_String = Text_String & " [°]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_Alfa, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Length of cone"
        If LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemLength") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_01", "ItemLength"))
        End If
        Text_String = Text_String & " L1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The value comes from REDUCER_Length while the suffix labels it L1.
        Text_String = Format(Print_Form.REDUCER_Length, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        Text_String = "2.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The "Model" label has no language lookup and prints in English in every language.
        Text_String = "Model"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' "N/A" remains when the model is neither 0 nor 1, because each branch below replaces the
        ' text only for its own value.
        Text_String = "N/A"
        If Print_Form.REDUCER_Model = 0 Then
            Text_String = "Concentric"
            ' Model names are read from the "Obliczenia_Stozek_Language" section rather than a
            ' print section.
            If LanguagePrint_Get_Word("Obliczenia_Stozek_Language", "ReducerModel00") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("Obliczenia_Stozek_Language", "ReducerModel00"))
            End If
        End If
        If Print_Form.REDUCER_Model = 1 Then
            Text_String = "Eccentric"
            If LanguagePrint_Get_Word("Obliczenia_Stozek_Language", "ReducerModel01") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("Obliczenia_Stozek_Language", "ReducerModel01"))
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Manufacturing"
        ' The "Manufacturing" label is borrowed from the elbow report's language section, so
        ' changing that entry also changes this row.
        If LanguagePrint_Get_Word("PrintElbow_01_ELBOW_Page_01", "Manufacturing") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintElbow_01_ELBOW_Page_01", "Manufacturing"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Welding value 0 maps to "Smooth" and 1 to "Welded"; any other value prints "N/A".
        Text_String = "N/A"
        If Print_Form.REDUCER_Welding = 0 Then
            Text_String = "Smooth"
            If LanguagePrint_Get_Word("Norma_Redukcja_Language", "ReducerWelding00") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("Norma_Redukcja_Language", "ReducerWelding00"))
            End If
        End If
        If Print_Form.REDUCER_Welding = 1 Then
            Text_String = "Welded"
            If LanguagePrint_Get_Word("Norma_Redukcja_Language", "ReducerWelding01") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("Norma_Redukcja_Language", "ReducerWelding01"))
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.10."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Corrosion allowance"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC0") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ItemC0"))
        End If
        Text_String = Text_String & " C0 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The corrosion allowance uses the global C0 value with CDbl, while C1 below uses the
        ' reducer's own field and C2 uses the global one again.
        Text_String = Format(CDbl(Print_Form.C0_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.11."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Negative tolerance taken from the material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC1") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ItemC1"))
        End If
        Text_String = Text_String & " C1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_C1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.12."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Extra force factory"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemC2") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ItemC2"))
        End If
        Text_String = Text_String & " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(CDbl(Print_Form.C2_Global), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "2.13."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Joint coefficient"
        If LanguagePrint_Get_Word("PrintGlobalString", "ItemZ") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ItemZ"))
        End If
        ' The joint coefficient has no unit, so only the symbol is appended.
        Text_String = Text_String & " Z"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Z is the last row of page one; the next routine starts with its own empty-text call
        ' before chapter 3.
        Text_String = Format(Print_Form.REDUCER_Z, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
#End Region
#Region "REDUCER - PAGE 02"
    ''' <summary>
    ''' Prints chapter 3 (material data) and chapter 4 (test pressure). Besides Print_Form fields,
    ''' it reads the test-pressure type and value directly from controls on Master_Form.Active_Form,
    ''' so that form must be in place when the page prints.
    ''' </summary>
    Public Sub PrintReducer_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Localizat_control As String = ""

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material data"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "MaterialData"))
        End If
        ' The material chapter heading uses the item-name prefix like the chapters on page one.
        Text_String = Print_Form.REDUCER_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "3.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The material standard and name are printed as stored strings, with no formatting or
        ' translation.
        Text_String = Print_Form.REDUCER_Mat_Std
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Material name"
        If LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "MaterialName"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_Form.REDUCER_Mat_Name
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at room temperture"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "Rp20"))
        End If
        ' The unit suffix carries the symbol Rp(T20); the value comes from REDUCER_Rp20.
        Text_String = Text_String & " Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_Rp20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof strength at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "RpTS"))
        End If
        Text_String = Text_String & " Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_RpTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Tensile strength at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "Rm"))
        End If
        Text_String = Text_String & " Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_Rm, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at room temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "f20"))
        End If
        Text_String = Text_String & " f20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The design stresses f20, fTS and ftest are read as stored values; this routine only
        ' formats them.
        Text_String = Format(Print_Form.REDUCER_f20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at elevated temperature"
        If LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "fTS"))
        End If
        Text_String = Text_String & " fTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Design stress at test conditions"
        If LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "ftest"))
        End If
        Text_String = Text_String & " ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_fTEST, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition"))
        End If
        Text_String = Print_Form.REDUCER_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "4.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure standard"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The standard name itself is translatable: a non-empty "TestStandard" entry replaces the
        ' default "EN 13480-5" value.
        Text_String = "EN 13480-5"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestStandard") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "TestStandard"))
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Proof test type"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "TestType"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Starts empty, so if the combo box index matches neither test type (for example -1 with
        ' nothing selected) the value cell is blank.
        Text_String = ""
        ' The selected index is compared with TestPressureType members, which ties the enum's
        ' values to the order of the combo box items.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' The default is the combo box's own first item text; a non-empty language entry
            ' replaces it.
            Text_String = CStr(Master_Form.Active_Form.ComboBox_TestPressureType.Items.Item(0))
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00"))
            End If
        End If
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            ' The pneumatic case reads the second combo item, which is Items(1).
            Text_String = CStr(Master_Form.Active_Form.ComboBox_TestPressureType.Items.Item(1))
            If LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01"))
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "4.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "TestPressure"))
        End If
        Text_String = Text_String & " Ptest [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test pressure is parsed from the text box with CDbl at print time; text CDbl cannot
        ' convert, including an empty box, raises an exception and stops the page.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Each variant uses a subheading spanning 2 to 4, followed by a row whose label cell holds
        ' the formula and whose value cell holds the number.
        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "Variant"))
        End If
        Text_String = Text_String & " I"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula is a fixed literal with a comma as the decimal mark; it is not evaluated
        ' here, and the value shown comes from REDUCER_P_W1.
        Text_String = "Ptest=1,25xPSxf20/fTS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_P_W1, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "Variant"))
        End If
        Text_String = Text_String & " II"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The variant II formula text is also a literal; the number comes from REDUCER_P_W2.
        Text_String = "Ptest=1,43*PS"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_P_W2, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "Variant"))
        End If
        Text_String = Text_String & " III"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Variant III has a translatable label in place of a formula.
        Text_String = "Pipeline test pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure"))
        End If
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Reads and parses the same text box as row 4.3, so variant III and the test pressure row
        ' show the same number.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
#End Region
#Region "REDUCER - PAGE 03"
    ''' <summary>
    ''' Prints chapter 5 (wall thickness checks at design and test conditions) and chapter 6
    ''' (maximum operating pressure). Most results are stored on Print_Form; this routine itself
    ''' computes only the MAX and MIN used in the emin rows and the pass check.
    ''' </summary>
    Public Sub PrintReducer_Page_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim Localizat_control As String = ""
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Thickness"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "Thickness") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "Thickness"))
        End If
        Text_String = Print_Form.REDUCER_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "5.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Cone wall thickness at design conditions"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "CalThickness") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "CalThickness"))
        End If
        ' A subheading spanning 2 to 4, with no row number, introduces the design-condition block.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required wall thickness on D1 diameter without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "D1Thickness") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "D1Thickness"))
        End If
        Text_String = Text_String & " [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula is printed as text only; the value shown is the stored REDUCER_e1min_TS.
        Text_String = "e1min=PS*D1/(2*fTS*Z+PS)*(1/Cos(Alfa/2))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_e1min_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required wall thickness on D2 diameter without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "D2Thickness") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "D2Thickness"))
        End If
        Text_String = Text_String & " [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "e2min=PS*D2/(2*fTS*Z+PS)*(1/Cos(Alfa/2))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_e2min_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required wall thickness without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness01") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness01"))
        End If
        Text_String = Text_String & " emin [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "emin=MAX[e1min;e2min]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' emin is computed here as the larger of the two stored minima: e1min 3.10 and e2min 2.40
        ' give 3.10.
        Text_String = Format(System.Math.Max(Print_Form.REDUCER_e1min_TS, Print_Form.REDUCER_e2min_TS), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness02") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness02"))
        End If
        Text_String = Text_String & " eord [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "eord=emin+C0+C1+C2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' eord is read from REDUCER_eord_TS, not rebuilt from emin and the allowances shown in the
        ' formula.
        Text_String = Format(Print_Form.REDUCER_eord_TS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Necessary condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond"))
        End If
        ' The condition label uses "En" while the comparison below uses the smaller of en1 and
        ' en2.
        Text_String = Text_String & " En>eord:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Shows the comparison as text: the smaller nominal thickness, ">", then the ordered
        ' thickness. Trim strips any surrounding spaces from each formatted number.
        Text_String = Trim(Format(System.Math.Min(Print_Form.REDUCER_en1, Print_Form.REDUCER_en2), Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.REDUCER_eord_TS, Print_Form.Accuracy_02))
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The comparison is strict: with en1 5.0, en2 4.0 and eord 4.0, the minimum 4.0 is not
        ' greater than 4.0, so the row reads "NOT DONE".
        If System.Math.Min(Print_Form.REDUCER_en1, Print_Form.REDUCER_en2) > Print_Form.REDUCER_eord_TS Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "CondAprove"))
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove"))
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "Utilization"))
        End If
        Text_String = Text_String & " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' Utilization uses the Accuracy_00 pattern, not Accuracy_02 like the thickness values.
        Text_String = Format(Print_Form.REDUCER_Factor_TS, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "5.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Cone wall thickness at test conditions"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "TestThickness") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "TestThickness"))
        End If
        ' The test-condition block repeats the design block's layout, reading the _20 fields in
        ' place of the _TS ones.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required wall thickness on D1 diameter without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "D1Thickness") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "D1Thickness"))
        End If
        Text_String = Text_String & " [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The formula text names Ptest and ftest; the value printed is REDUCER_e1min_20.
        Text_String = "e1min=Ptest*D1/(2*ftest*Z+Ptest)*(1/Cos(Alfa/2))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_e1min_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required wall thickness on D2 diameter without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "D2Thickness") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "D2Thickness"))
        End If
        Text_String = Text_String & " [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "e2min=Ptest*D2/(2*ftest*Z+Ptest)*(1/Cos(Alfa/2))"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_e2min_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum required wall thickness without allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness01") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness01"))
        End If
        Text_String = Text_String & " emin [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "emin=MAX[e1min;e2min]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' As above, emin is the larger of the two stored minima, this time taken from the _20
        ' fields.
        Text_String = Format(System.Math.Max(Print_Form.REDUCER_e1min_20, Print_Form.REDUCER_e2min_20), Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness02") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintReducer_Page_03", "MinCalThickness02"))
        End If
        Text_String = Text_String & " eord [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "eord=emin+C0+C1+C2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Format(Print_Form.REDUCER_eord_20, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Necessary condition"
        If LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond"))
        End If
        Text_String = Text_String & " En>eord:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The same smaller nominal thickness is set against REDUCER_eord_20 here.
        Text_String = Trim(Format(System.Math.Min(Print_Form.REDUCER_en1, Print_Form.REDUCER_en2), Print_Form.Accuracy_02)) & ">" & Trim(Format(Print_Form.REDUCER_eord_20, Print_Form.Accuracy_02))
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The same strict test as the design block: equal values print "NOT DONE".
        If System.Math.Min(Print_Form.REDUCER_en1, Print_Form.REDUCER_en2) > Print_Form.REDUCER_eord_20 Then
            Text_String = "DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "CondAprove"))
            End If
        Else
            Text_String = "NOT DONE"
            If LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then
                Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove"))
            End If
        End If
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Utilization"
        If LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "Utilization"))
        End If
        Text_String = Text_String & " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' The test-condition utilization is REDUCER_Factor_20, formatted with Accuracy_00.
        Text_String = Format(Print_Form.REDUCER_Factor_20, Print_Form.Accuracy_00)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Maximum operating pressure"
        ' The "MOP" entry is looked up for the chapter title and again for the row label below.
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "MOP"))
        End If
        Text_String = Print_Form.REDUCER_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        PrintLine_STD(0, 0, e)

        Text_String = "Maximum operating pressure"
        If LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then
            Text_String = CStr(LanguagePrint_Get_Word("PrintGlobalString", "MOP"))
        End If
        ' The row label is prefixed with the literal "MOP - " and ends with " [bar]", so the
        ' abbreviation and unit stay fixed in every language.
        Text_String = "MOP - " & Text_String & " [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        ' REDUCER_MOP is the last value the report prints; this routine does not move the
        ' Print_Form cursor itself.
        Text_String = Format(Print_Form.REDUCER_MOP, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub
#End Region

End Module
