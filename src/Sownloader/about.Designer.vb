Namespace Sownloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class about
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
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblVersion = New System.Windows.Forms.Label()
        Me.btnIcons = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lblIEEngine = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblFFmpeg = New System.Windows.Forms.Label()
        Me.btnFFmpeg = New System.Windows.Forms.Button()
        Me.btnTagLib = New System.Windows.Forms.Button()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.llbl_Facebook = New System.Windows.Forms.LinkLabel()
        Me.llbl_youtube = New System.Windows.Forms.LinkLabel()
        Me.llbl_profile = New System.Windows.Forms.LinkLabel()
        Me.llbl_instagram = New System.Windows.Forms.LinkLabel()
        Me.llbl_twitter = New System.Windows.Forms.LinkLabel()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.llblWebsite = New System.Windows.Forms.LinkLabel()
        Me.lblHomepage = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblDeveloper = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblVersion)
        Me.Panel1.Controls.Add(Me.btnIcons)
        Me.Panel1.Controls.Add(Me.GroupBox2)
        Me.Panel1.Controls.Add(Me.GroupBox1)
        Me.Panel1.Controls.Add(Me.btnTagLib)
        Me.Panel1.Controls.Add(Me.GroupBox3)
        Me.Panel1.Controls.Add(Me.TableLayoutPanel1)
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.llblWebsite)
        Me.Panel1.Controls.Add(Me.lblHomepage)
        Me.Panel1.Controls.Add(Me.lblName)
        Me.Panel1.Controls.Add(Me.lblDeveloper)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(406, 441)
        Me.Panel1.TabIndex = 0
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.lblVersion.Location = New System.Drawing.Point(367, 370)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(31, 13)
        Me.lblVersion.TabIndex = 27
        Me.lblVersion.Text = "5.0.0"
        '
        'btnIcons
        '
        Me.btnIcons.Location = New System.Drawing.Point(17, 360)
        Me.btnIcons.Name = "btnIcons"
        Me.btnIcons.Size = New System.Drawing.Size(160, 23)
        Me.btnIcons.TabIndex = 26
        Me.btnIcons.Text = "iconfinder.com"
        Me.btnIcons.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lblIEEngine)
        Me.GroupBox2.Location = New System.Drawing.Point(14, 239)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(166, 89)
        Me.GroupBox2.TabIndex = 25
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = ".NET Framework"
        '
        'lblIEEngine
        '
        Me.lblIEEngine.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblIEEngine.Location = New System.Drawing.Point(3, 16)
        Me.lblIEEngine.Name = "lblIEEngine"
        Me.lblIEEngine.Size = New System.Drawing.Size(160, 70)
        Me.lblIEEngine.TabIndex = 0
        Me.lblIEEngine.Text = "Microsoft"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblFFmpeg)
        Me.GroupBox1.Controls.Add(Me.btnFFmpeg)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 137)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(166, 99)
        Me.GroupBox1.TabIndex = 24
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "FFmpeg"
        '
        'lblFFmpeg
        '
        Me.lblFFmpeg.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblFFmpeg.Location = New System.Drawing.Point(3, 16)
        Me.lblFFmpeg.Name = "lblFFmpeg"
        Me.lblFFmpeg.Size = New System.Drawing.Size(160, 44)
        Me.lblFFmpeg.TabIndex = 21
        Me.lblFFmpeg.Text = "This software uses libraries from the FFmpeg project under the LGPLv2.1"
        '
        'btnFFmpeg
        '
        Me.btnFFmpeg.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.btnFFmpeg.Location = New System.Drawing.Point(3, 73)
        Me.btnFFmpeg.Name = "btnFFmpeg"
        Me.btnFFmpeg.Size = New System.Drawing.Size(160, 23)
        Me.btnFFmpeg.TabIndex = 22
        Me.btnFFmpeg.Text = "FFmpeg"
        Me.btnFFmpeg.UseVisualStyleBackColor = True
        '
        'btnTagLib
        '
        Me.btnTagLib.Location = New System.Drawing.Point(17, 334)
        Me.btnTagLib.Name = "btnTagLib"
        Me.btnTagLib.Size = New System.Drawing.Size(160, 23)
        Me.btnTagLib.TabIndex = 23
        Me.btnTagLib.Text = "TagLib#"
        Me.btnTagLib.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.llbl_Facebook)
        Me.GroupBox3.Controls.Add(Me.llbl_youtube)
        Me.GroupBox3.Controls.Add(Me.llbl_profile)
        Me.GroupBox3.Controls.Add(Me.llbl_instagram)
        Me.GroupBox3.Controls.Add(Me.llbl_twitter)
        Me.GroupBox3.Location = New System.Drawing.Point(313, 137)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(80, 143)
        Me.GroupBox3.TabIndex = 20
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Follow me!"
        '
        'llbl_Facebook
        '
        Me.llbl_Facebook.AutoSize = True
        Me.llbl_Facebook.Location = New System.Drawing.Point(6, 112)
        Me.llbl_Facebook.Name = "llbl_Facebook"
        Me.llbl_Facebook.Size = New System.Drawing.Size(55, 13)
        Me.llbl_Facebook.TabIndex = 10
        Me.llbl_Facebook.TabStop = True
        Me.llbl_Facebook.Text = "Facebook"
        '
        'llbl_youtube
        '
        Me.llbl_youtube.AutoSize = True
        Me.llbl_youtube.Location = New System.Drawing.Point(6, 20)
        Me.llbl_youtube.Name = "llbl_youtube"
        Me.llbl_youtube.Size = New System.Drawing.Size(51, 13)
        Me.llbl_youtube.TabIndex = 7
        Me.llbl_youtube.TabStop = True
        Me.llbl_youtube.Text = "YouTube"
        '
        'llbl_profile
        '
        Me.llbl_profile.AutoSize = True
        Me.llbl_profile.Location = New System.Drawing.Point(6, 43)
        Me.llbl_profile.Name = "llbl_profile"
        Me.llbl_profile.Size = New System.Drawing.Size(68, 13)
        Me.llbl_profile.TabIndex = 11
        Me.llbl_profile.TabStop = True
        Me.llbl_profile.Text = "Smule Profile"
        '
        'llbl_instagram
        '
        Me.llbl_instagram.AutoSize = True
        Me.llbl_instagram.Location = New System.Drawing.Point(6, 89)
        Me.llbl_instagram.Name = "llbl_instagram"
        Me.llbl_instagram.Size = New System.Drawing.Size(53, 13)
        Me.llbl_instagram.TabIndex = 9
        Me.llbl_instagram.TabStop = True
        Me.llbl_instagram.Text = "Instagram"
        '
        'llbl_twitter
        '
        Me.llbl_twitter.AutoSize = True
        Me.llbl_twitter.Location = New System.Drawing.Point(6, 66)
        Me.llbl_twitter.Name = "llbl_twitter"
        Me.llbl_twitter.Size = New System.Drawing.Size(39, 13)
        Me.llbl_twitter.TabIndex = 8
        Me.llbl_twitter.TabStop = True
        Me.llbl_twitter.Text = "Twitter"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnClose, 0, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 389)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(404, 50)
        Me.TableLayoutPanel1.TabIndex = 15
        '
        'btnClose
        '
        Me.btnClose.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(3, 3)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(398, 44)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "OK"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.CausesValidation = False
        Me.LinkLabel1.Location = New System.Drawing.Point(219, 68)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(148, 13)
        Me.LinkLabel1.TabIndex = 14
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "support@sample-music.example"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(142, 97)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(37, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Logo :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(219, 97)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 13)
        Me.Label2.TabIndex = 12
        Me.Label2.Text = "Casey Designer"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(142, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Support :"
        '
        'llblWebsite
        '
        Me.llblWebsite.AutoSize = True
        Me.llblWebsite.CausesValidation = False
        Me.llblWebsite.Location = New System.Drawing.Point(219, 40)
        Me.llblWebsite.Name = "llblWebsite"
        Me.llblWebsite.Size = New System.Drawing.Size(138, 13)
        Me.llblWebsite.TabIndex = 10
        Me.llblWebsite.TabStop = True
        Me.llblWebsite.Text = "http://sample-music.example/"
        '
        'lblHomepage
        '
        Me.lblHomepage.AutoSize = True
        Me.lblHomepage.Location = New System.Drawing.Point(142, 40)
        Me.lblHomepage.Name = "lblHomepage"
        Me.lblHomepage.Size = New System.Drawing.Size(65, 13)
        Me.lblHomepage.TabIndex = 9
        Me.lblHomepage.Text = "Homepage :"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Location = New System.Drawing.Point(219, 11)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(65, 13)
        Me.lblName.TabIndex = 8
        Me.lblName.Text = "Alex Sample"
        '
        'lblDeveloper
        '
        Me.lblDeveloper.AutoSize = True
        Me.lblDeveloper.Location = New System.Drawing.Point(142, 11)
        Me.lblDeveloper.Name = "lblDeveloper"
        Me.lblDeveloper.Size = New System.Drawing.Size(62, 13)
        Me.lblDeveloper.TabIndex = 7
        Me.lblDeveloper.Text = "Developer :"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = Global.My.Resources.Resources.logo_about
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(14, 11)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(120, 120)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'about
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(406, 441)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "about"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "about"
        Me.TopMost = True
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents llblWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents lblHomepage As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblDeveloper As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents llbl_Facebook As System.Windows.Forms.LinkLabel
    Friend WithEvents llbl_youtube As System.Windows.Forms.LinkLabel
    Friend WithEvents llbl_profile As System.Windows.Forms.LinkLabel
    Friend WithEvents llbl_instagram As System.Windows.Forms.LinkLabel
    Friend WithEvents llbl_twitter As System.Windows.Forms.LinkLabel
    Friend WithEvents lblFFmpeg As System.Windows.Forms.Label
    Friend WithEvents btnFFmpeg As System.Windows.Forms.Button
    Friend WithEvents btnTagLib As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lblIEEngine As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents btnIcons As System.Windows.Forms.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label
End Class
End Namespace
