Imports AACustomFilters
Public Class form_timemachine
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            ' With factor 5 the exponent is 1 / (1 + 5 / 5) = 0.5, so a pixel at half the radius
            ' shows the point at 0.71 of the radius, pulling the picture into the centre.
            With form_mainform
                'Zeitsprung: tb1 gibt den Faktor (1 bis 20)
                BitmapFilter.TimeWarp(.bild, Convert.ToByte(tb1.Value), True)
                .bildupdate(.bild, True)
            End With
        Catch

        End Try
    End Sub
End Class
