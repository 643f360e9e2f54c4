Imports System.Drawing.Drawing2D

''' <summary>
''' Rubber band for a selection on a PictureBox: the rectangle of class_MouseRulerRect as a dashed
''' frame; the release raises CaptureFinished with the start and end point, which may lie in any
''' order. The mark and cut tools of form_mainform use it.
''' </summary>
Public Class class_MouseRulerMark
    Inherits class_MouseRulerRect
    Public Shadows Event CaptureFinished As CaptureFinishedEventHandlerMark

    Public Sub New(ByVal box As PictureBox)
        MyBase.New(box)
        rahmen = New Pen(Color.Black)
        rahmen.DashStyle = DashStyle.Dash
    End Sub

    Protected Overrides Sub Fertig(ByVal e As CaptureEventArgs)
        RaiseEvent CaptureFinished(Me, e)
    End Sub
End Class
