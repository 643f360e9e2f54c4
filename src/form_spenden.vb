''' <summary>
''' Asks for support (Help -> Support Project); the link opens the homepage as Help -> Homepage does.
''' </summary>
Public Class form_spenden
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        form_mainform.HomepageToolStripMenuItem.PerformClick()
    End Sub
End Class
