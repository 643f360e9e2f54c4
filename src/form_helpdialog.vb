''' <summary>
''' A hint with OK (the "?" in Options -> Settings): form_textwindow under a fixed title.
''' </summary>
Public Class form_helpdialog
    Public Sub New(ByVal text As String)
        MyBase.New(text, "Help")
        InitializeComponent()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Me.Close()
    End Sub
End Class
