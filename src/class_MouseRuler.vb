Public Class class_MouseRuler
    Public Aktiviert As Boolean
    Public Sub New(ByVal box As PictureBox)
    End Sub
    Public Sub Dispose()
    End Sub
End Class
