''' <summary>
''' Hands the six minimum and maximum sliders to class_colorlevel.ImageColorLevel on the main
''' window's picture, then redisplays it through bildupdate. A failure goes to ShowError with
''' core.errortext.
''' </summary>
Public Class form_farbfilter
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Jeder Kanal wird in sein Minimum-Maximum geklemmt; 0 und 255 lassen ihn, wie er ist.
        Try
            With form_mainform
                Dim level As New class_colorlevel
                ' The arguments come in pairs, minimum before maximum, in the order red, green,
                ' blue.
                level.ImageColorLevel(.bild, tbrotmin.Value, tbrotmax.Value, tbgruenmin.Value, tbgruenmax.Value, tbblaumin.Value, tbblaumax.Value)
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
