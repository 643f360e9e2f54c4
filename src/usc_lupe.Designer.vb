<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_lupe
    Inherits System.Windows.Forms.UserControl

    'UserControl überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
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
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.zoominbut1 = New System.Windows.Forms.Button
        Me.zoomoutbut1 = New System.Windows.Forms.Button
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(4, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(122, 77)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'zoominbut1
        '
        Me.zoominbut1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.zoominbut1.Image = Global.Foto_Editor.My.Resources.Resources.zoom_out
        Me.zoominbut1.Location = New System.Drawing.Point(86, 85)
        Me.zoominbut1.Name = "zoominbut1"
        Me.zoominbut1.Size = New System.Drawing.Size(17, 17)
        Me.zoominbut1.TabIndex = 1
        Me.zoominbut1.UseVisualStyleBackColor = True
        '
        'zoomoutbut1
        '
        Me.zoomoutbut1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.zoomoutbut1.Image = Global.Foto_Editor.My.Resources.Resources.zoom_in
        Me.zoomoutbut1.Location = New System.Drawing.Point(109, 85)
        Me.zoomoutbut1.Name = "zoomoutbut1"
        Me.zoomoutbut1.Size = New System.Drawing.Size(17, 17)
        Me.zoomoutbut1.TabIndex = 2
        Me.zoomoutbut1.UseVisualStyleBackColor = True
        '
        'usc_lupe
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.Foto_Editor.My.Resources.Resources.lupe_back
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.Controls.Add(Me.zoomoutbut1)
        Me.Controls.Add(Me.zoominbut1)
        Me.Controls.Add(Me.PictureBox1)
        Me.DoubleBuffered = True
        Me.Name = "usc_lupe"
        Me.Size = New System.Drawing.Size(130, 107)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents zoominbut1 As System.Windows.Forms.Button
    Friend WithEvents zoomoutbut1 As System.Windows.Forms.Button

End Class
