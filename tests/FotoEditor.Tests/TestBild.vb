Imports Foto_Editor

' Alle Tests teilen das eine Hauptfenster des Programms: nacheinander auf einem Thread.
<Assembly: CollectionBehavior(DisableTestParallelization:=True, MaxParallelThreads:=1)>

''' <summary>
''' Helpers for the tests: the program's own main window and pictures made for a test.
''' </summary>
Module TestBild

    ''' <summary>
    ''' The program's default instance of form_mainform, shown once so that its Load has run.
    ''' </summary>
    Function Haupt() As form_mainform
        ' Without a message loop the test thread must keep xunit's own context.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Dim f As form_mainform = Foto_Editor.My.MyProject.Forms.form_mainform
        If Not f.Visible Then f.Show()
        Return f
    End Function

    ''' <summary>
    ''' A picture of w x h pixels in one colour.
    ''' </summary>
    Function Flach(ByVal w As Integer, ByVal h As Integer, ByVal farbe As Color) As Bitmap
        Dim b As New Bitmap(w, h)
        Using g As Graphics = Graphics.FromImage(b)
            g.Clear(farbe)
        End Using
        Return b
    End Function

    ''' <summary>
    ''' Writes bmp as a PNG into a new temporary file and opens it as File -> Open does, once the
    ''' histogram of the picture before is done.
    ''' </summary>
    Function Oeffne(ByVal bmp As Bitmap) As form_mainform
        Dim pfad As String = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") & ".png")
        bmp.Save(pfad, Imaging.ImageFormat.Png)
        Dim f As form_mainform = Haupt()
        ' Solange der Histogramm-Worker noch rechnet, verwirft loadhistogram den neuen Auftrag.
        Warte(Function() Not f.bildinfobg1.IsBusy)
        f.dateipfad = pfad
        f.bildoeffnen(pfad, True)
        Return f
    End Function

    ''' <summary>
    ''' Lets the window's messages run until bedingung holds (at most five seconds): the histogram
    ''' comes from a background worker.
    ''' </summary>
    Function Warte(ByVal bedingung As Func(Of Boolean)) As Boolean
        Dim bis As Date = Now.AddSeconds(5)
        While Not bedingung() AndAlso Now < bis
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        End While
        Return bedingung()
    End Function

    ''' <summary>
    ''' Runs aktion and closes every modal window it opens (message boxes, dialogs) through a timer
    ''' on the test thread. Gives the titles of the windows closed.
    ''' </summary>
    Function MitDialogen(ByVal aktion As Action) As List(Of String)
        Dim titel As New List(Of String)
        Using uhr As New Timer With {.Interval = 200}
            AddHandler uhr.Tick, Sub()
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                         If frm.Modal Then titel.Add(frm.Text) : frm.Close()
                                     Next
                                 End Sub
            uhr.Start()
            aktion()
        End Using
        Return titel
    End Function

    ''' <summary>
    ''' Each channel may differ by one from the expected value (rounding of the float matrix).
    ''' </summary>
    Sub Etwa(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer, ByVal ist As Color)
        Assert.True(Math.Abs(ist.R - r) <= 1 AndAlso Math.Abs(ist.G - g) <= 1 AndAlso Math.Abs(ist.B - b) <= 1,
                    String.Format("expected ({0}, {1}, {2}), got {3}", r, g, b, ist))
    End Sub
End Module
