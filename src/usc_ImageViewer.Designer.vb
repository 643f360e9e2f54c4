<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class usc_ImageViewer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(usc_ImageViewer))
        Me.btnOpenImage = New System.Windows.Forms.Button
        Me.picCurrentImage = New System.Windows.Forms.PictureBox
        Me.btnPreviousImage = New System.Windows.Forms.Button
        Me.folderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.btnNextImage = New System.Windows.Forms.Button
        Me.picNextImage = New System.Windows.Forms.PictureBox
        Me.btnBrowse = New System.Windows.Forms.Button
        Me.picPreviousImage = New System.Windows.Forms.PictureBox
        Me.txtImageDirectory = New System.Windows.Forms.TextBox
        Me.gbxPreview = New System.Windows.Forms.GroupBox
        Me.gbxSetDirectory = New System.Windows.Forms.GroupBox
        CType(Me.picCurrentImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNextImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picPreviousImage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.gbxPreview.SuspendLayout()
        Me.gbxSetDirectory.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOpenImage
        '
        Me.btnOpenImage.Location = New System.Drawing.Point(297, 225)
        Me.btnOpenImage.Name = "btnOpenImage"
        Me.btnOpenImage.Size = New System.Drawing.Size(75, 23)
        Me.btnOpenImage.TabIndex = 5
        Me.btnOpenImage.Text = "Choose"
        Me.btnOpenImage.UseVisualStyleBackColor = True
        '
        'picCurrentImage
        '
        Me.picCurrentImage.BackColor = System.Drawing.Color.White
        Me.picCurrentImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picCurrentImage.Location = New System.Drawing.Point(174, 19)
        Me.picCurrentImage.Name = "picCurrentImage"
        Me.picCurrentImage.Size = New System.Drawing.Size(320, 200)
        Me.picCurrentImage.TabIndex = 4
        Me.picCurrentImage.TabStop = False
        '
        'btnPreviousImage
        '
        Me.btnPreviousImage.FlatAppearance.BorderSize = 0
        Me.btnPreviousImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreviousImage.Image = CType(resources.GetObject("btnPreviousImage.Image"), System.Drawing.Image)
        Me.btnPreviousImage.Location = New System.Drawing.Point(8, 125)
        Me.btnPreviousImage.Name = "btnPreviousImage"
        Me.btnPreviousImage.Size = New System.Drawing.Size(160, 22)
        Me.btnPreviousImage.TabIndex = 2
        Me.btnPreviousImage.UseVisualStyleBackColor = True
        '
        'btnNextImage
        '
        Me.btnNextImage.FlatAppearance.BorderSize = 0
        Me.btnNextImage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextImage.Image = CType(resources.GetObject("btnNextImage.Image"), System.Drawing.Image)
        Me.btnNextImage.Location = New System.Drawing.Point(500, 125)
        Me.btnNextImage.Name = "btnNextImage"
        Me.btnNextImage.Size = New System.Drawing.Size(160, 23)
        Me.btnNextImage.TabIndex = 3
        Me.btnNextImage.UseVisualStyleBackColor = True
        '
        'picNextImage
        '
        Me.picNextImage.BackColor = System.Drawing.Color.White
        Me.picNextImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picNextImage.Location = New System.Drawing.Point(500, 19)
        Me.picNextImage.Name = "picNextImage"
        Me.picNextImage.Size = New System.Drawing.Size(160, 100)
        Me.picNextImage.TabIndex = 1
        Me.picNextImage.TabStop = False
        '
        'btnBrowse
        '
        Me.btnBrowse.Location = New System.Drawing.Point(492, 17)
        Me.btnBrowse.Name = "btnBrowse"
        Me.btnBrowse.Size = New System.Drawing.Size(88, 23)
        Me.btnBrowse.TabIndex = 1
        Me.btnBrowse.Text = "Search..."
        Me.btnBrowse.UseVisualStyleBackColor = True
        '
        'picPreviousImage
        '
        Me.picPreviousImage.BackColor = System.Drawing.Color.White
        Me.picPreviousImage.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picPreviousImage.Location = New System.Drawing.Point(8, 19)
        Me.picPreviousImage.Name = "picPreviousImage"
        Me.picPreviousImage.Size = New System.Drawing.Size(160, 100)
        Me.picPreviousImage.TabIndex = 0
        Me.picPreviousImage.TabStop = False
        '
        'txtImageDirectory
        '
        Me.txtImageDirectory.Location = New System.Drawing.Point(79, 19)
        Me.txtImageDirectory.Name = "txtImageDirectory"
        Me.txtImageDirectory.Size = New System.Drawing.Size(407, 20)
        Me.txtImageDirectory.TabIndex = 0
        '
        'gbxPreview
        '
        Me.gbxPreview.Controls.Add(Me.btnOpenImage)
        Me.gbxPreview.Controls.Add(Me.picCurrentImage)
        Me.gbxPreview.Controls.Add(Me.btnNextImage)
        Me.gbxPreview.Controls.Add(Me.btnPreviousImage)
        Me.gbxPreview.Controls.Add(Me.picNextImage)
        Me.gbxPreview.Controls.Add(Me.picPreviousImage)
        Me.gbxPreview.Location = New System.Drawing.Point(3, 59)
        Me.gbxPreview.Name = "gbxPreview"
        Me.gbxPreview.Size = New System.Drawing.Size(666, 258)
        Me.gbxPreview.TabIndex = 3
        Me.gbxPreview.TabStop = False
        Me.gbxPreview.Text = "Preview"
        '
        'gbxSetDirectory
        '
        Me.gbxSetDirectory.Controls.Add(Me.btnBrowse)
        Me.gbxSetDirectory.Controls.Add(Me.txtImageDirectory)
        Me.gbxSetDirectory.Location = New System.Drawing.Point(3, 3)
        Me.gbxSetDirectory.Name = "gbxSetDirectory"
        Me.gbxSetDirectory.Size = New System.Drawing.Size(666, 49)
        Me.gbxSetDirectory.TabIndex = 2
        Me.gbxSetDirectory.TabStop = False
        Me.gbxSetDirectory.Text = "Folder"
        '
        'usc_ImageViewer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.gbxPreview)
        Me.Controls.Add(Me.gbxSetDirectory)
        Me.Name = "usc_ImageViewer"
        Me.Size = New System.Drawing.Size(675, 322)
        CType(Me.picCurrentImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNextImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picPreviousImage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.gbxPreview.ResumeLayout(False)
        Me.gbxSetDirectory.ResumeLayout(False)
        Me.gbxSetDirectory.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents btnOpenImage As System.Windows.Forms.Button
    Private WithEvents picCurrentImage As System.Windows.Forms.PictureBox
    Private WithEvents btnPreviousImage As System.Windows.Forms.Button
    Private WithEvents folderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Private WithEvents btnNextImage As System.Windows.Forms.Button
    Private WithEvents picNextImage As System.Windows.Forms.PictureBox
    Private WithEvents btnBrowse As System.Windows.Forms.Button
    Private WithEvents picPreviousImage As System.Windows.Forms.PictureBox
    Private WithEvents txtImageDirectory As System.Windows.Forms.TextBox
    Private WithEvents gbxPreview As System.Windows.Forms.GroupBox
    Private WithEvents gbxSetDirectory As System.Windows.Forms.GroupBox
End Class
