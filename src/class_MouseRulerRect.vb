''' <summary>
''' Rubber band for a rectangle on a PictureBox: the drag of class_MouseRuler, showing the rectangle
''' on the screen only (not in the picture); the release raises CaptureFinished with the start and
''' end point, which may lie in any order. The rectangle and circle tools of form_mainform use it.
''' </summary>
Public Class class_MouseRulerRect
    Inherits class_MouseRuler
    Public Shadows Event CaptureFinished As CaptureFinishedEventHandlerRect
    Protected rahmen As Pen = Pens.Black

    Public Sub New(ByVal box As PictureBox)
        MyBase.New(box)
    End Sub

    Protected Overrides Sub Zeichnen(ByVal g As Graphics, ByVal start As Point, ByVal ende As Point)
        ' Nach links oder oben gezogen liegt der Endpunkt vor dem Startpunkt
        g.DrawRectangle(rahmen, Rectangle.FromLTRB(Math.Min(start.X, ende.X), Math.Min(start.Y, ende.Y), Math.Max(start.X, ende.X), Math.Max(start.Y, ende.Y)))
    End Sub

    Protected Overrides Sub Fertig(ByVal e As CaptureEventArgs)
        RaiseEvent CaptureFinished(Me, e)
    End Sub
End Class
