''' <summary>
''' A draggable panel for picking a brush texture from a five-entry list. A left press on the
''' control or its title label records start positions, and moving with the button held shifts the
''' control by the cursor's screen offset. Picking an entry stores the matching icon in
''' form_mainform.pinseltextur.
''' </summary>
Public Class usc_pinselauswahl
    Private startlocation As Point
    Private startdraglocation As Point

    Private Sub pic_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles titellabel1.MouseDown, MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            startlocation = Me.Location
            ' Screen coordinates are kept because client coordinates would shift as the control
            ' itself moves during the drag.
            startdraglocation = Me.PointToScreen(New Point(e.X, e.Y))
        End If

    End Sub

    Private Sub pic_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles titellabel1.MouseMove, MyBase.MouseMove
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Dim currentPoint As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' Example: start (100,50), pressed at screen (300,200), cursor now (320,190) gives
            ' location (120,40).
            Me.Location = New Point(startlocation.X + currentPoint.X - startdraglocation.X, startlocation.Y + currentPoint.Y - startdraglocation.Y)
        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        Me.Visible = False
    End Sub

    Private Sub ListView1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListView1.SelectedIndexChanged
        With form_mainform
            ' Items are tested in order. On deselection nothing matches, and the previous texture
            ' stays.
            If ListView1.Items(0).Selected = True Then
                SetPinsel(My.Resources.pinsel_normal)
            ElseIf ListView1.Items(1).Selected = True Then
                SetPinsel(My.Resources.pinsel_opacity)
            ElseIf ListView1.Items(2).Selected = True Then
                SetPinsel(My.Resources.pinsel_chaos)
            ElseIf ListView1.Items(3).Selected = True Then
                SetPinsel(My.Resources.textur_fog)
            ElseIf ListView1.Items(4).Selected = True Then
                SetPinsel(My.Resources.textur_cross)
            End If
        End With

    End Sub


    Sub SetPinsel(ByVal textur As System.Drawing.Icon)
        form_mainform.pinseltextur = textur
    End Sub


End Class
