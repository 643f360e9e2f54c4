Public Class usc_ColorPalette
    Public LeftColor As Color = Color.Black
    Public Sub FarbenUpdateL(ByVal farbe As Color)
    End Sub
    Public Sub FarbenUpdateR(ByVal farbe As Color)
    End Sub
End Class
