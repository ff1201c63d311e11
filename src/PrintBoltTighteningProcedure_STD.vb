''' <summary>
''' Prints the two pages of the bolt tightening procedure. Page_01 lays out sections 1 and 2 as
''' numbered points, each drawn as a fixed number label followed by its text. That text starts in
''' English and is swapped for a non-empty translation from LanguagePrint_Get_Word, with point texts
''' going through PrintText_MultiLine_STD. Page_02 prints the section 3 heading and then draws the
''' tightening pattern image centred across the page, starting at the print cursor held on
''' Print_Form. The image step then moves that cursor below the picture, so anything printed
''' afterwards starts under it.
''' </summary>
Module PrintBoltTighteningProcedure_STD

    ''' <summary>
    ''' Scratch buffer reused for every label and point text on both pages; each assignment replaces
    ''' the previous content.
    ''' </summary>
    Private Text_String As String = ""

    ' Variables for numbering the individual points in the order
    Private Chapter_Integer As Integer = 1
    ''' <summary>
    ''' Both counters are reset to 1 at the start of Page_01; the point numbers printed on these
    ''' pages are fixed strings such as "1.1." rather than values built from these counters.
    ''' </summary>
    Private Paragraph_Integer As Integer = 1

    ' Variables for parameters of the picture displayed on the printout
    Public Picture_Szer_MM = 150 ' Record the value in [mm]
    ''' <summary>
    ''' Declared without As, so they take the Object type; Page_02 sizes the picture from the
    ''' resource's own pixel size divided by 1.5, not from these millimetre values.
    ''' </summary>
    Public Picture_Wys_MM = 150 ' Record the value in [mm]


    ' ############################################################
    ' ##########     PRINT BOLT TIGHTENING PROCEDURE    ##########
    ' ############################################################


    Public Sub PrintBoltTightening_Page_01(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Set the values of the numbering variables
        Chapter_Integer = 1
        ' Resetting here means each call of Page_01 restarts the counters at chapter 1, paragraph
        ' 1, even when the page is printed again.
        Paragraph_Integer = 1


        ' -------------------------------------------------------------
        ' --------------        Print Paragraph        --------------
        ' -------------------------------------------------------------

        ' ------------------        First empty line for the printout        ------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)


        ' ==========     Print the title     ========== 
        Text_String = "Procedure of bolt tightening of flange-bolt connection"
        ' Only the text is translated, looked up under the section name
        ' PrintBoltTightening_Page_01; an empty result keeps the English default shown above.
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "BoltTighteningProcedure") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "BoltTighteningProcedure")
        End If
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ============================================================

        ' ------------------        Line 1        ------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "1."
        ' Section numbers print in bold with the argument pair 1, 1 and their texts with 2, 4. The
        ' points below use the same pairs, so section and point numbers and texts share the same
        ' placement arguments.
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Preparatory activities for bolting the flange-bolt connection"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' A rule is drawn under each section heading, separating it from its points.
        PrintLine_STD(0, 0, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "1.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Check that the connection elements like flanges, gaskets and bolts are fit together"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_1")
        End If
        ' Point texts go through the multi-line printer, which takes no line-height, brush or flag
        ' arguments, because some of them, such as 2.2 and 2.6, can be longer than a single
        ' printed line.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "1.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Clean all mating surfaces: flange faces, bolt cores, nuts, washers"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "1.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Carefully place a new gasket between the flanges to prevent damage to the surface"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "1.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Make sure the gasket is centered on the flange"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "1.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Lubricate the cores of the bolts and insert them carefully into the holes and number clockwise"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_1_5")
        End If
        ' Point 1.5 is the last of section 1; the blank line that follows separates it from the
        ' section 2 heading.
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------


        ' ==========     An empty line separating two sections     ==========
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' ============================================================


        ' ==========     Print the title     ========== 
        Text_String = "2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Procedure for tightening the bolts of the flange-bolt connection"
        ' Section 2 keys follow the same pattern as section 1: Point_2 for the heading and
        ' Point_2_1 to Point_2_6 for its points.
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        PrintLine_STD(0, 0, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "2.1."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Pre-tighten the nuts by hand in accordance with the opposing bolt torque pattern"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_1") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_1")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "2.2."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Using a torque wrench, tighten the nuts with a torque not exceeding 30% of the recommended Mtnom, in accordance with the tightening pattern of opposite bolts"
        ' The percentages 30, 60 and 100 in points 2.2 to 2.4 are part of the text itself and are
        ' not computed from the torque values in the bolt tightening table.
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_2") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_2")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "2.3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Using a torque wrench, tighten the nuts with a torque not exceeding 60% of the recommended Mtnom, in accordance with the tightening pattern of opposite bolts"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_3")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "2.4."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Tighten the nuts with torque 100% of the recommended Mtnom according to the opposing bolt torque pattern"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_4") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_4")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "2.5."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Complete the fourth pass with torque 100% of recommended Mtnom in the torsion pattern on opposite bolts"
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_5") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_5")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

        ' ========== Number of the point ==========
        Text_String = "2.6."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "In the event that even one nut has been turned during the fourth pass, make the final pass of the fifth with a full torque Mtnom of adjacent bolts (consecutively) clockwise"
        ' Like every other point, this longest text, describing the conditional fifth pass, prints
        ' through the multi-line printer under the same number and text arguments.
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_6") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_01", "Point_2_6")
        End If
        PrintText_MultiLine_STD(2, 4, Print_STD_SetUp.Font_Normal_11, 4, Text_String, e)

        ' ------------------------------------------------------------

    End Sub


    ''' <summary>
    ''' Unlike Page_01, this page does not reset the numbering counters; its section number "3." is
    ''' a fixed string like the others.
    ''' </summary>
    Public Sub PrintBoltTightening_Page_02(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' ------------------        First empty line for the printout        ------------------
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' ----------------------------------------------------------

        ' ==========     Print the title     ========== 
        Text_String = "3."
        PrintText_STD(1, 1, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ========== Print the text of the point ==========
        Text_String = "Opposing bolt tightening pattern"
        ' Keys for this page are looked up under PrintBoltTightening_Page_02, a different section
        ' name from page 1.
        If LanguagePrint_Get_Word("PrintBoltTightening_Page_02", "Point_3") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTightening_Page_02", "Point_3")
        End If
        PrintText_STD(2, 4, 7, Print_STD_SetUp.Font_Bold_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        ' ------------------------------------------------------------

        PrintLine_STD(0, 0, e)

        ' ----------------------------------------------------------

        ' ------------------------------------------------------------
        ' -------------     PASTE A TIGHTING PATTERN     -------------
        ' ------------------------------------------------------------

        ' ------------------------------------------------------------

        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)

        ' Picture size after scaling; assigning the Double result of / to Integer rounds to the
        ' nearest whole number, with halves going to the even number.
        Dim Picture_Width As Integer
        Dim Picture_Height As Integer

        ' Top-left corner where the picture is drawn, computed from the page width and the saved
        ' cursor below.
        Dim OpposingBolt_X As Long
        Dim OpposingBolt_Y As Long

        ' The image comes from the project resources and is released as soon as it has been drawn.
        Dim Picture_Image As Image = My.Resources.TightingPattern
        ' Both sides are divided by 1.5, so the aspect ratio is kept: a 600 by 450 pixel image
        ' becomes 400 by 300.
        Picture_Width = Picture_Image.Width / 1.5
        Picture_Height = Picture_Image.Height / 1.5

        ' ========== save the cursor position ========== 
        Print_Form.X_0 = Print_Form.Cur_X
        Print_Form.Y_0 = Print_Form.Cur_Y

        ' ========== Save the cursor position to the temporary variables ========== 
        OpposingBolt_X = (Print_Form.Page_Szerokosc / 2) - (Picture_Width / 2)
        OpposingBolt_Y = Print_Form.Y_0

        ' ========== Print the picture ==========
        e.Graphics.DrawImage(Picture_Image, OpposingBolt_X, OpposingBolt_Y, Picture_Width, Picture_Height)
        ' Dispose follows DrawImage directly, so Picture_Image must not be used after this line.
        Picture_Image.Dispose()

        ' ========== Record the current position after the image ========== 
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        ' Cur_Y moves past the picture so the next print starts under it: with Y_0 = 300 and
        ' Picture_Height 300 the cursor ends at 600. The scaled pixel height is added to the
        ' cursor without conversion.
        Print_Form.Cur_Y = Print_Form.Y_0 + Picture_Height

    End Sub

End Module
