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
        ' As in the program, the histogram worker's end comes back to this thread (in Warte): on a
        ' pool thread form_mainform would be another default instance, without a picture.
        WindowsFormsSynchronizationContext.AutoInstall = False
        Threading.SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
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
        ' Erst wenn das Histogramm des Bildes davor fertig ist: dann rechnet der Worker gleich dieses.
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
    ''' on the test thread. Gives the titles of the windows closed and the texts of the message
    ''' boxes (Mono keeps a message box's text in its field msgbox_text).
    ''' </summary>
    Function MitDialogen(ByVal aktion As Action) As List(Of String)
        Dim texte As New List(Of String)
        Using uhr As New Timer With {.Interval = 200}
            AddHandler uhr.Tick, Sub()
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                         If Not frm.Modal Then Continue For
                                         texte.Add(frm.Text)
                                         Dim feld As Reflection.FieldInfo = frm.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                         If feld IsNot Nothing Then texte.Add(CStr(feld.GetValue(frm)))
                                         frm.Close()
                                     Next
                                 End Sub
            uhr.Start()
            aktion()
        End Using
        Return texte
    End Function

    ''' <summary>
    ''' Runs aktion and answers the modal windows it opens in turn with antworten, as a user would
    ''' in the dialogs Mono draws: a file dialog gets the file name, a folder dialog the folder
    ''' (unfolded under My Computer), an input box the text, a message box nothing; then its OK
    ''' button. Windows beyond the answers are closed.
    ''' </summary>
    Sub MitAntworten(ByVal aktion As Action, ByVal ParamArray antworten() As String)
        Dim offen As New Queue(Of String)(antworten)
        Dim gesehen As New HashSet(Of Form)
        Using uhr As New Timer With {.Interval = 200}
            AddHandler uhr.Tick, Sub()
                                     For Each frm As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                         If Not frm.Modal OrElse Not gesehen.Add(frm) Then Continue For
                                         If offen.Count = 0 Then frm.Close() Else Antworte(frm, offen.Dequeue())
                                     Next
                                 End Sub
            uhr.Start()
            aktion()
        End Using
    End Sub

    Private Sub Antworte(ByVal frm As Form, ByVal antwort As String)
        Dim baum As TreeView = frm.Controls.OfType(Of TreeView)().FirstOrDefault()
        If baum IsNot Nothing Then
            'Ordner: Ebene um Ebene aufklappen; der Tag eines Knotens ist sein Pfad
            Dim knoten As TreeNode = baum.Nodes(0).Nodes.Cast(Of TreeNode)().First(Function(k) k.Text = "My Computer")
            Do
                knoten.Expand()
                knoten = knoten.Nodes.Cast(Of TreeNode)().First(Function(k) (antwort & "/").StartsWith(k.Tag.ToString().TrimEnd("/"c) & "/"))
            Loop Until knoten.Tag.ToString() = antwort
            baum.SelectedNode = knoten
        Else
            'Dateiname (das editierbare Feld des Datei-Dialogs) oder Text der Eingabe
            Dim feld As Control = frm.Controls.OfType(Of ComboBox)().FirstOrDefault(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            If feld Is Nothing Then feld = frm.Controls.OfType(Of TextBox)().FirstOrDefault()
            If feld IsNot Nothing Then feld.Text = antwort
        End If
        ' Erst nach diesem Tick: eine Rückfrage des Fensters (Überschreiben?) bekommt so ihren eigenen
        frm.BeginInvoke(New MethodInvoker(AddressOf CType(frm.AcceptButton, Button).PerformClick))
    End Sub

    ''' <summary>
    ''' Raises a mouse event ("Down", "Move" or "Up") on ctl through the control's own OnMouse...
    ''' method, so every handler attached to it runs. Until "Up", Control.MouseButtons tells knopf
    ''' held, as Mono's X driver does while a button is down.
    ''' </summary>
    Sub Maus(ByVal ctl As Control, ByVal art As String, ByVal x As Integer, ByVal y As Integer, Optional ByVal knopf As MouseButtons = MouseButtons.Left)
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Static Or Reflection.BindingFlags.Instance
        GetType(Control).Assembly.GetType("System.Windows.Forms.XplatUIX11").GetField("MouseState", flags).SetValue(Nothing, If(art = "Up", MouseButtons.None, knopf))
        GetType(Control).GetMethod("OnMouse" & art, flags).Invoke(ctl, New Object() {New MouseEventArgs(knopf, 1, x, y, 0)})
    End Sub

    ''' <summary>
    ''' A left-button drag on the main window's picture from (x1, y1) to (x2, y2).
    ''' </summary>
    Sub Ziehe(ByVal f As form_mainform, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        Maus(f.bildanzeige, "Down", x1, y1)
        Maus(f.bildanzeige, "Move", x2, y2)
        Maus(f.bildanzeige, "Up", x2, y2)
    End Sub

    ''' <summary>
    ''' Each channel may differ by one from the expected value (rounding of the float matrix).
    ''' </summary>
    Sub Etwa(ByVal r As Integer, ByVal g As Integer, ByVal b As Integer, ByVal ist As Color)
        Assert.True(Math.Abs(ist.R - r) <= 1 AndAlso Math.Abs(ist.G - g) <= 1 AndAlso Math.Abs(ist.B - b) <= 1,
                    String.Format("expected ({0}, {1}, {2}), got {3}", r, g, b, ist))
    End Sub
End Module
