' Clamps every pixel's red, green and blue into per-channel minimum-maximum ranges, editing the
' bitmap in place via GetPixel and SetPixel and returning it.
Imports System.Drawing.Imaging

Public Class class_colorlevel

    Dim Rmin, Rmax, Gmin, Gmax, Bmin, Bmax As Integer

    Public Function ImageColorLevel(ByVal img As Bitmap, ByVal rotmin As Int16, ByVal rotmax As Int16, ByVal gruenmin As Int16, ByVal gruenmax As Int16, ByVal blaumin As Int16, ByVal blaumax As Int16) As Bitmap

        Rmin = rotmin
        Rmax = rotmax
        Gmin = gruenmin
        Gmax = gruenmax
        Bmin = blaumin
        Bmax = blaumax

        For y = 0 To img.Size.Height - 1
            For x = 0 To img.Size.Width - 1
                Dim p As Color = img.GetPixel(x, y)

                Dim r As Integer = p.R
                Dim g As Integer = p.G
                Dim b As Integer = p.B

                ' Values below the minimum rise to it and values above the maximum fall to it:
                ' with Rmin 50 and Rmax 200, R 30 becomes 50, R 220 becomes 200 and R 100 stays.
                If p.R < Rmin Or p.R > Rmax Then
                    If p.R < Rmin Then
                        r = Rmin
                    ElseIf p.R > Rmax Then
                        r = Rmax
                    End If
                End If

                If p.G < Gmin Or p.G > Gmax Then
                    If p.G < Gmin Then
                        g = Gmin
                    ElseIf p.G > Gmax Then
                        g = Gmax
                    End If
                End If

                If p.B < Bmin Or p.B > Bmax Then
                    If p.B < Bmin Then
                        b = Bmin
                    ElseIf p.B > Bmax Then
                        b = Bmax
                    End If
                End If

                ' Three-value FromArgb makes alpha 255, dropping transparency, and throws if a
                ' bound outside 0 to 255 gets written.
                img.SetPixel(x, y, Color.FromArgb(r, g, b))
            Next
        Next
        Return img
    End Function
End Class
