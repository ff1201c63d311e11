' Draws the cover page of the standard print template onto the page graphics of a
' PrintPageEventArgs. Cover is the entry point and calls PrintCover only when Print_Form reports
' the STD template. PrintCover then builds the page from top to bottom through PrintText_STD,
' PrintLine_STD and PrintText_MultiLine_STD, with the shared Print_Form.Cur_X/Cur_Y position
' running between the calls. Each section takes a label from LanguagePrint_Get_Word, falls back to
' an English default, and then prints the matching field from Master_Form.Active_Form. The order
' of the calls is the order on the page, so moving a call moves its block.
Imports System.Drawing.Printing
Module PrintCover_STD

    ''' <summary>
    ''' Scratch buffer shared by every section of PrintCover. Each section overwrites it before
    ''' printing, so no text carries over from one section to the next.
    ''' </summary>
    Dim Text_String As String = ""
    '-----------------------------------------------------------------------------------------------------------------------------------
    Sub Cover(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' For any other template this module prints nothing on the page.
        If Print_Form.GetTemplateIndex() = eTemplateIndex.STD Then
            Call PrintCover(e)
        End If
    End Sub
    '-----------------------------------------------------------------------------------------------------------------------------------
    Sub PrintCover(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Logo placement values. They keep their initial 0 when no logo file is set, and only the
        ' logo block uses them.
        Dim Cur_X As Long
        Dim Cur_Y As Long
        Dim Logo_Cap As Integer
        Dim Margin_y As Integer
        Dim Image_Scale_Factor As Double


        Dim Row_Height As Integer = 0

        Row_Height = 20
        ' An empty-text row with Row_Height 20 serves as top spacing before the two title lines.
        Call PrintText_STD(0, 0, Row_Height, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '---------------------------------------------------------------------------------------------------------------------------------
        Text_String = "Metallic industrial piping"
        ' The localized word replaces the English default only when the lookup returns a non-empty
        ' string. The lookup runs twice, once to test it and once to assign it.
        If LanguagePrint_Get_Word("PrintCover_STD", "CalculationNameL1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "CalculationNameL1")
        End If
        ' Upper-casing happens after the language choice, so a translated title is capitalised
        ' too.
        Text_String = Text_String.ToUpper
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Calculation according to EN 13480-3"
        If LanguagePrint_Get_Word("PrintCover_STD", "CalculationNameL2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "CalculationNameL2")
        End If
        Text_String = Text_String.ToUpper
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        '---------------------------------------------------------------------------------------------------------------------------------    
        Row_Height = 50
        ' Sets an absolute vertical position of Convert_MMToPoint(50) instead of continuing below
        ' the title. The details block therefore starts at the same place however tall the title
        ' rows turn out.
        Print_Form.Cur_Y = Convert_MMToPoint(Row_Height)
        Text_String = "Project name"
        If LanguagePrint_Get_Word("PrintCover_STD", "ProjectName") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "ProjectName")
        End If
        ' The colon is appended after translation, so a translated label gets one too.
        Text_String = Text_String & ":"
        ' Label cell, white text on Colour_02. It is followed by an empty row and a PrintLine_STD
        ' call, and every labelled section below repeats this label, spacer and line sequence.
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_Std_SetUp.Colour_02, False, e)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)

        ' Insert
        Text_String = Trim(Master_Form.Active_Form.TextBox_ProjectName.Text)
        ' Project name and address are trimmed, so blanks typed around them in the form are not
        ' printed.
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_14, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Trim(Master_Form.Active_Form.RichTextBox_ProjectAdress.Text)
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Normal_14, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------
        Row_Height = 10
        Call PrintText_STD(0, 0, Row_Height, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '---------------------------------------------------------------------------------------------------------------------------------
        Text_String = "Investor"
        If LanguagePrint_Get_Word("PrintCover_STD", "Investor") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "Investor")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_Std_SetUp.Colour_02, False, e)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)

        ' Insert
        Text_String = Master_Form.Active_Form.TextBox_InvestorName.Text
        Call PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_14, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = Master_Form.Active_Form.RichTextBox_InvestorAdress.Text
        Call PrintText_STD(2, 4, 14, Print_STD_SetUp.Font_Normal_14, 1, Text_String, Brushes.Black, Brushes.White, False, e)

        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Wstawienie dużego logo
        Cur_X = 0
        Cur_Y = 0
        Logo_Cap = 0

        ' Height of the logo box: 15 mm converted to points. Print_Form.Cur_Y is moved down by
        ' this amount later even when no logo is drawn, so the sections below sit in the same
        ' place with or without a logo.
        Margin_y = Convert_MMToPoint(15)
        Image_Scale_Factor = 1
        ' An empty ImageLocation means no logo. The image is loaded from that file path, not from
        ' the image already shown in the PictureBox.
        If Master_Form.Active_Form.PictureBox_Logo.ImageLocation <> "" Then

            ' Using disposes the loaded image after drawing, which also releases the file that
            ' Image.FromFile keeps open.
            Using Logo_Image As Image = Image.FromFile(Master_Form.Active_Form.PictureBox_Logo.ImageLocation)
                ' Scales the logo to exactly Margin_y high while keeping its aspect ratio. For a
                ' 300×100 pixel image the factor is Margin_y/100 and the drawn width is
                ' 3×Margin_y. Logo_Cap is an Integer, so the scaled width is rounded.
                Image_Scale_Factor = Margin_y / Logo_Image.Height
                Logo_Cap = Image_Scale_Factor * Logo_Image.Width

                ' The logo starts 15 mm to the right of the left margin and at the current
                ' vertical print position.
                Cur_X = Convert_MMToPoint(Print_Form.Margines_Left) + Convert_MMToPoint(15)
                Cur_Y = Print_Form.Cur_Y
                e.Graphics.DrawImage(Logo_Image, Cur_X, Cur_Y, Logo_Cap, Margin_y)
            End Using

        End If

        ' Resets to the left margin and moves below the logo box. DrawImage knows nothing about
        ' Print_Form's position, so this update has to be done by hand.
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        Print_Form.Cur_Y = Print_Form.Cur_Y + Margin_y

        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '-----------------------------------------------------------------------------------------------------------------------------------------------
        ' Insert
        Text_String = "Project No."
        If LanguagePrint_Get_Word("PrintCover_STD", "ProjectNumber") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "ProjectNumber")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_Std_SetUp.Colour_02, False, e)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)

        Text_String = Master_Form.Active_Form.TextBox_ProjectNo.Text
        ' Project number goes through the multi-line printer, which takes no row-height argument,
        ' unlike the name and investor fields above.
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Bold_14, 4, Text_String, e)
        '-----------------------------------------------------------------------------------------------------------------------------------------------
        ' Insert
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Document No."
        If LanguagePrint_Get_Word("PrintCover_STD", "DocumentNumber") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "DocumentNumber")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_Std_SetUp.Colour_02, False, e)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)

        Text_String = Master_Form.Active_Form.TextBox_DocumentNo.Text
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Bold_14, 4, Text_String, e)
        '-----------------------------------------------------------------------------------------------------------------------------------------------
        ' Insert
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Revison"
        If LanguagePrint_Get_Word("PrintCover_STD", "Revision") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "Revision")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_Std_SetUp.Colour_02, False, e)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)
        Text_String = Master_Form.Active_Form.TextBox_Revision.Text
        ' The revision description is appended only when it is filled in. Revision "B" with
        ' description "Update" prints "B - Update", and with no description it prints "B".
        If Master_Form.Active_Form.TextBox_RevDescription.Text <> "" Then Text_String = Text_String & " - " & Master_Form.Active_Form.TextBox_RevDescription.Text
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Bold_14, 4, Text_String, e)
        '--------------------
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Text_String = "Create by"
        If LanguagePrint_Get_Word("PrintCover_STD", "CreateBy") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "CreateBy")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_Std_SetUp.Colour_02, False, e)
        ' A second label, for the signature, on the same row. It reuses Text_String once the first
        ' label has been printed.
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintCover_STD", "CreateBySign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "CreateBySign")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 6, Text_String, Brushes.White, Brushes.White, False, e)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)
        ' Podpis
        Text_String = Master_Form.Active_Form.TextBox_Create.Text
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Bold_14, 4, Text_String, e)

        '-----------------------------------------------------------------------------------------------------------------------------------------------
        Call PrintText_STD(0, 0, 20, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' pUSTE POLE
        Text_String = "Checked by"
        ' The checked-by section mirrors the created-by one: a label and a signature label on one
        ' row, a line, then the checker's name in bold.
        If LanguagePrint_Get_Word("PrintCover_STD", "CheckedBy") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "CheckedBy")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.White, Print_Std_SetUp.Colour_02, False, e)
        Text_String = "Signature"
        If LanguagePrint_Get_Word("PrintCover_STD", "CheckedBySign") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintCover_STD", "CheckedBySign")
        End If
        Text_String = Text_String & ":"
        Call PrintText_STD(2, 2, 7, Print_STD_SetUp.Font_Normal_11, 6, Text_String, Brushes.White, Brushes.White, False, e)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        Call PrintLine_STD(0, 0, e)

        ' Podpis
        Text_String = Master_Form.Active_Form.TextBox_Checked.Text
        Call PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Bold_14, 4, Text_String, e)

    End Sub

End Module
