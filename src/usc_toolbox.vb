''' <summary>
''' The toolbox on the left: one button for each tool of the picture's context menu, calling the
''' same class_werkzeughandler method. ButtonsAktivieren enables them while a picture is open.
''' </summary>
Public Class usc_toolbox
    Dim toolhandler As New class_werkzeughandler

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        toolhandler.ToolMarkieren() 'Mark
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        toolhandler.ToolAusschneiden() 'Cut
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        toolhandler.ToolMessen() 'Measuring Tool
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        toolhandler.ToolStift() 'Pen
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        toolhandler.ToolPinsel() 'Paintbrush
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        toolhandler.ToolPipette() 'Color Chooser
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        toolhandler.ToolFuellen() 'Fill
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        toolhandler.ToolLine() 'Line
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        toolhandler.ToolRectangleNormal() 'Rectangle
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        toolhandler.ToolRectangleGradient() 'Gradient Rectangle
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        toolhandler.ToolCircleNormal() 'Circle
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        toolhandler.ToolCircleGradient() 'Gradient Circle
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        toolhandler.ToolLupe() 'Zoom
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        toolhandler.ToolInsertText() 'Insert Text
    End Sub
End Class
