''' <summary>
''' Shows a text read-only under the given title (Extra -> Log).
''' </summary>
Public Class form_textwindow
    Public Sub New(ByVal text As String, ByVal title As String)
        InitializeComponent()
        TextBox1.Text = text
        Me.Text = title
    End Sub
End Class
