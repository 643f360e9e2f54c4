''' <summary>
''' Tells the user of errors and notes; errors also go into the log (Extra -> Log).
''' </summary>
Public Class class_eventhandler
    Dim core As New class_core

    Public Sub ShowError(ByVal text As String, ByVal ex As Exception)
        ' Erst ins Log, dann die Meldung: sie wartet, bis der Benutzer sie schließt.
        core.AddLog(text & vbNewLine & ex.Message)
        MsgBox(text & vbNewLine & vbNewLine & ex.Message, MsgBoxStyle.Critical, "Error")
    End Sub

    Public Sub ShowInfo(ByVal text As String, ByVal title As String)
        MsgBox(text, MsgBoxStyle.Information, title)
    End Sub
End Class
