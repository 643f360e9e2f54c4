Public Class form_resize
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' bildanzeigen setzt bildsize, damit die Zoomknöpfe von der neuen Größe ausgehen.
        Try
            With form_mainform
                Dim zoom As New class_imagezoom
                ' Unter Mono (libgdiplus) hat ein neues Bitmap 0 dpi, und das SetResolution mit dem
                ' Wert des Quellbildes wirft dann; Windows gibt 96 dpi.
                If .bild.HorizontalResolution = 0 Then .bild.SetResolution(96, 96)
                .bildanzeigen(zoom.ScaleByPercent(.bild, prozentnud.Value))
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
