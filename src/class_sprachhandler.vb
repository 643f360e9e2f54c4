Public Class class_sprachhandler
    Public Sub SetLanguage(ByVal name As String)
    End Sub
End Class
