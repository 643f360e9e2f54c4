Imports System.Drawing.Drawing2D
Imports Graphics.Core

Partial Public Class form_mainform
    Inherits System.Windows.Forms.Form

#Region "Deklaration"

    Public WithEvents _handler As class_MouseRuler 'Deklaration von Eventhandler
    Public WithEvents _handlerRect As class_MouseRulerRect 'Deklaration von Eventhandler
    Public WithEvents _handlerMark As class_MouseRulerMark 'Deklaration von Eventhandler
    ''' <summary>
    ''' Only "beide", "handler" and "handlerRect" do anything, and _handlerMark is never disposed
    ''' here. Exceptions such as a handler being Nothing are swallowed; with "beide", a failure on
    ''' _handler skips _handlerRect.
    ''' </summary>
    Public Sub HandlerDispose(ByVal wert As String)
        If wert = "beide" Then
            Try
                _handler.Dispose()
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
    ''' If the background worker is still busy, RunWorkerAsync throws and the empty Catch drops this
    ''' request, leaving the loading indicator shown and the histogram cleared.
    ''' </summary>
    Public Sub loadhistogram()

        Try
            Usc_sidebar1.loadpicbox1.Visible = True
            Usc_sidebar1.histopic1.Image = Nothing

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
