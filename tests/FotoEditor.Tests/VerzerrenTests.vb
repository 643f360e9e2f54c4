Imports Foto_Editor

''' <summary>
''' Filters -> Skew, Special and Edge-Detect: the menu items and their windows on pictures made
''' here.
''' </summary>
Public Class VerzerrenTests

    ' Jedes Pixel eine eigene Farbe: Rot wächst nach rechts, Grün nach unten.
    Private Function Verlauf(ByVal w As Integer, ByVal h As Integer) As Bitmap
        Dim b As New Bitmap(w, h)
        For y As Integer = 0 To h - 1
            For x As Integer = 0 To w - 1
                ' Needs w and h of at least 2, or the integer division by w - 1 or h - 1 divides
                ' by zero. For w = 41 red is x * 255 \ 40: column 1 gives 6, column 20 gives 127,
                ' column 40 gives 255. Blue is always 100, so at the sizes used here no two pixels
                ' share a colour and any moved pixel shows.
                b.SetPixel(x, y, Color.FromArgb(x * 255 \ (w - 1), y * 255 \ (h - 1), 100))
            Next
        Next
        Return b
    End Function

    ' Öffnet bmp, klickt den Menüpunkt, stellt tb1 des Fensters und klickt Apply.
    Private Function Anwenden(ByVal bmp As Bitmap, ByVal menue As ToolStripMenuItem, ByVal tb1 As TrackBar, ByVal wert As Integer, ByVal okbut As Button) As form_mainform
        ' The picture is opened (after the earlier histogram is done) before the menu item opens
        ' the window, and tb1 is set before Apply so the filter runs with wert; a wert outside
        ' tb1's Minimum to Maximum throws ArgumentOutOfRangeException.
        Dim f As form_mainform = Oeffne(bmp)
        menue.PerformClick()
        tb1.Value = wert
        okbut.PerformClick()
        Return f
    End Function

    Private Function Gleich(ByVal a As Bitmap, ByVal b As Bitmap, ByVal x As Integer, ByVal y As Integer) As Boolean
        ' Compares ARGB values, so a named Color and an unnamed one with the same channels count
        ' as equal.
        Return a.GetPixel(x, y).ToArgb() = b.GetPixel(x, y).ToArgb()
    End Function

    ' Restore des Fensters holt jedes Pixel der Datei zurück.
    Private Sub Zurueck(ByVal f As form_mainform, ByVal restore As Button, ByVal vorher As Bitmap)
        restore.PerformClick()
        ' Walks vorher's size, so f.bild must be at least as large or GetPixel throws; every pixel
        ' must match exactly, with no tolerance.
        For y As Integer = 0 To vorher.Height - 1
            For x As Integer = 0 To vorher.Width - 1
                Assert.True(Gleich(f.bild, vorher, x, y))
            Next
        Next
    End Sub

    <Fact>
    Sub Kugel_behaelt_Mitte_und_Ecke_und_verschiebt_dazwischen()
        ' 41 x 41 gives an exact middle pixel (20, 20); the test expects it and corner (0, 0)
        ' kept, while (10, 20), halfway between them on the middle row, moves.
        Dim vorher As Bitmap = Verlauf(41, 41)
        Dim f As form_mainform = Oeffne(vorher)
        f.SphereToolStripMenuItem.PerformClick()
        Assert.True(Gleich(f.bild, vorher, 20, 20))
        Assert.True(Gleich(f.bild, vorher, 0, 0))
        Assert.False(Gleich(f.bild, vorher, 10, 20))
        ' The picture shown must be the very object in f.bild, not a copy.
        Assert.Same(f.bild, f.bildanzeige.Image)
    End Sub

    <Fact>
    Sub Schnelle_Kanten_flach_bleibt_schwarz_Stufe_gibt_Linie()
        Dim f As form_mainform = Oeffne(Flach(20, 10, Color.SeaGreen))
        ' A single colour has no difference between neighbours, so every pixel of row 5 is
        ' expected black.
        f.HorizontalToolStripMenuItem.PerformClick()
        For x As Integer = 0 To 19
            Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(x, 5).ToArgb())
        Next

        Dim stufe As Bitmap = Flach(20, 10, Color.Black)
        Using g As Graphics = Graphics.FromImage(stufe)
            g.FillRectangle(Brushes.White, 10, 0, 10, 10)
        End Using
        Oeffne(stufe)
        f.HorizontalToolStripMenuItem.PerformClick()
        ' Black columns 0 to 9, white 10 to 19: the line shows on both sides of the step, while
        ' columns 4 and 15, five away from it, stay black.
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(9, 5).ToArgb())
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(10, 5).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(4, 5).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(15, 5).ToArgb())
    End Sub

    <Fact>
    Sub Verpixeln_macht_einfarbige_Bloecke()
        Dim fp As form_pixelate = Foto_Editor.My.MyProject.Forms.form_pixelate
        Dim vorher As Bitmap = Verlauf(40, 40)
        ' Anwenden sets tb1 and clicks okbut of this default instance of form_pixelate; tb1 = 8
        ' gives blocks 8 pixels wide.
        Dim f As form_mainform = Anwenden(vorher, Haupt().PixelateToolStripMenuItem, fp.tb1, 8, fp.okbut)
        ' Im Block von 8 bis 15 eine Farbe, im Block rechts daneben eine andere
        Assert.Equal(f.bild.GetPixel(10, 10), f.bild.GetPixel(14, 14))
        ' Column 20 lies in the next block, 16 to 23, so on the gradient its colour must differ.
        Assert.NotEqual(f.bild.GetPixel(10, 10), f.bild.GetPixel(20, 10))
        Zurueck(f, fp.Button1, vorher)
    End Sub

    <Fact>
    Sub Rauschen_nimmt_das_beim_Anwenden_offene_Bild()
        Dim fn As form_noise = Foto_Editor.My.MyProject.Forms.form_noise
        Dim f As form_mainform = Oeffne(Flach(20, 10, Color.Red))
        ' The window is opened on the red 20 x 10 picture, then a blue 30 x 10 one replaces it
        ' before Apply; the 30 x 10 result shows the filter took the picture open at Apply time.
        f.VerpixelnToolStripMenuItem.PerformClick()
        Oeffne(Flach(30, 10, Color.Blue))
        fn.okbut.PerformClick()
        fn.Close()
        Assert.Equal(New Size(30, 10), f.bild.Size)
        ' Spalte 0 wird weiß, der nächste Punkt liegt frühestens in Spalte 2.
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(0, 5).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), f.bild.GetPixel(1, 5).ToArgb())
    End Sub

    <Fact>
    Sub Wirbel_dreht_um_die_Mitte_und_behaelt_die_Groesse()
        Dim fs As form_swirl = Foto_Editor.My.MyProject.Forms.form_swirl
        Dim vorher As Bitmap = Verlauf(41, 41)
        ' With tb1 = 180 the size, the middle and the corner are expected to stay while (10, 20)
        ' moves.
        Dim f As form_mainform = Anwenden(vorher, Haupt().SwirlToolStripMenuItem, fs.tb1, 180, fs.okbut)
        Assert.Equal(New Size(41, 41), f.bild.Size)
        Assert.True(Gleich(f.bild, vorher, 20, 20))
        Assert.True(Gleich(f.bild, vorher, 0, 0))
        Assert.False(Gleich(f.bild, vorher, 10, 20))
        Zurueck(f, fs.Button1, vorher)
    End Sub

    <Fact>
    Sub Moire_mischt_mit_um_die_Mitte_gedrehter_Kopie()
        Dim fm As form_moire = Foto_Editor.My.MyProject.Forms.form_moire
        Dim vorher As Bitmap = Verlauf(41, 41)
        Dim f As form_mainform = Anwenden(vorher, Haupt().MoireToolStripMenuItem, fm.tb1, 45, fm.okbut)
        Assert.True(Gleich(f.bild, vorher, 20, 20))
        ' (20, 5) lies 15 pixels above the middle, so the copy turned by 45 changes it while the
        ' middle stays.
        Assert.False(Gleich(f.bild, vorher, 20, 5))
        Zurueck(f, fm.Button1, vorher)
    End Sub

    <Fact>
    Sub Wellen_biegen_eine_gerade_Linie()
        Dim fw As form_waves = Foto_Editor.My.MyProject.Forms.form_waves
        Dim vorher As Bitmap = Flach(41, 41, Color.White)
        Using g As Graphics = Graphics.FromImage(vorher)
            g.FillRectangle(Brushes.Black, 0, 19, 41, 3)
        End Using
        Dim f As form_mainform = Anwenden(vorher, Haupt().ToolStripMenuItem2, fw.tb1, 5, fw.okbut)
        ' Die dunkelste Zeile jeder Spalte: nicht mehr überall dieselbe
        Dim zeilen As New HashSet(Of Integer)
        For x As Integer = 0 To 40
            Dim dunkel As Integer = 0
            For y As Integer = 1 To 40
                ' Strict < keeps the topmost of equally dark rows, so a column where the band over
                ' rows 19 to 21 is unbent yields 19; more than one distinct row means the line
                ' bends.
                If f.bild.GetPixel(x, y).R < f.bild.GetPixel(x, dunkel).R Then dunkel = y
            Next
            zeilen.Add(dunkel)
        Next
        Assert.True(zeilen.Count > 1)
        Zurueck(f, fw.Button1, vorher)
    End Sub

    <Fact>
    Sub Zeitsprung_zieht_das_Bild_in_die_Mitte()
        Dim ft As form_timemachine = Foto_Editor.My.MyProject.Forms.form_timemachine
        Dim vorher As Bitmap = Verlauf(41, 41)
        Dim f As form_mainform = Anwenden(vorher, Haupt().TimeMachineToolStripMenuItem, ft.tb1, 5, ft.okbut)
        Assert.True(Gleich(f.bild, vorher, 20, 20))
        ' Links der Mitte erscheint, was weiter links lag: weniger Rot.
        Assert.True(f.bild.GetPixel(15, 20).R < vorher.GetPixel(15, 20).R)
        Zurueck(f, ft.Button1, vorher)
    End Sub

    <Fact>
    Sub Linear_schert_nach_rechts_und_behaelt_die_Groesse()
        Dim fl As form_linear = Foto_Editor.My.MyProject.Forms.form_linear
        Dim vorher As Bitmap = Flach(40, 40, Color.Red)
        Dim f As form_mainform = Anwenden(vorher, Haupt().VerzerrenToolStripMenuItem, fl.tb1, 50, fl.okbut)
        Assert.Equal(New Size(40, 40), f.bild.Size)
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(1, 1).ToArgb())
        Assert.Equal(Color.Red.ToArgb(), f.bild.GetPixel(38, 38).ToArgb())
        ' Red 40 x 40 sheared with tb1 = 50 at the same size: top-left and bottom-right stay red,
        ' while (1, 38) at the bottom left is expected white, where the picture moved away.
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(1, 38).ToArgb())
        Zurueck(f, fl.Button1, vorher)
    End Sub

    <Fact>
    Sub Kanten_horizontal_oder_vertikal_und_Wiederherstellen()
        Dim fe As form_edgedetect = Foto_Editor.My.MyProject.Forms.form_edgedetect
        ' Oben schwarz, unten weiß: eine waagrechte Kante zwischen Zeile 9 und 10.
        Dim stufe As Bitmap = Flach(20, 20, Color.Black)
        Using g As Graphics = Graphics.FromImage(stufe)
            g.FillRectangle(Brushes.White, 0, 10, 20, 10)
        End Using
        Dim f As form_mainform = Oeffne(stufe)
        f.VerticalToolStripMenuItem.PerformClick()
        ' RadioButton1 is expected to find the horizontal edge: rows 9 and 10 on both sides of it
        ' white, row 15 in the flat white half black.
        fe.RadioButton1.Checked = True
        fe.okbut.PerformClick()
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(5, 9).ToArgb())
        Assert.Equal(Color.White.ToArgb(), f.bild.GetPixel(5, 10).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(5, 15).ToArgb())

        ' Restore first, so the second detection runs on the original step and not on the edge
        ' picture of the first.
        Zurueck(f, fe.Button1, stufe)

        fe.RadioButton2.Checked = True
        fe.okbut.PerformClick()
        ' RadioButton2 is expected to find nothing in this step: rows 9 and 15 both black.
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(5, 9).ToArgb())
        Assert.Equal(Color.Black.ToArgb(), f.bild.GetPixel(5, 15).ToArgb())
    End Sub
End Class
