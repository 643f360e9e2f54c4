' Applies BitmapFilter.Pixelate to the main form's shared image using the slider value, then
' redisplays it; the other button calls core.RestorePicture.
Imports System.Windows.Forms
Imports AACustomFilters
Public Class form_pixelate
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Any exception, such as a slider value beyond Int16 range, is swallowed and skips the
        ' redisplay.
        Try
            With form_mainform
                Dim zahl As Int16
                zahl = Convert.ToInt16(tb1.Value)
                BitmapFilter.Pixelate(.bild, zahl, True)
                .bildupdate(.bild, True)
            End With
        Catch

        End Try

    End Sub
End Class
