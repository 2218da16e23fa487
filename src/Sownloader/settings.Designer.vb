Namespace Sownloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class settings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(settings))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.tbDefaulPage = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.open_path = New System.Windows.Forms.Button()
        Me.choose_path = New System.Windows.Forms.TextBox()
        Me.browse_path = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cbTempFiles = New System.Windows.Forms.CheckBox()
        Me.cbForeground = New System.Windows.Forms.CheckBox()
        Me.btnSave = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog()
        Me.btnAppdata = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.btnCache = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.tbDefaulPage)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(522, 54)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Default page"
        '
        'tbDefaulPage
        '
        Me.tbDefaulPage.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbDefaulPage.Location = New System.Drawing.Point(6, 19)
        Me.tbDefaulPage.Name = "tbDefaulPage"
        Me.tbDefaulPage.Size = New System.Drawing.Size(510, 27)
        Me.tbDefaulPage.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(0, 75)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(453, 69)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Savepath"
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox3.Controls.Add(Me.open_path)
        Me.GroupBox3.Controls.Add(Me.choose_path)
        Me.GroupBox3.Controls.Add(Me.browse_path)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 87)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(522, 63)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Savepath"
        '
        'open_path
        '
        Me.open_path.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.open_path.Location = New System.Drawing.Point(441, 19)
        Me.open_path.Name = "open_path"
        Me.open_path.Size = New System.Drawing.Size(75, 27)
        Me.open_path.TabIndex = 5
        Me.open_path.Text = "Open Path"
        Me.open_path.UseVisualStyleBackColor = True
        '
        'choose_path
        '
        Me.choose_path.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.choose_path.Location = New System.Drawing.Point(6, 19)
        Me.choose_path.Name = "choose_path"
        Me.choose_path.ReadOnly = True
        Me.choose_path.Size = New System.Drawing.Size(348, 27)
        Me.choose_path.TabIndex = 3
        '
        'browse_path
        '
        Me.browse_path.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.browse_path.Location = New System.Drawing.Point(360, 19)
        Me.browse_path.Name = "browse_path"
        Me.browse_path.Size = New System.Drawing.Size(75, 27)
        Me.browse_path.TabIndex = 4
        Me.browse_path.Text = "Browse..."
        Me.browse_path.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.cbTempFiles)
        Me.GroupBox4.Controls.Add(Me.cbForeground)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 162)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(200, 87)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Options"
        '
        'cbTempFiles
        '
        Me.cbTempFiles.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbTempFiles.AutoSize = True
        Me.cbTempFiles.Location = New System.Drawing.Point(3, 46)
        Me.cbTempFiles.Name = "cbTempFiles"
        Me.cbTempFiles.Size = New System.Drawing.Size(127, 17)
        Me.cbTempFiles.TabIndex = 12
        Me.cbTempFiles.Text = "Delete temporary files"
        Me.cbTempFiles.UseVisualStyleBackColor = True
        '
        'cbForeground
        '
        Me.cbForeground.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cbForeground.AutoSize = True
        Me.cbForeground.Location = New System.Drawing.Point(3, 23)
        Me.cbForeground.Name = "cbForeground"
        Me.cbForeground.Size = New System.Drawing.Size(193, 17)
        Me.cbForeground.TabIndex = 11
        Me.cbForeground.Text = "Keep the program in the foreground"
        Me.cbForeground.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Location = New System.Drawing.Point(459, 226)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(75, 23)
        Me.btnSave.TabIndex = 4
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(378, 226)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnAppdata
        '
        Me.btnAppdata.Location = New System.Drawing.Point(6, 19)
        Me.btnAppdata.Name = "btnAppdata"
        Me.btnAppdata.Size = New System.Drawing.Size(125, 23)
        Me.btnAppdata.TabIndex = 6
        Me.btnAppdata.Text = "Appdata"
        Me.btnAppdata.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox5.Controls.Add(Me.btnCache)
        Me.GroupBox5.Controls.Add(Me.btnAppdata)
        Me.GroupBox5.Location = New System.Drawing.Point(218, 162)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(137, 87)
        Me.GroupBox5.TabIndex = 7
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Sownloader files"
        '
        'btnCache
        '
        Me.btnCache.Location = New System.Drawing.Point(6, 48)
        Me.btnCache.Name = "btnCache"
        Me.btnCache.Size = New System.Drawing.Size(125, 23)
        Me.btnCache.TabIndex = 7
        Me.btnCache.Text = "Clear cache"
        Me.btnCache.UseVisualStyleBackColor = True
        '
        'settings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.bg_gradient
        Me.ClientSize = New System.Drawing.Size(546, 261)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "settings"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Sownloader - Settings"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents open_path As System.Windows.Forms.Button
    Friend WithEvents choose_path As System.Windows.Forms.TextBox
    Friend WithEvents browse_path As System.Windows.Forms.Button
    Friend WithEvents tbDefaulPage As System.Windows.Forms.TextBox
    Friend WithEvents cbForeground As System.Windows.Forms.CheckBox
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents cbTempFiles As System.Windows.Forms.CheckBox
    Friend WithEvents btnAppdata As System.Windows.Forms.Button
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents btnCache As System.Windows.Forms.Button
End Class
End Namespace
