<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_advopen
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Usc_ImageViewer1 = New Foto_Editor.usc_ImageViewer()
        Me.SuspendLayout()
        '
        'Usc_ImageViewer1
        '
        Me.Usc_ImageViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Usc_ImageViewer1.Location = New System.Drawing.Point(0, 0)
        Me.Usc_ImageViewer1.Name = "Usc_ImageViewer1"
        Me.Usc_ImageViewer1.Size = New System.Drawing.Size(675, 322)
        Me.Usc_ImageViewer1.TabIndex = 0
        '
        'form_advopen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(675, 322)
        Me.Controls.Add(Me.Usc_ImageViewer1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_advopen"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Advanced Open"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Usc_ImageViewer1 As Foto_Editor.usc_ImageViewer
End Class
