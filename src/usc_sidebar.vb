''' <summary>
''' Runs a sidebar control that switches between a histogram panel and an image preview panel, and
''' passes images and settings to form_mainform. The two toggle buttons swap panel visibility and
''' swap their images, so the active one always shows but_sidebar. The settings menu writes a
''' quality level into form_mainform.histoquality, while the refresh button asks
''' form_mainform.loadhistogram to rebuild the histogram. The preview image in vorschaupic can be
''' sent to the main form for editing, saved, or stored in one of five slot boxes through
''' bildhinzufuegen, and each slot can later be sent back to the main form. A palette picture reads
''' colours from a resource bitmap under the mouse and shows them with their RGB values.
''' </summary>
Public Class usc_sidebar

    ''' <summary>
    ''' Only one panel is visible at a time; the active button gets but_sidebar and the inactive one
    ''' but_sidebar1, mirrored exactly in previewbut1_Click.
    ''' </summary>
    Private Sub histobut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles histobut1.Click
        'Histogramm aktivieren und andere deaktivieren
        histopanel1.Visible = True
        previewpanel.Visible = False

        histobut1.Image = My.Resources.but_sidebar
        previewbut1.Image = My.Resources.but_sidebar1
    End Sub
    Private Sub previewbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles previewbut1.Click
        'Vorschau aktivieren und andere deaktivieren
        histopanel1.Visible = False
        previewpanel.Visible = True


        histobut1.Image = My.Resources.but_sidebar1
        previewbut1.Image = My.Resources.but_sidebar
    End Sub

    Private Sub PictureBox10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox10.Click
        ' Show opens the palette form without blocking, so the sidebar stays usable while it is
        ' open.
        form_colorpallette.Show()
    End Sub
    Private Sub aktualisierenbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles aktbut1.Click
        'Histogramm aktualisieren
        form_mainform.loadhistogram()
    End Sub
    Private Sub setbut1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles setbut1.MouseDown
        ' e.Location is relative to setbut1, so the menu opens at the point where the button was
        ' pressed.
        setmenu1.Show(setbut1, e.Location)
    End Sub

    Private Sub HighToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HighToolStripMenuItem.Click
        ' Quality levels are 2 for high, 1 for middle and 0 for low; each of the three handlers
        ' checks exactly one item, so the menu acts as a radio group.
        form_mainform.histoquality = 2
        HighToolStripMenuItem.Checked = True
        MiddleToolStripMenuItem.Checked = False
        LowToolStripMenuItem.Checked = False
    End Sub
    Private Sub MiddleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MiddleToolStripMenuItem.Click
        form_mainform.histoquality = 1
        HighToolStripMenuItem.Checked = False
        MiddleToolStripMenuItem.Checked = True
        LowToolStripMenuItem.Checked = False
    End Sub
    Private Sub LowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LowToolStripMenuItem.Click
        form_mainform.histoquality = 0
        HighToolStripMenuItem.Checked = False
        MiddleToolStripMenuItem.Checked = False
        LowToolStripMenuItem.Checked = True
    End Sub

    Private Sub vorschaubildbearbeiten_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vorschaubildbearbeiten.Click
        'übergebe das Vorschaubild an die Arbeitsfläche und Exportdialog
        form_mainform.bild = vorschaupic.Image
        ' The same two steps are used for every slot's edit item below: bild is assigned first,
        ' then passed to bildupdate with True.
        form_mainform.bildupdate(form_mainform.bild, True)
    End Sub
    Private Sub vorschaubildspeichern_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vorschaubildspeichern.Click
        'Öffne Speicherdialog
        form_mainform.bildspeichern(vorschaupic.Image)
    End Sub

    Private Sub TransparentToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparentToolStripMenuItem.Click
        'Setze den Hintergrund des Vorschaubildes auf Transparent
        TransparentToolStripMenuItem.Checked = True
        BenutzerdefFarbeToolStripMenuItem.Checked = False
        vorschaupic.BackgroundImage = My.Resources.transparent_pic
    End Sub
    Private Sub BenutzerdefFarbeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BenutzerdefFarbeToolStripMenuItem.Click
        'Öffne Farbdialog und fülle Hintergrund mit der gewählten Farbe; Abbrechen ändert nichts
        Using frm As New ColorDialog()
            ' Cancelling exits before any check mark or background is changed.
            If frm.ShowDialog() <> DialogResult.OK Then Exit Sub
            TransparentToolStripMenuItem.Checked = False
            BenutzerdefFarbeToolStripMenuItem.Checked = True
            ' Clearing the background image is needed so the chosen BackColor shows behind the
            ' preview.
            vorschaupic.BackgroundImage = Nothing

            With frm
                vorschaupic.BackColor = .Color
            End With
        End Using
    End Sub

    Private Sub Slot1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot1ToolStripMenuItem.Click
        'Rufe die Funktion bildhinzufügen auf und übergebe Slot-Position und das Vorschaubild
        bildhinzufuegen(1, vorschaupic.Image)
    End Sub
    Private Sub Slot2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot2ToolStripMenuItem.Click
        bildhinzufuegen(2, vorschaupic.Image)
    End Sub
    Private Sub Slot3ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot3ToolStripMenuItem.Click
        bildhinzufuegen(3, vorschaupic.Image)
    End Sub
    Private Sub Slot4ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot4ToolStripMenuItem.Click
        bildhinzufuegen(4, vorschaupic.Image)
    End Sub
    Private Sub Slot5ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Slot5ToolStripMenuItem.Click
        bildhinzufuegen(5, vorschaupic.Image)
    End Sub

    Private Sub colorpic1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles colorpic1.MouseDown
        'Zeigt Farben in der Farbauswahl an
        Dim bild As Bitmap = My.Resources.farbpalette
        ' e.X and e.Y are used directly as bitmap coordinates, so the colour matches the clicked
        ' point only while the palette picture shows the resource at its pixel size; unlike
        ' MouseMove, a click also passes the colour on to ColorPalette1.FarbenUpdateL.
        Dim Farbe As Color = bild.GetPixel(e.X, e.Y)
        farbepic1.BackColor = Farbe
        ' A colour with R=255, G=128, B=0 is shown as "255, 128, 0".
        rgblbl1.Text = Farbe.R.ToString & ", " & Farbe.G.ToString & ", " & Farbe.B.ToString
        ColorPalette1.FarbenUpdateL(Farbe)
    End Sub
    Private Sub colorpic1_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles colorpic1.MouseMove
        'Zeigt Farben in der Farbauswahl an
        Dim bild As Bitmap = My.Resources.farbpalette
        ' While a mouse button is held, the control keeps capturing the mouse, so MouseMove can
        ' report negative or too large coordinates; GetPixel would throw on them, hence the early
        ' exit.
        If e.X < 0 OrElse e.Y < 0 OrElse e.X >= bild.Width OrElse e.Y >= bild.Height Then
            bild.Dispose()
            Exit Sub
        End If
        Dim Farbe As Color = bild.GetPixel(e.X, e.Y)
        ' Only the Color value is kept, so the bitmap can be released before the label is updated.
        bild.Dispose()
        farbepic1.BackColor = Farbe
        rgblbl1.Text = Farbe.R.ToString & ", " & Farbe.G.ToString & ", " & Farbe.B.ToString
    End Sub

    ''' <summary>
    ''' Positions outside 1 to 5 leave every slot unchanged; the slot receives the same Image
    ''' reference as the preview, not a copy.
    ''' </summary>
    Public Sub bildhinzufuegen(ByVal position As Integer, ByVal bild As Bitmap)

        'füge das Vorschaubild im entsprechenden Slot hinzu. Das gespeicherte Bild füllt den Hintergrund des Pictureboxes
        If position = 1 Then
            pic1.BackgroundImage = bild
        ElseIf position = 2 Then
            pic2.BackgroundImage = bild

        ElseIf position = 3 Then
            pic3.BackgroundImage = bild
        ElseIf position = 4 Then
            pic4.BackgroundImage = bild
        ElseIf position = 5 Then
            pic5.BackgroundImage = bild
        End If
    End Sub

    Private Sub BearbeitenToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BearbeitenToolStripMenuItem1.Click
        'Übergebe das jeweilige Bild an die Arbeitsfläche und exportdialog
        form_mainform.bild = pic1.BackgroundImage
        form_mainform.bildupdate(form_mainform.bild, True)
    End Sub

    Private Sub BearbeitenToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BearbeitenToolStripMenuItem2.Click
        form_mainform.bild = pic2.BackgroundImage
        form_mainform.bildupdate(form_mainform.bild, True)
    End Sub

    Private Sub BearbeitenToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BearbeitenToolStripMenuItem3.Click
        form_mainform.bild = pic3.BackgroundImage
        form_mainform.bildupdate(form_mainform.bild, True)
    End Sub
    ''' <summary>
    ''' ToolStripMenuItem1 and ToolStripMenuItem4 serve slots 4 and 5, reading pic4 and pic5.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        form_mainform.bild = pic4.BackgroundImage
        form_mainform.bildupdate(form_mainform.bild, True)
    End Sub
    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        form_mainform.bild = pic5.BackgroundImage
        form_mainform.bildupdate(form_mainform.bild, True)
    End Sub

End Class
