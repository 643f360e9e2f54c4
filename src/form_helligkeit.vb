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
                Dim wert As Single = tb1.Value / 255
                effekthandler.MatrixAnwenden(.bild, New Single()() { _
                    New Single() {1, 0, 0, 0, 0}, _
                    New Single() {0, 1, 0, 0, 0}, _
                    New Single() {0, 0, 1, 0, 0}, _
                    New Single() {0, 0, 0, 1, 0}, _
                    New Single() {wert, wert, wert, 0, 1}})
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
