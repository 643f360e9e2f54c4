Imports AACustomFilters
Public Class form_swirl
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            ' Swirl turns each pixel inside the circle that fits bild by tb1.Value degrees times
            ' (1 - distance / radius), so 90 at half the radius turns 45 and the rim none;
            ' smoothing True samples bilinearly.
            With form_mainform
                'Bild um die Mitte verwirbeln, tb1 gibt die Drehung in Grad
                BitmapFilter.Swirl(.bild, tb1.Value, True)
                ' The filter wrote into bild in place, so the same Bitmap is shown again.
                .bildupdate(.bild, True)
            End With
        Catch

        End Try
    End Sub
End Class
