''' <summary>
''' Applies the three colour sliders to the main window's picture in place through
''' class_effecthandler.Addieren, then hands the changed bitmap to bildupdate. A failure goes
''' through ShowError, which logs it and shows the core.errortext message.
''' </summary>
Public Class form_colorbalance
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core
    Dim effekthandler As New class_effecthandler

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Jeder Regler (-100 bis 100) wird nur zu seinem Kanal addiert.
        Try
            With form_mainform
                ' Addieren turns each value into a matrix offset of value / 255, which
                ' MatrixAnwenden multiplies back by 255 before clamping, so red 230 with a slider
                ' of 40 gives 270, stored as 255.
                effekthandler.Addieren(.bild, tbrot.Value, tbgruen.Value, tbblau.Value)
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
