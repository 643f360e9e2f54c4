Public Class class_eventhandler
    Public Sub ShowError(ByVal text As String, ByVal ex As Exception)
    End Sub
    Public Sub ShowInfo(ByVal text As String, ByVal title As String)
    End Sub
End Class
