' Stand-in for the outside filter library AACustomFilters, which can't be had: a small working
' replacement of the members the program calls, written from its callers. Each filter changes the
' given Bitmap in place and keeps its size.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Namespace AACustomFilters
    Public Class BitmapFilter

        ''' <summary>
        ''' The picture as seen on a sphere around its centre: inside the circle that fits the
        ''' picture the middle bulges, the rim is squeezed; the centre and the outside stay.
        ''' </summary>
        Public Shared Sub Sphere(ByVal b As Bitmap, ByVal smoothing As Boolean)
            ' Ein Punkt im Abstand t (0..1 des Radius) zeigt den Punkt auf dem Bogen asin(t).
            Polar(b, smoothing, Function(t) Math.Asin(t) / (Math.PI / 2), Function(t) 0)
        End Sub

        ''' <summary>
        ''' Turns the picture around its centre by up to degree degrees: most at the centre, not at
        ''' all on the rim of the circle that fits the picture.
        ''' </summary>
        Public Shared Sub Swirl(ByVal b As Bitmap, ByVal degree As Double, ByVal smoothing As Boolean)
            Dim winkel As Double = degree * Math.PI / 180
            Polar(b, smoothing, Function(t) t, Function(t) winkel * (1 - t))
        End Sub

        ''' <summary>
        ''' Draws the picture into its centre as into a funnel; a larger factor pulls harder.
        ''' </summary>
        Public Shared Sub TimeWarp(ByVal b As Bitmap, ByVal factor As Byte, ByVal smoothing As Boolean)
            Dim hoch As Double = 1 / (1 + factor / 5)
            Polar(b, smoothing, Function(t) Math.Pow(t, hoch), Function(t) 0)
        End Sub

        ''' <summary>
        ''' Lays the picture over a copy of itself turned by degree degrees around the centre (half
        ''' each): fine patterns give moire fringes. Where the turned copy leaves the picture the
        ''' pixel stays.
        ''' </summary>
        Public Shared Sub Moire(ByVal b As Bitmap, ByVal degree As Double)
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim alt As Integer() = Lesen(b)
            Dim neu(alt.Length - 1) As Integer
            Dim cx As Double = (w - 1) / 2, cy As Double = (h - 1) / 2
            Dim cos As Double = Math.Cos(degree * Math.PI / 180), sin As Double = Math.Sin(degree * Math.PI / 180)
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    Dim qx As Integer = CInt(Math.Round(cx + (x - cx) * cos - (y - cy) * sin))
                    Dim qy As Integer = CInt(Math.Round(cy + (x - cx) * sin + (y - cy) * cos))
                    If qx >= 0 And qx < w And qy >= 0 And qy < h Then
                        neu(y * w + x) = Mischen(alt(y * w + x), alt(qy * w + qx), 0.5)
                    Else
                        neu(y * w + x) = alt(y * w + x)
                    End If
                Next
            Next
            Schreiben(b, neu)
        End Sub

        ''' <summary>
        ''' Water waves: rows move sideways and columns up and down along sine waves of height wave
        ''' pixels and length 8 * wave + 8 pixels.
        ''' </summary>
        Public Shared Sub Water(ByVal b As Bitmap, ByVal wave As Short, ByVal smoothing As Boolean)
            Dim laenge As Double = 8 * wave + 8
            Verformen(b, smoothing, Function(x, y) New PointF(CSng(x + wave * Math.Sin(2 * Math.PI * y / laenge)),
                                                             CSng(y + wave * Math.Sin(2 * Math.PI * x / laenge))))
        End Sub

        ''' <summary>
        ''' Quick edge detection: each channel becomes how far the pixel differs from its four
        ''' neighbours (a Laplace filter); flat areas turn black. Alpha stays.
        ''' </summary>
        Public Shared Sub EdgeDetectQuick(ByVal b As Bitmap)
            Kanten(b, Function(p, x, y) 4 * p(x, y) - p(x - 1, y) - p(x + 1, y) - p(x, y - 1) - p(x, y + 1))
        End Sub

        ''' <summary>
        ''' Finds horizontal edges: each channel becomes the difference between the pixels above
        ''' and below. Alpha stays.
        ''' </summary>
        Public Shared Sub EdgeDetectHorizontal(ByVal b As Bitmap)
            Kanten(b, Function(p, x, y) p(x, y + 1) - p(x, y - 1))
        End Sub

        ''' <summary>
        ''' Finds vertical edges: each channel becomes the difference between the pixels left and
        ''' right. Alpha stays.
        ''' </summary>
        Public Shared Sub EdgeDetectVertical(ByVal b As Bitmap)
            Kanten(b, Function(p, x, y) p(x + 1, y) - p(x - 1, y))
        End Sub

        ''' <summary>
        ''' Blocks of size x size pixels (smaller at the right and bottom edge) in the mean colour
        ''' of the block. With grid the first row and column of each block but the first ones are
        ''' lines between the blocks, in the block colour darkened to three quarters (black lines
        ''' would leave small blocks nearly black).
        ''' </summary>
        Public Shared Sub Pixelate(ByVal b As Bitmap, ByVal size As Short, ByVal grid As Boolean)
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim pix As Integer() = Lesen(b)
            For by As Integer = 0 To h - 1 Step size
                For bx As Integer = 0 To w - 1 Step size
                    Dim bw As Integer = Math.Min(size, w - bx), bh As Integer = Math.Min(size, h - by)
                    Dim summe(3) As Long
                    For y As Integer = by To by + bh - 1
                        For x As Integer = bx To bx + bw - 1
                            For k As Integer = 0 To 3
                                summe(k) += (pix(y * w + x) >> (8 * k)) And &HFF
                            Next
                        Next
                    Next
                    Dim farbe As Integer = 0, linie As Integer = 0
                    For k As Integer = 0 To 3
                        Dim mittel As Integer = CInt(summe(k) \ (bw * bh))
                        farbe = farbe Or (mittel << (8 * k))
                        linie = linie Or (If(k = 3, mittel, mittel * 3 \ 4) << (8 * k))
                    Next
                    For y As Integer = by To by + bh - 1
                        For x As Integer = bx To bx + bw - 1
                            If grid And ((x = bx And bx > 0) Or (y = by And by > 0)) Then
                                pix(y * w + x) = linie
                            Else
                                pix(y * w + x) = farbe
                            End If
                        Next
                    Next
                Next
            Next
            Schreiben(b, pix)
        End Sub

        ''' <summary>
        ''' Radial distortion inside the circle that fits the picture: a point at distance t (as a
        ''' part of the radius, 0 to 1) shows the point at distance abstand(t), turned by
        ''' drehung(t) radians. Outside the circle nothing changes.
        ''' </summary>
        Private Shared Sub Polar(ByVal b As Bitmap, ByVal smoothing As Boolean, ByVal abstand As Func(Of Double, Double), ByVal drehung As Func(Of Double, Double))
            Dim cx As Double = (b.Width - 1) / 2, cy As Double = (b.Height - 1) / 2
            Dim r As Double = Math.Min(b.Width, b.Height) / 2
            Verformen(b, smoothing, Function(x, y)
                                        Dim t As Double = Math.Sqrt((x - cx) ^ 2 + (y - cy) ^ 2) / r
                                        If t >= 1 Then Return New PointF(x, y)
                                        Dim winkel As Double = Math.Atan2(y - cy, x - cx) - drehung(t)
                                        Dim d As Double = abstand(t) * r
                                        Return New PointF(CSng(cx + d * Math.Cos(winkel)), CSng(cy + d * Math.Sin(winkel)))
                                    End Function)
        End Sub

        ''' <summary>
        ''' Each pixel (x, y) takes the colour at quelle(x, y) of the old picture, bilinear from the
        ''' four pixels around it with smoothing, else from the nearest pixel. Points outside take
        ''' the nearest edge pixel.
        ''' </summary>
        Private Shared Sub Verformen(ByVal b As Bitmap, ByVal smoothing As Boolean, ByVal quelle As Func(Of Integer, Integer, PointF))
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim alt As Integer() = Lesen(b)
            Dim neu(alt.Length - 1) As Integer
            For y As Integer = 0 To h - 1
                For x As Integer = 0 To w - 1
                    Dim q As PointF = quelle(x, y)
                    Dim qx As Double = Math.Min(Math.Max(q.X, 0), w - 1)
                    Dim qy As Double = Math.Min(Math.Max(q.Y, 0), h - 1)
                    If smoothing Then
                        Dim x0 As Integer = CInt(Math.Floor(qx)), y0 As Integer = CInt(Math.Floor(qy))
                        Dim x1 As Integer = Math.Min(x0 + 1, w - 1), y1 As Integer = Math.Min(y0 + 1, h - 1)
                        Dim oben As Integer = Mischen(alt(y0 * w + x0), alt(y0 * w + x1), qx - x0)
                        Dim unten As Integer = Mischen(alt(y1 * w + x0), alt(y1 * w + x1), qx - x0)
                        neu(y * w + x) = Mischen(oben, unten, qy - y0)
                    Else
                        neu(y * w + x) = alt(CInt(Math.Round(qy)) * w + CInt(Math.Round(qx)))
                    End If
                Next
            Next
            Schreiben(b, neu)
        End Sub

        ''' <summary>
        ''' Each colour channel becomes the absolute value of wert(p, x, y), where p(x, y) reads the
        ''' channel of the old picture (edge pixels repeat outside), at most 255. Alpha stays.
        ''' </summary>
        Private Shared Sub Kanten(ByVal b As Bitmap, ByVal wert As Func(Of Func(Of Integer, Integer, Integer), Integer, Integer, Integer))
            Dim w As Integer = b.Width, h As Integer = b.Height
            Dim alt As Integer() = Lesen(b)
            Dim neu(alt.Length - 1) As Integer
            For i As Integer = 0 To alt.Length - 1
                neu(i) = alt(i) And &HFF000000
            Next
            For k As Integer = 0 To 2
                Dim kanal As Integer = k
                Dim p As Func(Of Integer, Integer, Integer) =
                    Function(px, py) (alt(Math.Min(Math.Max(py, 0), h - 1) * w + Math.Min(Math.Max(px, 0), w - 1)) >> (8 * kanal)) And &HFF
                For y As Integer = 0 To h - 1
                    For x As Integer = 0 To w - 1
                        neu(y * w + x) = neu(y * w + x) Or (Math.Min(Math.Abs(wert(p, x, y)), 255) << (8 * k))
                    Next
                Next
            Next
            Schreiben(b, neu)
        End Sub

        ''' <summary>
        ''' Mixes two ARGB colours channel by channel: anteil 0 gives a, 1 gives c.
        ''' </summary>
        Private Shared Function Mischen(ByVal a As Integer, ByVal c As Integer, ByVal anteil As Double) As Integer
            Dim ergebnis As Integer = 0
            For k As Integer = 0 To 3
                Dim ka As Integer = (a >> (8 * k)) And &HFF, kc As Integer = (c >> (8 * k)) And &HFF
                ergebnis = ergebnis Or (CInt(Math.Round(ka + (kc - ka) * anteil)) << (8 * k))
            Next
            Return ergebnis
        End Function

        ' Die Pixel als ARGB-Zahlen, Zeile für Zeile.
        Private Shared Function Lesen(ByVal b As Bitmap) As Integer()
            Dim daten As BitmapData = b.LockBits(New Rectangle(0, 0, b.Width, b.Height), ImageLockMode.ReadOnly, PixelFormat.Format32bppArgb)
            Dim pix(b.Width * b.Height - 1) As Integer
            Marshal.Copy(daten.Scan0, pix, 0, pix.Length)
            b.UnlockBits(daten)
            Return pix
        End Function

        Private Shared Sub Schreiben(ByVal b As Bitmap, ByVal pix As Integer())
            Dim daten As BitmapData = b.LockBits(New Rectangle(0, 0, b.Width, b.Height), ImageLockMode.WriteOnly, PixelFormat.Format32bppArgb)
            Marshal.Copy(pix, 0, daten.Scan0, pix.Length)
            b.UnlockBits(daten)
        End Sub
    End Class
End Namespace
