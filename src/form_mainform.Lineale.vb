Imports System.Drawing.Drawing2D

Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

#Region "Deklaration"

    Public WithEvents _handler As class_MouseRuler 'Deklaration von Eventhandler
    Public WithEvents _handlerRect As class_MouseRulerRect 'Deklaration von Eventhandler
    Public WithEvents _handlerMark As class_MouseRulerMark 'Deklaration von Eventhandler
    ''' <summary>
    ''' Only "beide", "handler" and "handlerRect" do anything, and _handlerMark is never disposed
    ''' here. Exceptions such as a handler being Nothing are swallowed; with "beide", each handler
    ''' is disposed on its own.
    ''' </summary>
    Public Sub HandlerDispose(ByVal wert As String)
        If wert = "beide" Then
            Try
                _handler.Dispose()
            Catch
            End Try
            Try
                _handlerRect.Dispose()
            Catch
            End Try
        ElseIf wert = "handler" Then
            Try
                _handler.Dispose()
            Catch
            End Try
        ElseIf wert = "handlerRect" Then
            Try
                _handlerRect.Dispose()
            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' End of a drag with the line ruler: the line tool draws the line into the picture, the
    ''' measuring tool tells its length.
    ''' </summary>
    Private Sub _handler_CaptureFinished(ByVal sender As Object, ByVal e As CaptureEventArgs) Handles _handler.CaptureFinished
        If linieakt = True Then
            'Linie mit Hauptfarbe und Stiftbreite einzeichnen, wie der Stift
            p = New Pen(Usc_sidebar1.ColorPalette1.LeftColor, Convert.ToSingle(Usc_sidebar1.we_gr1.Value))
            grafik.DrawLine(p, e.StartPoint, e.EndPoint)
            bildupdate(bild, True)
        ElseIf messen = True Then
            'Länge der Strecke in Pixeln
            Dim laenge As Double = Math.Sqrt((e.EndPoint.X - e.StartPoint.X) ^ 2 + (e.EndPoint.Y - e.StartPoint.Y) ^ 2)
            eventhandler.ShowInfo("Length: " & Math.Round(laenge, 2).ToString() & " Pixel", "Measuring Tool")
        End If
    End Sub

    ''' <summary>
    ''' End of a drag with the rectangle ruler: outline of a rectangle or circle with the pen tool's
    ''' pen, the gradient variants filled from the left to the right palette colour. A click without
    ''' a drag draws nothing.
    ''' </summary>
    Private Sub _handlerRect_CaptureFinished(ByVal sender As Object, ByVal e As CaptureEventArgs) Handles _handlerRect.CaptureFinished
        ' Nach links oder oben gezogen liegt der Endpunkt vor dem Startpunkt
        rechteck = Rectangle.FromLTRB(Math.Min(e.StartPoint.X, e.EndPoint.X), Math.Min(e.StartPoint.Y, e.EndPoint.Y), Math.Max(e.StartPoint.X, e.EndPoint.X), Math.Max(e.StartPoint.Y, e.EndPoint.Y))
        If rechteck.Width = 0 Or rechteck.Height = 0 Then Exit Sub

        p = New Pen(Usc_sidebar1.ColorPalette1.LeftColor, Convert.ToSingle(Usc_sidebar1.we_gr1.Value))
        With Usc_sidebar1.ColorPalette1
            If rechteckakt = True Then
                If rechteckgradient = True Then
                    grafik.FillRectangle(New LinearGradientBrush(rechteck, .LeftColor, .RightColor, LinearGradientMode.Horizontal), rechteck)
                End If
                grafik.DrawRectangle(p, rechteck)
            ElseIf kreisakt = True Then
                kreis = rechteck
                If kreisgradient = True Then
                    grafik.FillEllipse(New LinearGradientBrush(kreis, .LeftColor, .RightColor, LinearGradientMode.Horizontal), kreis)
                End If
                grafik.DrawEllipse(p, kreis)
            End If
        End With
        bildupdate(bild, True)
    End Sub

    ''' <summary>
    ''' End of a drag with the mark ruler, over the part that bildanzeige_MouseDown/MouseMove kept
    ''' in ausschnX, ausschnY, ausschnWidth and ausschnHeight: cut makes it the picture, mark frames
    ''' it on the screen and shows it in the sidebar preview.
    ''' </summary>
    Private Sub _handlerMark_CaptureFinished(ByVal sender As Object, ByVal e As CaptureEventArgs) Handles _handlerMark.CaptureFinished
        ' Breite und Höhe sind negativ, wenn nach links oder oben gezogen wurde; nur der Teil im Bild zählt
        Dim bereich As New Rectangle(Math.Min(ausschnX, ausschnX + ausschnWidth), Math.Min(ausschnY, ausschnY + ausschnHeight), Math.Abs(ausschnWidth), Math.Abs(ausschnHeight))
        bereich.Intersect(New Rectangle(0, 0, bild.Width, bild.Height))
        If bereich.Width = 0 Or bereich.Height = 0 Then Exit Sub

        Dim teil As Bitmap = bild.Clone(bereich, bild.PixelFormat)
        If ausschn = True Then
            'Ausschnitt wird das Bild
            bildsize = teil.Size
            bildupdate(teil, True)
        ElseIf mark = True Then
            'Markierung nur auf dem Bildschirm anzeigen, Ausschnitt in die Vorschau
            markgrafik = bildanzeige.CreateGraphics()
            Dim rahmen As New Pen(Color.Black)
            rahmen.DashStyle = DashStyle.Dash
            markgrafik.DrawRectangle(rahmen, bereich)
            Usc_sidebar1.vorschaupic.Image = teil
        End If
    End Sub

    ''' <summary>
    ''' If the background worker is still busy, its end (bildinfobg1_RunWorkerCompleted) runs this
    ''' again for the current picture.
    ''' </summary>
    Public Sub loadhistogram()

        Try
            Usc_sidebar1.loadpicbox1.Visible = True
            Usc_sidebar1.histopic1.Image = Nothing
            If bildinfobg1.IsBusy Then
                histogrammnachholen = True
                Exit Sub
            End If

            ' The image must be handed over before the worker starts so that it computes the
            ' current picture.
            histoprocessing.setImage(bild)

            bildinfobg1.RunWorkerAsync()

        Catch : End Try

    End Sub

    Public Sub loadPictureInfos(ByVal dateipfad As String)

        Try
            ' Uses 1000 bytes per kB, and Convert.ToUInt32 rounds to even: 1500 bytes gives 2 kB,
            ' 2500 bytes gives 2 kB. Any failure here leaves both labels unchanged.
            bildgroesse = Convert.ToUInt32(My.Computer.FileSystem.GetFileInfo(dateipfad).Length / 1000).ToString + " kB"
            bildpfad = dateipfad

            ' Relies on bild already holding the new picture, so bildupdate has to run first.
            reslbl1.Text = bild.Width.ToString + " x " + bild.Height.ToString
            pfadlbl.Text = dateipfad

        Catch : End Try

    End Sub

    ''' <summary>
    ''' bild, the display and the preview share one Bitmap, so drawing through grafik shows in all
    ''' three.
    ''' </summary>
    Public Sub bildupdate(ByVal bildauswahl As Bitmap, Optional ByVal histo As Boolean = True)
        bild = bildauswahl
        zoomquelle = Nothing
        If grafik IsNot Nothing Then grafik.Dispose()
        grafik = System.Drawing.Graphics.FromImage(bild)
        bildanzeige.Image = bildauswahl
        Usc_sidebar1.vorschaupic.Image = bildauswahl

        ' A new Graphics starts with default smoothing, so the mode is applied again on each call.
        grafik.SmoothingMode = grafikmodus

        If histo Then loadhistogram()

        bildanzeige.Location = core.CenterImage(bild, Panel1)
    End Sub

#End Region
End Class
