''' <summary>
''' Switches the menus of form_mainform to the language named: "deutsch" or "englisch".
''' </summary>
Public Class class_sprachhandler
    Public Sub SetLanguage(ByVal name As String)
        If name = "deutsch" Then
            Dim sprache As New class_deutsch
            sprache.SetLanguage()
        ElseIf name = "englisch" Then
            Dim sprache As New class_englisch
            sprache.SetLanguage()
        End If
    End Sub
End Class
