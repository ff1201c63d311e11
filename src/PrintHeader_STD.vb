' Prints the header for the standard print template, guarded by the same template check that
' Header performs. PrintHeader first draws an optional logo at a fixed height, aligned to the
' right margin. It then resets the shared Print_Form cursor to the top left and writes the
' investor name, project number, document number and revision, with a rule underneath. Field
' labels use translations when they exist. The method always leaves Cur_Y at 35 mm, so the page
' body starts at the same place on every page.
Imports System.Drawing.Printing

Module PrintHeader_STD
    Dim Text_String As String = ""

    Public Sub Header(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If Print_Form.GetTemplateIndex() = eTemplateIndex.STD Then
            PrintHeader(e)
        End If
    End Sub

    Public Sub PrintHeader(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The logo's top edge is taken from Print_Form.Cur_Y, so it reflects this empty-text call.
        Call PrintText_STD(0, 0, Print_Form.Margines_Top, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Dim iLogo_Pozycja_Width As Long = 0
        Dim iLogo_Pozycja_Heigth As Long = 0
        Dim iLogo_Width As Integer = 0
        ' The logo height is fixed at 15 mm, and the width is scaled to keep the image's
        ' proportions.
        Dim iLogo_Heigth As Integer = Convert_MMToPoint(15)
        Dim RatioImage As Double = 1

        Dim IfLogo As Boolean = Master_Form.Active_Form.PictureBox_Logo.ImageLocation <> ""
        If IfLogo = True Then
            ' Using disposes the loaded image after it is drawn, which releases the file on every
            ' page.
            Using LogoImage As Image = Image.FromFile(Master_Form.Active_Form.PictureBox_Logo.ImageLocation)
                ' A 300 by 100 pixel logo gives a ratio of 15 mm in points divided by 100, so its
                ' width is three times that height.
                RatioImage = iLogo_Heigth / LogoImage.Height
                iLogo_Width = RatioImage * LogoImage.Width
                ' Subtracting the logo width from the right margin edge makes the logo end exactly
                ' at that margin.
                iLogo_Pozycja_Width = Print_Form.Page_Szerokosc - Convert_MMToPoint(Print_Form.Margines_Right) - iLogo_Width
                iLogo_Pozycja_Heigth = Print_Form.Cur_Y
                e.Graphics.DrawImage(LogoImage, iLogo_Pozycja_Width, iLogo_Pozycja_Heigth, iLogo_Width, iLogo_Heigth)
            End Using
        End If

        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Text starts again from the top, whether or not a logo was drawn.
        Print_Form.Cur_Y = 0
        Call PrintText_STD(0, 0, Print_Form.Margines_Top, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        Text_String = Trim(Master_Form.Active_Form.TextBox_InvestorName.Text)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Project No."
        ' IfLogo is reused here only as a flag for whether a translation exists.
        IfLogo = Language_STD.LanguagePrint_Get_Word("PrintCover_STD", "ProjectNumber") <> ""
        If IfLogo = True Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintCover_STD", "ProjectNumber")
        Text_String = Text_String & ": " & Trim(Master_Form.Active_Form.TextBox_ProjectNo.Text)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Document No."
        IfLogo = Language_STD.LanguagePrint_Get_Word("PrintCover_STD", "DocumentNumber") <> ""
        If IfLogo = True Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintCover_STD", "DocumentNumber")
        Text_String = Text_String & ": " & Trim(Master_Form.Active_Form.TextBox_DocumentNo.Text)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Revison"
        IfLogo = Language_STD.LanguagePrint_Get_Word("PrintCover_STD", "Revision") <> ""
        If IfLogo = True Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintCover_STD", "Revision")
        Text_String = Text_String & ": " & Trim(Master_Form.Active_Form.TextBox_Revision.Text)
        ' The revision description is appended after a dash only when it is not blank.
        If Trim(Master_Form.Active_Form.TextBox_RevDescription.Text) <> "" Then Text_String = Text_String & " - " & Trim(Master_Form.Active_Form.TextBox_RevDescription.Text)
        Call PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Call PrintLine_STD(0, 0, e)

        ' This sets a fixed body start and ignores how far the header text advanced.
        Print_Form.Cur_Y = Convert_MMToPoint(35)
    End Sub

End Module
