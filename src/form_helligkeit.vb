Public Class form_helligkeit
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core
    Dim effekthandler As New class_effecthandler

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Der Reglerwert (-100 bis 100) wird zu R, G und B addiert; 0 lässt das Bild, wie es ist.
        Try
            With form_mainform
                effekthandler.Addieren(.bild, tb1.Value, tb1.Value, tb1.Value)
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
