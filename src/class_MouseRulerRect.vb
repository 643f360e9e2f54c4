Public Class class_MouseRulerRect
    Public Aktiviert As Boolean
    Public Sub New(ByVal box As PictureBox)
    End Sub
    Public Sub Dispose()
    End Sub
End Class
