' Flood-fills the 4-connected region of one colour around a start pixel, painting directly into
' the bitmap given to the constructor and returning that same bitmap. FillRegion keeps pending
' pixels on an explicit stack instead of recursing. The four neighbour tests check bounds before
' reading, so pixels on the image edge never read outside the image.
Option Strict On
Option Explicit On
Option Infer Off

Imports System.Drawing
Imports System

Public Class class_fillhandler
    Dim ebenenhandler As New class_ebenenhandler
    Dim fillbit As Bitmap

    Public Sub New(ByVal bit As Bitmap)
        fillbit = bit
    End Sub

    Public Function FillRegion(ByVal X As Integer, ByVal Y As Integer, ByVal FillCol As Color) As Bitmap
        Dim PixXYStack As New Stack
        Dim StartPix As New Point(X, Y)
        PixXYStack.Push(StartPix)
        ' X and Y must lie inside the bitmap, or GetPixel throws.
        Dim PixCol As Color = fillbit.GetPixel(X, Y)
        ' This check is needed to end the loop: if the region already has the fill colour, painted
        ' pixels would still match and be pushed forever. ToArgb compares values only, so a named
        ' colour such as Color.Red still matches an equal pixel.
        If PixCol.ToArgb() = FillCol.ToArgb() Then
            Return fillbit
        End If
        Do

            Dim PixXY As Point = CType(PixXYStack.Pop, Point)
            ' Painting before pushing neighbours means a filled pixel no longer matches PixCol and
            ' is never pushed again. A pixel can still be pushed twice before it is popped, which
            ' only repaints it.
            fillbit.SetPixel(PixXY.X, PixXY.Y, FillCol)
            If UpPixelHasSameColor(PixXY.X, PixXY.Y, PixCol) Then
                PixXYStack.Push(New Point(PixXY.X, PixXY.Y - 1))
            End If
            If DownPixelHasSameColor(PixXY.X, PixXY.Y, PixCol) Then
                PixXYStack.Push(New Point(PixXY.X, PixXY.Y + 1))
            End If
            If RightPixelHasSameColor(PixXY.X, PixXY.Y, PixCol) Then
                PixXYStack.Push(New Point(PixXY.X + 1, PixXY.Y))
            End If
            If LeftPixelHasSameColor(PixXY.X, PixXY.Y, PixCol) Then
                PixXYStack.Push(New Point(PixXY.X - 1, PixXY.Y))
            End If
        Loop While PixXYStack.Count > 0
        Return fillbit



    End Function
    Public Function UpPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        Dim TrueOrFalse As Boolean = False
        If Y > 0 Then
            ' Col is PixCol, which was read by GetPixel like the neighbour, so plain = equality
            ' compares like with like.
            If fillbit.GetPixel(X, Y - 1) = Col Then
                TrueOrFalse = True
            End If
        End If
        Return TrueOrFalse
    End Function
    Public Function DownPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        Dim TrueOrFalse As Boolean = False
        If Y < fillbit.Height - 1 Then
            If fillbit.GetPixel(X, Y + 1) = Col Then
                TrueOrFalse = True
            End If
        End If
        Return TrueOrFalse


    End Function
    Public Function RightPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        Dim TrueOrFalse As Boolean = False
        If X < fillbit.Width - 1 Then
            If fillbit.GetPixel(X + 1, Y) = Col Then
                TrueOrFalse = True
            End If
        End If
        Return TrueOrFalse
    End Function
    Public Function LeftPixelHasSameColor(ByVal X As Integer, ByVal Y As Integer, ByVal Col As Color) As Boolean
        Dim TrueOrFalse As Boolean = False
        If X > 0 Then
            If fillbit.GetPixel(X - 1, Y) = Col Then
                TrueOrFalse = True
            End If
        End If
        Return TrueOrFalse


    End Function
End Class
