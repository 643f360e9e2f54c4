Public Class form_neuesbild

    Private Sub farbbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles farbbut.Click
        'Hintergrundfarbe wählen; der Button zeigt sie
        ColorDialog1.Color = farbbut.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            farbbut.BackColor = ColorDialog1.Color
        End If
    End Sub

    ''' <summary>
    ''' Makes a picture of the chosen size in the background colour the open one, through the same
    ''' steps as a file opened with bildoeffnen. It has no file, so dateipfad is emptied.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Dim neuesbild As New Bitmap(CInt(nud_breite.Value), CInt(nud_hoehe.Value))
        Using g As Graphics = Graphics.FromImage(neuesbild)
            g.Clear(farbbut.BackColor)
        End Using

        With form_mainform
            .dateipfad = ""
            .bildanzeigen(neuesbild, "Picture1")
        End With
        Me.Close()
    End Sub
End Class
