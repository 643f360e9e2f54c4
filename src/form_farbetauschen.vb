Imports System.Drawing.Imaging

''' <summary>
''' Replaces one exact colour with another across the main window's picture. Load fills the first
''' swatch from the sidebar, the two buttons set the swatches through one shared ColorDialog, and
''' okbut rewrites the pixels in place before passing the bitmap to bildupdate.
''' </summary>
Public Class form_farbetauschen
    Dim eventhandler As New class_eventhandler
    Dim core As New class_core

    Private Sub form_farbetauschen_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Die Farbe unter der Pipette (Sidebar) wird als zu ersetzende Farbe angeboten.
        farbe1pic.BackColor = form_mainform.Usc_sidebar1.farbepic1.BackColor
    End Sub

    Private Sub farbe1but_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles farbe1but.Click
        ' The dialog opens at the swatch's current colour, so cancelling leaves farbe1pic
        ' unchanged.
        ColorDialog1.Color = farbe1pic.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then farbe1pic.BackColor = ColorDialog1.Color
    End Sub

    Private Sub farbe2but_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles farbe2but.Click
        ColorDialog1.Color = farbe2pic.BackColor
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then farbe2pic.BackColor = ColorDialog1.Color
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        core.RestorePicture()
    End Sub

    ''' <summary>
    ''' Every pixel of exactly the first colour (alpha included) becomes the second colour.
    ''' </summary>
    Private Sub okbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okbut.Click
        Try
            With form_mainform
                ' A pixel matches only if all four bytes are equal: (255, 0, 1) does not match a
                ' chosen (255, 0, 0).
                Dim alt As Integer = farbe1pic.BackColor.ToArgb()
                Dim neu As Integer = farbe2pic.BackColor.ToArgb()
                ' In Format32bppArgb ist jedes Pixel ein Integer im Format von Color.ToArgb.
                Dim daten As BitmapData = .bild.LockBits(New Rectangle(0, 0, .bild.Width, .bild.Height), ImageLockMode.ReadWrite, PixelFormat.Format32bppArgb)
                ' One Integer per pixel fits because a Format32bppArgb row is 4 * Width bytes with
                ' no padding, so a 3 x 2 picture gives 6 Integers for its 24 bytes.
                Dim pixel(.bild.Width * .bild.Height - 1) As Integer
                Runtime.InteropServices.Marshal.Copy(daten.Scan0, pixel, 0, pixel.Length)
                For i As Integer = 0 To pixel.Length - 1
                    If pixel(i) = alt Then pixel(i) = neu
                Next
                Runtime.InteropServices.Marshal.Copy(pixel, 0, daten.Scan0, pixel.Length)
                ' The changed buffer is in the bitmap only after UnlockBits, so this must come
                ' before bildupdate.
                .bild.UnlockBits(daten)
                .bildupdate(.bild, True)
            End With
        Catch ex As Exception
            eventhandler.ShowError(core.errortext, ex)
        End Try
    End Sub
End Class
