Public Class form_reflection
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub farbebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles farbebut.Click
        ColorDialog1.Color = farbepic.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then farbepic.BackColor = ColorDialog1.Color
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Das Ergebnis ist 100 px höher und wird das offene Bild (mit neuer bildsize für den Zoom).
        Try
            With form_mainform
                Dim reflection As New class_reflection
                ' Unter Mono (libgdiplus) hat ein neues Bitmap 0 dpi, und das SetResolution mit dem
                ' Wert des Quellbildes wirft dann; Windows gibt 96 dpi.
                If .bild.HorizontalResolution = 0 Then .bild.SetResolution(96, 96)
                .bildanzeigen(reflection.DrawReflection(.bild, farbepic.BackColor))
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
