' Resizes an image by a percentage into a new 24-bit RGB bitmap drawn with bicubic interpolation,
' keeping the source's resolution. The caller owns the returned bitmap.
Option Explicit On
Option Infer Off

Imports System.Drawing
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D



Public Class class_imagezoom


    Public Function ScaleByPercent(ByVal imgPhoto As Image, ByVal Percent As Integer) As Image

        ' Percent / 100 is a floating division in Visual Basic, so 25 gives 0.25, not 0.
        Dim nPercent As Single = Percent / 100

        Dim sourceWidth As Integer = imgPhoto.Width
        Dim sourceHeight As Integer = imgPhoto.Height
        Dim sourceX As Integer = 0
        Dim sourceY As Integer = 0

        Dim destX As Integer = 0
        Dim destY As Integer = 0

        ' An 800×600 image at 150 gives 1200×900. A size that rounds to 0 makes the Bitmap
        ' constructor throw.
        Dim destWidth As Integer = CInt(sourceWidth * nPercent)
        Dim destHeight As Integer = CInt(sourceHeight * nPercent)

        Dim bmPhoto As Bitmap = New Bitmap(destWidth, destHeight, PixelFormat.Format24bppRgb)
        bmPhoto.SetResolution(imgPhoto.HorizontalResolution, imgPhoto.VerticalResolution)

        Dim grPhoto As Graphics = Graphics.FromImage(bmPhoto)
        grPhoto.InterpolationMode = InterpolationMode.HighQualityBicubic

        grPhoto.DrawImage(imgPhoto, New Rectangle(destX, destY, destWidth, destHeight), _
            New Rectangle(sourceX, sourceY, sourceWidth, sourceHeight), GraphicsUnit.Pixel)

        grPhoto.Dispose()
        Return bmPhoto

    End Function

End Class
