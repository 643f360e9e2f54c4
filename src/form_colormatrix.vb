Public Class form_colormatrix
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core
    Dim effekthandler As New class_effecthandler

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    ''' <summary>
    ''' Reads the five lines of five numbers (a point as decimal mark) and runs them as the colour
    ''' matrix. The whole text is read before the picture is touched, so a bad line changes
    ''' nothing and is told to the user.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            Dim zeilen() As String = matrixtxt.Text.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If zeilen.Length <> 5 Then
                eventhandler.ShowError("Not a valid color matrix!", New FormatException("The matrix needs five lines."))
                Exit Sub
            End If
            Dim matrix(4)() As Single
            For i As Integer = 0 To 4
                Dim werte() As String = zeilen(i).Split(New Char() {" "c, ControlChars.Tab}, StringSplitOptions.RemoveEmptyEntries)
                If werte.Length <> 5 Then
                    eventhandler.ShowError("Not a valid color matrix!", New FormatException("Line " & (i + 1) & " is not five numbers."))
                    Exit Sub
                End If
                Dim zeile(4) As Single
                For j As Integer = 0 To 4
                    zeile(j) = Single.Parse(werte(j), Globalization.CultureInfo.InvariantCulture)
                Next
                matrix(i) = zeile
            Next
            With form_mainform
                effekthandler.MatrixAnwenden(.bild, matrix)
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError("Not a valid color matrix!", ex)
        End Try
    End Sub
End Class
