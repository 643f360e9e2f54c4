' Handles the main window's menu, mouse, print and background-worker events, all working on the
' shared bitmap bild and its Graphics object grafik. Menu effects change bild in place between two
' bildupdate(bild, True) calls, or open a separate window for effects that need options. The tool
' menu items call toolhandler, which sets the boolean tool flags (pinselakt, zeichn, mark,
' ausschn, fuellen, txteinf, pipetteakt, lupeakt). The three bildanzeige mouse handlers read those
' flags: MouseDown starts a stroke by setting zeichnakt, MouseMove continues it, and MouseUp ends
' it. The histogram worker sets fertiggeladen when it finishes, and MouseMove shows the pixel
' readout only once that flag is set.
Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the smoothing filter twice on the same bitmap, so the blur is stronger than one pass.
    ''' Any exception is swallowed with no message, so a failing filter leaves bild as far as it
    ''' got.
    ''' </summary>
    Private Sub MehrUnschärfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MehrUnschärfeToolStripMenuItem.Click
        Try
            'Glättungsfilter anwenden
            bildupdate(bild, True)
            effekthandler.Smoothing(bild)
            effekthandler.Smoothing(bild)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same pattern as the other one-click effects: bildupdate before and after an in-place filter
    ''' call, with errors ignored.
    ''' </summary>
    Private Sub GaussToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GaussToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.Gauss(bild)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' The light and strong blend effects differ only in the effekthandler method they call.
    ''' </summary>
    Private Sub Blendeffekt1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blendeffekt1ToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.BlendenLeicht(bild)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub Blendeffekt2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Blendeffekt2ToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            effekthandler.BlendenStark(bild)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Nothing touches bild here. The window that opens takes the swirl options, and the same holds
    ''' for the other handlers that only call Show.
    ''' </summary>
    Private Sub SwirlToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SwirlToolStripMenuItem.Click
        'Formular laden, in welchem Optionen angezeigt werden...
        form_swirl.Show()
    End Sub

    Private Sub MoireToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MoireToolStripMenuItem.Click
        form_moire.Show()
    End Sub

    Private Sub SphereToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SphereToolStripMenuItem.Click
        'Bild äquivalent zu einer Kugel verformen
        Try
            bildupdate(bild, True)
            ' The Sphere filter works directly on bild, so no reassignment is needed afterwards.
            AACustomFilters.BitmapFilter.Sphere(bild, True)
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        form_waves.Show()
    End Sub

    Private Sub VerzerrenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerzerrenToolStripMenuItem.Click
        form_linear.Show()
    End Sub

    Private Sub VerpixelnToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerpixelnToolStripMenuItem.Click
        form_noise.Show()
    End Sub

    Private Sub TimeMachineToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeMachineToolStripMenuItem.Click
        form_timemachine.Show()
    End Sub

    Private Sub PixelateToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PixelateToolStripMenuItem.Click
        form_pixelate.Show()
    End Sub

    ''' <summary>
    ''' The two fixed gamma menu items differ only in the factor passed, 1.5 here and 0.5 below.
    ''' Other values go through form_gammaeffekt.
    ''' </summary>
    Private Sub MehrToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MehrToolStripMenuItem.Click
        'Gammaspezial-Filter aufrufen
        Try
            bildupdate(bild, True)
            effekthandler.Gamma(bild, 1.5)
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub WenigerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WenigerToolStripMenuItem.Click
        'Gammaspezial-Filter aufrufen
        Try
            bildupdate(bild, True)
            effekthandler.Gamma(bild, 0.5)
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub BenutzerdefiniertToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BenutzerdefiniertToolStripMenuItem.Click
        form_gammaeffekt.Show()
    End Sub

    Private Sub GrauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrauToolStripMenuItem.Click
        'Prägeeffekt
        Try
            bildupdate(bild, True)
            effekthandler.Emboss(bild)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub HorizontalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HorizontalToolStripMenuItem.Click
        Try
            bildupdate(bild, True)
            AACustomFilters.BitmapFilter.EdgeDetectQuick(bild)
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Unlike the other window openers, this one calls bildupdate before the edge-detection window
    ''' appears. It also has no Try, so an exception from bildupdate reaches the caller.
    ''' </summary>
    Private Sub VerticalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerticalToolStripMenuItem.Click
        bildupdate(bild, True)
        form_edgedetect.Show()
    End Sub

    Private Sub ReflektionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReflektionToolStripMenuItem.Click
        'Bild Reflektieren
        form_reflection.Show()
    End Sub

    Private Sub ColorMatrixToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorMatrixToolStripMenuItem.Click
        form_colormatrix.Show()
    End Sub

    Private Sub ImportierenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportierenToolStripMenuItem1.Click
        form_importmatrix.Show()
    End Sub


    Private Sub HelligkeitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HelligkeitToolStripMenuItem.Click
        'Helligkeitsformular aufrufen
        form_helligkeit.Show()
    End Sub

    Private Sub KontrastToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KontrastToolStripMenuItem1.Click
        form_kontrast.Show()
    End Sub

    Private Sub FarbtonToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbtonToolStripMenuItem.Click
        'Farbtonfilter
        form_colorbalance.Show()
    End Sub

    ''' <summary>
    ''' A 90 degree turn swaps the sides, so a 800 x 600 picture becomes 600 x 800. bildsize is
    ''' swapped to match, and the resolution label is read from the rotated bitmap itself.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        'Bild um 90 Grad drehen
        Try
            bildupdate(bild, True)
            bild.RotateFlip(RotateFlipType.Rotate90FlipNone)
            bildsize = New Size(bildsize.Height, bildsize.Width)
            reslbl1.Text = bild.Width.ToString & " x " & bild.Height.ToString
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' A 180 degree turn keeps width and height, so neither bildsize nor reslbl1 needs updating
    ''' here.
    ''' </summary>
    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        'Bild um 180 Grad drehen
        Try
            bildupdate(bild, True)
            bild.RotateFlip(RotateFlipType.Rotate180FlipNone)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Like the 90 degree case, 270 degrees swaps bildsize and refreshes the resolution label.
    ''' </summary>
    Private Sub ToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem10.Click
        'Bild um 270 Grad drehen
        Try
            bildupdate(bild, True)
            bild.RotateFlip(RotateFlipType.Rotate270FlipNone)
            bildsize = New Size(bildsize.Height, bildsize.Width)
            reslbl1.Text = bild.Width.ToString & " x " & bild.Height.ToString
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub SpiegelnToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpiegelnToolStripMenuItem1.Click
        'Bild spiegeln
        Try
            bildupdate(bild, True)
            ' libgdiplus spiegelt ein Bild, auf dem schon gezeichnet wurde, nur als Kopie
            bild = bild.Clone()
            bild.RotateFlip(RotateFlipType.RotateNoneFlipX)
            bildupdate(bild, True)
        Catch ex As Exception

        End Try
    End Sub

    Private Sub GrößeÄndernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrößeÄndernToolStripMenuItem.Click
        form_resize.Show()
    End Sub

    Private Sub BildASCIIToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildASCIIToolStripMenuItem.Click
        form_picascii.Show()
    End Sub

    Private Sub BilderÜbertragenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BilderÜbertragenToolStripMenuItem.Click
        form_bildcopy.Show()
    End Sub

    Private Sub ZeicheneinstellungenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ZeicheneinstellungenToolStripMenuItem.Click
        form_zeichneneinst.Show()
    End Sub

    ''' <summary>
    ''' SetLanguage errors are ignored, but the window is repainted either way.
    ''' </summary>
    Private Sub EnglishToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnglishToolStripMenuItem.Click
        'Programmsprache auf Englisch setzen
        Try
            sprachhandler.SetLanguage("englisch")
        Catch : End Try
        Me.Refresh()
    End Sub

    Private Sub DeutschToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DeutschToolStripMenuItem.Click
        'Programmsprache auf Deutsch setzen
        Try
            sprachhandler.SetLanguage("deutsch")
        Catch : End Try
        Me.Refresh()
    End Sub

    ''' <summary>
    ''' A left click starts a stroke only when none is running. The first true flag in the order
    ''' brush, mark/cut, fill, text decides what the click does.
    ''' </summary>
    Private Sub bildanzeige_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bildanzeige.MouseDown
        'Linke Maustaste geklickt...
        If e.Button = Windows.Forms.MouseButtons.Left Then

            'PIXEL-Klick-Aktionen!
            If e.Button = Windows.Forms.MouseButtons.Left Then
                If zeichnakt = False Then 'Momentan noch nicht gezeichnet
                    zeichnakt = True 'Zeichnaktivität anzeigen...
                    startpunkt = e.Location 'Startpunkt speichern

                    If pinselakt = True Then
                        ' Centres the brush icon on the cursor. With a 32 x 32 icon at (100, 100)
                        ' it is drawn at (84, 84). The halves are Doubles, converted back to
                        ' Integer for DrawIcon.
                        grafik.DrawIcon(pinseltextur, e.X - (pinseltextur.Width / 2), e.Y - (pinseltextur.Height / 2)) 'Pinseltextur an Mausposition zeichnen
                        ' Reassigning Image makes the picture box show the bitmap that grafik has
                        ' just changed.
                        bildanzeige.Image = bild
                    ElseIf mark = True Or ausschn = True Then 'Markierungsaktion oder Ausschneidaktion

                        'Punkt abspeichern
                        ausschnX = e.X
                        ' Mouse coordinates are used as bitmap pixel positions without conversion,
                        ' so they match the picture only when it is shown unscaled from the
                        ' top-left corner. MouseMove later turns this corner into a width and
                        ' height.
                        ausschnY = e.Y

                    ElseIf fuellen = True Then
                        Dim fillhandler As New class_fillhandler(bild)          'Füller-Objekt übergeben
                        ' FillRegion returns a new bitmap, which replaces bild. The fill colour is
                        ' the palette's left (main) colour.
                        bild = fillhandler.FillRegion(e.X, e.Y, Usc_sidebar1.ColorPalette1.LeftColor) 'Füllung einleiten und neues Bild abspeichern...

                    ElseIf txteinf = True Then
                        grafik.DrawString(txt, txtfont, Brushes.Black, e.X, e.Y) 'Text zeichnen
                        ' The text tool is one-shot: after one placement the flag is cleared, and
                        ' the next click inserts no text.
                        txteinf = False
                    End If
                End If
            End If
        End If

        ' The pipette does not depend on zeichnakt. It takes farbepic1.BackColor, which MouseMove
        ' set to the pixel under the cursor. The left button sets the main colour, the right
        ' button the second one.
        If pipetteakt = True Then '*** Pipetteklick ***
            If e.Button = Windows.Forms.MouseButtons.Left Then
                'Haupt- oder Hintergrundfarbe setzen...
                Usc_sidebar1.ColorPalette1.FarbenUpdateL(Usc_sidebar1.farbepic1.BackColor)
            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then 'Farbe kopieren
                Usc_sidebar1.ColorPalette1.FarbenUpdateR(Usc_sidebar1.farbepic1.BackColor)
            End If
        End If
    End Sub

    Private Sub bildanzeige_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bildanzeige.MouseMove
        ' Control.MouseButtons compares equal only when the left button alone is held. zeichnakt
        ' additionally requires that the drag began with a MouseDown on this picture box.
        If Control.MouseButtons = Windows.Forms.MouseButtons.Left And zeichnakt = True Then
            'LINKE MAUSTASTE IST IMMER NOCH GEDRÜCKT UND AUCH POSITION HAT SICH GEÄNDERT
            'MIT PINSEL-AKTION ABGLEICHEN UND LINIE ZEICHNEN

            If pinselakt = True Then
                ' The brush stamps its icon at each move event, so fast moves leave gaps between
                ' the stamps.
                grafik.DrawIcon(pinseltextur, e.X - (pinseltextur.Width / 2), e.Y - (pinseltextur.Height / 2)) 'Pinseltextur an Mausposition zeichnen
                bildanzeige.Image = bild
            End If

            If zeichn = True Then 'Pixel einzeichnen
                'Zeichenaktion aktiv! Linie einzeichnen...

                If p IsNot Nothing Then p.Dispose()
                p = New Pen(Usc_sidebar1.ColorPalette1.LeftColor, Convert.ToSingle(Usc_sidebar1.we_gr1.Value)) 'Pen definieren
                ' Draws only the segment since the last move event. Moving startpunkt forward
                ' makes the successive segments join into one continuous line.
                grafik.DrawLine(p, startpunkt.X, startpunkt.Y, e.X, e.Y) 'Linie auf das Bild zeichnen

                startpunkt = e.Location 'Neuer Startpunkt

                bildanzeige.Image = bild 'Zeichnung "anzeigen"
            End If

            If mark = True Or ausschn = True Then
                'Aktuelle Position...
                ausschnWidth = e.X - ausschnX 'Breite festlegen
                ausschnHeight = e.Y - ausschnY 'Höhe festlegen
            End If
        End If

        If lupeakt = True Then
            ' The lens frame is drawn straight on screen, not into bild, so this Refresh removes
            ' the frame from the previous move.
            bildanzeige.Refresh() 'Neu rendern, um System-Markierungen zu entfernen!

            'Breite und Höhe der Lupe ausrechnen...
            Dim w As Integer = lupefaktor
            ' The lens is a square lupefaktor pixels wide.
            Dim h As Integer = lupefaktor

            'Die Lupe um den Mauszeiger zentriert anzeigen
            Dim lupepunkt As New Rectangle(e.X - (w / 2), e.Y - (h / 2), w, h) 'Koordinaten der Lupe definieren

            'Neues Bild mit richtiger Großpixel-Quality erzeugen...
            Dim bild2 As New Bitmap(bild, bild.Width, bild.Height)
            Dim lupebmp As New Bitmap(w, h)
            Dim lupegrafik As Graphics
            lupegrafik = Graphics.FromImage(lupebmp)
            ' This overload copies the source rectangle at 1:1 into lupebmp at (0, 0). Parts of
            ' the rectangle outside the picture stay transparent.
            lupegrafik.DrawImage(bild2, 0, 0, lupepunkt, GraphicsUnit.Pixel)
            lupegrafik.Dispose()
            bild2.Dispose()

            ' The new lens image is assigned before the old one is disposed, so the control never
            ' holds a disposed image. Without the dispose, every mouse move would leave a bitmap
            ' behind.
            Dim altelupe As Image = Usc_lupe1.PictureBox1.BackgroundImage
            Usc_lupe1.PictureBox1.BackgroundImage = lupebmp 'Lupe darstellen
            If altelupe IsNot Nothing Then altelupe.Dispose()
            Usc_lupe1.Refresh()

            'GDI+-Grafiken nach GDI übertragen...
            Using rahmen As Graphics = bildanzeige.CreateGraphics
                ' This frame exists only on screen. It disappears on the next Refresh here or in
                ' MouseLeave.
                rahmen.DrawRectangle(Pens.White, lupepunkt) 'Ecken der Lupe anzeigen
            End Using
        End If

        ' fertiggeladen is set when the histogram worker finishes, so there is no readout while a
        ' picture is still loading.
        If fertiggeladen = True Then
            'RGB-Werte des Mauszeigers übernehmen...
            Try
                ' GetPixel throws when the cursor is over a part of the box outside the bitmap.
                ' The Catch then skips the colour update, and the RGB label keeps its last value.
                mauscolor = bild.GetPixel(e.X, e.Y)
                ro = mauscolor.R
                gr = mauscolor.G
                bl = mauscolor.B
                Usc_sidebar1.rgblbl1.Text = "RGB: " & ro & ", " & gr & ", " & bl
                'Farbwert in der Palette anzeigen - für Erkennbarkeit nur mit BackColor....

                Usc_sidebar1.farbepic1.BackColor = mauscolor
            Catch : End Try

            'Errechnete Koordinaten in Statuszeile ausgeben..
            mauskoolbl.Text = "X: " & e.X.ToString() & " | Y:" & e.Y.ToString

        End If
    End Sub

    ''' <summary>
    ''' Releasing the left button always ends the stroke, even when no tool was drawing.
    ''' </summary>
    Private Sub bildanzeige_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles bildanzeige.MouseUp
        'Linke Maustaste losgelassen: Zeichenaktion beenden
        If e.Button = Windows.Forms.MouseButtons.Left Then
            zeichnakt = False
            ' Pen, brush, fill and text drew into bild, so display and histogram follow it. The
            ' ruler tools change the picture after this, in their own finished events, and update
            ' it there.
            If Not (mark Or ausschn Or messen Or linieakt Or rechteckakt Or kreisakt) Then
                ' Only tools that drew straight into bild trigger the update here.
                bildupdate(bild, True)
            End If
        End If
    End Sub

    Private Sub bildanzeige_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles bildanzeige.MouseLeave
        'Bildanzeige zurücksetzen
        mauskoolbl.Text = "X: 0 | Y: 0"
        ' The repaint also removes a leftover lens frame drawn by MouseMove.
        bildanzeige.Refresh()
    End Sub

    ''' <summary>
    ''' There is no Handles clause: hauptfenster_Load attaches it, and the other two palette
    ''' handlers, to the sidebar's colour strip (Usc_sidebar1.colorpic1) with AddHandler.
    ''' </summary>
    Private Sub palettenpic1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'Hauptfarbe setzen...
        Try
            ' The left button reads the colour from the palette resource at the same coordinates
            ' as the cursor, which assumes the strip shows that image unscaled. A read outside the
            ' image is swallowed. The right button opens the full palette window.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Dim farbenbild As Bitmap = My.Resources.farbpalette 'Farbenbild laden

                Dim mauscolor As Color = farbenbild.GetPixel(e.X, e.Y)
                Usc_sidebar1.ColorPalette1.FarbenUpdateL(mauscolor) 'Hauptfarbe auf den Farbwert des Mauszeigers setzen...

            ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                form_colorpallette.Show()
            End If


        Catch : End Try
    End Sub

    Private Sub palettenpic1_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs)
        'Elemente zurücksetzen
        Try
            ' Leaving the colour strip resets the readout to white.
            Usc_sidebar1.rgblbl1.Text = "RGB: 255, 255, 255"
            Usc_sidebar1.rgblbl1.Refresh()
            Usc_sidebar1.farbepic1.BackColor = Color.FromArgb(255, 255, 255)
        Catch : End Try
    End Sub

    Private Sub palettenpic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        'RGB-Wert des Mauszeigers anzeigen...
        Try
            'RGB-Wert des Mauszeigers ausrechnen  und anzeigen
            Dim farbenbild As Bitmap = My.Resources.farbpalette
            Dim mauscolor As Color = farbenbild.GetPixel(e.X, e.Y)
            farbenbild.Dispose()

            ' Refresh redraws the label immediately instead of waiting for the next paint cycle.
            Usc_sidebar1.rgblbl1.Text = "RGB: " & mauscolor.R & ", " & mauscolor.G & ", " & mauscolor.B
            Usc_sidebar1.rgblbl1.Refresh()
            'Farbwert in der Palette anzeigen - für Erkennbarkeit nur mit BackColor....
            Usc_sidebar1.farbepic1.BackColor = Color.FromArgb(mauscolor.R, mauscolor.G, mauscolor.B)
        Catch : End Try
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Exceptions are swallowed so that RunWorkerCompleted still runs
    ''' and clears the loading state.
    ''' </summary>
    Private Sub bildinfobg1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles bildinfobg1.DoWork
        'Asynchron Histogramm updaten..
        Try
            'Histogramm ausrechnen...
            histoprocessing.calcHisto()
        Catch : End Try
    End Sub

    Private Sub bildinfobg1_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles bildinfobg1.RunWorkerCompleted
        'Histogramm zeichnen und anzeigen, Status-Bool updaten, etc...
        Try
            With Usc_sidebar1
                ' Runs on the UI thread and draws the histogram at the picture box's current size.
                ' If drawing fails, the old histogram is removed rather than left stale.
                .histopic1.Image = histoprocessing.drawHistogram(.histopic1.Width, .histopic1.Height) 'Histogramm einzeichnen...
            End With
        Catch
            Usc_sidebar1.histopic1.Image = Nothing
        End Try

        ' From here on MouseMove shows colour and coordinates, and the loading indicator is hidden
        ' whether or not the histogram succeeded.
        fertiggeladen = True 'Bild fertig geladen
        Usc_sidebar1.loadpicbox1.Visible = False 'Ladeanzeigebild ausblenden

        'Hat sich das Bild während der Rechnung geändert, jetzt dessen Histogramm
        If histogrammnachholen Then
            ' The flag is cleared before the reload, so one pending request leads to exactly one
            ' more loadhistogram call from here.
            histogrammnachholen = False
            loadhistogram()
        End If
    End Sub

    ''' <summary>
    ''' Uses the colour last shown in farbepic1, which is the pixel the cursor last hovered over in
    ''' the picture or the palette.
    ''' </summary>
    Private Sub FarbeVerwendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbeVerwendenToolStripMenuItem.Click
        'Aktuelle Farbe in Palette eintragen...
        Usc_sidebar1.ColorPalette1.FarbenUpdateL(Usc_sidebar1.farbepic1.BackColor)
    End Sub

    Private Sub MausToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MausToolStripMenuItem.Click
        ' The toolhandler calls here only switch the flags that the bildanzeige mouse handlers
        ' read.
        toolhandler.ToolMaus()
    End Sub

    Private Sub MarkierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarkierenToolStripMenuItem.Click
        toolhandler.ToolMarkieren()
    End Sub

    Private Sub AusschneidenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusschneidenToolStripMenuItem.Click
        toolhandler.ToolAusschneiden() 'Bildbereich ausschneiden...
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        toolhandler.ToolMessen()
    End Sub

    Private Sub StiftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StiftToolStripMenuItem.Click
        toolhandler.ToolStift() 'Stift-Aktion aktivieren
    End Sub

    Private Sub PinselToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PinselToolStripMenuItem.Click
        toolhandler.ToolPinsel()
    End Sub

    Private Sub PipetteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PipetteToolStripMenuItem.Click
        toolhandler.ToolPipette() 'Pipette-Zeichen-Handler aufrufen...
    End Sub

    Private Sub FüllenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FüllenToolStripMenuItem.Click
        toolhandler.ToolFuellen()
    End Sub

    Private Sub LinieToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LinieToolStripMenuItem.Click
        toolhandler.ToolLine()
    End Sub

    Private Sub RechteckToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechteckToolStripMenuItem.Click
        toolhandler.ToolRectangleNormal()
    End Sub

    Private Sub RechteckMitVerlaufToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RechteckMitVerlaufToolStripMenuItem.Click
        toolhandler.ToolRectangleGradient()
    End Sub

    Private Sub KreisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KreisToolStripMenuItem.Click
        'Einfachen Kreis hinzufügen
        toolhandler.ToolCircleNormal()
    End Sub

    Private Sub KreisMitVerlaufToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KreisMitVerlaufToolStripMenuItem.Click
        toolhandler.ToolCircleGradient()
    End Sub

    Private Sub LupeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LupeToolStripMenuItem.Click
        toolhandler.ToolLupe()
    End Sub

    Private Sub TextEinfügenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextEinfügenToolStripMenuItem.Click
        'Text einfügen
        toolhandler.ToolInsertText()
    End Sub

    ''' <summary>
    ''' The five slot items differ only in the slot number, 1 to 5, passed along with the current
    ''' bild.
    ''' </summary>
    Private Sub Slot1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot1ToolStripMenuItem1.Click
        'Bild hinzufügen
        Usc_sidebar1.bildhinzufuegen(1, bild)
    End Sub

    Private Sub Slot2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot2ToolStripMenuItem1.Click
        'Bild hinzufügen
        Usc_sidebar1.bildhinzufuegen(2, bild)
    End Sub

    Private Sub Slot3ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot3ToolStripMenuItem1.Click
        'Bild hinzufügen
        Usc_sidebar1.bildhinzufuegen(3, bild)
    End Sub

    Private Sub Slot4ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot4ToolStripMenuItem1.Click
        'Bild hinzufügen
        Usc_sidebar1.bildhinzufuegen(4, bild)
    End Sub

    Private Sub Slot5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot5ToolStripMenuItem.Click
        'Bild hinzufügen
        Usc_sidebar1.bildhinzufuegen(5, bild)
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        'Bild drucken...
        e.Graphics.DrawImage(bild, 0, 0)
    End Sub

    Private Sub DruckenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckenToolStripMenuItem.Click
        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The dialog's choices are copied onto the document only when the user confirms.
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print() 'Bild drucken...
        End If
    End Sub

    Private Sub DruckvorschauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DruckvorschauToolStripMenuItem.Click
        'Druckvorschaudialog öffnen
        Try

            PrintPreviewDialog1.Document = PrintDocument1 'Dokument zuweisen
            PrintPreviewDialog1.ShowDialog()
        Catch ex As Exception
            ' Any exception during preview is reported as a missing printer, whatever the actual
            ' cause.
            eventhandler.ShowError("No Printer installed!", ex)
        End Try
    End Sub


    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        'Feedback-Hinweis anzeigen
        Try

            ' Shows a fixed feedback message through eventhandler. Errors while showing it are
            ' ignored.
            eventhandler.ShowInfo("Please send me an E-Mail," & ControlChars.NewLine &
                                  "and help me to make this program better!" & ControlChars.NewLine & ControlChars.NewLine &
                                  "E-Mail: feedback@mail.example", "Feedback")
        Catch ex As Exception
        End Try
    End Sub
End Class
