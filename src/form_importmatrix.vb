Public Class form_importmatrix
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub oeffnenbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oeffnenbut.Click
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then DateiLaden(OpenFileDialog1.FileName)
    End Sub

    ''' <summary>
    ''' Shows the effect file: three lines of three whole numbers, then the divisor, then the
    ''' offset, each on its own line. Apply reads it from the text box.
    ''' </summary>
    Public Sub DateiLaden(ByVal pfad As String)
        Try
            matrixtxt.Text = IO.File.ReadAllText(pfad)
        Catch ex As Exception
            eventhandler.ShowError("Could not open the effect file!", ex)
        End Try
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        ' Alles wird gelesen, bevor das Bild berührt wird: eine fehlerhafte Datei ändert nichts.
        Try
            Dim zeilen() As String = matrixtxt.Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If zeilen.Length <> 5 Then
                eventhandler.ShowError("Not a valid effect file!", New FormatException("The file needs three lines of three numbers, the divisor and the offset."))
                Exit Sub
            End If
            Dim filter As New class_effectfunctions
            For y As Integer = 0 To 2
                Dim werte() As String = zeilen(y).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If werte.Length <> 3 Then
                    eventhandler.ShowError("Not a valid effect file!", New FormatException("Line " & (y + 1) & " is not three numbers."))
                    Exit Sub
                End If
                For x As Integer = 0 To 2
                    filter.Matrix(x, y) = Integer.Parse(werte(x))
                Next
            Next
            filter.Teiler = Integer.Parse(zeilen(3))
            filter.Offset = Integer.Parse(zeilen(4))
            ' Mit Teiler 0 würfe Execute mitten im Bild und ließe es gesperrt.
            If filter.Teiler = 0 Then
                eventhandler.ShowError("Not a valid effect file!", New DivideByZeroException("The divisor must not be 0."))
                Exit Sub
            End If
            With form_mainform
                filter.Execute(.bild)
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError("Not a valid effect file!", ex)
        End Try
    End Sub
End Class
