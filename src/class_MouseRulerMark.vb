Imports System.Drawing.Drawing2D

''' <summary>
''' Rubber band for a selection on a PictureBox: while Aktiviert, a left-button drag shows a dashed
''' frame on the screen only (not in the picture), and the release raises CaptureFinished with the
''' start and end point, which may lie in any order. The mark and cut tools of form_mainform use it.
''' </summary>
Public Class class_MouseRulerMark
    Public Aktiviert As Boolean
    Public Event CaptureFinished As CaptureFishedEventHandlerMark

    ' WithEvents: Nothing in Dispose hängt die Maus-Handler wieder ab
    Private WithEvents box As PictureBox
    Private startpunkt As Point
    Private ziehen As Boolean
    Private rahmen As New Pen(Color.Black)

    Public Sub New(ByVal box As PictureBox)
        Me.box = box
        rahmen.DashStyle = DashStyle.Dash
    End Sub

    Private Sub box_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseDown
        If Aktiviert And e.Button = MouseButtons.Left Then
            startpunkt = e.Location
            ziehen = True
        End If
    End Sub

    Private Sub box_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseMove
        If Aktiviert And ziehen And e.Button = MouseButtons.Left Then
            ' Refresh löscht den Rahmen der letzten Bewegung, dann wird direkt auf den Bildschirm gezeichnet
            box.Refresh()
            ' Nach links oder oben gezogen liegt der Endpunkt vor dem Startpunkt
            Dim bereich As Rectangle = Rectangle.FromLTRB(Math.Min(startpunkt.X, e.X), Math.Min(startpunkt.Y, e.Y), Math.Max(startpunkt.X, e.X), Math.Max(startpunkt.Y, e.Y))
            Using g As Graphics = box.CreateGraphics()
                g.DrawRectangle(rahmen, bereich)
            End Using
        End If
    End Sub

    Private Sub box_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseUp
        If Aktiviert And ziehen And e.Button = MouseButtons.Left Then
            ziehen = False
            box.Refresh()
            RaiseEvent CaptureFinished(Me, New CaptureEventArgs(startpunkt, e.Location))
        End If
    End Sub

    Public Sub Dispose()
        box = Nothing
    End Sub
End Class
