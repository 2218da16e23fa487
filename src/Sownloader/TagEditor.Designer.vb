Namespace Sownloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TagEditor
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TagEditor))
        Me.btnOpen = New System.Windows.Forms.Button()
        Me.lblFile = New System.Windows.Forms.Label()
        Me.lblTitle = New System.Windows.Forms.Label()
        Me.tbTitle = New System.Windows.Forms.TextBox()
        Me.lblArtist = New System.Windows.Forms.Label()
        Me.tbArtist = New System.Windows.Forms.TextBox()
        Me.lblAlbum = New System.Windows.Forms.Label()
        Me.tbAlbum = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.OpenFile = New System.Windows.Forms.OpenFileDialog()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOpen
        '
        Me.btnOpen.Location = New System.Drawing.Point(12, 12)
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(75, 23)
        Me.btnOpen.TabIndex = 0
        Me.btnOpen.Text = "Open..."
        Me.btnOpen.UseVisualStyleBackColor = True
        '
        'lblFile
        '
        Me.lblFile.BackColor = System.Drawing.Color.Transparent
        Me.lblFile.Location = New System.Drawing.Point(93, 17)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(341, 13)
        Me.lblFile.TabIndex = 1
        Me.lblFile.Text = "No file opened"
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.BackColor = System.Drawing.Color.Transparent
        Me.lblTitle.Location = New System.Drawing.Point(12, 50)
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.Size = New System.Drawing.Size(30, 13)
        Me.lblTitle.TabIndex = 2
        Me.lblTitle.Text = "Title:"
        '
        'tbTitle
        '
        Me.tbTitle.Location = New System.Drawing.Point(60, 47)
        Me.tbTitle.Name = "tbTitle"
        Me.tbTitle.Size = New System.Drawing.Size(226, 20)
        Me.tbTitle.TabIndex = 3
        '
        'lblArtist
        '
        Me.lblArtist.AutoSize = True
        Me.lblArtist.BackColor = System.Drawing.Color.Transparent
        Me.lblArtist.Location = New System.Drawing.Point(12, 80)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(33, 13)
        Me.lblArtist.TabIndex = 4
        Me.lblArtist.Text = "Artist:"
        '
        'tbArtist
        '
        Me.tbArtist.Location = New System.Drawing.Point(60, 77)
        Me.tbArtist.Name = "tbArtist"
        Me.tbArtist.Size = New System.Drawing.Size(226, 20)
        Me.tbArtist.TabIndex = 5
        '
        'lblAlbum
        '
        Me.lblAlbum.AutoSize = True
        Me.lblAlbum.BackColor = System.Drawing.Color.Transparent
        Me.lblAlbum.Location = New System.Drawing.Point(12, 110)
        Me.lblAlbum.Name = "lblAlbum"
        Me.lblAlbum.Size = New System.Drawing.Size(39, 13)
        Me.lblAlbum.TabIndex = 6
        Me.lblAlbum.Text = "Album:"
        '
        'tbAlbum
        '
        Me.tbAlbum.Location = New System.Drawing.Point(60, 107)
        Me.tbAlbum.Name = "tbAlbum"
        Me.tbAlbum.Size = New System.Drawing.Size(226, 20)
        Me.tbAlbum.TabIndex = 7
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(304, 47)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(130, 130)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(211, 154)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'OpenFile
        '
        Me.OpenFile.Filter = "Media files (*.mp3;*.m4a;*.mp4)|*.mp3;*.m4a;*.mp4"
        '
        'TagEditor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg_gradient
        Me.ClientSize = New System.Drawing.Size(446, 189)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.tbAlbum)
        Me.Controls.Add(Me.lblAlbum)
        Me.Controls.Add(Me.tbArtist)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.tbTitle)
        Me.Controls.Add(Me.lblTitle)
        Me.Controls.Add(Me.lblFile)
        Me.Controls.Add(Me.btnOpen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "TagEditor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sownloader - Tag Editor"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOpen As System.Windows.Forms.Button
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents tbTitle As System.Windows.Forms.TextBox
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents tbArtist As System.Windows.Forms.TextBox
    Friend WithEvents lblAlbum As System.Windows.Forms.Label
    Friend WithEvents tbAlbum As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents OpenFile As System.Windows.Forms.OpenFileDialog
End Class
End Namespace
