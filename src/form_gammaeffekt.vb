''' <summary>
''' Applies gamma correction from the slider to the main window's picture through
''' class_effecthandler.Gamma, then redisplays it through bildupdate.
''' </summary>
Public Class form_gammaeffekt
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core
    Dim effekthandler As New class_effecthandler

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Der Regler zählt in Zehnteln: 1 bis 50 ergibt Gamma 0.1 bis 5.0, die Mitte 10 ist 1.0.
        Try
            With form_mainform
                ' The slider value divided by 10 is a Double, so 15 gives gamma 1.5 and a channel
                ' value of 64 becomes 101. Alpha bytes are left unchanged.
                effekthandler.Gamma(.bild, tb1.Value / 10)
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
