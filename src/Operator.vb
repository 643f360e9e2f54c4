' Counts how many pixels of a downscaled working copy fall into each of 256 brightness levels and
' draws those counts as a bar chart. setImage must run first, since it makes the copy and zeroes
' the counts. calcHisto then fills the counts and their maximum, and drawHistogram needs both.
Option Explicit On
Option Infer Off

Imports System.Drawing
Imports System.Drawing.Imaging


Public Class [Operator]

    'Gibt die Eigenschaften eines Bildes preis


    Private bmpimg As Bitmap
    Private arrHist(255) As Integer
    Private maxVal As Integer


    Public Sub setImage(ByVal bmp As Bitmap)
        Dim ImgsizeMiddle As New System.Drawing.Size(240, 160)
        Dim ImgsizeMax As New System.Drawing.Size(480, 320)

        Dim Imgsize As New Size(200, 100)
        Dim bildgröße As New Size(form_mainform.bild.Size)
        Dim i As Integer
        Dim altesbild As Bitmap = bmpimg

        'Ins Bild wird anhand der Qualität belegt 
        If form_mainform.histoquality = 0 Then
            If bildgröße.Width < Imgsize.Width Then
                Imgsize.Width = bildgröße.Width
            End If
            If bildgröße.Height < Imgsize.Height Then
                Imgsize.Height = bildgröße.Height
            End If
            bmpimg = New Bitmap(bmp, Imgsize)

        ElseIf (form_mainform.histoquality = 1) Then
            If bildgröße.Width < ImgsizeMiddle.Width Then
                ImgsizeMiddle.Width = bildgröße.Width
            End If
            If bildgröße.Height < ImgsizeMiddle.Height Then
                ImgsizeMiddle.Height = bildgröße.Height
            End If
            bmpimg = New Bitmap(bmp, ImgsizeMiddle)
        ElseIf (form_mainform.histoquality = 2) Then
            If bildgröße.Width < ImgsizeMax.Width Then
                ImgsizeMax.Width = bildgröße.Width
            End If
            If bildgröße.Height < ImgsizeMax.Height Then
                ImgsizeMax.Height = bildgröße.Height
            End If
            bmpimg = New Bitmap(bmp, ImgsizeMax)
        End If
        'Die vorige Arbeitskopie freigeben, wenn sie ersetzt wurde
        If altesbild IsNot Nothing AndAlso altesbild IsNot bmpimg Then altesbild.Dispose()

        For i = 0 To 255
            arrHist(i) = 0
        Next

        maxVal = 0

    End Sub

    'Klont die Datenmenge
    Public Function getImage() As Bitmap
        getImage = CType(bmpimg.Clone(), Bitmap)
    End Function

    'Rechnet einen Wert aus dem Histogram aus
    Public Sub calcHisto()
        Dim val, i, j As Integer

        ' Counts add up, so a second call without setImage doubles every bin.
        For i = 0 To bmpimg.Size.Width - 1
            For j = 0 To bmpimg.Size.Height - 1
                val = getPixelValue((bmpimg.GetPixel(i, j).ToString))
                arrHist(val) += 1
                If (maxVal < arrHist(val)) Then maxVal = arrHist(val)
            Next
        Next

    End Sub

    'Gibt den Pixel-Wert zurück
    Public Function getPixelValue(ByVal s As String) As Integer
        ' Text like "Color [A=255, R=10, G=20, B=31]" becomes "Color255,10,20,31". The lowercase
        ' letters of Color are kept, so that word stays in field 0.
        s = Replace(s, "[", "")
        s = Replace(s, "]", "")
        s = Replace(s, "A", "")
        s = Replace(s, "R", "")
        s = Replace(s, "G", "")
        s = Replace(s, "B", "")
        s = Replace(s, "=", "")
        s = Replace(s, " ", "")


        Dim strArr As Array
        strArr = Split(s, ",")

        ' Takes the rounded mean of R, G and B, and the result is always within 0 to 255. For
        ' example, (10+20+31)/3 = 20.33 gives 20.
        getPixelValue = CType(((Int(strArr(1)) + Int(strArr(2)) + Int(strArr(3))) / 3), Integer)


    End Function


    'Zeichnet das Histogramm
    Public Function drawHistogram(ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim bmp As Bitmap
        Dim i As Integer, j As Integer

        ' Makes one column per level and maxVal rows, so calcHisto must have counted at least one
        ' pixel. Each bar runs up from the bottom row maxVal-1, and an empty bin draws nothing.
        bmp = New Bitmap(256, maxVal)

        For i = 0 To 255
            For j = maxVal - 1 To maxVal - arrHist(i) Step -1
                bmp.SetPixel(i, j, Color.Black)
            Next
        Next

        drawHistogram = New Bitmap(bmp, width, height)
        bmp.Dispose()
    End Function
End Class
