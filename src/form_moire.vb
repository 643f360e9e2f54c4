Imports AACustomFilters
Public Class form_moire
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            ' Moire blends each pixel half and half with the pixel tb1.Value degrees around the
            ' centre, writing into bild itself; pixels whose turned partner falls outside keep
            ' their colour.
            With form_mainform
                'Moire: tb1 gibt den Winkel in Grad
                BitmapFilter.Moire(.bild, tb1.Value)
                ' bild was changed in place, so the same Bitmap is shown again.
                .bildupdate(.bild, True)
            End With
        Catch

        End Try
    End Sub
End Class
