' Works out Page_Scale, the factor that shrinks an A4 sheet, converted to points, to fit the
' current page width and height.
Imports System.Drawing.Printing
Imports VB = Microsoft.VisualBasic

Partial Public Class Print_Form
    Inherits System.Windows.Forms.Form

    'wymiary strony

    Public Sub PrintScale()

        Dim A4_Szerokosc As Single
        Dim A4_Wysokosc As Single

        A4_Szerokosc = Convert_MMToPoint(210)
        A4_Wysokosc = Convert_MMToPoint(297)

        Dim X, Y As Single

        X = 1
        Y = 1

        If A4_Szerokosc > Page_Szerokosc = True Then
            X = Page_Szerokosc / A4_Szerokosc
        End If

        If A4_Wysokosc > Page_Wysokosc = True Then
            Y = Page_Wysokosc / A4_Wysokosc
        End If

        ' Taking the smaller ratio keeps the proportions and never enlarges. A page half A4's
        ' width at full height gives X 0.5, Y 1, so the scale is 0.5.
        Page_Scale = Math.Min(X, Y)
    End Sub

End Class
