Option Strict On
Option Explicit On
Option Infer Off


Imports System.Drawing


''' <summary>
''' Event arguments class that provides a Point to indicate the start
''' of the capture and a Point to indicate the end of the capture.
''' </summary>
Public Class CaptureEventArgs
    Inherits System.EventArgs
    'region to capture
    Private ReadOnly _startPoint As Point
    Private ReadOnly _endPoint As Point

    'constructor
    Public Sub New(ByVal startPoint As Point, ByVal endPoint As Point)
        ' The points are stored as given and not ordered, so StartPoint may lie right of or below
        ' EndPoint.
        _startPoint = startPoint
        _endPoint = endPoint
    End Sub

    'getters
    Public ReadOnly Property StartPoint() As Point
        Get
            Return _startPoint
        End Get
    End Property
    Public ReadOnly Property EndPoint() As Point
        Get
            Return _endPoint
        End Get
    End Property
End Class
