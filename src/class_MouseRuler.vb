''' <summary>
''' Rubber band for a line on a PictureBox: while Aktiviert, a left-button drag shows the line on
''' the screen only (not in the picture), and the release raises CaptureFinished with the start and
''' end point. The line tool and the measuring tool of form_mainform use it; class_MouseRulerRect
''' and class_MouseRulerMark draw their own shape and raise their own event.
''' </summary>
Public Class class_MouseRuler
    Public Aktiviert As Boolean
    Public Event CaptureFinished As CaptureFinishedEventHandler

    ' WithEvents: Nothing in Dispose hängt die Maus-Handler wieder ab
    Private WithEvents box As PictureBox
    Private startpunkt As Point
    Private ziehen As Boolean

    Public Sub New(ByVal box As PictureBox)
        Me.box = box
    End Sub

    Private Sub box_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseDown
        If Aktiviert And e.Button = MouseButtons.Left Then
            startpunkt = e.Location
            ziehen = True
        End If
    End Sub

    Private Sub box_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseMove
        If Aktiviert And ziehen And e.Button = MouseButtons.Left Then
            ' Refresh löscht die Form der letzten Bewegung, dann wird direkt auf den Bildschirm gezeichnet
            box.Refresh()
            Using g As Graphics = box.CreateGraphics()
                Zeichnen(g, startpunkt, e.Location)
            End Using
        End If
    End Sub

    Private Sub box_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles box.MouseUp
        If Aktiviert And ziehen And e.Button = MouseButtons.Left Then
            ziehen = False
            box.Refresh()
            Fertig(New CaptureEventArgs(startpunkt, e.Location))
        End If
    End Sub

    ''' <summary>
    ''' Draws the rubber band from start to ende on the screen: here the line.
    ''' </summary>
    Protected Overridable Sub Zeichnen(ByVal g As Graphics, ByVal start As Point, ByVal ende As Point)
        g.DrawLine(Pens.Black, start, ende)
    End Sub

    ''' <summary>
    ''' Raises the CaptureFinished event of the class at hand.
    ''' </summary>
    Protected Overridable Sub Fertig(ByVal e As CaptureEventArgs)
        RaiseEvent CaptureFinished(Me, e)
    End Sub

    Public Sub Dispose()
        box = Nothing
    End Sub
End Class
