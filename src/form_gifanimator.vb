Imports System.IO
Imports System.Drawing.Imaging

Public Class form_gifanimator
    Dim eventhandler As New class_eventhandler

    Private Sub addbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles addbut.Click
        'Bilder als Frames anhängen, in der gewählten Reihenfolge
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            lb_bilder.Items.AddRange(OpenFileDialog1.FileNames)
        End If
    End Sub

    Private Sub savebut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles savebut.Click
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Try
                'GIF-Verzögerung in 1/100 s
                Dim dateien(lb_bilder.Items.Count - 1) As String
                For i As Integer = 0 To lb_bilder.Items.Count - 1
                    dateien(i) = lb_bilder.Items(i)
                Next
                File.WriteAllBytes(SaveFileDialog1.FileName, gifanimation(dateien, CInt(nud_delay.Value) \ 10))
            Catch ex As Exception
                eventhandler.ShowError("Could not save the GIF Animation!", ex)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Joins the pictures into one looping GIF89a. GDI+ writes each picture as a GIF of its own:
    ''' its global colour table becomes the frame's local one, and a graphic control extension
    ''' before each frame gives the delay (in 1/100 s). The first picture sets the size.
    ''' </summary>
    Private Function gifanimation(ByVal dateien As String(), ByVal delay As Integer) As Byte()
        Dim gif As New MemoryStream
        For i As Integer = 0 To dateien.Length - 1
            Dim daten As Byte()
            Using frame As Image = Image.FromFile(dateien(i)), einzeln As New MemoryStream
                frame.Save(einzeln, ImageFormat.Gif)
                daten = einzeln.ToArray()
            End Using

            ' Byte 10 packt die globale Farbtabelle: Bit 7 vorhanden, Bits 0-2 ihre Größe
            Dim tabelle As Integer = 0
            If (daten(10) And &H80) <> 0 Then
                tabelle = 3 << ((daten(10) And 7) + 1)
            End If
            If i = 0 Then
                'Kopf, Bildschirmgröße ohne globale Farbtabelle, NETSCAPE2.0-Schleife (0 = endlos)
                gif.Write(System.Text.Encoding.ASCII.GetBytes("GIF89a"), 0, 6)
                gif.Write(daten, 6, 4)
                gif.WriteByte(daten(10) And &H70)
                gif.Write(daten, 11, 2)
                gif.Write(New Byte() {&H21, &HFF, 11}, 0, 3)
                gif.Write(System.Text.Encoding.ASCII.GetBytes("NETSCAPE2.0"), 0, 11)
                gif.Write(New Byte() {3, 1, 0, 0, 0}, 0, 5)
            End If

            'Erweiterungen des Frames überspringen; aus seiner Steuerung nur die Transparenz
            Dim steuerung As Byte() = {&H21, &HF9, 4, 0, delay Mod 256, delay \ 256, 0, 0}
            Dim pos As Integer = 13 + tabelle
            While daten(pos) = &H21
                If daten(pos + 1) = &HF9 Then
                    steuerung(3) = daten(pos + 3) And 1
                    steuerung(6) = daten(pos + 6)
                End If
                pos += 2
                While daten(pos) <> 0
                    pos += daten(pos) + 1
                End While
                pos += 1
            End While
            gif.Write(steuerung, 0, steuerung.Length)

            'Bildbeschreibung (&H2C, 10 Bytes); ohne lokale Farbtabelle bekommt sie die globale
            If (daten(pos + 9) And &H80) = 0 And tabelle > 0 Then
                gif.Write(daten, pos, 9)
                gif.WriteByte((daten(pos + 9) And &H60) Or &H80 Or (daten(10) And 7))
                gif.Write(daten, 13, tabelle)
                pos += 10
            End If
            'Rest bis vor das Dateiende (&H3B): Farbtabelle und LZW-Daten
            gif.Write(daten, pos, daten.Length - 1 - pos)
        Next
        gif.WriteByte(&H3B)
        Return gif.ToArray()
    End Function
End Class
