''' <summary>
''' The program's log, read-only; filled on Load, the timer brings in new entries while it is open.
''' </summary>
Public Class form_console
    Dim core As New class_core

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load, Timer1.Tick
        Dim log As String = core.GetLog
        If TextBox1.Text <> log Then
            TextBox1.Text = log
            'ans Ende scrollen
            TextBox1.SelectionStart = TextBox1.TextLength
            TextBox1.ScrollToCaret()
        End If
    End Sub
End Class
