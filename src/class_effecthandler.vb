Imports System.Drawing.Imaging

Public Class class_effecthandler

    ''' <summary>
    ''' Draws bmp onto itself through a 5 x 5 colour matrix (rows: factors of R, G, B, A, then
    ''' the offsets). The one colour-matrix routine of the program.
    ''' </summary>
    Public Sub MatrixAnwenden(ByVal bmp As Bitmap, ByVal matrix As Single()())
        Dim attribute As New ImageAttributes
        attribute.SetColorMatrix(New ColorMatrix(matrix))
        Using kopie As New Bitmap(bmp), g As Graphics = Graphics.FromImage(bmp)
            g.CompositingMode = Drawing2D.CompositingMode.SourceCopy
            g.DrawImage(kopie, New Rectangle(0, 0, bmp.Width, bmp.Height), 0, 0, bmp.Width, bmp.Height, GraphicsUnit.Pixel, attribute)
        End Using
    End Sub

    Public Sub Invert(ByVal bmp As Bitmap)
    End Sub
    Public Sub Graustufe1(ByVal bmp As Bitmap, ByVal rect As Rectangle)
    End Sub
    Public Sub Graustufe2(ByVal bmp As Bitmap, ByVal rect As Rectangle)
    End Sub
    Public Sub Sepia(ByVal bmp As Bitmap, ByVal rect As Rectangle)
    End Sub
    Public Sub SetColor(ByVal farbe As String, ByVal bmp As Bitmap, ByVal rect As Rectangle)
    End Sub
    Public Sub Gamma(ByVal bmp As Bitmap, ByVal faktor As Double)
    End Sub
    Public Sub Sharpen(ByVal bmp As Bitmap)
    End Sub
    Public Sub Smoothing(ByVal bmp As Bitmap)
    End Sub
    Public Sub Gauss(ByVal bmp As Bitmap)
    End Sub
    Public Sub Emboss(ByVal bmp As Bitmap)
    End Sub
    Public Sub BlendenLeicht(ByVal bmp As Bitmap)
    End Sub
    Public Sub BlendenStark(ByVal bmp As Bitmap)
    End Sub
    Public Sub AutoAdjust(ByVal bmp As Bitmap)
    End Sub
End Class
