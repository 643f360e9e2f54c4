''' <summary>
''' The left and the right colour of the sidebar (marked L and R) and a row of preset colours. A
''' preset clicked with the left or the right mouse button becomes the left or the right colour.
''' The tools draw with the left colour; gradients run from the left to the right colour.
''' </summary>
Public Class usc_ColorPalette
    Public LeftColor As Color = Color.Black
    Public RightColor As Color = Color.White

    Private links As New class_ColorPaletteButton(Color.Black)
    Private rechts As New class_ColorPaletteButton(Color.White)
    Private vorgaben As New List(Of class_ColorPaletteButton)

    Public Sub New()
        InitializeComponent()
        With links
            .ButtonAssignment = class_ColorPaletteButton.ButtonAssignments.LeftButton
            .Rectangle = New Rectangle(1, 1, 24, 25)
        End With
        With rechts
            .ButtonAssignment = class_ColorPaletteButton.ButtonAssignments.RightButton
            .Rectangle = New Rectangle(28, 1, 24, 25)
        End With

        'Vorgabefarben in einer Reihe rechts neben L und R
        Dim farben() As Color = {Color.Black, Color.White, Color.Gray, Color.Red, Color.Orange, Color.Yellow, Color.Lime, Color.Green, Color.Cyan, Color.Blue, Color.Magenta, Color.Brown}
        For i As Integer = 0 To farben.Length - 1
            Dim vorgabe As New class_ColorPaletteButton(farben(i))
            vorgabe.Rectangle = New Rectangle(58 + i * 15, 1, 13, 25)
            vorgaben.Add(vorgabe)
        Next
    End Sub

    Public Sub FarbenUpdateL(ByVal farbe As Color)
        LeftColor = farbe
        links.Color = farbe
        Me.Invalidate()
    End Sub

    Public Sub FarbenUpdateR(ByVal farbe As Color)
        RightColor = farbe
        rechts.Color = farbe
        Me.Invalidate()
    End Sub

    Private Sub usc_ColorPalette_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        links.Draw(e.Graphics)
        rechts.Draw(e.Graphics)
        For Each vorgabe As class_ColorPaletteButton In vorgaben
            vorgabe.Draw(e.Graphics)
        Next
    End Sub

    Private Sub usc_ColorPalette_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        'Linke Maustaste: Hauptfarbe, rechte Maustaste: zweite Farbe
        For Each vorgabe As class_ColorPaletteButton In vorgaben
            If vorgabe.Rectangle.Contains(e.Location) Then
                If e.Button = Windows.Forms.MouseButtons.Left Then
                    FarbenUpdateL(vorgabe.Color)
                ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
                    FarbenUpdateR(vorgabe.Color)
                End If
            End If
        Next
    End Sub
End Class
