Public Class class_effecthandler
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
