''' <summary>
''' Draws the name-plate section of a printout. It prints a numbered, translated heading and a rule,
''' then picks the PL or EN plate image by print language. It scales that image to fit a 170 × 130
''' mm box and draws it at 30, 60 mm. Field values from the active form are then written over it at
''' fixed millimetre positions, using the shared Print_Form.X_0 and Print_Form.Y_0 as the drawing
''' position for each item. The image is drawn before any text, so the text lands on top of it.
''' </summary>
Module PrintNamePlate_STD
    ''' <summary>
    ''' These are the bounds of the box the plate image must fit in; they are converted to points
    ''' before they are compared with the image's own size.
    ''' </summary>
    Private Const NamePlate_Width As Integer = 170 'mm
    Private Const NamePlate_Height As Integer = 130 'mm
    Private Text_String As String = ""
    Private Chapter_Integer As Integer = 1
    Private Paragraph_Integer As Integer = 1

    Sub PrintNamePlate(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' x and y hold millimetre positions, and each one is converted to points just before it is
        ' used.
        Dim x As Long, y As Long 'starting point
        Chapter_Integer = 1     '1
        Paragraph_Integer = 1   '1
        '-------------- start EMPTY LINE -----------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        '-------------- end EMPTY LINE -------------------
        '*************-- start LINE --*************************
        Text_String = "1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        Text_String = "Name plate"
        ' If the lookup gives an empty string, the English fallback text is kept.
        If LanguagePrint_Get_Word("PrintGlobalString", "NamePlate") <> "" Then _
            Text_String = LanguagePrint_Get_Word("PrintGlobalString", "NamePlate")
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
        '-------------- start LINE --------------
        PrintLine_STD(0, 0, e)
        '-------------- end LINE -----------------
        Dim NamePlate_Image As Image
        ' The PL image is the default, so any language other than EN also prints the PL plate.
        NamePlate_Image = My.Resources.NamePlate_PL

        Dim Label01 As New Label
        Dim Width_Point As Integer = Convert_MMToPoint(NamePlate_Width)
        Dim Height_Point As Integer = Convert_MMToPoint(NamePlate_Height)
        If Print_Form.ComboBox_PrintLanguage.Text = "EN" Then
            ' The image held so far is disposed before the variable is given the other resource.
            NamePlate_Image.Dispose()
            NamePlate_Image = My.Resources.NamePlate_EN
        End If
        If Print_Form.ComboBox_PrintLanguage.Text = "PL" Then
            NamePlate_Image.Dispose()
            NamePlate_Image = My.Resources.NamePlate_PL
        End If
        ' Each ratio says how much that side must shrink to fit the box. For example, a 480 × 368
        ' point box and a 960 × 600 image give 0.5 and about 0.613.
        Dim ScaleWidth_Double As Double = Width_Point / NamePlate_Image.Width
        Dim ScaleHeight_Double As Double = Height_Point / NamePlate_Image.Height
        ' Only the width overflows, so both sides are scaled by the width ratio to keep the aspect
        ' ratio.
        If ScaleHeight_Double >= 1 And ScaleWidth_Double < 1 Then
            Height_Point = ScaleWidth_Double * NamePlate_Image.Height
            Width_Point = ScaleWidth_Double * NamePlate_Image.Width
        ElseIf ScaleWidth_Double >= 1 And ScaleHeight_Double < 1 Then
            Height_Point = ScaleHeight_Double * NamePlate_Image.Height
            Width_Point = ScaleHeight_Double * NamePlate_Image.Width
        ElseIf ScaleHeight_Double < 1 And ScaleWidth_Double < 1 Then
            ' When both sides overflow, the smaller ratio wins; in the example 0.5 gives 480 ×
            ' 300. If the two ratios are equal, neither branch runs and the box size is kept,
            ' which already has the image's aspect ratio.
            If ScaleHeight_Double < ScaleWidth_Double Then
                Height_Point = ScaleHeight_Double * NamePlate_Image.Height
                Width_Point = ScaleHeight_Double * NamePlate_Image.Width
            ElseIf ScaleWidth_Double < ScaleHeight_Double Then
                Height_Point = ScaleWidth_Double * NamePlate_Image.Height
                Width_Point = ScaleWidth_Double * NamePlate_Image.Width
            End If
        ElseIf ScaleWidth_Double >= 1 And ScaleHeight_Double >= 1 Then
            Height_Point = NamePlate_Image.Height
            Width_Point = NamePlate_Image.Width
        Else
        End If
        x = 30
        y = 60
        ' Print_Form.X_0 and Y_0 are overwritten here and by every field below, so after this
        ' method they hold the position of the last field.
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        e.Graphics.DrawImage(NamePlate_Image, Print_Form.X_0, Print_Form.Y_0, Width_Point, Height_Point)
        ' The image is disposed right after drawing, so it can't be drawn again in this method.
        NamePlate_Image.Dispose()
        x = 56
        y = 80
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        ' Field positions are page millimetres, not offsets from the image origin at 30, 60.
        ' Moving or resizing the plate therefore means moving every field as well.
        Text_String = Master_Form.Active_Form.TextBox_InvestorName.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '1
        x = 71
        y = 90
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_PipeName.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '2
        x = 81
        y = 97
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_TAGNumber.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '3
        x = 156
        y = 90
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_PEDCat.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '4
        x = 156
        y = 97
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        ' The year comes from the clock at print time, not from any form value.
        Text_String = DateTime.Now.Year.ToString
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '5
        x = 111
        y = 107
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_Pressure.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '6
        x = 111
        y = 114
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        ' CDbl throws on empty or non-numeric text, so this field must hold a number before
        ' printing. Trim drops any spaces the Accuracy_02 pattern leaves around the result.
        Text_String = Format(CDbl(Master_Form.Active_Form.TextBox_TestPressure.Text), Print_Form.Accuracy_02)
        Text_String = Trim(Text_String)
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '7
        x = 156
        y = 114
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = DateTime.Now.Year.ToString
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '8
        x = 111
        y = 121
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_Temperature.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '9
        x = 96
        y = 128
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_FluidName.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '10
        x = 156
        y = 128
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        ' Any state other than Group01 checked, including none checked, prints "2".
        If Master_Form.Active_Form.RadioButton_Group01.Checked = True Then
            Text_String = "1"
        Else
            Text_String = "2"
        End If
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '11
        x = 111
        y = 135
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_MainDimeter.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '12
        x = 111
        y = 142
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_C0.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
        '13
        x = 111
        y = 149
        Print_Form.X_0 = Convert_MMToPoint(x)
        Print_Form.Y_0 = Convert_MMToPoint(y)
        Text_String = Master_Form.Active_Form.TextBox_Insulation.Text
        e.Graphics.DrawString(Text_String, Print_STD_SetUp.Font_Normal_11, Brushes.Black, Print_Form.X_0, Print_Form.Y_0)
    End Sub
End Module
