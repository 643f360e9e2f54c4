Public Class form_textwindow
    Public Sub New(ByVal text As String, ByVal title As String)
    End Sub
End Class
