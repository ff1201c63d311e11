''' <summary>
''' Prints one page of the bolt tightening table onto the page graphics. The page gets a blank
''' spacer line, a translated title, another spacer, a five-column header row, and then the slice of
''' BoltTightening_List that belongs to the current page. Every label starts from an English default
''' and is replaced only when LanguagePrint_Get_Word returns a non-empty translation. The slice is
''' chosen from Print_Form.BoltTighteningList_PrintedPage and
''' Print_Form.TotalBoltTighteningItemPerPage_STD, so the page number must be set before each page
''' is printed.
''' </summary>
Module PrintBoltTighteningList_STD

    ''' <summary>
    ''' Scratch buffer shared by every cell printed in this module; each cell overwrites it just
    ''' before its print call, so its value between calls carries no meaning.
    ''' </summary>
    Private Text_String As String = ""


    ' ####################################################################
    ' ##########     PRINT TABLE OF BOLT TIGHTENING OF BOLTS    ##########
    ' ####################################################################


    Public Sub PrintBoltTighteningList(ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Define variables
        Dim i As Integer = 0
        Dim j As Integer = 0

        ' ###################################################
        ' #########     THIS SECTION IS ONLY USED TO     ########
        ' #########     ADD THE SPACE BELOW THE HEADER     ########
        ' #########     OF THE PRINTED PAGE.         ########
        ' ###################################################
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' ###################################################
        ' ###################################################
        ' ###################################################

        ' ========== Print the title ========== 
        Text_String = "Table of bolt tightening"
        ' The lookup is called twice, once to test and once to fetch; an empty result keeps the
        ' English default assigned just above.
        If LanguagePrint_Get_Word("PrintBoltTighteningList", "TableOfBoltTightening") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTighteningList", "TableOfBoltTightening")
        End If
        PrintText_STD(0, 0, 7, Print_STD_SetUp.Font_Bold_16, 5, Text_String, Brushes.Black, Brushes.White, False, e)
        ' ##############################################################

        ' ###################################################
        ' ###################################################
        ' ###################################################

        ' ###################################################
        ' #########     THIS SECTION IS ONLY USED TO     ########
        ' #########     ADD SPACE BELOW THE MAIN TITLE     ########
        ' ###################################################
        PrintText_STD(0, 0, 5, Print_STD_SetUp.Font_Normal_11, 4, "", Brushes.Black, Brushes.White, False, e)
        ' ###################################################
        ' ###################################################
        ' ###################################################

        ' ========== Column name 1 "Bolt size" ==========
        Text_String = "Bolt size"
        If LanguagePrint_Get_Word("PrintBoltTighteningList", "BoltSize") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTighteningList", "BoltSize")
        End If
        ' Header cells use the Colour_01 background, and the table rows below reuse the same
        ' column numbers with a white background so each value prints under its heading.
        PrintBoltTightening_Table(1, 1, 10, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Print_STD_SetUp.Colour_01, True, e)

        ' ========== Column name 2 "Bolt standard" ==========
        Text_String = "Bolt standard"
        If LanguagePrint_Get_Word("PrintBoltTighteningList", "BoltStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTighteningList", "BoltStandard")
        End If
        PrintBoltTightening_Table(2, 2, 10, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Print_STD_SetUp.Colour_01, True, e)

        ' ========== Column name 3 "Material" ==========
        Text_String = "Material"
        If LanguagePrint_Get_Word("PrintBoltTighteningList", "MaterialName") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTighteningList", "MaterialName")
        End If
        PrintBoltTightening_Table(3, 3, 10, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Print_STD_SetUp.Colour_01, True, e)

        ' ========== Column name 4 "Material standard" ==========
        Text_String = "Material standard"
        If LanguagePrint_Get_Word("PrintBoltTighteningList", "MaterialStandard") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTighteningList", "MaterialStandard")
        End If
        PrintBoltTightening_Table(4, 4, 10, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Print_STD_SetUp.Colour_01, True, e)

        ' ========== Column name 5 "Tightening torque"==========
        Text_String = "Tightening torque"
        If LanguagePrint_Get_Word("PrintBoltTighteningList", "TighteningTorque") <> "" Then
            Text_String = LanguagePrint_Get_Word("PrintBoltTighteningList", "TighteningTorque")
        End If
        ' The symbol and unit are appended after the lookup, so they appear in every language and
        ' a translation should not contain them itself.
        Text_String += " Mtnom [Nm]"
        PrintBoltTightening_Table(5, 5, 10, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Print_STD_SetUp.Colour_01, True, e)


        ' ========== Print table contents ==========
        j = (Print_Form.BoltTighteningList_PrintedPage - 1) * Print_Form.TotalBoltTighteningItemPerPage_STD

        ' j is the index of the first item on this page: for page 3 with 20 items per page, j = (3
        ' - 1) * 20 = 40. The loop runs only up to UBound - 1, so the element at the upper bound
        ' is not printed. When j is already past that bound, as on a page beyond the data, no rows
        ' print and only the header remains.
        For i = j To UBound(BoltTightening_List) - 1

            ' Stops after one page's worth of rows: with j = 40 and 20 per page the exit happens
            ' at i = 60, leaving rows 40 to 59 on this page.
            If i = j + Print_Form.TotalBoltTighteningItemPerPage_STD Then
                Exit For
            End If

            ' ========== Bolt size ==========
            Text_String = BoltTightening_List(i).Bolt_Size
            ' Bolt size and the torque value print in the bold font; the three descriptive columns
            ' use the normal font.
            PrintBoltTightening_Table(1, 1, 10, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

            ' ========== Bolt standard ==========
            Text_String = BoltTightening_List(i).Bolt_Size_STD
            PrintBoltTightening_Table(2, 2, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

            ' ========== Material ==========
            Text_String = BoltTightening_List(i).Bolt_Material
            PrintBoltTightening_Table(3, 3, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

            ' ========== Material standard ==========
            Text_String = BoltTightening_List(i).Bolt_Material_STD
            PrintBoltTightening_Table(4, 4, 10, Print_STD_SetUp.Font_Normal_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

            ' ========== Mt_nom ==========
            Text_String = BoltTightening_List(i).Bolt_ScrewMTnom
            PrintBoltTightening_Table(5, 5, 10, Print_STD_SetUp.Font_Bold_11, 5, Text_String, Brushes.Black, Brushes.White, True, e)

        Next
        ' ##############################################################

    End Sub

End Module
