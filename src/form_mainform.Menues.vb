' Handles the main window's menus and form events: opening pictures from a file, the recent-file
' entry, a web address or a byte-array XML; saving them by file ending; zooming; the clipboard;
' closing the picture; and a set of effects. Each open path here ends in bildanzeigen, which hands
' a copy of the bitmap to bildupdate, resets the zoom to 100, enables the picture commands through
' ButtonsAktivieren and, for a new picture, creates a layer and clears the save path. The handlers
' share the form fields bild, bildsize, zoomvalue, zoomquelle, speicherpfad, dateipfad and
' bildoffen. Zoom steps scale from bildsize, Save reuses speicherpfad once it is set, and the
' close check keeps the program open while a picture is open and speicherpfad is empty. Effects
' change bild in place through effekthandler and redraw it with bildupdate before and after.
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form


#Region "Form: Buttons aktivieren/deaktivieren"

    ''' <summary>
    ''' Switches together the menu items, sidebar preview buttons, zoom buttons and toolbox buttons
    ''' listed here, which need an open picture. bildanzeigen calls it with True and Close calls it
    ''' with False. Items not named here, such as Open, New or Exit, stay usable without a picture.
    ''' </summary>
    Public Sub ButtonsAktivieren(ByVal aktivieren As Boolean)
        ' Both branches name the same controls. An item added to only one branch stays enabled
        ' after Close or stays disabled after opening.
        If aktivieren = True Then
            'Buttons aktivieren
            ExportierenToolStripMenuItem.Enabled = True
            SpeichernToolStripMenuItem.Enabled = True
            SpeichernAlsToolStripMenuItem.Enabled = True
            DruckenToolStripMenuItem.Enabled = True
            DruckvorschauToolStripMenuItem.Enabled = True
            SchließenToolStripMenuItem.Enabled = True
            BildeigenschaftenToolStripMenuItem.Enabled = True
            RefreshToolStripMenuItem.Enabled = True
            OriginalWiederherstellenToolStripMenuItem.Enabled = True
            KopierenToolStripMenuItem.Enabled = True
            EinfügenToolStripMenuItem.Enabled = True
            BildASCIIToolStripMenuItem.Enabled = True
            AutomOptimierenToolStripMenuItem.Enabled = True
            FarbeToolStripMenuItem.Enabled = True
            SchärfeToolStripMenuItem.Enabled = True
            VerwischenToolStripMenuItem.Enabled = True
            GrellesLichtToolStripMenuItem.Enabled = True
            PrägenToolStripMenuItem.Enabled = True
            ColorMatrixToolStripMenuItem.Enabled = True
            VerzerrenVerToolStripMenuItem.Enabled = True
            GammaToolStripMenuItem.Enabled = True
            SpezialToolStripMenuItem.Enabled = True
            EdgeDetectToolStripMenuItem.Enabled = True
            ReflektionToolStripMenuItem.Enabled = True
            ImportierenToolStripMenuItem1.Enabled = True
            HelligkeitToolStripMenuItem.Enabled = True
            KontrastToolStripMenuItem1.Enabled = True
            FarbtonToolStripMenuItem.Enabled = True
            DrehenToolStripMenuItem1.Enabled = True
            SpiegelnToolStripMenuItem1.Enabled = True
            GrößeÄndernToolStripMenuItem.Enabled = True
            Usc_sidebar1.vorschaubildbearbeiten.Enabled = True
            Usc_sidebar1.vorschaubildspeichern.Enabled = True
            Usc_sidebar1.vorschaubildzwischenablage.Enabled = True
            zoominbut.Enabled = True
            zoomoutbut.Enabled = True
            ' The toolbox exposes its buttons as Button1 to Button14, and all fourteen are
            ' switched in each branch.
            With Usc_toolbox1
                .Button1.Enabled = True
                .Button2.Enabled = True
                .Button3.Enabled = True
                .Button4.Enabled = True
                .Button5.Enabled = True
                .Button6.Enabled = True
                .Button7.Enabled = True
                .Button8.Enabled = True
                .Button9.Enabled = True
                .Button10.Enabled = True
                .Button11.Enabled = True
                .Button12.Enabled = True
                .Button13.Enabled = True
                .Button14.Enabled = True
            End With
        Else
            'Buttons deaktivieren
            ExportierenToolStripMenuItem.Enabled = False
            SpeichernToolStripMenuItem.Enabled = False
            SpeichernAlsToolStripMenuItem.Enabled = False
            DruckenToolStripMenuItem.Enabled = False
            DruckvorschauToolStripMenuItem.Enabled = False
            SchließenToolStripMenuItem.Enabled = False
            BildeigenschaftenToolStripMenuItem.Enabled = False
            RefreshToolStripMenuItem.Enabled = False
            OriginalWiederherstellenToolStripMenuItem.Enabled = False
            KopierenToolStripMenuItem.Enabled = False
            EinfügenToolStripMenuItem.Enabled = False
            BildASCIIToolStripMenuItem.Enabled = False
            AutomOptimierenToolStripMenuItem.Enabled = False
            FarbeToolStripMenuItem.Enabled = False
            SchließenToolStripMenuItem.Enabled = False
            SchärfeToolStripMenuItem.Enabled = False
            VerwischenToolStripMenuItem.Enabled = False
            GrellesLichtToolStripMenuItem.Enabled = False
            PrägenToolStripMenuItem.Enabled = False
            ColorMatrixToolStripMenuItem.Enabled = False
            VerzerrenVerToolStripMenuItem.Enabled = False
            GammaToolStripMenuItem.Enabled = False
            SpezialToolStripMenuItem.Enabled = False
            EdgeDetectToolStripMenuItem.Enabled = False
            ReflektionToolStripMenuItem.Enabled = False
            ImportierenToolStripMenuItem1.Enabled = False
            HelligkeitToolStripMenuItem.Enabled = False
            KontrastToolStripMenuItem1.Enabled = False
            FarbtonToolStripMenuItem.Enabled = False
            DrehenToolStripMenuItem1.Enabled = False
            SpiegelnToolStripMenuItem1.Enabled = False
            GrößeÄndernToolStripMenuItem.Enabled = False
            Usc_sidebar1.vorschaubildbearbeiten.Enabled = False
            Usc_sidebar1.vorschaubildspeichern.Enabled = False
            Usc_sidebar1.vorschaubildzwischenablage.Enabled = False
            zoominbut.Enabled = False
            zoomoutbut.Enabled = False

            With Usc_toolbox1
                .Button1.Enabled = False
                .Button2.Enabled = False
                .Button3.Enabled = False
                .Button4.Enabled = False
                .Button5.Enabled = False
                .Button6.Enabled = False
                .Button7.Enabled = False
                .Button8.Enabled = False
                .Button9.Enabled = False
                .Button10.Enabled = False
                .Button11.Enabled = False
                .Button12.Enabled = False
                .Button13.Enabled = False
                .Button14.Enabled = False
            End With
        End If


    End Sub

#End Region

#Region "Form: Hauptformevents"

    ''' <summary>
    ''' Blocks closing while a picture is open and has no save path. speicherpfad is empty after a
    ''' new open and is only set by a completed save. Instead of closing, the form opens the save
    ''' window.
    ''' </summary>
    Private Sub hauptfenster_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'Prüfen, ob alle Bilder gespeichert wurden
        If speicherpfad = "" And bildoffen = True Then
            'Fehler oder nicht gespeichert
            e.Cancel = True
            ' e.Cancel is already True here, so both ways of opening the save window keep the form
            ' open. The window is modeless, and the user has to close the program again after
            ' saving.
            Try
                ' GetFileInfo(...).Name gives the bare file name, so a dateipfad of C:\pics\b.png
                ' passes b.png to the save window. The Replace only changes names that contain
                ' that text.
                If dateipfad <> "" Then
                    'Bild hat richtigen pfad
                    Dim spenster As New form_speichern(My.Computer.FileSystem.GetFileInfo(dateipfad).Name.Replace("Name: ", ""), bild)
                    spenster.Show()
                Else
                    'Bild ohne richtigen Pfad
                    Dim spenster As New form_speichern("Picture1", bild)
                    spenster.Show()
                End If
            Catch
                'Speichern nicht möglich: Benutzer fragen
                If MessageBox.Show("Not able to save Image!" & vbNewLine & "Close the Application?", "Error", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                    ' Only this Catch can let the form close while the picture is unsaved. No
                    ' keeps Cancel True, and Yes sets it back to False.
                    e.Cancel = True
                Else
                    e.Cancel = False
                End If


            End Try
        End If
    End Sub

    ''' <summary>
    ''' Each setup step sits in its own empty Try, so a failure in one step, such as a missing
    ''' resource, skips only that step and the rest of the start-up still runs.
    ''' </summary>
    Private Sub hauptfenster_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Initialisieren des Programms
        'Startwerte: Zoom 100 %, Histogramm Mittel, Lupe 40 px
        zoomvalue = 100
        histoquality = 1
        lupefaktor = 40

        'Renderer initialisieren
        Try
            MenuLeiste1.Renderer = renderer
        Catch : End Try

        'Penstil festlegen
        Try
            ' The drawing pen starts with the palette's left colour and a width of 1.
            p = New Pen(Usc_sidebar1.ColorPalette1.LeftColor, 1)
        Catch : End Try

        'Pinseltextur festlegen
        Try
            pinseltextur = My.Resources.pinsel_normal
        Catch : End Try

        'Grafikmodus festlegen
        Try
            grafikmodus = SmoothingMode.AntiAlias
        Catch : End Try

        'Farbleiste der Sidebar: Farbe wählen und anzeigen
        Try
            ' The sidebar's colour strip is wired with AddHandler because a Handles clause can
            ' only name events of this form's own WithEvents fields, not of a control nested
            ' inside the sidebar.
            AddHandler Usc_sidebar1.colorpic1.MouseDown, AddressOf palettenpic1_MouseDown
            AddHandler Usc_sidebar1.colorpic1.MouseMove, AddressOf palettenpic1_MouseMove
            AddHandler Usc_sidebar1.colorpic1.MouseLeave, AddressOf palettenpic1_MouseLeave
        Catch : End Try

        'Letztes Bild aufrufen
        If My.Settings.zuletztgeopend <> "(none)" Then
            ' The setting holds "(none)" until a picture has been opened. Any other value is shown
            ' on the recent-file entry, which is only enabled here or after an open.
            zpfadmenuitem.Enabled = True
            Try
                zpfadmenuitem.Text = My.Settings.zuletztgeopend
            Catch : End Try
        End If
    End Sub

    ''' <summary>
    ''' Zoom moves in steps of 5 percent. A step down is taken only at 55 or more, so 50 is the
    ''' lowest value.
    ''' </summary>
    Private Sub zoomoutbut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoomoutbut.Click
        If zoomvalue >= 55 Then
            zoomvalue = zoomvalue - 5
        End If

        'Größe berechnen
        Dim neuebreite As Integer = Convert.ToInt16(bildsize.Width / 100 * zoomvalue)
        ' Sizes come from bildsize, the size at 100 percent, not from the current bild. For 800 x
        ' 600 at 95 percent: 800 / 100 * 95 = 760 and 600 / 100 * 95 = 570. Convert.ToInt16 rounds
        ' the Double to a whole number.
        Dim neuehöhe As Integer = Convert.ToInt16(bildsize.Height / 100 * zoomvalue)

        'Bildgröße skalieren, immer aus dem Bild bei 100 Prozent
        Dim quelle As Bitmap = If(zoomquelle, bild)
        ' Once set, zoomquelle is the bitmap that later steps scale from, so repeated steps
        ' resample one source instead of the previous result. While zoomquelle is Nothing, the
        ' current bild is used.
        bild = New Bitmap(quelle, neuebreite, neuehöhe)

        'Zoomlabel updaten
        zoomlbl1.Text = zoomvalue
        'Bild updaten
        bildupdate(bild, True)
        ' Storing quelle after bildupdate makes the next click scale from this same source again.
        zoomquelle = quelle
        'bildanzeige zentrieren
        bildanzeige.Location = core.CenterImage(bild, Panel1)

        'Bildauflösungstextbox updaten
        reslbl1.Text = bild.Width.ToString & " x " & bild.Height.ToString
    End Sub

    ''' <summary>
    ''' Mirrors zoomoutbut_Click. A step up is taken only at 195 or less, so 200 is the highest
    ''' value. For 800 x 600 at 105 percent the new size is 840 x 630.
    ''' </summary>
    Private Sub zoominbut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles zoominbut.Click
        If zoomvalue <= 195 Then
            zoomvalue = zoomvalue + 5
        End If

        'Größe berechnen
        Dim neuebreite As Integer = Convert.ToInt16(bildsize.Width / 100 * zoomvalue)
        Dim neuehöhe As Integer = Convert.ToInt16(bildsize.Height / 100 * zoomvalue)

        'Bildgröße skalieren, immer aus dem Bild bei 100 Prozent
        Dim quelle As Bitmap = If(zoomquelle, bild)
        bild = New Bitmap(quelle, neuebreite, neuehöhe)

        'Zoomlabel updaten
        zoomlbl1.Text = zoomvalue
        'Bild updaten
        bildupdate(bild, True)
        zoomquelle = quelle
        'bildanzeige zentrieren
        bildanzeige.Location = core.CenterImage(bild, Panel1)

        'Bildauflösungstextbox updaten
        reslbl1.Text = bild.Width.ToString & " x " & bild.Height.ToString
    End Sub

    ''' <summary>
    ''' The item's Checked state alone decides visibility. The status bar and sidebar items below
    ''' follow the same pattern.
    ''' </summary>
    Private Sub ToolbarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolbarToolStripMenuItem.Click
        If ToolbarToolStripMenuItem.Checked = True Then
            Usc_toolbox1.Visible = True
        Else
            Usc_toolbox1.Visible = False
        End If
    End Sub

    Private Sub StatusleisteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StatusleisteToolStripMenuItem.Click
        If StatusleisteToolStripMenuItem.Checked = True Then
            StatusStrip1.Visible = True
        Else
            StatusStrip1.Visible = False
        End If
    End Sub

    Private Sub SidebarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidebarToolStripMenuItem.Click
        If SidebarToolStripMenuItem.Checked = True Then
            Usc_sidebar1.Visible = True
        Else
            Usc_sidebar1.Visible = False
        End If
    End Sub

#End Region


#Region "Bild zeichnen & Bild erstellen/öffnen"
    ''' <summary>
    ''' Opens the picture file at pfad without keeping it locked. neu = True for a file newly
    ''' opened (not Restore): it becomes the recent file, gets a layer and a line in the log.
    ''' </summary>
    Public Sub bildoeffnen(ByVal pfad As String, ByVal neu As Boolean)
        ' ebenenname stays Nothing unless neu is set. bildanzeigen only creates a layer and clears
        ' the paths when it gets a name, so a reopen with neu False replaces the picture without
        ' touching layers. A new open of C:\pics\b.png names the layer b.png.
        Dim ebenenname As String = Nothing
        If neu Then
            ebenenname = IO.Path.GetFileName(pfad)
        End If
        ' EndsWith compares case-sensitively here, so a file ending in .XML or .PBM goes to the
        ' Bitmap branch below.
        If pfad.EndsWith(".xml") Then
            'Byte-Array-Export
            bildanzeigen(New class_xmlreader().ReadXML(pfad), ebenenname)
        ElseIf pfad.EndsWith(".pbm") Or pfad.EndsWith(".pgm") Then
            ' pbmcodec draws onto this form itself and leaves the picture in bild. It sizes
            ' bildanzeige to the file, which AutoSize allows only while no picture is shown.
            ' A file that the codec refuses (raw P4 or P5, a value above its maximum) leaves
            ' the open picture shown.
            Dim angezeigt As Image = bildanzeige.Image
            bildanzeige.Image = Nothing
            If Not New pbmcodec().OpenFile(pfad) Then
                ' Putting the previous image back leaves the display as it was before the attempt,
                ' and Exit Sub also skips the picture information and the recent-file update.
                bildanzeige.Image = angezeigt
                Exit Sub
            End If
            ' bild is the picture the codec left behind. bildanzeigen copies it, so the codec's
            ' bitmap and the shown one are separate objects.
            bildanzeigen(bild, ebenenname)
        Else
            ' Using disposes the decoded file bitmap after bildanzeigen has made its own copy.
            ' Together with that copy, this leaves the file unlocked.
            Using datei As New Bitmap(pfad)
                bildanzeigen(datei, ebenenname)
            End Using
        End If
        ' Runs only after a branch has shown a picture. A refused PBM or PGM file returns earlier
        ' and leaves the previous information in place.
        loadPictureInfos(pfad)

        If neu Then
            ' Only a new open updates the recent-file setting, the menu entry and the log. The
            ' entry's text is what zpfadmenuitem_Click opens later.
            My.Settings.zuletztgeopend = pfad
            zpfadmenuitem.Text = pfad
            zpfadmenuitem.Enabled = True
            core.AddLog("Picture opened: " & pfad)
        End If
    End Sub

    ''' <summary>
    ''' Shows a copy of bmp as the open picture at zoom 100 with its size in the status bar and
    ''' enables the commands. With a name it is a new picture: it gets a layer and has no file or
    ''' save path yet.
    ''' </summary>
    Public Sub bildanzeigen(ByVal bmp As Bitmap, Optional ByVal ebenenname As String = Nothing)
        ' Eine eigene 32-bit-Kopie: Mono zeigt ein aus einem Stream gelesenes 24-bit-Bild weiß,
        ' in ein Bild mit Palette (GIF) lässt sich nicht zeichnen, und die Datei bleibt frei.
        bmp = New Bitmap(bmp)
        ' bildsize is the 100 percent reference for the zoom handlers, so it is taken from this
        ' copy before any zoom step can run.
        bildsize = bmp.Size
        zoomvalue = 100
        zoomlbl1.Text = "100"
        reslbl1.Text = bmp.Width.ToString + " x " + bmp.Height.ToString
        bildupdate(bmp, True)
        Panel1.Visible = True
        ButtonsAktivieren(True)
        ' bildoffen True together with an empty speicherpfad is what makes the close check stop
        ' the program from exiting.
        bildoffen = True
        If ebenenname IsNot Nothing Then
            ' The layer gets a second copy, so the layer and the shown picture never share one
            ' Bitmap object.
            ebenenhandler.ebeneerstellen(New Bitmap(bmp), ebenenname)
            ' Clearing the paths marks the picture as not yet saved. A reopen without a name keeps
            ' whatever save path the picture had.
            bildpfad = ""
            bildgroesse = ""
            speicherpfad = ""
        End If
    End Sub

    ''' <summary>
    ''' Resets only the path label and the zoom value, then shows the new-picture window without
    ''' waiting for it.
    ''' </summary>
    Private Sub BildToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildToolStripMenuItem1.Click
        pfadlbl.Text = "-"
        zoomvalue = 100
        zoomlbl1.Text = "100"
        form_neuesbild.Show()
    End Sub

    Private Sub GIFAnimationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GIFAnimationToolStripMenuItem.Click
        form_gifanimator.Show()
    End Sub

    Private Sub ÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÖffnenToolStripMenuItem.Click
        ' dateipfad is taken from the dialog before bildoeffnen runs, so it changes even when
        ' opening then fails. That failure is swallowed without a message.
        With bildoeffnen1
            If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso .FileName <> "" Then
                Try
                    dateipfad = .FileName
                    bildoeffnen(dateipfad, True)
                Catch : End Try
            End If
        End With
    End Sub

    Private Sub ErweitertesÖffnenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ErweitertesÖffnenToolStripMenuItem.Click
        form_advopen.Show()
    End Sub

    Private Sub zpfadmenuitem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zpfadmenuitem.Click
        ' Unlike the Open dialog, this sets dateipfad only after bildoeffnen succeeds, and a
        ' failure is shown through eventhandler.ShowError.
        Try
            bildoeffnen(zpfadmenuitem.Text, True)
            dateipfad = zpfadmenuitem.Text
        Catch ex As Exception
            eventhandler.ShowError("Cannot open the picture!", ex)
        End Try
    End Sub

    Private Sub AusWebsiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AusWebsiteToolStripMenuItem.Click
        Dim path As String = ""
        ' A cancelled input box returns an empty string, which is passed on like typed text. The
        ' address also becomes the layer name, and any failure while loading is shown as an error.
        path = InputBox("Please insert the URL of the Picture.", "Import Image from Website...", "http://")

        Try
            'Bild von Webseite laden
            bildanzeigen(class_webpic.WebPic(path), path)
        Catch ex As Exception
            'Entladen
            eventhandler.ShowError("No connection to the internet or wrong path!", ex)
        End Try
    End Sub

    ''' <summary>
    ''' A cancelled dialog writes nothing; a failure of the dialog or the writer is reported.
    ''' </summary>
    Private Sub ByteArrayToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ByteArrayToolStripMenuItem.Click
        Try
            Dim speicherdialog As New SaveFileDialog
            With speicherdialog
                .Filter = "Byte-Array (*.xml)|*.xml"
                If .ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

                'Bild speichern
                Dim xmlwriter As New class_xmlwriter
                ' bild is written as it currently is. After zooming, that is the scaled bitmap.
                xmlwriter.WriteXML(.FileName, bild)
            End With
        Catch
            ' The message comes from core.errortext, and the caught exception itself is not shown.
            MsgBox(core.errortext, MsgBoxStyle.Exclamation, "Error")
        End Try
    End Sub

    Private Sub MobileGeräteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MobileGeräteToolStripMenuItem.Click
        form_mobiledevice.Show()
    End Sub


    ''' <summary>
    ''' With no save path yet, this behaves like Save As through the bildspeichern1 dialog. Once
    ''' speicherpfad is set, it writes straight to that file in the format of its ending. Either way
    ''' bild is written at its current size, so an 800 x 600 picture zoomed to 50 percent is saved
    ''' as 400 x 300.
    ''' </summary>
    Private Sub SpeichernToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernToolStripMenuItem.Click
        If speicherpfad = "" Then
            Try
                'Dialog aufrufen
                With bildspeichern1
                    'Bild speichern, falls datei oeffnen dialog nicht abgebrochen wurde
                    If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso .FileName <> "" Then
                        ' The format is chosen from the ending of the name in any case. An
                        ' unknown ending writes nothing and is reported.
                        If .FileName.ToLower.EndsWith(".bmp") = True Then
                            ' Endings are compared in lower case, so Photo.PNG is written as PNG
                            ' and Photo.JPEG as JPEG.
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Bmp)
                        ElseIf .FileName.ToLower.EndsWith(".jpg") = True Or .FileName.ToLower.EndsWith(".jpeg") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Jpeg)
                        ElseIf .FileName.ToLower.EndsWith(".png") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Png)
                        ElseIf .FileName.ToLower.EndsWith(".gif") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Gif)
                        ElseIf .FileName.ToLower.EndsWith(".emf") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Emf)
                        ElseIf .FileName.ToLower.EndsWith(".wmf") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Wmf)
                        ElseIf .FileName.ToLower.EndsWith(".tif") = True Or .FileName.ToLower.EndsWith(".tiff") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Tiff)
                        ElseIf .FileName.ToLower.EndsWith(".exif") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Exif)
                        ElseIf .FileName.ToLower.EndsWith(".ico") = True Then
                            bild.Save(.FileName, Drawing.Imaging.ImageFormat.Icon)
                        Else
                            Throw New NotSupportedException(.FileName)
                        End If
                        ' This is set once the picture was written. From then on the close check
                        ' lets the form close, and later saves skip the dialog.
                        speicherpfad = .FileName
                    End If
                End With
            Catch ex As Exception
                MsgBox(core.errortext, MsgBoxStyle.Exclamation, "Error")
            End Try
        Else
            Try
                ' In this branch an ending that matches none of the cases writes nothing and shows
                ' no message.
                If speicherpfad.ToLower.EndsWith(".bmp") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Bmp)
                ElseIf speicherpfad.ToLower.EndsWith(".jpg") = True Or speicherpfad.ToLower.EndsWith(".jpeg") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Jpeg)
                ElseIf speicherpfad.ToLower.EndsWith(".png") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Png)
                ElseIf speicherpfad.ToLower.EndsWith(".gif") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Gif)
                ElseIf speicherpfad.ToLower.EndsWith(".emf") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Emf)
                ElseIf speicherpfad.ToLower.EndsWith(".wmf") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Wmf)
                ElseIf speicherpfad.ToLower.EndsWith(".tif") = True Or speicherpfad.ToLower.EndsWith(".tiff") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Tiff)
                ElseIf speicherpfad.ToLower.EndsWith(".exif") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Exif)
                ElseIf speicherpfad.ToLower.EndsWith(".ico") = True Then
                    bild.Save(speicherpfad, Drawing.Imaging.ImageFormat.Icon)

                End If
            Catch ex As Exception
                MsgBox(core.errortext, MsgBoxStyle.Exclamation, "Error")
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Always shows the dialog, even when speicherpfad is already set, and points speicherpfad at
    ''' the newly chosen file.
    ''' </summary>
    Private Sub SpeichernAlsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpeichernAlsToolStripMenuItem.Click
        bildspeichern(bild)
    End Sub

    ''' <summary>
    ''' Shared save-as routine for any Bitmap. It always returns Nothing, so callers only get its
    ''' side effects. An unknown ending writes nothing, is reported and records no path.
    ''' </summary>
    Public Function bildspeichern(ByVal speicherbild As Bitmap)
        Try
            'Dialog aufrufen
            With bildspeichern1
                ' The suggested name is reset to Picture1 on every call, so the dialog does not
                ' offer the name from the previous save.
                .FileName = "Picture1"
                'Bild speichern, falls datei oeffnen dialog nicht abgebrochen wurde
                If .ShowDialog() = Windows.Forms.DialogResult.OK AndAlso .FileName <> "" Then
                    If .FileName.ToLower.EndsWith(".bmp") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Bmp)
                    ElseIf .FileName.ToLower.EndsWith(".jpg") = True Or .FileName.ToLower.EndsWith(".jpeg") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Jpeg)
                    ElseIf .FileName.ToLower.EndsWith(".png") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Png)
                    ElseIf .FileName.ToLower.EndsWith(".gif") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Gif)
                    ElseIf .FileName.ToLower.EndsWith(".emf") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Emf)
                    ElseIf .FileName.ToLower.EndsWith(".wmf") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Wmf)
                    ElseIf .FileName.ToLower.EndsWith(".tif") = True Or .FileName.ToLower.EndsWith(".tiff") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Tiff)
                    ElseIf .FileName.ToLower.EndsWith(".exif") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Exif)
                    ElseIf .FileName.ToLower.EndsWith(".ico") = True Then
                        speicherbild.Save(.FileName, Drawing.Imaging.ImageFormat.Icon)
                    Else
                        Throw New NotSupportedException(.FileName)
                    End If
                    ' speicherpfad is recorded for any bitmap saved here. A later Save then writes
                    ' bild to this file, even when speicherbild was a different bitmap.
                    speicherpfad = .FileName
                End If
            End With
        Catch ex As Exception
            MsgBox(core.errortext(), MsgBoxStyle.Exclamation, "Fehler")
        End Try
        Return Nothing
    End Function

    Private Sub BildeigenschaftenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BildeigenschaftenToolStripMenuItem.Click
        form_imageattributes.Show()
    End Sub

    ''' <summary>
    ''' bild becomes a 1 x 1 bitmap rather than Nothing, so handlers that still read bild or
    ''' bildsize get a valid picture. bildoffen False at the end lets the close check pass.
    ''' </summary>
    Private Sub SchließenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchließenToolStripMenuItem.Click
        ButtonsAktivieren(False)

        'Bild leeren
        bild = New Bitmap(1, 1)
        bildsize = bild.Size

        Panel1.Visible = False
        bildupdate(bild, False)

        Me.Cursor = Cursors.Arrow

        'eigenschaften auflisten
        pfadlbl.Text = "-"
        zoomlbl1.Text = "100"
        zoomvalue = 100

        'Ebenen leeren
        Usc_sidebar1.ebenenpanel1.Controls.Clear()
        ' The layer counter is reset together with the panel, so the next picture's layers are
        ' counted from zero.
        ebenenanzahl = 0

        'Histogram löschen
        Usc_sidebar1.histopic1.Image = Nothing

        'Bild geschlossen
        bildoffen = False
    End Sub

    Private Sub BeendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BeendenToolStripMenuItem.Click
        'Programm beenden
        Me.Close()
    End Sub

    Private Sub RefreshToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RefreshToolStripMenuItem.Click
        Try
            'Zeichnen löschen
            bildupdate(bild, True)
        Catch ex As Exception
            MsgBox(core.errortext, MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    ' The clipboard format of the program's own pictures (Copy and Paste)
    Private Const bildformat As String = "Foto_Editor.Bild"

    Private Sub KopierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KopierenToolStripMenuItem.Click
        Try
            ' Setting the clipboard can throw while another process holds it open. That case only
            ' shows a message. Mono's X11 clipboard carries no image, so a copy of the picture also
            ' goes under the program's own format, which Paste reads where GetImage gives nothing.
            ' Mono keeps that object itself, and the effects change bild in place.
            Dim daten As New DataObject()
            daten.SetImage(bild)
            daten.SetData(bildformat, New Bitmap(bild))
            ' True asks the clipboard to keep the data after the program exits.
            Clipboard.SetDataObject(daten, True)
        Catch ex As Exception
            MsgBox("Cannot save picture in Clipboard!", MsgBoxStyle.Critical, "Error")
        End Try
    End Sub

    Private Sub EinfügenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EinfügenToolStripMenuItem.Click
        ' The program's own format is read only when ContainsImage reported an image and GetImage
        ' still returned Nothing. Only bild is replaced: bildsize, the zoom value and the
        ' resolution label keep the previous picture's values, and any failure is ignored.
        If Clipboard.ContainsImage() = True Then
            Try
                Dim eingefuegt As Image = Clipboard.GetImage()
                If eingefuegt Is Nothing Then eingefuegt = Clipboard.GetData(bildformat)
                If eingefuegt IsNot Nothing Then
                    bild = eingefuegt
                    bildupdate(bild, True)
                End If
            Catch : End Try
        End If
    End Sub

    Private Sub OriginalWiederherstellenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OriginalWiederherstellenToolStripMenuItem.Click
        core.RestorePicture()
    End Sub

    Private Sub ConsoleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConsoleToolStripMenuItem.Click
        form_console.Show()
    End Sub

    Private Sub LogToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogToolStripMenuItem.Click
        ' core.GetLog supplies the text once when the window opens, and the window is not
        ' refreshed from here.
        Dim logfile As New form_textwindow(core.GetLog, "Log-File")
        logfile.Show()
    End Sub

    Private Sub HilfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HilfeToolStripMenuItem1.Click
        form_hilfefenster.Show()
    End Sub

    Private Sub SpendenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SpendenToolStripMenuItem.Click
        form_spenden.Show()
    End Sub

    Private Sub HomepageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HomepageToolStripMenuItem.Click
        Try
            ' With a bare web address, Process.Start leaves the choice of program to the system.
            ' If that throws, xdg-open is tried with the same address, and a message appears only
            ' if both attempts fail.
            System.Diagnostics.Process.Start("http://www.homepage.example")
        Catch ex As Exception
            Try
                'Mono öffnet Web-Adressen nicht selbst
                System.Diagnostics.Process.Start("xdg-open", "http://www.homepage.example")
            Catch
                MsgBox("Cannot open Homepage!", MsgBoxStyle.Critical, "Error")
            End Try
        End Try
    End Sub

    Private Sub ÜberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ÜberToolStripMenuItem.Click
        form_ueber.Show()
    End Sub

    Private Sub AutomOptimierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AutomOptimierenToolStripMenuItem.Click
        ' Each effect handler follows one pattern: redraw bild, let effekthandler change bild in
        ' place, then redraw so the result shows. Any exception is swallowed without a message.
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Bild optimieren
            effekthandler.AutoAdjust(bild)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub FarbfilterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbfilterToolStripMenuItem.Click
        form_farbfilter.Show()
    End Sub

    Private Sub InvertierenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InvertierenToolStripMenuItem.Click
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Bild invertieren
            effekthandler.Invert(bild)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub Graustufe1ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Graustufe1ToolStripMenuItem1.Click
        ' The rectangle passed is the client area of the bildanzeige control, not a rectangle
        ' taken from bild's own size.
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Graustufe 1 anwenden
            effekthandler.Graustufe1(bild, bildanzeige.ClientRectangle)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub Graustufe2ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Graustufe2ToolStripMenuItem1.Click
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Graustufe Intensiv anwenden
            effekthandler.Graustufe2(bild, bildanzeige.ClientRectangle)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub SepiaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SepiaToolStripMenuItem.Click
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Sepia anwenden
            effekthandler.Sepia(bild, bildanzeige.ClientRectangle)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub RotToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RotToolStripMenuItem.Click
        ' SetColor receives the colour as text, such as "red". The green and blue items below
        ' differ only in that text.
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Farbfilter anwenden
            effekthandler.SetColor("red", bild, bildanzeige.ClientRectangle)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub GrünToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GrünToolStripMenuItem.Click
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Farbfilter anwenden
            effekthandler.SetColor("green", bild, bildanzeige.ClientRectangle)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub BlauToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlauToolStripMenuItem.Click
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Farbfilter anwenden
            effekthandler.SetColor("blue", bild, bildanzeige.ClientRectangle)
            'Bild updaten
            bildupdate(bild, True)
        Catch : End Try
    End Sub

    Private Sub FarbeTauschenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FarbeTauschenToolStripMenuItem.Click
        form_farbetauschen.Show()
    End Sub

    Private Sub SchärfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SchärfeToolStripMenuItem1.Click
        ' The exception is caught into ex but not used, so a failing Sharpen is ignored like the
        ' other effects.
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Schärfe anwenden
            effekthandler.Sharpen(bild)
            'Bild updaten
            bildupdate(bild, True)
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Applies Sharpen twice in a row.
    ''' </summary>
    Private Sub MehrSchärfeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MehrSchärfeToolStripMenuItem.Click
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Schärfe anwenden
            effekthandler.Sharpen(bild)
            ' The second call works on the already sharpened bild, so the effect stacks.
            effekthandler.Sharpen(bild)
            'Bild updaten
            bildupdate(bild, True)
        Catch ex As Exception
        End Try
    End Sub

    Private Sub UnschärfeToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UnschärfeToolStripMenuItem1.Click
        ' Smoothing changes bild in place like the other effects, and a failure leaves no message.
        Try
            'Bild updaten
            bildupdate(bild, True)
            'Unschärfe anwenden
            effekthandler.Smoothing(bild)
            'Bild updaten
            bildupdate(bild, True)
        Catch ex As Exception
        End Try
    End Sub

#End Region


End Class
