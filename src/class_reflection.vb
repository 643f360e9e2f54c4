Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Public Class class_reflection

    ''' <summary>
    ''' img must be a Bitmap, or the Bitmap assignments below throw InvalidCastException. The output
    ''' is 100 px taller than img.
    ''' </summary>
    Public Function DrawReflection(ByVal img As Image, ByVal toBG As Color) As Image
        'Neue Höhe des Bildes
        Dim bmpNewHeight As Integer = img.Height + 100

        'Neue Bitmap erstellen (32 bpp: libgdiplus unter Mono kennt kein Format64bppPArgb)
        Dim bmp As New Bitmap(img.Width, bmpNewHeight, Imaging.PixelFormat.Format32bppPArgb)

        'Rechteck für die Gradientfunktion erstellen
        Dim rec As New Rectangle(0, 0, img.Width + 10, bmpNewHeight)

        'Transaparente Pinsel
        Dim pUp As Brush = _
          New LinearGradientBrush(rec, Color.Transparent, toBG, LinearGradientMode.Vertical)

        'Die beiden Bilderrahmen anpassen
        bmp.SetResolution(img.HorizontalResolution, img.VerticalResolution)

        'Graph für die Zeichnung
        Using g As Graphics = Graphics.FromImage(bmp)

            'RGB zu ARGB. 
            Dim rgb As System.Drawing.Bitmap = img
            g.DrawImage(rgb, 0, 0, img.Width, img.Height)

            'Das Bild noch mal zeichnen
            Dim rgb2 As System.Drawing.Bitmap = img
            ' Drawn without a size, so it relies on the resolutions matched above to come out at
            ' img's pixel size. It is not flipped.
            g.DrawImage(rgb2, 0, img.Height)

            Dim recReflectHeight As New Rectangle(0, img.Height, img.Width, 100)

            ' The gradient spans the whole output height, so this strip starts partly tinted. For
            ' a 300 px image it runs from 75 % to 100 % toBG.
            g.FillRectangle(pUp, recReflectHeight)

        End Using
        pUp.Dispose()

        Return bmp

    End Function

End Class
