' Applies a 3x3 convolution filter to a bitmap in place. A caller fills Matrix, Teiler and Offset,
' then calls Execute. Execute locks the pixels as 32-bit data and copies them into a read buffer
' and a write buffer. It computes each interior pixel's blue, green and red bytes from the pixel
' and its eight neighbours in the read buffer, clamps them through normiere, and copies the write
' buffer back before unlocking. Border pixels keep their original values.
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class class_effectfunctions

    ''' <summary>
    ''' Weights are indexed as Matrix(column, row) of the window, so Matrix(0, 0) weights the
    ''' top-left neighbour and Matrix(1, 1) the centre. With all weights 1, Teiler 9 and Offset 0, a
    ''' window summing to 900 gives 100.
    ''' </summary>
    Public Matrix(2, 2) As Integer
    Public Teiler As Integer = 0
    Public Offset As Integer = 0

    ''' <summary>
    ''' Clamps a filtered channel value to the byte range, so negative sums become 0 and sums above
    ''' 255 become 255.
    ''' </summary>
    Function normiere(ByVal Value As Integer) As Byte
        If Value < 0 Then
            Return 0
        ElseIf Value > 255 Then
            Return 255
        Else
            Return Convert.ToByte(Value)
        End If
    End Function

    Public Sub Execute(ByVal bmp As Bitmap)

        Dim bmData As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), _
                              System.Drawing.Imaging.ImageLockMode.ReadWrite, PixelFormat.Format32bppRgb)

        Dim anzahlPixel As Integer = bmp.Width * bmp.Height
        ' Byte offset of pixel (1, 1), the first window's centre. row0, row1 and row2 are the
        ' offsets of the window's left column in the rows above, at and below the centre, and all
        ' four advance one pixel per step.
        Dim startAdress As Integer = bmp.Width * 4 + 4
        Dim row0 As Integer = 0
        Dim row1 As Integer = row0 + bmp.Width * 4
        Dim row2 As Integer = row1 + bmp.Width * 4

        Dim writeBmp As Byte()
        Dim readBmp As Byte()

        ReDim writeBmp(anzahlPixel * 4)
        ReDim readBmp(4 * bmp.Width * (bmp.Height + 2))

        ' Filtering reads only readBmp and writes only writeBmp, so already-filtered pixels never
        ' feed into their neighbours.
        System.Runtime.InteropServices.Marshal.Copy(bmData.Scan0, writeBmp, 0, anzahlPixel * 4)
        System.Runtime.InteropServices.Marshal.Copy(bmData.Scan0, readBmp, 0, anzahlPixel * 4)

        For i As Integer = 0 To (bmp.Height - 2) * bmp.Width - 3 'Schleife von Pixel (1, 1) bis (Breite - 2, Höhe - 2) (Rand ausschließen lassen)
            ' Die Mitte ist Pixel Breite + 1 + i; Fenster mit der Mitte in der ersten oder letzten Spalte bleiben aus.
            If (i + 1) Mod bmp.Width <> 0 AndAlso (i + 2) Mod bmp.Width <> 0 Then
                ' Offsets 0, 1 and 2 are a 32-bit pixel's blue, green and red bytes. The fourth
                ' byte is never written.
                writeBmp(startAdress) = normiere(((readBmp(row0) * Matrix(0, 0) + _
                                                       readBmp(row0 + 4) * Matrix(1, 0) + _
                                                       readBmp(row0 + 8) * Matrix(2, 0) + _
                                                       readBmp(row1) * Matrix(0, 1) + _
                                                       readBmp(row1 + 4) * Matrix(1, 1) + _
                                                       readBmp(row1 + 8) * Matrix(2, 1) + _
                                                       readBmp(row2) * Matrix(0, 2) + _
                                                       readBmp(row2 + 4) * Matrix(1, 2) + _
                                                       readBmp(row2 + 8) * Matrix(2, 2)) / Teiler) + Offset)

                writeBmp(startAdress + 1) = normiere(((readBmp(row0 + 1) * Matrix(0, 0) + _
                                           readBmp(row0 + 5) * Matrix(1, 0) + _
                                           readBmp(row0 + 9) * Matrix(2, 0) + _
                                           readBmp(row1 + 1) * Matrix(0, 1) + _
                                           readBmp(row1 + 5) * Matrix(1, 1) + _
                                           readBmp(row1 + 9) * Matrix(2, 1) + _
                                           readBmp(row2 + 1) * Matrix(0, 2) + _
                                           readBmp(row2 + 5) * Matrix(1, 2) + _
                                           readBmp(row2 + 9) * Matrix(2, 2)) / Teiler) + Offset)


                writeBmp(startAdress + 2) = normiere(((readBmp(row0 + 2) * Matrix(0, 0) + _
                                           readBmp(row0 + 6) * Matrix(1, 0) + _
                                           readBmp(row0 + 10) * Matrix(2, 0) + _
                                           readBmp(row1 + 2) * Matrix(0, 1) + _
                                           readBmp(row1 + 6) * Matrix(1, 1) + _
                                           readBmp(row1 + 10) * Matrix(2, 1) + _
                                           readBmp(row2 + 2) * Matrix(0, 2) + _
                                           readBmp(row2 + 6) * Matrix(1, 2) + _
                                           readBmp(row2 + 10) * Matrix(2, 2)) / Teiler) + Offset)
            End If

            startAdress += 4
            row0 += 4
            row1 += 4
            row2 += 4

        Next

        System.Runtime.InteropServices.Marshal.Copy(writeBmp, 0, bmData.Scan0, anzahlPixel * 4)
        bmp.UnlockBits(bmData)

    End Sub

End Class
