''' <summary>
''' Shows a bitmap as the background image of PictureBox1, with a name in Label1, and turns
''' DeepSkyBlue while a mouse button is held on it. The constructor only stores both values. The
''' Load handler copies them into the controls and silently ignores any exception there. Releasing
''' or leaving restores LightSkyBlue.
''' </summary>
Public Class usc_ebene
    Dim ebenenbild As Bitmap
    Dim namestr As String = ""
    Public Sub New(ByVal ebenenbild2 As Bitmap, ByVal ebenenname As String)
        ebenenbild = ebenenbild2
        namestr = ebenenname

        ' This call is required by the designer.
        InitializeComponent()
    End Sub

    Private Sub usc_ebene_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown, PictureBox1.MouseDown, Label1.MouseDown
        Me.BackColor = Color.DeepSkyBlue
    End Sub

    ''' <summary>
    ''' Only the control itself handles this, and WinForms raises its MouseLeave even when the
    ''' pointer moves onto PictureBox1 or Label1.
    ''' </summary>
    Private Sub usc_ebene_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MouseLeave

        Me.BackColor = Color.LightSkyBlue

    End Sub

    Private Sub usc_ebene_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp, PictureBox1.MouseUp, Label1.MouseUp
        Me.BackColor = Color.LightSkyBlue

    End Sub

    Private Sub usc_ebene_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            PictureBox1.BackgroundImage = ebenenbild
            Label1.Text = namestr
        Catch ex As Exception

        End Try

    End Sub
End Class
