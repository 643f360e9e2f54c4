''' <summary>
''' Shared helpers act on form_mainform: restoring the open picture from its file path and appending
''' timestamped entries to its logtext string, which GetLog returns. CenterImage works out where a
''' bitmap sits inside a panel. A simple stopwatch keeps its start and end ticks in von and bis, so
''' StartTimeCount must run before StopTimeCount.
''' </summary>
Public Class class_core
    Private von As Double
    Private bis As Double
    Public Function errortext() As String
        Return "Operation not successful!"
    End Function

    Public Function CenterImage(ByVal bmp As Bitmap, ByVal panel As Panel) As Point
        Try
            ' Or means the image is centred when either dimension fits; a result below 1 on either
            ' axis sends both coordinates back to 1. Example: panel 400x300 with bitmap 200x100
            ' gives (100, 100).
            If bmp.Width <= panel.Width Or bmp.Height <= panel.Height Then
                Dim x, y As Integer

                x = (panel.ClientRectangle.X + (panel.ClientRectangle.Width - bmp.Width) \ 2)
                y = (panel.ClientRectangle.Y + (panel.ClientRectangle.Height - bmp.Height) \ 2)

                If x < 1 Or y < 1 Then
                    x = 1
                    y = 1
                End If

                Return New Point(x, y)
            End If

            Return New Point(1, 1)
        Catch
        End Try
    End Function


    Public Function RestorePicture() As Boolean
        Try
            With form_mainform
                ' This reloads the picture from form_mainform's stored path; any exception becomes
                ' False.
                .bildoeffnen(.dateipfad, False)
            End With
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Public Function GetLog() As String
        Return form_mainform.logtext
    End Function

    Public Sub AddLog(ByVal text As String, ByVal abstandvorne As Integer)
        With form_mainform

            ' abstandvorne is the number of extra line breaks placed before the entry. A value of
            ' 0 or less adds none.
            If abstandvorne > 0 Then
                For i = 0 To abstandvorne - 1
                    .logtext = .logtext + vbNewLine
                Next
            End If

            ' Each entry is "(time, date):", then the text on its own line, then a blank line.
            .logtext = .logtext + "(" + TimeString + ", " + DateString + "):"
            .logtext = .logtext + vbNewLine
            .logtext = .logtext + text
            .logtext = .logtext + vbNewLine
            .logtext = .logtext + vbNewLine
        End With

    End Sub
    Public Sub AddLog(ByVal text As String)
        With form_mainform

            .logtext = .logtext + "(" + TimeString + ", " + DateString + "):"
            .logtext = .logtext + vbNewLine
            .logtext = .logtext + text
            .logtext = .logtext + vbNewLine
            .logtext = .logtext + vbNewLine
        End With

    End Sub

    Public Sub StartTimeCount()
        von = Environment.TickCount
    End Sub
    Public Sub StopTimeCount()
        bis = Environment.TickCount
        ' TickCount is in milliseconds, so dividing by 1000 shows seconds, e.g. 2500 ticks shows
        ' 2.5 s.
        MsgBox("Dauer:  " + ((bis - von) / 1000).ToString + " s")
    End Sub
End Class
