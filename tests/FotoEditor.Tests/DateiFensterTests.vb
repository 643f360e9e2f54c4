Imports Foto_Editor
Imports System.Drawing.Imaging

''' <summary>
''' The file and tool windows: New Image, GIF Animation, Advanced Open, From Website, Mobile
''' Devices, Image Attributes, the close question, Image to ASCII and Transfer Images.
''' </summary>
Public Class DateiFensterTests

    ''' <summary>
    ''' Returns the project's My.Forms collection, whose properties hand out each form's default
    ''' instance, so every Fenster.form_… access reaches the window that the preceding menu click
    ''' opened.
    ''' </summary>
    Private Shared ReadOnly Property Fenster As Foto_Editor.My.MyProject.MyForms
        Get
            Return Foto_Editor.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>A path in a new temporary folder.</summary>
    Private Shared Function Neu(ByVal name As String) As String
        ' Each call makes its own folder, so two Neu calls never share a directory even with equal
        ' names.
        Return Path.Combine(NeuerOrdner(), name)
    End Function

    Private Shared Function NeuerOrdner() As String
        ' The "N" format gives the GUID as 32 hex digits without hyphens, a name that is also
        ' valid as a folder name; CreateDirectory returns a DirectoryInfo whose FullName is the
        ' absolute path.
        Return Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>An http address on 127.0.0.1 at a port that is free.</summary>
    Private Shared Function FreieAdresse() As String
        ' Port 0 makes the system choose an unused port, which LocalEndpoint reports once Start
        ' has run.
        Dim frei As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        frei.Start()
        Dim adresse As String = "http://127.0.0.1:" & CType(frei.LocalEndpoint, Net.IPEndPoint).Port & "/"
        ' Stopping releases the port again so that the HttpListener in the calling test can bind
        ' the same address.
        frei.Stop()
        Return adresse
    End Function

    ''' <summary>
    ''' Each of R, G and B may differ by at most 8; alpha is not compared.
    ''' </summary>
    Private Shared Sub AehnlicheFarbe(ByVal erwartet As Color, ByVal farbe As Color)
        ' GIF-Paletten runden die Farben
        Assert.True(Math.Abs(CInt(erwartet.R) - farbe.R) <= 8 AndAlso Math.Abs(CInt(erwartet.G) - farbe.G) <= 8 AndAlso Math.Abs(CInt(erwartet.B) - farbe.B) <= 8, erwartet.ToString() & " <> " & farbe.ToString())
    End Sub

    <Fact>
    Sub Neues_Bild_wird_das_offene_Bild_ohne_Datei()
        ' Closing first means the New Image dialog starts from a state with no picture open.
        Dim f As form_mainform = Oeffne(Flach(10, 10, Color.Blue))
        f.SchließenToolStripMenuItem.PerformClick()
        f.BildToolStripMenuItem1.PerformClick()
        With Fenster.form_neuesbild
            .nud_breite.Value = 40
            .nud_hoehe.Value = 30
            ' so wie der Farbdialog die gewählte Farbe hinterlässt
            .farbbut.BackColor = Color.FromArgb(200, 100, 50)
            .okbut.PerformClick()
        End With
        Assert.Equal(New Size(40, 30), f.bildsize)
        ' (39, 29) is the bottom-right pixel of the 40 x 30 picture, so the fill colour must reach
        ' the far corner.
        Assert.Equal(Color.FromArgb(200, 100, 50).ToArgb(), CType(f.bildanzeige.Image, Bitmap).GetPixel(39, 29).ToArgb())
        Assert.Equal("40 x 30", f.reslbl1.Text)
        Assert.True(f.bildoffen)
        Assert.True(f.SpeichernToolStripMenuItem.Enabled)
        Assert.Equal(1, f.ebenenanzahl)
        ' A picture made from New Image has an empty path, not a file name.
        Assert.Equal("", f.dateipfad)
    End Sub

    <Fact>
    Sub Gif_Animation_aus_drei_Bildern_laeuft_in_Schleife()
        Dim f As form_mainform = Haupt()
        Dim farben As Color() = {Color.Red, Color.Lime, Color.Blue}
        f.GIFAnimationToolStripMenuItem.PerformClick()
        ' The GIF Animation menu item opened this default instance; the three frames and the delay
        ' are set on it.
        Dim g As form_gifanimator = Fenster.form_gifanimator
        For Each farbe As Color In farben
            Dim bild As String = Neu(farbe.Name & ".png")
            Flach(20, 10, farbe).Save(bild, ImageFormat.Png)
            ' The lambda defers the click so that it runs with the file path of the current
            ' colour; the frames are added in Red, Lime, Blue order.
            MitAntworten(Sub() g.addbut.PerformClick(), bild)
        Next
        ' GIF stores frame delays in hundredths of a second, so 250 ms must be written as 25.
        g.nud_delay.Value = 250
        Dim ziel As String = Neu("animation.gif")
        MitAntworten(Sub() g.savebut.PerformClick(), ziel)
        g.Close()

        Using gif As Image = Image.FromFile(ziel)
            ' Frames are counted along the time dimension, one per added picture.
            Assert.Equal(3, gif.GetFrameCount(FrameDimension.Time))
            For i As Integer = 0 To 2
                gif.SelectActiveFrame(FrameDimension.Time, i)
                ' (10, 5) is the middle of each 20 x 10 frame; frame i must show the colour added
                ' i-th.
                AehnlicheFarbe(farben(i), CType(gif, Bitmap).GetPixel(10, 5))
            Next
        End Using
        ' The raw bytes are checked as well because the GDI+ frame reader above does not expose
        ' the loop or delay blocks.
        Dim daten As Byte() = File.ReadAllBytes(ziel)
        ' ISO-8859-1 maps each byte to exactly one character, so byte sequences and counts survive
        ' the conversion unchanged.
        Dim inhalt As String = System.Text.Encoding.GetEncoding("ISO-8859-1").GetString(daten)
        Assert.StartsWith("GIF89a", inhalt)
        ' By the GIF89a layout this is the NETSCAPE2.0 application block: sub-block size 3, id 1,
        ' then a 16-bit loop count of 0, which means endless looping.
        Assert.Contains("NETSCAPE2.0" & ChrW(3) & ChrW(1) & ChrW(0) & ChrW(0), inhalt, StringComparison.Ordinal)
        ' Jede Bildsteuerung: 250 ms = 25/100 s
        Assert.Equal(3, (inhalt.Length - inhalt.Replace(ChrW(&H21) & ChrW(&HF9) & ChrW(4) & ChrW(0) & ChrW(25) & ChrW(0), "").Length) \ 6)

        ' Das Programm öffnet das erste Bild
        f.bildoeffnen(ziel, True)
        Assert.Equal(New Size(20, 10), f.bildsize)
        AehnlicheFarbe(Color.Red, f.bild.GetPixel(10, 5))
    End Sub

    <Fact>
    Sub Erweitertes_Oeffnen_oeffnet_das_zweite_Bild_des_Ordners()
        Dim f As form_mainform = Haupt()
        Dim ordner As String = NeuerOrdner()
        For Each name As String In {"Red", "Lime", "Blue"}
            Flach(8, 8, Color.FromName(name)).Save(Path.Combine(ordner, name & ".png"), ImageFormat.Png)
        Next
        f.ErweitertesÖffnenToolStripMenuItem.PerformClick()
        Dim viewer As usc_ImageViewer = Fenster.form_advopen.Usc_ImageViewer1
        ' Controls.Find with True also searches nested controls; the first match is taken, and a
        ' missing name throws on the (0) index.
        Dim knopf As Func(Of String, Button) = Function(name) CType(viewer.Controls.Find(name, True)(0), Button)
        MitAntworten(Sub() knopf("btnBrowse").PerformClick(), ordner)
        ' Next then Open selects the second file of the folder, whose path is computed below.
        knopf("btnNextImage").PerformClick()
        knopf("btnOpenImage").PerformClick()

        ' in der Reihenfolge, in der der Ordner seine Dateien liefert
        Dim zweites As String = New DirectoryInfo(ordner).GetFiles("*.*")(1).FullName
        ' The expected path is taken from DirectoryInfo.GetFiles, so the test holds in whatever
        ' order the folder lists its files.
        Assert.Equal(zweites, f.dateipfad)
        ' The files are named after colours, so the colour comes from the name; if the second file
        ' is Lime.png, (4, 4) must be Lime.
        Assert.Equal(Color.FromName(Path.GetFileNameWithoutExtension(zweites)).ToArgb(), f.bild.GetPixel(4, 4).ToArgb())
        ' Opening a picture disposes the viewer, which shows that the Advanced Open window was
        ' closed.
        Assert.True(viewer.IsDisposed)
    End Sub

    <Fact>
    Sub Aus_Website_zeigt_das_geladene_Bild()
        Dim f As form_mainform = Haupt()
        f.SchließenToolStripMenuItem.PerformClick()
        ' Ein GIF hat eine Palette, in die sich nicht zeichnen lässt
        Dim png As New MemoryStream
        Flach(24, 16, Color.Red).Save(png, ImageFormat.Gif)

        ' Ein eigener Server auf 127.0.0.1, freier Port
        Dim adresse As String = FreieAdresse()
        Using server As New Net.HttpListener
            server.Prefixes.Add(adresse)
            server.Start()
            Dim antworten As Threading.Tasks.Task = Threading.Tasks.Task.Run(
                Sub()
                    ' Exactly two requests are served: the picture and the missing file later in
                    ' this test.
                    For i As Integer = 1 To 2
                        Dim anfrage As Net.HttpListenerContext = server.GetContext()
                        If anfrage.Request.Url.AbsolutePath = "/bild.gif" Then
                            ' Any path other than /bild.gif gets status 404 with an empty body.
                            anfrage.Response.OutputStream.Write(png.ToArray(), 0, CInt(png.Length))
                        Else
                            anfrage.Response.StatusCode = 404
                        End If
                        anfrage.Response.Close()
                    Next
                End Sub)

            MitAntworten(Sub() f.AusWebsiteToolStripMenuItem.PerformClick(), adresse & "bild.gif")
            ' The downloaded 24 x 16 picture replaces the closed one and enables the toolbox and
            ' one layer.
            Assert.Equal(New Size(24, 16), f.bildsize)
            AehnlicheFarbe(Color.Red, CType(f.bildanzeige.Image, Bitmap).GetPixel(3, 3))
            Assert.True(f.bildoffen)
            Assert.True(f.Usc_toolbox1.Button1.Enabled)
            Assert.Equal(1, f.ebenenanzahl)

            ' Eine falsche Adresse endet in ShowError; das Bild bleibt
            MitAntworten(Sub() f.AusWebsiteToolStripMenuItem.PerformClick(), adresse & "fehlt.png")
            ' After the 404 the earlier 24 x 16 picture is still the open one.
            Assert.Equal(New Size(24, 16), f.bild.Size)
            ' Only true once the server task has answered both requests, which proves both
            ' downloads reached it.
            Assert.True(antworten.Wait(5000))
        End Using

        ' Eine https-Adresse geht als solche an ihren Server: der erste Satz ist der TLS-Handshake (22)
        Dim tls As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        tls.Start()
        Dim erstesByte As Threading.Tasks.Task(Of Integer) = Threading.Tasks.Task.Run(
            Function()
                ' A raw TCP listener rather than HttpListener is used so that the first byte the
                ' client sends can be read.
                Using verbindung As Net.Sockets.TcpClient = tls.AcceptTcpClient()
                    Return verbindung.GetStream().ReadByte()
                End Using
            End Function)
        MitAntworten(Sub() f.AusWebsiteToolStripMenuItem.PerformClick(), "https://127.0.0.1:" & CType(tls.LocalEndpoint, Net.IPEndPoint).Port & "/bild.gif")
        tls.Stop()
        ' AndAlso reads Result only after Wait has confirmed the task finished within 5 seconds.
        Assert.True(erstesByte.Wait(5000) AndAlso erstesByte.Result = 22)
    End Sub

    ''' <summary>
    ''' class_update writes the whole download, also when the server sends no length (chunked).
    ''' </summary>
    <Fact>
    Sub Update_schreibt_auch_ohne_Laengenangabe_alles()
        Dim adresse As String = FreieAdresse()
        Dim ziel As String = Neu("update.bin")
        Using server As New Net.HttpListener
            server.Prefixes.Add(adresse)
            server.Start()
            Dim antwort As Threading.Tasks.Task = Threading.Tasks.Task.Run(
                Sub()
                    Dim anfrage As Net.HttpListenerContext = server.GetContext()
                    ' Chunked sending leaves out the Content-Length header, so the download length
                    ' is unknown in advance.
                    anfrage.Response.SendChunked = True
                    anfrage.Response.OutputStream.Write(New Byte() {1, 2, 3, 4, 5}, 0, 5)
                    anfrage.Response.Close()
                End Sub)
            ' The file is downloaded from the local server to the target path; all five bytes must
            ' arrive in order.
            Dim update As New class_update(adresse & "neu.bin", ziel)
            update.StartUpdate()
            Assert.True(antwort.Wait(5000))
        End Using
        Assert.Equal(New Byte() {1, 2, 3, 4, 5}, File.ReadAllBytes(ziel))
    End Sub

    <Fact>
    Sub Mobilgeraete_Export_hat_die_gewaehlte_Groesse()
        Dim f As form_mainform = Oeffne(Flach(100, 50, Color.Green))
        f.MobileGeräteToolStripMenuItem.PerformClick()
        Dim m As form_mobiledevice = Fenster.form_mobiledevice
        ' Entry 2 of the size list is expected to produce a 480 x 800 export, whatever the
        ' source's 100 x 50 shape.
        m.lb_groessen.SelectedIndex = 2
        Dim ziel As String = Neu("mobil.png")
        MitAntworten(Sub() m.exportbut.PerformClick(), ziel)
        m.Close()
        Using bild As Image = Image.FromFile(ziel)
            Assert.Equal(New Size(480, 800), bild.Size)
        End Using
        ' Das offene Bild bleibt, wie es war
        Assert.Equal(New Size(100, 50), f.bild.Size)
    End Sub

    <Fact>
    Sub Bildeigenschaften_zeigen_die_Datei()
        Dim f As form_mainform = Haupt()
        Dim pfad As String = Neu("eigenschaften.bmp")
        Flach(100, 60, Color.Red).Save(pfad, ImageFormat.Bmp)
        ' Waits until the background worker bildinfobg1 is idle before the picture is opened.
        Warte(Function() Not f.bildinfobg1.IsBusy)
        f.bildoeffnen(pfad, True)
        f.BildeigenschaftenToolStripMenuItem.PerformClick()
        With Fenster.form_imageattributes
            Assert.Equal("eigenschaften.bmp", .lbl_name.Text)
            Assert.Equal(pfad, .lbl_pfad.Text)
            ' The size is the byte length divided by 1000 and rounded; Math.Round rounds halves to
            ' even, so 2,500 bytes gives "2 kB" and 3,500 gives "4 kB".
            Assert.Equal(Math.Round(New FileInfo(pfad).Length / 1000) & " kB", .lbl_groesse.Text)
            Assert.Equal("100 x 60", .lbl_abmessung.Text)
            Assert.Equal("Format32bppArgb", .lbl_format.Text)
            ' The resolution text is built from the open bitmap itself, so it matches however that
            ' bitmap's dpi was set.
            Assert.Equal(f.bild.HorizontalResolution & " x " & f.bild.VerticalResolution & " dpi", .lbl_aufloesung.Text)
            .Close()
        End With

        ' Ein neues Bild hat keine Datei
        f.BildToolStripMenuItem1.PerformClick()
        Fenster.form_neuesbild.okbut.PerformClick()
        f.BildeigenschaftenToolStripMenuItem.PerformClick()
        With Fenster.form_imageattributes
            Assert.Equal("", .lbl_pfad.Text)
            Assert.Equal("", .lbl_groesse.Text)
            .Close()
        End With
    End Sub

    <Fact>
    Sub Beenden_fragt_nach_dem_Speichern()
        ' Ohne offenes Bild schließt Beenden das Hauptfenster ohne Frage; danach gibt Haupt() ein neues.
        Dim f As form_mainform = Haupt()
        ' With no picture open, Beenden closes the main window at once.
        f.SchließenToolStripMenuItem.PerformClick()
        Warte(Function() Not f.bildinfobg1.IsBusy)
        f.BeendenToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)
        f = Oeffne(Flach(30, 20, Color.Yellow))
        ' Single fails if the exit question did not appear or appeared more than once.
        Dim frage As Func(Of form_speichern) = Function()
                                                   Warte(Function() Not f.bildinfobg1.IsBusy)
                                                   f.BeendenToolStripMenuItem.PerformClick()
                                                   Return Application.OpenForms.OfType(Of form_speichern)().Single()
                                               End Function

        ' Abbrechen schließt nur die Frage
        Dim fenster As form_speichern = frage()
        ' The question carries the main window's title and names the open file.
        Assert.Equal(f.Text, fenster.Text)
        Assert.Contains(Path.GetFileName(f.dateipfad), fenster.Label1.Text)
        fenster.abbrechenbut.PerformClick()
        Assert.True(fenster.IsDisposed)
        Assert.False(f.IsDisposed)

        ' Speichern schreibt das Bild; das nächste Schließen geht durch
        Dim ziel As String = Neu("gespeichert.png")
        fenster = frage()
        ' The save path is given along with the click on the question's save button.
        MitAntworten(Sub() fenster.savebut.PerformClick(), ziel)
        Using bild As Image = Image.FromFile(ziel)
            Assert.Equal(New Size(30, 20), bild.Size)
        End Using
        Assert.False(f.IsDisposed)
        ' After saving, a second Beenden closes the main window without asking again.
        f.BeendenToolStripMenuItem.PerformClick()
        Assert.True(f.IsDisposed)

        ' Nicht speichern schließt das Hauptfenster
        f = Oeffne(Flach(30, 20, Color.Yellow))
        fenster = frage()
        ' Don't Save closes the picture and the main window, and no question window is left open.
        fenster.nichtbut.PerformClick()
        Assert.False(f.bildoffen)
        Assert.True(f.IsDisposed)
        Assert.Empty(Application.OpenForms.OfType(Of form_speichern)())
    End Sub

    <Fact>
    Sub Bild_zu_ASCII_schwarz_dunkelstes_Zeichen_weiss_Leerzeichen()
        ' The black square covers x 0–19, the left third of the 60 x 20 picture.
        Dim bmp As Bitmap = Flach(60, 20, Color.White)
        Using g As Graphics = Graphics.FromImage(bmp)
            g.FillRectangle(Brushes.Black, 0, 0, 20, 20)
        End Using
        Dim f As form_mainform = Oeffne(bmp)
        f.BildASCIIToolStripMenuItem.PerformClick()
        With Fenster.form_picascii
            ' Three columns and two rows give 20 x 10 pixel cells, so the first column of cells is
            ' entirely black and the others entirely white.
            .nud_spalten.Value = 3
            .nud_zeilen.Value = 2
            .nud_schwelle.Value = 0
            .convertbut.PerformClick()
            ' Die Kante liegt auf der Grenze der Zellen: keine Zelle mittelt die Nachbarzelle mit.
            Assert.Equal(New String() {"M  ", "M  "}, .tb_ascii.Text.Split({vbCrLf}, StringSplitOptions.RemoveEmptyEntries))
            ' A maximum of 20 matches the picture's height of 20 pixels.
            Assert.Equal(20, .ProgressBar1.Maximum)

            Dim ziel As String = Neu("ascii.txt")
            MitAntworten(Sub() .savebut.PerformClick(), ziel)
            ' The saved file must hold exactly the text box's content, line breaks included.
            Assert.Equal(.tb_ascii.Text, File.ReadAllText(ziel))
            .Close()
        End With
    End Sub

    <Fact>
    Sub Bilder_uebertragen_kopiert_nur_neue_Bilder()
        Dim quelle As String = NeuerOrdner()
        Dim ziel As String = NeuerOrdner()
        For Each name As String In {"a.png", "b.JPG", "c.tiff"}
            ' Bitmap.Save without a format writes a freshly made bitmap as PNG, so only the file
            ' endings differ; the upper-case .JPG checks that endings are matched regardless of
            ' case.
            Flach(4, 4, Color.Red).Save(Path.Combine(quelle, name))
        Next
        ' A non-picture file in the source must not be copied or counted.
        File.WriteAllText(Path.Combine(quelle, "notiz.txt"), "kein Bild")
        Haupt().BilderÜbertragenToolStripMenuItem.PerformClick()
        With Fenster.form_bildcopy
            MitAntworten(Sub() .quellebut.PerformClick(), quelle)
            MitAntworten(Sub() .zielbut.PerformClick(), ziel)
            .kopierenbut.PerformClick()
            Assert.Equal("3 picture(s) copied.", .lbl_ergebnis.Text)
            ' The names are sorted before comparing because GetFiles makes no promise about order.
            Assert.Equal({"a.png", "b.JPG", "c.tiff"}, Directory.GetFiles(ziel).Select(Function(d) Path.GetFileName(d)).OrderBy(Function(d) d))

            ' Eine Datei gleichen Namens im Ziel bleibt stehen
            File.WriteAllText(Path.Combine(ziel, "a.png"), "alt")
            .kopierenbut.PerformClick()
            ' All three names already exist in the target, so nothing is copied, and the changed
            ' a.png keeps its text.
            Assert.Equal("0 picture(s) copied.", .lbl_ergebnis.Text)
            Assert.Equal("alt", File.ReadAllText(Path.Combine(ziel, "a.png")))
            .Close()
        End With
    End Sub
End Class
