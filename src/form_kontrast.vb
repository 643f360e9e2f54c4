Public Class form_kontrast
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core
    Dim effekthandler As New class_effecthandler

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    ''' <summary>
    ''' Scales every channel around mid-gray by 1 + value / 100: 100 doubles the spread, -100
    ''' makes the picture flat gray and 0 leaves it as it is.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            With form_mainform
                Dim faktor As Single = 1 + tb1.Value / 100
                ' Verschiebung, damit 0.5 (Mittelgrau) bleibt, wo es ist.
                Dim versatz As Single = (1 - faktor) / 2
                effekthandler.MatrixAnwenden(.bild, New Single()() { _
                    New Single() {faktor, 0, 0, 0, 0}, _
                    New Single() {0, faktor, 0, 0, 0}, _
                    New Single() {0, 0, faktor, 0, 0}, _
                    New Single() {0, 0, 0, 1, 0}, _
                    New Single() {versatz, versatz, versatz, 0, 1}})
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
