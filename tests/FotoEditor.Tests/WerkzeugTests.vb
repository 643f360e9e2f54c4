Imports Foto_Editor

''' <summary>
''' The drawing tools, chosen from the picture's context menu or the toolbox, used with the mouse
''' on bildanzeige; the colour palette and its windows.
''' </summary>
Public Class WerkzeugTests

    ' x der Vorgabefarben Rot, Grün (Lime) und Blau in usc_ColorPalette (y = 12)
    Const Rot As Integer = 109, Gruen As Integer = 154, Blau As Integer = 199

    ''' <summary>
    ''' Returns the colour as an ARGB integer because Color equality also compares names, so
    ''' Color.Red would not equal a red read back by GetPixel, while their ToArgb values do match.
    ''' </summary>
    Private Shared Function Pixel(ByVal bmp As Image, ByVal x As Integer, ByVal y As Integer) As Integer
        Return CType(bmp, Bitmap).GetPixel(x, y).ToArgb()
    End Function

    ''' <summary>
    ''' Every pixel tells its place: red = 6 x, green = 8 y.
    ''' </summary>
    Private Shared Function Muster() As Bitmap
        ' Every channel stays in range: the largest red is 39 * 6 = 234 and the largest green is
        ' 29 * 8 = 232. For example, pixel (5, 2) is (30, 16, 100), so a read colour shows which
        ' pixel it came from.
        Dim b As New Bitmap(40, 30)
        For y As Integer = 0 To 29
            For x As Integer = 0 To 39
                b.SetPixel(x, y, Color.FromArgb(x * 6, y * 8, 100))
            Next
        Next
        Return b
    End Function

    ' Verläufe: Farbe höchstens 60 je Kanal entfernt
    Private Shared Function Nahe(ByVal soll As Color, ByVal bmp As Image, ByVal x As Integer, ByVal y As Integer) As Boolean
        ' CInt widens the Byte channels before subtracting, since Byte minus Byte stays a Byte and
        ' would overflow when the result is negative. With a tolerance of 60, a gradient pixel a
        ' few pixels from the edge still counts as its end colour.
        Dim c As Color = CType(bmp, Bitmap).GetPixel(x, y)
        Return Math.Abs(CInt(c.R) - soll.R) < 60 And Math.Abs(CInt(c.G) - soll.G) < 60 And Math.Abs(CInt(c.B) - soll.B) < 60
    End Function

    ''' <summary>
    ''' Opens a white picture, sets the pen width to 3 and picks left and right colour on the
    ''' palette (left and right mouse button).
    ''' </summary>
    Private Shared Function Weiss(ByVal w As Integer, ByVal h As Integer, Optional ByVal rechts As Integer = Blau) As form_mainform
        Dim f As form_mainform = Oeffne(Flach(w, h, Color.White))
        ' Pen width 3 keeps the probe points several pixels off each stroke white, for example
        ' (20, 3) beside the line at y = 10.
        f.Usc_sidebar1.we_gr1.Value = 3
        ' The left button takes the main colour Rot and the right button takes the second colour,
        ' Blau unless rechts names another palette x.
        Maus(f.Usc_sidebar1.ColorPalette1, "Down", Rot, 12)
        Maus(f.Usc_sidebar1.ColorPalette1, "Down", rechts, 12, MouseButtons.Right)
        Return f
    End Function

    <Fact>
    Sub Stift_zeichnet_in_der_Palettenfarbe_und_der_Strich_endet_beim_Loslassen()
        Dim f As form_mainform = Weiss(60, 30)
        ' Two separate drags follow; both must draw, and no line may join the end of the first to
        ' the start of the second.
        f.Usc_toolbox1.Button4.PerformClick()
        Ziehe(f, 5, 10, 20, 10)
        Ziehe(f, 40, 20, 55, 20)
        ' Pixel 12 lies inside 5..20 on the first stroke and pixel 48 inside 40..55 on the second.
        Assert.Equal(Color.Red.ToArgb(), Pixel(f.bildanzeige.Image, 12, 10))
        Assert.Equal(Color.Red.ToArgb(), Pixel(f.bildanzeige.Image, 48, 20))
        ' Ohne Ende des ersten Strichs liefe der zweite von (20,10) aus
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bild, 37, 15))
        ' After the last release no stroke may still be active.
        Assert.False(f.zeichnakt)
    End Sub

    <Fact>
    Sub Pinsel_setzt_seine_Textur()
        Dim f As form_mainform = Oeffne(Flach(40, 40, Color.White))
        f.PinselToolStripMenuItem.PerformClick()
        ' A 16 x 16 solid blue icon serves as the texture, so any stamped pixel is pure blue.
        f.Usc_pinselauswahl1.SetPinsel(Icon.FromHandle(Flach(16, 16, Color.Blue).GetHicon()))
        Maus(f.bildanzeige, "Down", 20, 20)
        Maus(f.bildanzeige, "Up", 20, 20)
        ' The click point is covered by the stamp, and (2, 2) is far enough away to stay white.
        Assert.Equal(Color.Blue.ToArgb(), Pixel(f.bildanzeige.Image, 20, 20))
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bildanzeige.Image, 2, 2))
    End Sub

    <Fact>
    Sub Fuellen_fuellt_den_Bereich_bis_zur_Grenze()
        Dim bmp As Bitmap = Flach(40, 20, Color.White)
        ' A black column at x = 20 splits the picture into two white regions that the fill must
        ' not cross.
        For y As Integer = 0 To 19
            bmp.SetPixel(20, y, Color.Black)
        Next
        Dim f As form_mainform = Oeffne(bmp)
        Maus(f.Usc_sidebar1.ColorPalette1, "Down", Gruen, 12)
        f.Usc_toolbox1.Button7.PerformClick()
        ' The picture's background analysis must finish before the click, and later the histogram
        ' is awaited again.
        Warte(Function() Not f.bildinfobg1.IsBusy)
        Maus(f.bildanzeige, "Down", 5, 5)
        Maus(f.bildanzeige, "Up", 5, 5)
        ' (10, 15) is in the clicked left region, and (30, 10) is beyond the border, so it must
        ' keep its white.
        Assert.Equal(Color.Lime.ToArgb(), Pixel(f.bildanzeige.Image, 10, 15))
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bildanzeige.Image, 30, 10))
        ' Das Histogramm folgt: ein Balken bei der Helligkeit von Lime, (0 + 255 + 0) / 3 = 85
        Assert.True(Warte(Function() Not f.bildinfobg1.IsBusy And f.Usc_sidebar1.histopic1.Image IsNot Nothing))
        Dim histo As Bitmap = f.Usc_sidebar1.histopic1.Image
        Dim balken As Integer = 0
        ' Integer division maps brightness 85 onto the histogram width, with two pixels of slack
        ' on each side. For a 256 pixel wide histogram this scans x = 83..87.
        For x As Integer = 85 * histo.Width \ 256 - 2 To 85 * histo.Width \ 256 + 2
            ' An alpha above 100 on the bottom row counts as a drawn bar.
            If histo.GetPixel(x, histo.Height - 1).A > 100 Then balken += 1
        Next
        Assert.True(balken > 0)
    End Sub

    <Fact>
    Sub Farbwaehler_nimmt_links_die_Haupt_und_rechts_die_zweite_Farbe()
        Dim bmp As Bitmap = Flach(40, 20, Color.Red)
        Using g As Graphics = Graphics.FromImage(bmp)
            ' The left half (x < 20) stays red and the right half becomes blue.
            g.FillRectangle(Brushes.Blue, 20, 0, 20, 20)
        End Using
        Dim f As form_mainform = Oeffne(bmp)
        ' The picture must be fully loaded before the picker reads from it.
        Assert.True(Warte(Function() f.fertiggeladen))
        f.Usc_toolbox1.Button6.PerformClick()
        ' A button-free move comes before each click, as with a real mouse, so that the pointer is
        ' over the pixel to be picked.
        Maus(f.bildanzeige, "Move", 5, 5, MouseButtons.None)
        Maus(f.bildanzeige, "Down", 5, 5)
        Maus(f.bildanzeige, "Up", 5, 5)
        Maus(f.bildanzeige, "Move", 30, 5, MouseButtons.None)
        Maus(f.bildanzeige, "Down", 30, 5, MouseButtons.Right)
        Maus(f.bildanzeige, "Up", 30, 5, MouseButtons.Right)
        Assert.Equal(Color.Red.ToArgb(), f.Usc_sidebar1.ColorPalette1.LeftColor.ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), f.Usc_sidebar1.ColorPalette1.RightColor.ToArgb())
    End Sub

    <Fact>
    Sub Linie_zeichnet_von_Start_bis_Ende()
        Dim f As form_mainform = Weiss(40, 20)
        f.LinieToolStripMenuItem.PerformClick()
        Ziehe(f, 5, 10, 35, 10)
        ' (20, 10) lies midway along the horizontal line, and (20, 3) lies seven pixels above it,
        ' well outside a pen of width 3.
        Assert.Equal(Color.Red.ToArgb(), Pixel(f.bildanzeige.Image, 20, 10))
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bildanzeige.Image, 20, 3))
    End Sub

    <Fact>
    Sub Rechteck_nach_links_oben_gezogen()
        Dim f As form_mainform = Weiss(50, 40)
        f.RechteckToolStripMenuItem.PerformClick()
        ' Dragging from bottom right to top left must give the same rectangle, from (10, 10) to
        ' (40, 30).
        Ziehe(f, 40, 30, 10, 10)
        ' These are the midpoints of the left, right, top and bottom edges; the centre (25, 20)
        ' must stay unfilled.
        For Each rand As Point In {New Point(10, 20), New Point(40, 20), New Point(25, 10), New Point(25, 30)}
            Assert.Equal(Color.Red.ToArgb(), Pixel(f.bildanzeige.Image, rand.X, rand.Y))
        Next
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bildanzeige.Image, 25, 20))
    End Sub

    <Fact>
    Sub Verlaufsrechteck_laeuft_von_linker_zu_rechter_Farbe_und_ein_Klick_zeichnet_nichts()
        Dim f As form_mainform = Weiss(60, 20)
        f.Usc_toolbox1.Button10.PerformClick()
        Ziehe(f, 2, 2, 58, 18)
        ' A drag with no movement; if it drew anything, the gradient around (30, 10) would be
        ' disturbed.
        Ziehe(f, 30, 10, 30, 10)
        ' Near the left end the gradient is close to the left colour, red, and near the right end
        ' close to the right colour, blue.
        Assert.True(Nahe(Color.Red, f.bildanzeige.Image, 7, 10))
        Assert.True(Nahe(Color.Blue, f.bildanzeige.Image, 53, 10))
    End Sub

    <Fact>
    Sub Kreis_zeichnet_den_Umriss()
        Dim f As form_mainform = Weiss(60, 60)
        f.KreisToolStripMenuItem.PerformClick()
        ' The bounding box is (10, 10) to (50, 50), so the centre is (30, 30), the radius is 20
        ' and the top of the outline is (30, 10).
        Ziehe(f, 10, 10, 50, 50)
        Assert.Equal(Color.Red.ToArgb(), Pixel(f.bildanzeige.Image, 30, 10))
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bildanzeige.Image, 30, 30))
        ' (12, 12) is a corner of the box outside the circle, at a distance of about 25.5 from the
        ' centre, which is more than the radius of 20.
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bildanzeige.Image, 12, 12))
    End Sub

    <Fact>
    Sub Verlaufskreis_fuellt_nur_den_Kreis()
        ' Lime is chosen as the right colour so that it differs clearly from red at the other end
        ' of the gradient.
        Dim f As form_mainform = Weiss(60, 60, Gruen)
        f.Usc_toolbox1.Button12.PerformClick()
        ' The drag runs backwards; the circle spans x 10..50 at y = 30, so 14 and 46 lie just
        ' inside its left and right edges.
        Ziehe(f, 50, 50, 10, 10)
        Assert.True(Nahe(Color.Red, f.bildanzeige.Image, 14, 30))
        Assert.True(Nahe(Color.Lime, f.bildanzeige.Image, 46, 30))
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bildanzeige.Image, 12, 12))
    End Sub

    <Fact>
    Sub Messen_sagt_die_Laenge_in_Pixeln()
        Dim f As form_mainform = Oeffne(Flach(40, 50, Color.White))
        f.Usc_toolbox1.Button3.PerformClick()
        ' The drag goes 30 across and 40 down, so the reported length is sqrt(30² + 40²) = 50.
        Dim texte As List(Of String) = MitDialogen(Sub() Ziehe(f, 2, 2, 32, 42))
        Assert.Equal({"Measuring Tool", "Length: 50 Pixel"}, texte)
        ' The midpoint of the measured line stays white, because measuring does not draw on the
        ' picture.
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bild, 17, 22))
    End Sub

    <Fact>
    Sub Markieren_zeigt_den_Teil_in_der_Vorschau_und_laesst_das_Bild()
        Dim f As form_mainform = Oeffne(Muster())
        f.MarkierenToolStripMenuItem.PerformClick()
        ' The selection from (5, 5) to (25, 15) is 20 wide and 10 high, and its first pixel is the
        ' picture's pixel (5, 5).
        Ziehe(f, 5, 5, 25, 15)
        Dim vorschau As Image = f.Usc_sidebar1.vorschaupic.Image
        Assert.Equal(New Size(20, 10), vorschau.Size)
        Assert.Equal(Muster().GetPixel(5, 5).ToArgb(), Pixel(vorschau, 0, 0))
        ' Marking leaves the picture itself at its 40 x 30 size.
        Assert.Equal(New Size(40, 30), f.bild.Size)
    End Sub

    <Fact>
    Sub Ausschneiden_nach_rechts_unten_und_nach_links_oben()
        ' Both drags span x 10..30 and y 5..20, so each gives a 20 x 15 cut whose corner is at
        ' (10, 5).
        For Each zug As Integer() In {New Integer() {10, 5, 30, 20}, New Integer() {30, 20, 10, 5}}
            Dim f As form_mainform = Oeffne(Muster())
            f.Usc_toolbox1.Button2.PerformClick()
            Ziehe(f, zug(0), zug(1), zug(2), zug(3))
            Assert.Equal(New Size(20, 15), f.bild.Size)
            ' The stored size must follow the cut as well as the bitmap does.
            Assert.Equal(New Size(20, 15), f.bildsize)
            Assert.Equal(Muster().GetPixel(10, 5).ToArgb(), Pixel(f.bildanzeige.Image, 0, 0))
        Next
    End Sub

    <Fact>
    Sub Text_wird_beim_naechsten_Klick_gezeichnet()
        Dim f As form_mainform = Oeffne(Flach(80, 40, Color.White))
        f.TextEinfügenToolStripMenuItem.PerformClick()
        Dim fenster As form_texteinf = Foto_Editor.My.MyProject.Forms.form_texteinf
        fenster.TextBox1.Text = "WW"
        ' A large bold font makes "WW" cover enough pixels to pass the count below.
        fenster.FontDialog1.Font = New Font(FontFamily.GenericSansSerif, 20, FontStyle.Bold)
        fenster.okbut.PerformClick()
        Maus(f.bildanzeige, "Down", 2, 2)
        ' The text appears only on this click after the dialog has closed, not when OK is pressed.
        Maus(f.bildanzeige, "Up", 2, 2)
        Dim dunkel As Integer = 0
        For y As Integer = 0 To 39
            For x As Integer = 0 To 79
                ' On a white picture a red channel below 100 can come only from drawn text.
                If CType(f.bildanzeige.Image, Bitmap).GetPixel(x, y).R < 100 Then dunkel += 1
            Next
        Next
        Assert.True(dunkel > 30, dunkel & " dark pixels")
        ' Once the text has been placed, insert mode must be off.
        Assert.False(f.txteinf)
    End Sub

    <Fact>
    Sub Lupe_zeigt_den_Bereich_um_den_Mauszeiger()
        Dim f As form_mainform = Oeffne(Muster())
        f.Usc_toolbox1.Button13.PerformClick()
        ' The magnifier shows a 40 x 40 area centred on the pointer, so its first pixel is (25 -
        ' 20, 22 - 20) = (5, 2).
        Maus(f.bildanzeige, "Move", 25, 22, MouseButtons.None)
        Dim lupe As Image = f.Usc_lupe1.PictureBox1.BackgroundImage
        Assert.Equal(New Size(40, 40), lupe.Size)
        Assert.Equal(Muster().GetPixel(5, 2).ToArgb(), Pixel(lupe, 0, 0))
    End Sub

    ''' <summary>
    ''' The magnifier's + and - buttons widen and narrow the area it shows by 10 pixels; it is
    ''' dragged with the left mouse button.
    ''' </summary>
    <Fact>
    Sub Lupe_zeigt_mehr_oder_weniger_und_laesst_sich_ziehen()
        Dim f As form_mainform = Oeffne(Muster())
        f.Usc_toolbox1.Button13.PerformClick()
        With f.Usc_lupe1
            ' Each step changes the size by 10. The pointer positions are chosen so that the area
            ' always starts at (5, 2): (30 - 25, 27 - 25) at size 50 and (20 - 15, 17 - 15) at
            ' size 30.
            .zoominbut1.PerformClick()
            Maus(f.bildanzeige, "Move", 30, 27, MouseButtons.None)
            Assert.Equal(New Size(50, 50), .PictureBox1.BackgroundImage.Size)
            Assert.Equal(Muster().GetPixel(5, 2).ToArgb(), Pixel(.PictureBox1.BackgroundImage, 0, 0))
            .zoomoutbut1.PerformClick()
            .zoomoutbut1.PerformClick()
            Maus(f.bildanzeige, "Move", 20, 17, MouseButtons.None)
            Assert.Equal(New Size(30, 30), .PictureBox1.BackgroundImage.Size)
            Assert.Equal(Muster().GetPixel(5, 2).ToArgb(), Pixel(.PictureBox1.BackgroundImage, 0, 0))
            ' This brings the size back to 40 before the drag check.
            .zoominbut1.PerformClick()

            Dim ort As Point = .Location
            Maus(f.Usc_lupe1, "Down", 5, 5)
            Maus(f.Usc_lupe1, "Move", 15, 10)
            Maus(f.Usc_lupe1, "Up", 15, 10)
            ' The magnifier moves by the pointer's travel between press and move: (15 - 5, 10 - 5)
            ' = (10, 5).
            Assert.Equal(New Point(ort.X + 10, ort.Y + 5), .Location)
        End With
    End Sub

    ''' <summary>
    ''' Add Color in the picture's context menu takes the colour under the mouse pointer.
    ''' </summary>
    <Fact>
    Sub Farbe_hinzufuegen_nimmt_die_Farbe_unter_dem_Mauszeiger()
        Dim f As form_mainform = Oeffne(Muster())
        ' Loading must finish first; after that, the move sets the point whose colour the menu
        ' item takes.
        Assert.True(Warte(Function() f.fertiggeladen))
        Maus(f.bildanzeige, "Move", 30, 20, MouseButtons.None)
        f.FarbeVerwendenToolStripMenuItem.PerformClick()
        Assert.Equal(Muster().GetPixel(30, 20).ToArgb(), f.Usc_sidebar1.ColorPalette1.LeftColor.ToArgb())
    End Sub

    <Fact>
    Sub Cursor_schaltet_das_Werkzeug_ab()
        Dim f As form_mainform = Weiss(40, 20)
        ' Any drawing tool is chosen first; the Mouse entry must then switch it off, so the drag
        ' leaves the picture white.
        f.Usc_toolbox1.Button8.PerformClick()
        f.MausToolStripMenuItem.PerformClick()
        Ziehe(f, 5, 10, 35, 10)
        Assert.Equal(Color.White.ToArgb(), Pixel(f.bild, 20, 10))
    End Sub

    <Fact>
    Sub Farbleiste_links_setzt_die_Hauptfarbe()
        Dim f As form_mainform = Haupt()
        For Each x As Integer In {20, 150}
            Maus(f.Usc_sidebar1.colorpic1, "Down", x, 7)
            Maus(f.Usc_sidebar1.colorpic1, "Up", x, 7)
            ' The palette bar shows the farbpalette resource, so a click at (x, 7) must yield that
            ' resource's pixel at the same point.
            Assert.Equal(Foto_Editor.My.Resources.farbpalette.GetPixel(x, 7).ToArgb(), f.Usc_sidebar1.ColorPalette1.LeftColor.ToArgb())
        Next
    End Sub

    <Fact>
    Sub Farbleiste_rechts_oeffnet_Palettenfenster_das_beide_Farben_uebergibt()
        Dim f As form_mainform = Haupt()
        ' A right click opens the palette window rather than choosing a colour.
        Maus(f.Usc_sidebar1.colorpic1, "Down", 5, 5, MouseButtons.Right)
        Dim fenster As form_colorpallette = Foto_Editor.My.MyProject.Forms.form_colorpallette
        Assert.True(fenster.Visible)
        fenster.linkspic.BackColor = Color.Orange
        fenster.rechtspic.BackColor = Color.Purple
        ' OK hands both chosen colours to the palette: the left box becomes the main colour and
        ' the right box the second colour.
        fenster.okbut.PerformClick()
        Assert.Equal(Color.Orange.ToArgb(), f.Usc_sidebar1.ColorPalette1.LeftColor.ToArgb())
        Assert.Equal(Color.Purple.ToArgb(), f.Usc_sidebar1.ColorPalette1.RightColor.ToArgb())
    End Sub

    ''' <summary>
    ''' Pixels of bmp that are neither red nor white: the shades anti-aliasing adds at a slanted line.
    ''' </summary>
    Private Shared Function Zwischentoene(ByVal bmp As Bitmap) As Integer
        Dim anzahl As Integer = 0
        For y As Integer = 0 To bmp.Height - 1
            For x As Integer = 0 To bmp.Width - 1
                Dim c As Integer = bmp.GetPixel(x, y).ToArgb()
                ' A line drawn without smoothing contains only pure red over white, so any other
                ' value counts as a smoothing shade.
                If c <> Color.Red.ToArgb() AndAlso c <> Color.White.ToArgb() Then anzahl += 1
            Next
        Next
        Return anzahl
    End Function

    <Fact>
    Sub Zeichenoptionen_schalten_die_Kantenglaettung()
        Dim f As form_mainform = Weiss(40, 40)
        f.ZeicheneinstellungenToolStripMenuItem.PerformClick()
        Foto_Editor.My.MyProject.Forms.form_zeichneneinst.RadioButton4.Checked = True
        ' The fourth option turns smoothing off, so the first slanted line must leave no shades.
        Foto_Editor.My.MyProject.Forms.form_zeichneneinst.Button1.PerformClick()
        f.LinieToolStripMenuItem.PerformClick()
        Ziehe(f, 2, 5, 37, 30)
        Assert.Equal(0, Zwischentoene(f.bild))

        f.ZeicheneinstellungenToolStripMenuItem.PerformClick()
        Foto_Editor.My.MyProject.Forms.form_zeichneneinst.RadioButton1.Checked = True
        Foto_Editor.My.MyProject.Forms.form_zeichneneinst.Button1.PerformClick()
        ' The second line crosses the first on the same picture; the count covers the whole
        ' bitmap, so it rises above 0 only if smoothing is now on.
        Ziehe(f, 2, 30, 37, 5)
        Assert.NotEqual(0, Zwischentoene(f.bild))
    End Sub
End Class
