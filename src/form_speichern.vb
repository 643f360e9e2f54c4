''' <summary>
''' The question on closing the main window while its picture was never saved. Save stores bild
''' through bildspeichern, which sets speicherpfad, so the next close goes through; Don't Save
''' closes the main window; Cancel closes only this window.
''' </summary>
Public Class form_speichern
    Dim speicherbild As Bitmap

    Public Sub New(ByVal name As String, ByVal bild As Bitmap)
        InitializeComponent()
        speicherbild = bild
        Me.Text = form_mainform.Text
        Label1.Text = "Do you want to save the changes to " & name & "?"
    End Sub

    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click
        form_mainform.bildspeichern(speicherbild)
        Me.Close()
    End Sub

    Private Sub nichtbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nichtbut.Click
        'Ohne Speichern beenden: bildoffen False lässt das Schließen durch
        form_mainform.bildoffen = False
        Me.Close()
        form_mainform.Close()
    End Sub

    Private Sub abbrechenbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles abbrechenbut.Click
        Me.Close()
    End Sub
End Class
