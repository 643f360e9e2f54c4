Public Class form_helpdialog
    Public Sub New(ByVal text As String)
    End Sub
End Class
