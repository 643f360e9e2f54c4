Public Class form_linear
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    ''' <summary>
    ''' Shears the picture: the top row stays, the bottom row moves right by tb1 percent of the
    ''' width. The size stays; what moves out on the right is cut off, the free corner turns white.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            With form_mainform
                Dim versatz As Single = .bild.Width * tb1.Value / 100.0F
                Using kopie As New Bitmap(.bild), g As Graphics = Graphics.FromImage(.bild)
                    g.Clear(Color.White)
                    'Parallelogramm: oben links, oben rechts, unten links
                    g.DrawImage(kopie, New PointF() {New PointF(0, 0), New PointF(.bild.Width, 0), New PointF(versatz, .bild.Height)})
                End Using
                .bildupdate(.bild, True)
            End With
        Catch

        End Try
    End Sub
End Class
