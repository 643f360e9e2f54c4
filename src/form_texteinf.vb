''' <summary>
''' Insert Text: the text and its font for the next left click on the picture, which draws it there
''' (form_mainform.bildanzeige_MouseDown).
''' </summary>
Public Class form_texteinf

    Private Sub form_texteinf_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fontlbl.Text = FontDialog1.Font.Name & ", " & FontDialog1.Font.SizeInPoints & " pt"
    End Sub

    Private Sub fontbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fontbut.Click
        'Schriftart wählen
        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            fontlbl.Text = FontDialog1.Font.Name & ", " & FontDialog1.Font.SizeInPoints & " pt"
        End If
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        'Text übergeben: der nächste Linksklick auf das Bild zeichnet ihn
        With form_mainform
            .txt = TextBox1.Text
            .txtfont = FontDialog1.Font
            .txteinf = True
        End With
        Me.Close()
    End Sub
End Class
