' Paints white pixels across the main form's shared image at random spacing set by the slider,
' then redisplays it; the other button calls core.RestorePicture.
Imports System.Windows.Forms
Imports System.Drawing.Color
Public Class form_noise
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core
    Dim bildpix As Bitmap
    Dim farbe As System.Drawing.Color
    Dim value As Integer = 3
    Dim rnd As New Random

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click

        value = tb1.Value
        farbe = Color.White
        bildpix = form_mainform.bild

        For y As Integer = 0 To bildpix.Height() - 1
            For x As Integer = 0 To bildpix.Width() - 1
                bildpix.SetPixel(x, y, farbe)
                ' Adds to the loop's own step, so with value 3 white pixels land 2 or 3 columns
                ' apart; a value below 1 makes Random.Next throw.
                x = x + rnd.Next(1, value)
            Next
        Next
        form_mainform.bild = bildpix
        form_mainform.bildupdate(form_mainform.bild, True)

    End Sub
End Class
