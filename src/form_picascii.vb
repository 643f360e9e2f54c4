''' <summary>
''' Turns the main window's picture into text through one class_Picture2AscII instance that all the
''' handlers share. Convert loads form_mainform.bild into it, shows its preview, converts with the
''' spinners' columns, rows and threshold, and puts the text into tb_ascii. Busy events during the
''' run move ProgressBar1. Save hands the chosen file name to the same instance and shows any
''' failure as an error message.
''' </summary>
Public Class form_picascii
    Dim eventhandler As New class_eventhandler
    Dim WithEvents ascii As New class_Picture2AscII

    Private Sub form_picascii_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        nud_schwelle.Maximum = ascii.MaximumThreshHold
    End Sub

    Private Sub convertbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles convertbut.Click
        'Geöffnetes Bild umwandeln
        ascii.Load(form_mainform.bild)
        vorschau.Image = ascii.PicturePreview
        ascii.Convert2AscII(CInt(nud_spalten.Value), CInt(nud_zeilen.Value), CInt(nud_schwelle.Value))
        tb_ascii.Text = ascii.ToString
    End Sub

    Private Sub ascii_Busy(ByVal value As Integer, ByVal maxValue As Integer) Handles ascii.Busy
        'Fortschritt: eine Meldung je Zeile
        ProgressBar1.Maximum = maxValue
        ProgressBar1.Value = value
    End Sub

    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                ascii.Save(SaveFileDialog1.FileName)
            Catch ex As Exception
                eventhandler.ShowError("Could not save the text!", ex)
            End Try
        End If
    End Sub
End Class
