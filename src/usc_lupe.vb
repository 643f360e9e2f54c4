''' <summary>
''' A draggable control: pressing and moving the left mouse button moves it by the mouse's screen
''' offset. Its two buttons change form_mainform.lupefaktor by 10, raising only while below 80 and
''' lowering only while above 10.
''' </summary>
Public Class usc_lupe

    Private eventhandler As New class_eventhandler
    Private cursorhandler As New class_cursorhandler

    Dim startlocation As Point
    Dim startdraglocation As Point

    'draggen der lupe
    Private Sub pic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown

        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' Saves the control's position and the press point in screen coordinates, which
            ' pic_MouseMove needs as its fixed reference.
            startlocation = Me.Location
            startdraglocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If

    End Sub

    Private Sub pic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        'move the user control around screen.

        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim currentPoint As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Screen coordinates keep the offset stable while the control itself moves; e.g. start
            ' (100,50), press (300,200), now (320,190) gives (120,40).
            Me.Location = New Point(startlocation.X + currentPoint.X - startdraglocation.X, startlocation.Y + currentPoint.Y - startdraglocation.Y)
        End If

    End Sub

    Private Sub zoominbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoominbut1.Click
        With form_mainform
            If .lupefaktor < 80 Then
                .lupefaktor += 10
            End If
        End With

    End Sub

    Private Sub zoomoutbut1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles zoomoutbut1.Click
        With form_mainform
            If .lupefaktor > 10 Then
                .lupefaktor -= 10
            End If
        End With
    End Sub

End Class
