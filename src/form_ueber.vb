''' <summary>
''' Help -> About: the main window's title and the assembly's version.
''' </summary>
Public Class form_ueber
    Private Sub form_ueber_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = form_mainform.Text
        Label2.Text = "Version " & My.Application.Info.Version.ToString
    End Sub
End Class
