''' <summary>
''' Chooses the left and the right colour of the sidebar's palette with the standard ColorDialog;
''' OK hands both to ColorPalette1.
''' </summary>
Public Class form_colorpallette

    Private Sub form_colorpallette_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Aktuelle Farben der Palette anzeigen
        linkspic.BackColor = form_mainform.Usc_sidebar1.ColorPalette1.LeftColor
        rechtspic.BackColor = form_mainform.Usc_sidebar1.ColorPalette1.RightColor
    End Sub

    Private Sub linksbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles linksbut.Click
        ColorDialog1.Color = linkspic.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            linkspic.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub rechtsbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rechtsbut.Click
        ColorDialog1.Color = rechtspic.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            rechtspic.BackColor = ColorDialog1.Color
        End If
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        'Farben an die Palette übergeben
        form_mainform.Usc_sidebar1.ColorPalette1.FarbenUpdateL(linkspic.BackColor)
        form_mainform.Usc_sidebar1.ColorPalette1.FarbenUpdateR(rechtspic.BackColor)
        Me.Close()
    End Sub
End Class
