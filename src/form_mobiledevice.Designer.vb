<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form_mobiledevice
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lb_groessen = New System.Windows.Forms.ListBox()
        Me.exportbut = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lb_groessen
        '
        Me.lb_groessen.FormattingEnabled = True
        Me.lb_groessen.Items.AddRange(New Object() {"240 x 320 (QVGA)", "320 x 480 (HVGA)", "480 x 800 (WVGA)", "540 x 960 (qHD)", "640 x 1136", "720 x 1280 (HD)", "750 x 1334", "1080 x 1920 (Full HD)", "1080 x 2400", "1440 x 2560 (QHD)"})
        Me.lb_groessen.Location = New System.Drawing.Point(12, 20)
        Me.lb_groessen.Name = "lb_groessen"
        Me.lb_groessen.Size = New System.Drawing.Size(200, 134)
        Me.lb_groessen.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lb_groessen)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(225, 168)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Screen size"
        '
        'exportbut
        '
        Me.exportbut.Location = New System.Drawing.Point(158, 190)
        Me.exportbut.Name = "exportbut"
        Me.exportbut.Size = New System.Drawing.Size(79, 23)
        Me.exportbut.TabIndex = 1
        Me.exportbut.Text = "Export..."
        Me.exportbut.UseVisualStyleBackColor = True
        '
        'form_mobiledevice
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(249, 225)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.exportbut)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "form_mobiledevice"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Mobile Devices"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lb_groessen As System.Windows.Forms.ListBox
    Friend WithEvents exportbut As System.Windows.Forms.Button
End Class
