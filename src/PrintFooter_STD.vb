' Prints the footer for the standard print template. Footer checks that STD is the active
' template, then passes the current and total page counts to PrintFooter. PrintFooter moves the
' shared Print_Form cursor to the left margin, 15 mm above the page's bottom edge. It draws a rule
' and then writes a credit line, a page label and the page numbers through PrintText_STD.
Imports System.Drawing.Printing

Module PrintFooter_STD
    Dim Text_String As String = ""

    Public Sub Footer(ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        If Print_Form.GetTemplateIndex() = eTemplateIndex.STD Then
            PrintFooter(e, Print_Form.CurrentPage, Print_Form.TotalPage)
        End If
    End Sub

    Public Sub PrintFooter(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal Page As Long, ByVal PageAll As Long)
        Print_Form.Cur_X = Convert_MMToPoint(Print_Form.Margines_Left)
        Print_Form.Cur_Y = Print_Form.Page_Wysokosc - Convert_MMToPoint(15)

        Call PrintLine_STD(0, 0, e)

        Text_String = My.Application.Info.AssemblyName.ToString & " created by: " & WWW_Adress
        Call PrintText_STD(1, 2, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)

        Text_String = "Page / Pages:"
        ' Keeps the English label when the language lookup returns an empty string. Otherwise it
        ' uses the translation with a colon added.
        If Language_STD.LanguagePrint_Get_Word("PrintFooter_STD", "Page/Pages") <> "" Then Text_String = Language_STD.LanguagePrint_Get_Word("PrintFooter_STD", "Page/Pages") + ":"
        Call PrintText_STD(1, 3, 7, Print_STD_SetUp.Font_Normal_11, 6, Text_String, Brushes.Black, Brushes.White, False, e)

        ' Page 3 of 10, for example, prints as "3 / 10".
        Text_String = Page.ToString & " / " & PageAll.ToString
        Call PrintText_STD(4, 4, 7, Print_STD_SetUp.Font_Normal_11, 4, Text_String, Brushes.Black, Brushes.White, False, e)
    End Sub


End Module
