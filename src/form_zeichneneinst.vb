''' <summary>
''' This dialog switches anti-aliasing for the main form. Load sets the two radio buttons from
''' form_mainform.grafikmodus. The button writes the chosen mode back, redraws the current picture
''' through bildupdate and closes the dialog. PictureBox1 opens a help text.
''' </summary>
Public Class form_zeichneneinst


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        With form_mainform
            ' If neither radio button is checked, grafikmodus keeps its old value, but the picture
            ' is still redrawn.
            If RadioButton1.Checked Then 'Anti-Aliasing an
                .grafikmodus = Drawing2D.SmoothingMode.AntiAlias
            ElseIf RadioButton4.Checked Then
                .grafikmodus = Drawing2D.SmoothingMode.None
            End If
            .bildupdate(.bild, True)
        End With


        Me.Close()
    End Sub

    Private Sub zeichneneinst_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        With form_mainform
            If .grafikmodus = Drawing2D.SmoothingMode.AntiAlias Then
                RadioButton1.Checked = True
                RadioButton4.Checked = False
            ' For any other smoothing mode, both radio buttons keep their designer state.
            ElseIf .grafikmodus = Drawing2D.SmoothingMode.None Then
                RadioButton1.Checked = False
                RadioButton4.Checked = True
            End If
        End With
    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Dim help As New form_helpdialog("You can choose if you want AnitAliasing activated or not.")
        help.Show()
    End Sub
End Class
