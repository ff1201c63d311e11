Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic

Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

    'wymiary strony

    Public Sub PrintScale()

        Dim Page_Szerokosc_int As Single
        Dim Page_Wysokosc_int As Single

        Page_Szerokosc_int = Convert_MMToPoint(210)
        Page_Wysokosc_int = Convert_MMToPoint(297)

        Dim X, Y As Single

        X = 1
        Y = 1

        ' X stays 1 unless Page_Szerokosc is below the converted A4 width, then becomes their
        ' ratio, under one.
        If Page_Szerokosc_int > Page_Szerokosc = True Then
            X = Page_Szerokosc / Page_Szerokosc_int
        End If

        If Page_Wysokosc_int > Page_Wysokosc = True Then
            Y = Page_Wysokosc / Page_Wysokosc_int
        End If

        ' The smaller ratio wins, so Page_Scale never exceeds one; X 0.8, Y 0.9 gives 0.8.
        Page_Scale = Math.Min(X, Y)
    End Sub

End Class
