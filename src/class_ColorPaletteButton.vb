' Holds one palette colour swatch and paints it into its Rectangle as a filled box with a black
' outline. When the swatch is assigned to a mouse button, an L or R label is added. Rectangle
' starts empty, so it must be set before Draw.
Option Strict On
Option Explicit On
Option Infer Off


Imports System.Drawing
Imports System.Drawing.Drawing2D

Public Class class_ColorPaletteButton
    Public Color As Color = Color.Black
    Public Rectangle As Rectangle
    Public ButtonAssignment As ButtonAssignments = ButtonAssignments.None
    Public strButtonText As String = "L"

    Public Sub New(ByVal newColor As Color)

        Color = newColor

    End Sub

    Public Sub Draw(ByVal graphics As Graphics)

        Dim b As New SolidBrush(Color)

        graphics.FillRectangle(b, Rectangle)
        b.Dispose()
        Dim p As New Pen(System.Drawing.Color.Black)
        graphics.DrawRectangle(p, Rectangle)
        p.Dispose()

        If ButtonAssignment <> ButtonAssignments.None Then
            Dim objFont As New Font("Calibri", 8, FontStyle.Bold)

            If ButtonAssignment = ButtonAssignments.RightButton Then
                strButtonText = "R"
            Else
                strButtonText = "L"
            End If

            ' The label is white if any channel is under 100 and black only when all three are at
            ' least 100. Pure yellow (255,255,0) gets white because blue is 0.
            If Color.R < 100 Or Color.B < 100 Or Color.G < 100 Then
                b = New SolidBrush(System.Drawing.Color.White)
            Else
                b = New SolidBrush(System.Drawing.Color.Black)
            End If

            graphics.DrawString(strButtonText, objFont, b, Rectangle.Left, Rectangle.Top)
            b.Dispose()
            objFont.Dispose()
        End If

    End Sub
    Public Enum ButtonAssignments
        None
        LeftButton
        RightButton
    End Enum
End Class
