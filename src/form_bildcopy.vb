Imports System.IO

Public Class form_bildcopy
    Dim eventhandler As New class_eventhandler

    Private Sub quellebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles quellebut.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tb_quelle.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    Private Sub zielbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zielbut.Click
        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            tb_ziel.Text = FolderBrowserDialog1.SelectedPath
        End If
    End Sub

    ''' <summary>
    ''' Copies the picture files of the source folder (not its subfolders) into the target folder.
    ''' A file of the same name in the target stays as it is and is not counted.
    ''' </summary>
    Private Sub kopierenbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles kopierenbut.Click
        Dim anzahl As Integer = 0
        Try
            For Each datei As String In Directory.GetFiles(tb_quelle.Text)
                Select Case Path.GetExtension(datei).ToLower
                    Case ".jpg", ".jpeg", ".png", ".bmp", ".gif", ".tif", ".tiff"
                        Dim ziel As String = Path.Combine(tb_ziel.Text, Path.GetFileName(datei))
                        If Not File.Exists(ziel) Then
                            File.Copy(datei, ziel)
                            anzahl += 1
                        End If
                End Select
            Next
        Catch ex As Exception
            eventhandler.ShowError("Could not copy the pictures!", ex)
        End Try
        lbl_ergebnis.Text = anzahl.ToString & " picture(s) copied."
    End Sub
End Class
