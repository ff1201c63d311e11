Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' Prints three report pages from values already held on Print_Form. Page 1 holds chapters 1 and 2,
''' page 2 holds chapters 3 and 4, and page 3 holds chapters 5 and 6. Chapter and item numbers are
''' literal strings, so each page prints the same numbers whichever pages are printed. The print
''' position lives in Print_Form.Cur_X and Cur_Y, which the drawing block in chapter 2 reads and
''' moves.
''' </summary>
Module PrintFLATENDUDT_02_STD

    ''' <summary>
    ''' Text_String is a module-level scratch buffer shared by all three pages. Each assignment is
    ''' consumed by the next print call, and a branch that assigns nothing leaves the previous text
    ''' in place.
    ''' </summary>
    Dim Text_String As String = ""    'Tekst 
    Dim Chapter_Integer As Integer = 1
    Dim Paragraph_Integer As Integer = 1
    '
    '------------------------------------------------------------
    '   PRINT FLAT END UDT PAGE 01 FORMULAS USED 
    '------------------------------------------------------------
    '

    '------------------------------------------------------------ FLAT END UDT
    Public Sub PrintFlatEndUdtPage_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        '
        Chapter_Integer = 1
        ' The printed numbering does not come from these counters. They are reset here only, at
        ' the start of page 1.
        Paragraph_Integer = 1
        '
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'Item Number - chapter
        Text_String = "1."
        ' The first two arguments follow one layout throughout: 1,1 for the item number, 2,2 for
        ' the label, 3,3 for the separator and 4,4 for the value. A heading runs across 2,4, and
        ' 0,0 with empty text gives a blank line.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 1
        Text_String = "Process data"
        ' Every label follows this pattern. The English default is set first and replaced only
        ' when the lookup returns a non-empty string, so a missing key or language file keeps the
        ' English text. The lookup runs twice when a translation exists.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ProcessData") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ProcessData")
        ' The item name is prefixed after translation, so it always stays in front of the
        ' translated heading.
        Text_String = Print_Form.FLATENDUDT_02_Item_Name & " - " & Text_String
        ' Headings are printed bold across columns 2 to 4. The text is the item name, then " - ",
        ' then the translated chapter title. With an item name of "F1" and no translation, the row
        ' reads "F1 - Process data". Every chapter heading on the three pages is built in this
        ' same three-part way.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line
        PrintLine_STD(0, 0, e)
        '
        'CHAPTER 1
        '1  - PARAGRAPH
        Text_String = "1.1."
        ' Numbered rows print their literal number in column 1 in the normal font, while chapter
        ' numbers use the bold font. The label, the separator and the value then go to columns 2,
        ' 3 and 4.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 1 - Maximum allowable pressure
        Text_String = "Maximum allowable pressure"
        ' The label comes from the PrintGlobalString section, which labels on all three pages
        ' share. Other labels use sections named after a report page.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "PSPressure") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "PSPressure")
        ' Symbols and units are appended after translation, so a language file cannot change or
        ' drop them.
        Text_String = Text_String & " PS [bar]"
        ' The label column gets the translated words plus the fixed " PS [bar]" suffix. If a
        ' translation is very long, the whole string is still passed as one piece to
        ' PrintText_STD.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        ' The separator is drawn with SpecialChar.Font_Normal_11, not the Print_STD_SetUp font
        ' used by the label and the value.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(CDbl(Print_Form.PS_Global), Print_Form.Accuracy_02)
        ' CDbl turns PS_Global into a Double before formatting. A text value is parsed with the
        ' current culture, and a blank or non-numeric value raises InvalidCastException out of
        ' this method. Accuracy_02 is the format pattern: under a pattern such as "0.00", a
        ' pressure of 16 prints as "16.00".
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "1.2."
        ' Row numbers are literal strings, so adding or removing a row means renumbering the rows
        ' after it by hand.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 2 - Maximum allowable temperature 
        Text_String = "Maximum allowable temperature"
        ' The key is spelled TSTeperature. A language entry only takes effect if it uses that
        ' exact spelling; otherwise the English default prints.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TSTeperature")
        Text_String = Text_String & " TS [°C]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        ' The separator is reread from Print_STD_SetUp.SeparatorChar for every row, so changing
        ' that one setting changes the separator in every row on all pages.
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(CDbl(Print_Form.TS_Global), Print_Form.Accuracy_02)
        ' TS_Global goes through the same CDbl conversion and Accuracy_02 pattern as PS. Both
        ' design values therefore show the same number of decimals.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 3 - Calculation Standard 
        Text_String = "Calculation standard"
        ' No symbol or unit is appended to this label, because its value is a name and not a
        ' number.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CalculationStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = Print_Form.FLATENDUDT_02_Calculation_STD
        ' The calculation standard is printed exactly as stored in Print_Form, with no formatting,
        ' so any text held there appears unchanged.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '------------------------------------------------------------------------------------- CHAPTER 2
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'Item Number - chapter
        Text_String = "2."
        ' Chapter 2 opens the same way as chapter 1: a blank line, the bold number, the bold
        ' heading with the item name, and then a rule.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 2
        Text_String = "Dimension data"
        ' DimensionData is read from PrintGlobalString, while most labels inside this chapter come
        ' from page-specific sections.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "DimensionData") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "DimensionData")
        Text_String = Print_Form.FLATENDUDT_02_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line
        PrintLine_STD(0, 0, e)
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'Draw the IMG       
        Dim flatEndImage As Image
        ' Width and height are Integers, so the halved size is always whole pixels. The Longs x0
        ' and y0 hold the picture's top-left corner on the page.
        Dim width, height As Integer
        Dim x0, y0 As Long
        ' The flat end drawing is loaded from the project resources into a local Image. It is
        ' drawn once and disposed before the rows of chapter 2 are printed.
        flatEndImage = My.Resources.FlatEndUDT_02
        ' Assigning the Double result of / to an Integer rounds a .5 tie to the even number, so a
        ' width of 601 gives 300 and 603 gives 302. The picture is drawn at half its pixel size.
        width = flatEndImage.Width / 2
        ' Height is halved in the same way as width, so the aspect ratio holds up to rounding. A
        ' 480 by 361 picture is drawn at 240 by 180, because 180.5 rounds to the even 180.
        height = flatEndImage.Height / 2
        ' The position before drawing is kept in X_0 and Y_0, and the top edge of the picture is
        ' taken from Y_0.
        Print_Form.X_0 = Print_Form.Cur_X
        ' Y_0 is stored on Print_Form as well as copied locally, so the top edge of the picture is
        ' still available there after this method returns.
        Print_Form.Y_0 = Print_Form.Cur_Y
        ' This centres the picture across the page. With Page_Szerokosc 827 and width 300, 413.5 -
        ' 150 = 263.5, which is stored in the Long as 264.
        x0 = Print_Form.Page_Szerokosc / 2 - (width / 2)
        ' The top edge of the picture sits at the current print row. How much space the rows above
        ' used therefore decides where the drawing lands.
        y0 = Print_Form.Y_0
        ' DrawImage scales the picture into the width by height box whose top-left corner is x0,
        ' y0.
        e.Graphics.DrawImage(flatEndImage, x0, y0, width, height)
        ' Dispose releases the image as soon as DrawImage has put it on the page, so flatEndImage
        ' must not be touched after this call.
        flatEndImage.Dispose()
        'nowe pozycje
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Text after the picture must start below it. Cur_Y moves down by the drawn height, and
        ' Cur_X goes back to the left margin converted from millimetres. Without this the
        ' following rows would print over the drawing.
        Print_Form.Cur_Y = Print_Form.Y_0 + height
        ' This blank row leaves a gap between the bottom edge of the picture and row 2.1.
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "2.1."
        ' Row numbering starts again at 2.1 under the new chapter, independent of the rows in
        ' chapter 1.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 1 - 
        Text_String = "Outside diameter"
        ' The outside and inside diameter labels reuse the keys GasketUz and GasketUw from the
        ' PrintFlangeType11_Page_04 section. Editing those entries also changes that page.
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUz") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUz")
        ' The symbol and unit " Uz [mm]" go after the translated label, so the symbol stays the
        ' same whatever the language file holds.
        Text_String = Text_String & " Uz [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar  '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Uz, Print_Form.Accuracy_02)
        ' Unlike PS, TS, C0 and C2, the item fields such as Uz are passed to Format without CDbl,
        ' so they are formatted in the form they are stored.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 2 - 
        Text_String = "Inside diameter"
        ' The inside diameter label comes from the same PrintFlangeType11_Page_04 section as the
        ' outside diameter.
        If Language_STD.LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUw") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlangeType11_Page_04", "GasketUw")
        Text_String = Text_String & " Uw [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Uw, Print_Form.Accuracy_02)
        ' Uw uses the same Accuracy_02 pattern as Uz, so both diameters print with matching
        ' decimals.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 3 - 
        Text_String = "Average diameter"
        ' Unlike Uz and Uw above, this label has its own key in the PrintFlatEndUDT_02_Page_01
        ' section.
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "GasketDu") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "GasketDu")
        ' The Du printed here is the diameter that appears in both emin formula strings on page 3.
        Text_String = Text_String & " Du [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Du, Print_Form.Accuracy_02)
        ' Du is formatted directly from its item field, like Uz and Uw.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 4 - 
        Text_String = "Nominal thickness of flat end"
        ' En1 is printed here and compared again on page 3 with eord, once for design and once for
        ' test conditions.
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "ItemEn1") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "ItemEn1")
        Text_String = Text_String & " En1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_en1, Print_Form.Accuracy_02)
        ' This value of en1 is the left-hand number in both "en>eord" condition rows on page 3.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '
        '1  - PARAGRAPH
        Text_String = "2.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 5 - 
        Text_String = "Outside diameter of opening"
        ' The label for Dmax comes from the page-specific section PrintFlatEndUDT_02_Page_01, not
        ' from the global strings.
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Dmax") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Dmax")
        Text_String = Text_String & " Dmax [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Dmax, Print_Form.Accuracy_02)
        ' Dmax is formatted with Accuracy_02, like the other dimensions in this chapter.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


        '
        '1  - PARAGRAPH
        Text_String = "2.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 6 - 
        Text_String = "Factor"
        ' Items 2.6 to 2.8 share the Factor key, and only the appended letter A, X or Z tells them
        ' apart.
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Factor") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Factor")
        ' The appended letter is the symbol of the factor and matches the A in the emin formula
        ' text on page 3.
        Text_String = Text_String & " A"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_A_Factor, Print_Form.Accuracy_02)
        ' A_Factor uses the same Accuracy_02 pattern as the dimensions. Under a "0.00" pattern, a
        ' factor of 0.4 prints as "0.40".
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "2.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 7 - 
        Text_String = "Factor"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Factor") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Factor")
        ' X is the divisor of the proof strength in both emin formula strings printed on page 3.
        Text_String = Text_String & " X"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_X_Factor, Print_Form.Accuracy_02)
        ' X_Factor is printed from its own field, even though its label text is shared with A and
        ' Z.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "2.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 8 - 
        Text_String = "Factor"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Factor") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_01", "Factor")
        ' Z appears under the square root in both emin formula strings on page 3.
        Text_String = Text_String & " Z"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Z_Factor, Print_Form.Accuracy_02)
        ' Z_Factor is formatted with Accuracy_02, like A and X.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "2.9."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 9 - 
        Text_String = "Corrosion allowance"
        ' C0, C1 and C2, printed in rows 2.9 to 2.11, are the allowances added together in the
        ' eord formula text on page 3.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemC0") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemC0")
        Text_String = Text_String & " C0 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(CDbl(Print_Form.C0_Global), Print_Form.Accuracy_02)
        ' C0_Global is converted with CDbl before Format, like PS_Global, so a blank or
        ' non-numeric value raises InvalidCastException here.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "2.10."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 10 - 
        Text_String = "Negative tolerance taken from the material standard"
        ' The tolerance label comes from the ItemC1 key in the global section, and " C1 [mm]" is
        ' appended after it.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemC1") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemC1")
        Text_String = Text_String & " C1 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_C1, Print_Form.Accuracy_02)
        ' C1 is an item field and is formatted directly, while C0 and C2 on either side of it come
        ' from global values passed through CDbl.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "2.11."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 11 - 
        Text_String = "Extra force factory"
        ' The English default for ItemC2 reads "Extra force factory", and a language entry
        ' replaces the whole phrase.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemC2") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ItemC2")
        Text_String = Text_String & " C2 [mm]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(CDbl(Print_Form.C2_Global), Print_Form.Accuracy_02)
        ' C2_Global is the last value on page 1, and it is converted with CDbl like the other
        ' global values.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)



    End Sub

    ''------------------------------------------------------------ FLAT END UDT
    Public Sub PrintFlatEndUdtPage_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'CHAPTER 3
        'Item Number - chapter
        Text_String = "3."
        ' Page 2 opens with chapter 3, material data, followed by chapter 4, test pressure. No
        ' counters are reset here.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 1 - MaterialData
        Text_String = "Material data"
        ' The chapter 3 title uses the MaterialData key from the global section.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MaterialData") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MaterialData")

        ' The item name goes in front of the translated title, as in the page 1 headings.
        Text_String = Print_Form.FLATENDUDT_02_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line
        PrintLine_STD(0, 0, e)
        '
        '1  - PARAGRAPH
        Text_String = "3.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 1 - Material standard 
        Text_String = "Material standard"
        ' The standard and name rows have no symbol or unit, because their values are text.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MaterialStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'String
        Text_String = Print_Form.FLATENDUDT_02_Mat_Std
        ' Mat_Std is printed as stored, with no Format call.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "3.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 2 - Material name
        Text_String = "Material name"
        ' The material name label comes from the global section, like the standard label above it.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MaterialName") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MaterialName")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'String
        Text_String = Print_Form.FLATENDUDT_02_Mat_Name
        ' Mat_Name is printed as stored, so any length of text goes straight to the value column.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "3.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 3 - Proof strength at room temperature
        Text_String = "Proof strength at room temperture"
        ' The default text is spelled as shown and prints that way when no translation exists.
        ' Rp(T20) is the strength named in the test-condition emin formula on page 3.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Rp20") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Rp20")
        Text_String = Text_String & " Rp(T20) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Rp20, Print_Form.Accuracy_02)
        ' Rp20 is formatted directly from its item field with Accuracy_02.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "3.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 4 - 
        Text_String = "Proof strength at elevated temperature"
        ' Rp(TS) is the strength named in the design-condition emin formula on page 3.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "RpTS") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "RpTS")
        Text_String = Text_String & " Rp(TS) [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_RpTS, Print_Form.Accuracy_02)
        ' RpTS uses the same format pattern as Rp20, so the two strengths print with matching
        ' decimals.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "3.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 5 - Material tensile strength
        Text_String = "Tensile strength at room temperature"
        ' The Rm label comes from the global section, and the " Rm [MPa]" suffix is added after
        ' translation.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Rm") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Rm")
        Text_String = Text_String & " Rm [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Rm, Print_Form.Accuracy_02)
        ' Rm is formatted directly from its item field.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "3.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 6 - 
        Text_String = "Design stress at room temperature"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "f20") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "f20")
        Text_String = Text_String & " f20 [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_f20, Print_Form.Accuracy_02)
        ' f20 is formatted with Accuracy_02, like the other stresses.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "3.7."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 7 - 
        Text_String = "Design stress at elevated temperature"
        ' The fTS label uses its own key, distinct from f20, so each can be translated separately.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "fTS") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "fTS")
        Text_String = Text_String & " fTS [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_fTS, Print_Form.Accuracy_02)
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '
        '1  - PARAGRAPH
        Text_String = "3.8."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        'Item 8 - 
        Text_String = "Design stress at test conditions"
        ' The ftest label comes from the global section; its value is the last row of chapter 3.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ftest") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "ftest")
        Text_String = Text_String & " ftest [MPa]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_fTEST, Print_Form.Accuracy_02)
        ' FLATENDUDT_02_fTEST is the field printed here; it is spelled differently from the key
        ' ftest.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '----------------------------------------------------------------------------------------------------- CHAPTER 4
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'Item Number - chapter
        Text_String = "4."
        ' Chapter 4 is numbered by a literal string, like every other chapter, so it stays "4."
        ' whatever page it lands on.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 1 - Test pressure
        Text_String = "Test pressure"
        ' The heading uses the TestPressureCondition key, which is separate from the TestPressure
        ' key used for row 4.3.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestPressureCondition")

        Text_String = Print_Form.FLATENDUDT_02_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line
        PrintLine_STD(0, 0, e)

        '1  - PARAGRAPH
        Text_String = "4.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 1 -  Test pressure standard
        Text_String = "Test pressure standard"
        ' The label for row 4.1 comes from the TestPressureStandard key.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestPressureStandard")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Values
        Text_String = "EN 13480-5"
        ' The standard name is a fixed literal, not a lookup or a form value, so it prints the
        ' same for every calculation and in every language.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '1  - PARAGRAPH
        Text_String = "4.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 2 -  Test pressure type
        Text_String = "Proof test type"
        ' The English default label is "Proof test type", and the TestType key replaces it when a
        ' translation is present.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestType") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestType")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'values
        Text_String = ""
        ' Text_String was cleared just above because it still held the separator. The
        ' SelectedIndex of the combo is compared with enum values, and the same enum value indexes
        ' Items, so the numbering of the enum must follow the order of the combo's items.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Hydrostaticky_Test Then
            ' The default text is the combo's own item at that index, and a language entry
            ' replaces it when present. Items returns an Object, and Option Strict Off lets it
            ' become a String here without a cast.
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(TestPressureType.Hydrostaticky_Test)
            ' The hydrostatic text is translated from the Lista_00_Language section under the key
            ' TestPressureType_00.
            If Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_00")

        End If
        ' This is a separate If, not an ElseIf, so the pneumatic case is checked whether or not
        ' the first check matched.
        If Master_Form.Active_Form.ComboBox_TestPressureType.SelectedIndex = TestPressureType.Pneumaticky_Test Then
            Text_String = Master_Form.Active_Form.ComboBox_TestPressureType.Items(TestPressureType.Pneumaticky_Test)
            ' The pneumatic text uses the key TestPressureType_01 in the same section.
            If Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("Lista_00_Language", "TestPressureType_01")
        End If
        ' If the index matches neither enum value, for example -1 when nothing is selected, the
        ' value column prints the empty string set before the checks.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '
        '1  - PARAGRAPH
        Text_String = "4.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item  Test pressure
        Text_String = "Test pressure"
        ' The TestPressure key labels the row, and " Ptest [bar]" is appended after it.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestPressure") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "TestPressure")
        Text_String = Text_String & " Ptest [bar]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '  VALUE
        Text_String = VB.Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        ' The test pressure is read from the active form's TextBox at print time, not from
        ' Print_Form. CDbl parses the text with the current culture, and an empty or non-numeric
        ' box raises InvalidCastException.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Three variant blocks follow. Each has a label row across columns 2 to 4, then a row with
        ' the formula text, the separator and the value.
        Text_String = "Variant"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        ' The variant numerals I, II and III are appended after translation and are not
        ' translated.
        Text_String = Text_String & " I"
        ' The variant label spans columns 2 to 4 and has no separator or value of its own.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = "Ptest=1,25xPSxf20/fTS"
        ' The formula is fixed display text, written with a comma as the decimal mark. It is never
        ' translated or evaluated, and the number beside it comes from FLATENDUDT_02_P_W1.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value Variant 01
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_P_W1, Print_Form.Accuracy_02)
        ' P_W1 is formatted with Accuracy_02, like the other pressures.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String & " II"
        ' The variant II label is built exactly like variant I, with only the numeral changed.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = "Ptest=1,43*PS"
        ' The variant II formula text is printed as it stands, and its value comes from
        ' FLATENDUDT_02_P_W2.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Value Variant 02
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_P_W2, Print_Form.Accuracy_02)
        ' P_W2 is formatted with the same pattern as P_W1, so the variants line up.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Variant"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Variant") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Variant")
        Text_String = Text_String & " III"
        ' Variant III follows the same layout as the other two variants.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = "Pipeline test pressure"
        ' Variant III has a translatable label in column 2 where the other variants print a
        ' formula.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "PipeLineTestPressure")
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        ' The value comes from the same TextBox as row 4.3, so both rows always show the same
        ' number.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

    End Sub


    ''' <summary>
    ''' Page 3 prints the thickness checks at design and at test conditions, then the maximum
    ''' operating pressure. Each check prints emin, eord, a pass line and the utilization.
    ''' </summary>
    Public Sub PrintFlatEndUdtPage_03(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'CHAPTER 5
        'Item Number - chapter
        Text_String = "5."
        ' Page 3 opens chapter 5 with a blank line and the bold number, like the other pages.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 1 - Thickness
        Text_String = "Thickness"
        ' The Thickness title is read from the PrintFlatEndUDT_02_Page_03 section, not from the
        ' global strings.
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "Thickness") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "Thickness")

        Text_String = Print_Form.FLATENDUDT_02_Item_Name & " - " & Text_String
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line
        PrintLine_STD(0, 0, e)
        '1  - PARAGRAPH
        Text_String = "5.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 1 - 
        Text_String = "Flat end wall thickness at design conditions"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "CalThickness") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "CalThickness")
        ' Sub-headings for each check span columns 2 to 4 in the normal font, unlike the bold
        ' chapter headings.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 2 - Minimum required thickness without allowances and tolerances
        Text_String = "Minimum required thickness without allowances and tolerances"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness01") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness01")

        ' Heading rows printed across columns 2 to 4 carry their own colon because no separator is
        ' printed for them.
        Text_String = Text_String & " emin [mm]:"
        ' The label for emin ends in a colon, and the formula row below it carries the separator
        ' and the value.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 2 -  Anwendung
        Text_String = "emin=A*Du*SQRT(PS/(Rp(TS)/X))/SQRT(Z)"
        ' The formula text names PS and Rp(TS) for design conditions. The value beside it is
        ' FLATENDUDT_02_emin_TS, which is read from the form and not computed from this text.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_emin_TS, Print_Form.Accuracy_02)
        ' emin_TS is formatted with Accuracy_02.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 3 - Minimum ordered thickness with allowances and tolerances
        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness02") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness02")

        Text_String = Text_String & " eord [mm]:"
        ' The eord label follows the same pattern as emin, ending with its own colon.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 3 -  Anwendung
        Text_String = "eord=emin+C0+C1+C2"
        ' The eord formula text is the same string in both checks. Only the value beside it
        ' differs between design and test conditions.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_eord_TS, Print_Form.Accuracy_02)
        ' eord_TS is the value that the design check below compares with en1.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 4 - Necessary condition
        Text_String = "Necessary condition"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")

        Text_String = Text_String & " en>eord:"
        ' The condition label ends in "en>eord:", so the next row shows the actual numbers behind
        ' it.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 4 -  Anwendung
        Text_String = Trim(VB.Format(Print_Form.FLATENDUDT_02_en1, Print_Form.Accuracy_02)) & ">" & Trim(VB.Format(Print_Form.FLATENDUDT_02_eord_TS, Print_Form.Accuracy_02))
        ' Trim removes any spaces that Format leaves around the numbers, so they join tightly
        ' around ">". For example, en1 of 12 and eord_TS of 10.5 under "0.00" give "12.00>10.50".
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        If Print_Form.FLATENDUDT_02_en1 > Print_Form.FLATENDUDT_02_eord_TS Then
            Text_String = "DONE"
            If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")
        Else
            Text_String = "NOT DONE"
            If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")
        End If
        ' The pass or fail text goes in the value column, after the same separator as the numeric
        ' rows.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'ITEM 6           Utilization  
        Text_String = "Utilization"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String = Text_String & " [%]"
        ' The Utilization label gets " [%]" appended after translation.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Factor_TS, Print_Form.Accuracy_00)
        ' Factor_TS is formatted with Accuracy_00, not Accuracy_02, and printed without scaling.
        ' It reads as a percentage only when the stored value already is one.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        '                                     PARAGRAPH 2
        '1  - PARAGRAPH
        Text_String = "5.3."
        ' Row 5.3 repeats the 5.2 check at test conditions, using the fields that end in _20
        ' instead of _TS.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 1 - 
        Text_String = "Flat end wall thickness at test conditions"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "TestThickness") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "TestThickness")
        ' The test-condition heading uses its own key, TestThickness, while the rows below reuse
        ' the MinThickness keys from the design check.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 2 - Minimum required thickness without allowances and tolerances
        Text_String = "Minimum required thickness without allowances and tolerances"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness01") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness01")
        Text_String = Text_String & " emin [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 2 -  Anwendung
        Text_String = "emin=A*Du*SQRT(Ptest/(Rp(T20)/X))/SQRT(Z)"
        ' The test formula names Ptest and Rp(T20) where the design formula names PS and Rp(TS).
        ' A, Du, X and Z are the same symbols in both.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_emin_20, Print_Form.Accuracy_02)
        ' emin_20 is the required thickness at test conditions, formatted like emin_TS.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 3 - Minimum ordered thickness with allowances and tolerances
        Text_String = "Minimum ordered thickness with allowances and tolerances"
        If Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness02") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFlatEndUDT_02_Page_03", "MinThickness02")
        Text_String = Text_String & " eord [mm]:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 3 -  Anwendung
        Text_String = "eord=emin+C0+C1+C2"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_eord_20, Print_Form.Accuracy_02)
        ' eord_20 is the value compared with en1 in the test check below.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 4 - Necessary condition
        Text_String = "Necessary condition"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "NecessaryCond")
        Text_String = Text_String & " en>eord:"
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'ITEM 4 -  Anwendung
        Text_String = Trim(VB.Format(Print_Form.FLATENDUDT_02_en1, Print_Form.Accuracy_02)) & ">" & Trim(VB.Format(Print_Form.FLATENDUDT_02_eord_20, Print_Form.Accuracy_02))
        ' The same en1 appears on the left as in the design check, so only the required thickness
        ' on the right changes between the two checks.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        If Print_Form.FLATENDUDT_02_en1 > Print_Form.FLATENDUDT_02_eord_20 Then
            Text_String = "DONE"
            If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondAprove") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondAprove")

        Else
            Text_String = "NOT DONE"
            If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "CondNotAprove")

        End If
        ' A failing test check prints NOT DONE, or its translation, in the value column.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        'ITEM 6           Utilization  
        Text_String = "Utilization"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Utilization") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "Utilization")
        Text_String = Text_String & " [%]"
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Simbol
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_Factor_20, Print_Form.Accuracy_00)
        ' Factor_20 is formatted with Accuracy_00, like Factor_TS in the design check.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------Chapter 6
        'Blank line
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        'CHAPTER 
        Text_String = "6."
        ' Chapter 6 is the last chapter of the report and holds a single row.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Item 1 -        Maximum operating pressure
        Text_String = "Maximum operating pressure"
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MOP")

        Text_String = Print_Form.FLATENDUDT_02_Item_Name & " - " & Text_String
        ' The heading shows the item name and the translated MOP title, in bold.
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'Line
        PrintLine_STD(0, 0, e)
        'Item 1 -        Maximum operating pressure
        Text_String = "Maximum operating pressure"
        ' The same MOP label is looked up again for the row, while the heading above already
        ' carries the item name.
        If Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MOP") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintGlobalString", "MOP")
        ' The text "MOP - " is fixed and placed before the translated label, so it stays in every
        ' language.
        Text_String = "MOP - " & Text_String & " [bar]"
        ' The row label combines the fixed prefix, the translated title and the unit, so a
        ' translation changes only the middle part.
        PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '   
        Text_String = Print_STD_SetUp.SeparatorChar   '":"
        PrintText_STD(3, 3, 7, SpecialChar.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        'VALUE
        Text_String = VB.Format(Print_Form.FLATENDUDT_02_MOP, Print_Form.Accuracy_02)
        ' FLATENDUDT_02_MOP is formatted with Accuracy_02, like the other pressures, under the bar
        ' unit stated in its label.
        PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)


    End Sub
End Module
