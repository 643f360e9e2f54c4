Imports System.Drawing.Imaging

Public Class class_effecthandler

    ''' <summary>
    ''' Runs each pixel of bmp through a 5 x 5 colour matrix (rows: factors of R, G, B, A, then
    ''' the offsets), each channel clamped to 0-255. The one colour-matrix routine of the program.
    ''' </summary>
    Public Sub MatrixAnwenden(ByVal bmp As Bitmap, ByVal matrix As Single()())
        ' Bytes je Pixel: B, G, R, A; Kanal k der Matrix (R, G, B, A) liegt bei Byte lage(k).
        Dim lage() As Integer = {2, 1, 0, 3}
        Dim alt(3) As Single
        Dim daten As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
        Dim bytes(daten.Stride * bmp.Height - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(daten.Scan0, bytes, 0, bytes.Length)
        For i As Integer = 0 To bytes.Length - 4 Step 4
            For k As Integer = 0 To 3
                alt(k) = bytes(i + lage(k))
            Next
            For j As Integer = 0 To 3
                Dim wert As Single = matrix(4)(j) * 255
                For k As Integer = 0 To 3
                    wert += alt(k) * matrix(k)(j)
                Next
                bytes(i + lage(j)) = CByte(Math.Max(0, Math.Min(255, Math.Round(wert))))
            Next
        Next
        Runtime.InteropServices.Marshal.Copy(bytes, 0, daten.Scan0, bytes.Length)
        bmp.UnlockBits(daten)
    End Sub

    ''' <summary>
    ''' Adds r, g and b (each -255 to 255) to their channels: brightness and colour balance.
    ''' </summary>
    Public Sub Addieren(ByVal bmp As Bitmap, ByVal r As Single, ByVal g As Single, ByVal b As Single)
        MatrixAnwenden(bmp, New Single()() { _
            New Single() {1, 0, 0, 0, 0}, _
            New Single() {0, 1, 0, 0, 0}, _
            New Single() {0, 0, 1, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {r / 255, g / 255, b / 255, 0, 1}})
    End Sub

    ''' <summary>
    ''' Negative: every channel becomes 255 minus itself, so (10, 20, 30) gives (245, 235, 225).
    ''' </summary>
    Public Sub Invert(ByVal bmp As Bitmap)
        MatrixAnwenden(bmp, New Single()() { _
            New Single() {-1, 0, 0, 0, 0}, _
            New Single() {0, -1, 0, 0, 0}, _
            New Single() {0, 0, -1, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {1, 1, 1, 0, 1}})
    End Sub

    ''' <summary>
    ''' Grayscale 1: the mean of R, G and B in each channel. rect is the caller's display
    ''' rectangle; the matrix covers the whole bitmap, which the display shows at 1:1. The same
    ''' holds for Graustufe2, Sepia and SetColor.
    ''' </summary>
    Public Sub Graustufe1(ByVal bmp As Bitmap, ByVal rect As Rectangle)
        Dim d As Single = 1 / 3
        MatrixAnwenden(bmp, New Single()() { _
            New Single() {d, d, d, 0, 0}, _
            New Single() {d, d, d, 0, 0}, _
            New Single() {d, d, d, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})
    End Sub

    ''' <summary>
    ''' Grayscale 2 (intensive): the luminance with the weights 0.299, 0.587 and 0.114.
    ''' </summary>
    Public Sub Graustufe2(ByVal bmp As Bitmap, ByVal rect As Rectangle)
        MatrixAnwenden(bmp, New Single()() { _
            New Single() {0.299, 0.299, 0.299, 0, 0}, _
            New Single() {0.587, 0.587, 0.587, 0, 0}, _
            New Single() {0.114, 0.114, 0.114, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})
    End Sub

    Public Sub Sepia(ByVal bmp As Bitmap, ByVal rect As Rectangle)
        ' Zeile = Eingangskanal, Spalte = Ausgangskanal: R' = 0.393 R + 0.769 G + 0.189 B usw.
        MatrixAnwenden(bmp, New Single()() { _
            New Single() {0.393, 0.349, 0.272, 0, 0}, _
            New Single() {0.769, 0.686, 0.534, 0, 0}, _
            New Single() {0.189, 0.168, 0.131, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})
    End Sub

    ''' <summary>
    ''' Keeps only the channel that farbe names ("red", "green" or "blue"); the other two become 0.
    ''' </summary>
    Public Sub SetColor(ByVal farbe As String, ByVal bmp As Bitmap, ByVal rect As Rectangle)
        Dim r, g, b As Single
        Select Case farbe
            Case "red" : r = 1
            Case "green" : g = 1
            Case "blue" : b = 1
        End Select
        MatrixAnwenden(bmp, New Single()() { _
            New Single() {r, 0, 0, 0, 0}, _
            New Single() {0, g, 0, 0, 0}, _
            New Single() {0, 0, b, 0, 0}, _
            New Single() {0, 0, 0, 1, 0}, _
            New Single() {0, 0, 0, 0, 1}})
    End Sub

    ''' <summary>
    ''' Gamma correction: each channel v becomes 255 * (v / 255) ^ (1 / faktor). Above 1 the
    ''' picture gets lighter (1.5: 64 gives 101), below 1 darker (0.5: 128 gives 64).
    ''' </summary>
    Public Sub Gamma(ByVal bmp As Bitmap, ByVal faktor As Double)
        Dim tabelle(255) As Byte
        For i As Integer = 0 To 255
            tabelle(i) = CByte(Math.Min(255, Math.Round(255 * Math.Pow(i / 255, 1 / faktor))))
        Next
        Dim daten As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
        Dim bytes(daten.Stride * bmp.Height - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(daten.Scan0, bytes, 0, bytes.Length)
        For i As Integer = 0 To bytes.Length - 1
            ' Byte 3 jedes Pixels ist Alpha und bleibt.
            If i Mod 4 <> 3 Then bytes(i) = tabelle(bytes(i))
        Next
        Runtime.InteropServices.Marshal.Copy(bytes, 0, daten.Scan0, bytes.Length)
        bmp.UnlockBits(daten)
    End Sub

    ''' <summary>
    ''' Runs a 3 x 3 kernel, given row by row from the top, through class_effectfunctions.
    ''' </summary>
    Private Sub Kernel(ByVal bmp As Bitmap, ByVal werte As Integer(), ByVal teiler As Integer, ByVal offset As Integer)
        Dim filter As New class_effectfunctions
        For y As Integer = 0 To 2
            For x As Integer = 0 To 2
                filter.Matrix(x, y) = werte(y * 3 + x)
            Next
        Next
        filter.Teiler = teiler
        filter.Offset = offset
        filter.Execute(bmp)
    End Sub

    Public Sub Sharpen(ByVal bmp As Bitmap)
        ' Summe 3 bei Teiler 3: eine flache Fläche bleibt, eine Kante wird steiler.
        Kernel(bmp, {0, -2, 0, -2, 11, -2, 0, -2, 0}, 3, 0)
    End Sub

    Public Sub Smoothing(ByVal bmp As Bitmap)
        Kernel(bmp, {1, 1, 1, 1, 1, 1, 1, 1, 1}, 9, 0)
    End Sub

    Public Sub Gauss(ByVal bmp As Bitmap)
        Kernel(bmp, {1, 2, 1, 2, 4, 2, 1, 2, 1}, 16, 0)
    End Sub

    ''' <summary>
    ''' Gray emboss: the kernel sums to 0 and the offset is 127, so a flat area becomes mid-gray.
    ''' </summary>
    Public Sub Emboss(ByVal bmp As Bitmap)
        Kernel(bmp, {-1, 0, -1, 0, 4, 0, -1, 0, -1}, 1, 127)
    End Sub

    ''' <summary>
    ''' Dazzle 1: a soft kernel of sum 8 divided by 7 lightens by a seventh.
    ''' </summary>
    Public Sub BlendenLeicht(ByVal bmp As Bitmap)
        Kernel(bmp, {0, 1, 0, 1, 4, 1, 0, 1, 0}, 7, 0)
    End Sub

    ''' <summary>
    ''' Dazzle 2: the same kernel divided by 5 lightens by three fifths.
    ''' </summary>
    Public Sub BlendenStark(ByVal bmp As Bitmap)
        Kernel(bmp, {0, 1, 0, 1, 4, 1, 0, 1, 0}, 5, 0)
    End Sub

    ''' <summary>
    ''' Stretches the range of each channel in the picture to 0-255, so 50-200 becomes 0-255. A
    ''' channel that holds one value only stays as it is.
    ''' </summary>
    Public Sub AutoAdjust(ByVal bmp As Bitmap)
        Dim min() As Integer = {255, 255, 255}
        Dim max() As Integer = {0, 0, 0}
        Dim daten As BitmapData = bmp.LockBits(New Rectangle(0, 0, bmp.Width, bmp.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
        Dim bytes(daten.Stride * bmp.Height - 1) As Byte
        Runtime.InteropServices.Marshal.Copy(daten.Scan0, bytes, 0, bytes.Length)
        ' Bytes je Pixel: B, G, R, A; k = i Mod 4 ist der Kanal.
        For i As Integer = 0 To bytes.Length - 1
            Dim k As Integer = i Mod 4
            If k < 3 Then
                min(k) = Math.Min(min(k), bytes(i))
                max(k) = Math.Max(max(k), bytes(i))
            End If
        Next
        For i As Integer = 0 To bytes.Length - 1
            Dim k As Integer = i Mod 4
            If k < 3 AndAlso max(k) > min(k) Then
                bytes(i) = CByte(Math.Round((bytes(i) - min(k)) * 255 / (max(k) - min(k))))
            End If
        Next
        Runtime.InteropServices.Marshal.Copy(bytes, 0, daten.Scan0, bytes.Length)
        bmp.UnlockBits(daten)
    End Sub
End Class
