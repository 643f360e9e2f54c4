Public Class form_speichern
    Public Sub New(ByVal name As String, ByVal bild As Bitmap)
    End Sub
End Class
