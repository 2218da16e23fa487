Namespace Sownloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Sownloader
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Sownloader))
        Me.WebBrowser = New System.Windows.Forms.WebBrowser()
        Me.MyFavourite = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.VideoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SaySomethingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FlashlightToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ThinkingOutLoudToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SingKaraokeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AllOfMeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LetItGoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Maria66ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VenetiapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CupsWhenIAmGoneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IWontGiveUpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.OpenMicToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SuperMarioBrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MagicPianoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RudeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenturiesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AutorapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuitarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripProgressBar1 = New System.Windows.Forms.ToolStripProgressBar()
        Me.lblPercentage = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblKB = New System.Windows.Forms.ToolStripStatusLabel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnDownloadFile = New System.Windows.Forms.Button()
        Me.tbMediaURL = New System.Windows.Forms.TextBox()
        Me.btnEditList = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.SaveFile = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.BearbeitenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ReloadToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ForwardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BackToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HomeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CopyMediaURLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AddToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExtrasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TagEditorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NewsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.OptionenToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HilfeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.HelpToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommunityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CheckForUpdateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.toolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.InfoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnBackward = New System.Windows.Forms.ToolStripButton()
        Me.btnForward = New System.Windows.Forms.ToolStripButton()
        Me.btnReload = New System.Windows.Forms.ToolStripButton()
        Me.enter_url = New System.Windows.Forms.ToolStripTextBox()
        Me.btnGet_url = New System.Windows.Forms.ToolStripButton()
        Me.btnHome = New System.Windows.Forms.ToolStripButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.btnRemoveListItem = New System.Windows.Forms.Button()
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeaderPfad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderURL = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderCover = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeaderOriginalFile = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.MyFavourite.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'WebBrowser
        '
        Me.WebBrowser.Dock = System.Windows.Forms.DockStyle.Fill
        Me.WebBrowser.IsWebBrowserContextMenuEnabled = False
        Me.WebBrowser.Location = New System.Drawing.Point(0, 0)
        Me.WebBrowser.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WebBrowser.Name = "WebBrowser"
        Me.WebBrowser.ScriptErrorsSuppressed = True
        Me.WebBrowser.Size = New System.Drawing.Size(861, 494)
        Me.WebBrowser.TabIndex = 16
        Me.WebBrowser.Url = New System.Uri("", System.UriKind.Relative)
        '
        'MyFavourite
        '
        Me.MyFavourite.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VideoToolStripMenuItem, Me.SingKaraokeToolStripMenuItem, Me.MagicPianoToolStripMenuItem, Me.AutorapToolStripMenuItem, Me.GuitarToolStripMenuItem})
        Me.MyFavourite.Name = "MyFavourite"
        Me.MyFavourite.Size = New System.Drawing.Size(146, 114)
        '
        'VideoToolStripMenuItem
        '
        Me.VideoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SaySomethingToolStripMenuItem, Me.FlashlightToolStripMenuItem, Me.ThinkingOutLoudToolStripMenuItem})
        Me.VideoToolStripMenuItem.Name = "VideoToolStripMenuItem"
        Me.VideoToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.VideoToolStripMenuItem.Text = "Video"
        '
        'SaySomethingToolStripMenuItem
        '
        Me.SaySomethingToolStripMenuItem.Name = "SaySomethingToolStripMenuItem"
        Me.SaySomethingToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.SaySomethingToolStripMenuItem.Text = "Say Something"
        '
        'FlashlightToolStripMenuItem
        '
        Me.FlashlightToolStripMenuItem.Name = "FlashlightToolStripMenuItem"
        Me.FlashlightToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.FlashlightToolStripMenuItem.Text = "Flashlight"
        '
        'ThinkingOutLoudToolStripMenuItem
        '
        Me.ThinkingOutLoudToolStripMenuItem.Name = "ThinkingOutLoudToolStripMenuItem"
        Me.ThinkingOutLoudToolStripMenuItem.Size = New System.Drawing.Size(174, 22)
        Me.ThinkingOutLoudToolStripMenuItem.Text = "Thinking Out Loud"
        '
        'SingKaraokeToolStripMenuItem
        '
        Me.SingKaraokeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AllOfMeToolStripMenuItem, Me.LetItGoToolStripMenuItem, Me.CupsWhenIAmGoneToolStripMenuItem, Me.IWontGiveUpToolStripMenuItem, Me.OpenMicToolStripMenuItem})
        Me.SingKaraokeToolStripMenuItem.Name = "SingKaraokeToolStripMenuItem"
        Me.SingKaraokeToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.SingKaraokeToolStripMenuItem.Text = "Sing! Karaoke"
        '
        'AllOfMeToolStripMenuItem
        '
        Me.AllOfMeToolStripMenuItem.Name = "AllOfMeToolStripMenuItem"
        Me.AllOfMeToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.AllOfMeToolStripMenuItem.Text = "All of Me"
        '
        'LetItGoToolStripMenuItem
        '
        Me.LetItGoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Maria66ToolStripMenuItem, Me.VenetiapToolStripMenuItem})
        Me.LetItGoToolStripMenuItem.Name = "LetItGoToolStripMenuItem"
        Me.LetItGoToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.LetItGoToolStripMenuItem.Text = "Let It Go"
        '
        'Maria66ToolStripMenuItem
        '
        Me.Maria66ToolStripMenuItem.Name = "Maria66ToolStripMenuItem"
        Me.Maria66ToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.Maria66ToolStripMenuItem.Text = "Singer 1"
        '
        'VenetiapToolStripMenuItem
        '
        Me.VenetiapToolStripMenuItem.Name = "VenetiapToolStripMenuItem"
        Me.VenetiapToolStripMenuItem.Size = New System.Drawing.Size(119, 22)
        Me.VenetiapToolStripMenuItem.Text = "Singer 2"
        '
        'CupsWhenIAmGoneToolStripMenuItem
        '
        Me.CupsWhenIAmGoneToolStripMenuItem.Name = "CupsWhenIAmGoneToolStripMenuItem"
        Me.CupsWhenIAmGoneToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.CupsWhenIAmGoneToolStripMenuItem.Text = "Cups (""When I'm Gone"")"
        '
        'IWontGiveUpToolStripMenuItem
        '
        Me.IWontGiveUpToolStripMenuItem.Name = "IWontGiveUpToolStripMenuItem"
        Me.IWontGiveUpToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.IWontGiveUpToolStripMenuItem.Text = "I Won't Give Up"
        '
        'OpenMicToolStripMenuItem
        '
        Me.OpenMicToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuperMarioBrosToolStripMenuItem})
        Me.OpenMicToolStripMenuItem.Name = "OpenMicToolStripMenuItem"
        Me.OpenMicToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.OpenMicToolStripMenuItem.Text = "Open Mic"
        '
        'SuperMarioBrosToolStripMenuItem
        '
        Me.SuperMarioBrosToolStripMenuItem.Name = "SuperMarioBrosToolStripMenuItem"
        Me.SuperMarioBrosToolStripMenuItem.Size = New System.Drawing.Size(164, 22)
        Me.SuperMarioBrosToolStripMenuItem.Text = "Super Mario Bros"
        '
        'MagicPianoToolStripMenuItem
        '
        Me.MagicPianoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.RudeToolStripMenuItem, Me.CenturiesToolStripMenuItem})
        Me.MagicPianoToolStripMenuItem.Name = "MagicPianoToolStripMenuItem"
        Me.MagicPianoToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.MagicPianoToolStripMenuItem.Text = "Magic Piano"
        '
        'RudeToolStripMenuItem
        '
        Me.RudeToolStripMenuItem.Name = "RudeToolStripMenuItem"
        Me.RudeToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.RudeToolStripMenuItem.Text = "Rude"
        '
        'CenturiesToolStripMenuItem
        '
        Me.CenturiesToolStripMenuItem.Name = "CenturiesToolStripMenuItem"
        Me.CenturiesToolStripMenuItem.Size = New System.Drawing.Size(124, 22)
        Me.CenturiesToolStripMenuItem.Text = "Centuries"
        '
        'AutorapToolStripMenuItem
        '
        Me.AutorapToolStripMenuItem.Name = "AutorapToolStripMenuItem"
        Me.AutorapToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.AutorapToolStripMenuItem.Text = "Autorap"
        '
        'GuitarToolStripMenuItem
        '
        Me.GuitarToolStripMenuItem.Name = "GuitarToolStripMenuItem"
        Me.GuitarToolStripMenuItem.Size = New System.Drawing.Size(145, 22)
        Me.GuitarToolStripMenuItem.Text = "Guitar!"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripProgressBar1, Me.lblPercentage, Me.lblKB})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 601)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.StatusStrip1.Size = New System.Drawing.Size(861, 22)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 19
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripProgressBar1
        '
        Me.ToolStripProgressBar1.Name = "ToolStripProgressBar1"
        Me.ToolStripProgressBar1.Size = New System.Drawing.Size(700, 16)
        Me.ToolStripProgressBar1.Step = 1
        '
        'lblPercentage
        '
        Me.lblPercentage.Name = "lblPercentage"
        Me.lblPercentage.Size = New System.Drawing.Size(35, 17)
        Me.lblPercentage.Text = "100%"
        '
        'lblKB
        '
        Me.lblKB.Name = "lblKB"
        Me.lblKB.Size = New System.Drawing.Size(109, 17)
        Me.lblKB.Spring = True
        Me.lblKB.Text = "230/2300KB"
        Me.lblKB.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox4.Controls.Add(Me.TableLayoutPanel1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox4.Location = New System.Drawing.Point(0, 545)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(861, 56)
        Me.GroupBox4.TabIndex = 22
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Media URL"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 4
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 93.12865!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 6.871345!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.btnDownloadFile, 3, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.tbMediaURL, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnEditList, 2, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.btnAdd, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(3, 16)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(855, 37)
        Me.TableLayoutPanel1.TabIndex = 10
        '
        'btnDownloadFile
        '
        Me.btnDownloadFile.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnDownloadFile.Enabled = False
        Me.btnDownloadFile.Location = New System.Drawing.Point(714, 3)
        Me.btnDownloadFile.Name = "btnDownloadFile"
        Me.btnDownloadFile.Size = New System.Drawing.Size(138, 31)
        Me.btnDownloadFile.TabIndex = 8
        Me.btnDownloadFile.Text = "Download file..."
        Me.btnDownloadFile.UseVisualStyleBackColor = True
        '
        'tbMediaURL
        '
        Me.tbMediaURL.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tbMediaURL.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tbMediaURL.Location = New System.Drawing.Point(3, 3)
        Me.tbMediaURL.Name = "tbMediaURL"
        Me.tbMediaURL.ReadOnly = True
        Me.tbMediaURL.ShortcutsEnabled = False
        Me.tbMediaURL.Size = New System.Drawing.Size(595, 27)
        Me.tbMediaURL.TabIndex = 3
        '
        'btnEditList
        '
        Me.btnEditList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnEditList.Location = New System.Drawing.Point(648, 3)
        Me.btnEditList.Name = "btnEditList"
        Me.btnEditList.Size = New System.Drawing.Size(60, 31)
        Me.btnEditList.TabIndex = 9
        Me.btnEditList.Text = "Show list"
        Me.btnEditList.UseVisualStyleBackColor = True
        '
        'btnAdd
        '
        Me.btnAdd.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnAdd.Enabled = False
        Me.btnAdd.Location = New System.Drawing.Point(604, 3)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(38, 31)
        Me.btnAdd.TabIndex = 7
        Me.btnAdd.Text = "Add"
        Me.btnAdd.UseVisualStyleBackColor = True
        '
        'SaveFile
        '
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BearbeitenToolStripMenuItem, Me.ExtrasToolStripMenuItem, Me.HilfeToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(861, 24)
        Me.MenuStrip1.TabIndex = 24
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'BearbeitenToolStripMenuItem
        '
        Me.BearbeitenToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReloadToolStripMenuItem, Me.ForwardToolStripMenuItem, Me.BackToolStripMenuItem, Me.HomeToolStripMenuItem, Me.ToolStripSeparator3, Me.CopyMediaURLToolStripMenuItem, Me.AddToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.BearbeitenToolStripMenuItem.Name = "BearbeitenToolStripMenuItem"
        Me.BearbeitenToolStripMenuItem.Size = New System.Drawing.Size(39, 20)
        Me.BearbeitenToolStripMenuItem.Text = "&Edit"
        '
        'ReloadToolStripMenuItem
        '
        Me.ReloadToolStripMenuItem.Image = Global.My.Resources.Resources.ajax_loader_frozen
        Me.ReloadToolStripMenuItem.Name = "ReloadToolStripMenuItem"
        Me.ReloadToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.ReloadToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ReloadToolStripMenuItem.Text = "Reload"
        '
        'ForwardToolStripMenuItem
        '
        Me.ForwardToolStripMenuItem.Image = Global.My.Resources.Resources.forward
        Me.ForwardToolStripMenuItem.Name = "ForwardToolStripMenuItem"
        Me.ForwardToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.ForwardToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ForwardToolStripMenuItem.Text = "Forward"
        '
        'BackToolStripMenuItem
        '
        Me.BackToolStripMenuItem.Image = Global.My.Resources.Resources.back
        Me.BackToolStripMenuItem.Name = "BackToolStripMenuItem"
        Me.BackToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.B), System.Windows.Forms.Keys)
        Me.BackToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.BackToolStripMenuItem.Text = "Back"
        '
        'HomeToolStripMenuItem
        '
        Me.HomeToolStripMenuItem.Image = Global.My.Resources.Resources.home
        Me.HomeToolStripMenuItem.Name = "HomeToolStripMenuItem"
        Me.HomeToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.H), System.Windows.Forms.Keys)
        Me.HomeToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.HomeToolStripMenuItem.Text = "Home"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(208, 6)
        '
        'CopyMediaURLToolStripMenuItem
        '
        Me.CopyMediaURLToolStripMenuItem.Enabled = False
        Me.CopyMediaURLToolStripMenuItem.Name = "CopyMediaURLToolStripMenuItem"
        Me.CopyMediaURLToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.CopyMediaURLToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.CopyMediaURLToolStripMenuItem.Text = "Copy Media-URL"
        '
        'AddToolStripMenuItem
        '
        Me.AddToolStripMenuItem.Enabled = False
        Me.AddToolStripMenuItem.Image = Global.My.Resources.Resources._1456458921_add_80px
        Me.AddToolStripMenuItem.Name = "AddToolStripMenuItem"
        Me.AddToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.AddToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.AddToolStripMenuItem.Text = "Add"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(208, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'ExtrasToolStripMenuItem
        '
        Me.ExtrasToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TagEditorToolStripMenuItem, Me.NewsToolStripMenuItem, Me.ToolStripSeparator1, Me.OptionenToolStripMenuItem})
        Me.ExtrasToolStripMenuItem.Name = "ExtrasToolStripMenuItem"
        Me.ExtrasToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.ExtrasToolStripMenuItem.Text = "E&xtras"
        '
        'TagEditorToolStripMenuItem
        '
        Me.TagEditorToolStripMenuItem.Image = Global.My.Resources.Resources.edit26
        Me.TagEditorToolStripMenuItem.Name = "TagEditorToolStripMenuItem"
        Me.TagEditorToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.TagEditorToolStripMenuItem.Text = "Tag Editor"
        '
        'NewsToolStripMenuItem
        '
        Me.NewsToolStripMenuItem.Image = Global.My.Resources.Resources._1447350409_Newspaper
        Me.NewsToolStripMenuItem.Name = "NewsToolStripMenuItem"
        Me.NewsToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.NewsToolStripMenuItem.Text = "News"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(125, 6)
        '
        'OptionenToolStripMenuItem
        '
        Me.OptionenToolStripMenuItem.Image = Global.My.Resources.Resources.settings21
        Me.OptionenToolStripMenuItem.Name = "OptionenToolStripMenuItem"
        Me.OptionenToolStripMenuItem.Size = New System.Drawing.Size(128, 22)
        Me.OptionenToolStripMenuItem.Text = "&Settings"
        '
        'HilfeToolStripMenuItem
        '
        Me.HilfeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HelpToolStripMenuItem, Me.CommunityToolStripMenuItem, Me.CheckForUpdateToolStripMenuItem, Me.toolStripSeparator5, Me.InfoToolStripMenuItem})
        Me.HilfeToolStripMenuItem.Name = "HilfeToolStripMenuItem"
        Me.HilfeToolStripMenuItem.Size = New System.Drawing.Size(24, 20)
        Me.HilfeToolStripMenuItem.Text = "?"
        '
        'HelpToolStripMenuItem
        '
        Me.HelpToolStripMenuItem.Image = Global.My.Resources.Resources._1447350256_questionmark
        Me.HelpToolStripMenuItem.Name = "HelpToolStripMenuItem"
        Me.HelpToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.HelpToolStripMenuItem.Text = "&Help"
        '
        'CommunityToolStripMenuItem
        '
        Me.CommunityToolStripMenuItem.Name = "CommunityToolStripMenuItem"
        Me.CommunityToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CommunityToolStripMenuItem.Text = "Community"
        '
        'CheckForUpdateToolStripMenuItem
        '
        Me.CheckForUpdateToolStripMenuItem.Name = "CheckForUpdateToolStripMenuItem"
        Me.CheckForUpdateToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.CheckForUpdateToolStripMenuItem.Text = "Check for update"
        '
        'toolStripSeparator5
        '
        Me.toolStripSeparator5.Name = "toolStripSeparator5"
        Me.toolStripSeparator5.Size = New System.Drawing.Size(162, 6)
        '
        'InfoToolStripMenuItem
        '
        Me.InfoToolStripMenuItem.Image = Global.My.Resources.Resources._1447350361_circle_info_more_information_detail_outline_stroke
        Me.InfoToolStripMenuItem.Name = "InfoToolStripMenuItem"
        Me.InfoToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.InfoToolStripMenuItem.Size = New System.Drawing.Size(165, 22)
        Me.InfoToolStripMenuItem.Text = "&About"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnBackward, Me.btnForward, Me.btnReload, Me.enter_url, Me.btnGet_url, Me.btnHome})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(861, 27)
        Me.ToolStrip1.TabIndex = 25
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnBackward
        '
        Me.btnBackward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnBackward.Image = Global.My.Resources.Resources.back
        Me.btnBackward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnBackward.Name = "btnBackward"
        Me.btnBackward.Size = New System.Drawing.Size(23, 24)
        Me.btnBackward.Text = "Backward"
        '
        'btnForward
        '
        Me.btnForward.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnForward.Image = Global.My.Resources.Resources.forward
        Me.btnForward.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnForward.Name = "btnForward"
        Me.btnForward.Size = New System.Drawing.Size(23, 24)
        Me.btnForward.Text = "Forward"
        '
        'btnReload
        '
        Me.btnReload.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnReload.Image = Global.My.Resources.Resources.ajax_loader_frozen
        Me.btnReload.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnReload.Name = "btnReload"
        Me.btnReload.Size = New System.Drawing.Size(23, 24)
        Me.btnReload.Text = "Reload"
        '
        'enter_url
        '
        Me.enter_url.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.enter_url.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.HistoryList
        Me.enter_url.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.enter_url.Font = New System.Drawing.Font("Calibri", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enter_url.Name = "enter_url"
        Me.enter_url.Size = New System.Drawing.Size(725, 27)
        '
        'btnGet_url
        '
        Me.btnGet_url.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnGet_url.Image = Global.My.Resources.Resources.right_arrow28
        Me.btnGet_url.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnGet_url.Name = "btnGet_url"
        Me.btnGet_url.Size = New System.Drawing.Size(23, 24)
        Me.btnGet_url.Text = "Go"
        '
        'btnHome
        '
        Me.btnHome.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnHome.Image = Global.My.Resources.Resources.home
        Me.btnHome.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnHome.Name = "btnHome"
        Me.btnHome.Size = New System.Drawing.Size(23, 24)
        Me.btnHome.Text = "Home"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TableLayoutPanel2)
        Me.Panel1.Controls.Add(Me.WebBrowser)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(861, 494)
        Me.Panel1.TabIndex = 26
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.ListView1, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Right
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(127, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 86.03239!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 13.96761!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(734, 494)
        Me.TableLayoutPanel2.TabIndex = 17
        Me.TableLayoutPanel2.Visible = False
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.btnRemoveListItem, 0, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 427)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(728, 64)
        Me.TableLayoutPanel3.TabIndex = 3
        '
        'btnRemoveListItem
        '
        Me.btnRemoveListItem.Dock = System.Windows.Forms.DockStyle.Fill
        Me.btnRemoveListItem.Location = New System.Drawing.Point(3, 3)
        Me.btnRemoveListItem.Name = "btnRemoveListItem"
        Me.btnRemoveListItem.Size = New System.Drawing.Size(722, 58)
        Me.btnRemoveListItem.TabIndex = 0
        Me.btnRemoveListItem.Text = "Remove"
        Me.btnRemoveListItem.UseVisualStyleBackColor = True
        '
        'ListView1
        '
        Me.ListView1.BackColor = System.Drawing.SystemColors.Window
        Me.ListView1.CheckBoxes = True
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeaderPfad, Me.ColumnHeaderURL, Me.ColumnHeaderCover, Me.ColumnHeaderOriginalFile})
        Me.ListView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ListView1.GridLines = True
        Me.ListView1.Location = New System.Drawing.Point(3, 3)
        Me.ListView1.Name = "ListView1"
        Me.ListView1.ShowItemToolTips = True
        Me.ListView1.Size = New System.Drawing.Size(728, 418)
        Me.ListView1.TabIndex = 4
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeaderPfad
        '
        Me.ColumnHeaderPfad.Text = "Path"
        Me.ColumnHeaderPfad.Width = 65
        '
        'ColumnHeaderURL
        '
        Me.ColumnHeaderURL.Text = "URL"
        Me.ColumnHeaderURL.Width = 68
        '
        'ColumnHeaderCover
        '
        Me.ColumnHeaderCover.Text = "Cover"
        '
        'ColumnHeaderOriginalFile
        '
        Me.ColumnHeaderOriginalFile.Text = "Original file"
        '
        'Sownloader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = Global.My.Resources.Resources.bg_gradient
        Me.ClientSize = New System.Drawing.Size(861, 623)
        Me.ContextMenuStrip = Me.MyFavourite
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "Sownloader"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = " Sownloader"
        Me.TopMost = True
        Me.MyFavourite.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents WebBrowser As System.Windows.Forms.WebBrowser
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripProgressBar1 As System.Windows.Forms.ToolStripProgressBar
    Friend WithEvents lblPercentage As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents lblKB As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents tbMediaURL As System.Windows.Forms.TextBox
    Friend WithEvents btnDownloadFile As System.Windows.Forms.Button
    Friend WithEvents SaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents MyFavourite As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents VideoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaySomethingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SingKaraokeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MagicPianoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutorapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GuitarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataTableFavouritesBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents AllOfMeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LetItGoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Maria66ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VenetiapToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RudeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CupsWhenIAmGoneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents BearbeitenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExtrasToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OptionenToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HilfeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HelpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents toolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents InfoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CheckForUpdateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnBackward As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnForward As System.Windows.Forms.ToolStripButton
    Friend WithEvents enter_url As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnReload As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnHome As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnGet_url As System.Windows.Forms.ToolStripButton
    Friend WithEvents TagEditorToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents NewsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ReloadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlashlightToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents IWontGiveUpToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenturiesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpenMicToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SuperMarioBrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ThinkingOutLoudToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForwardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BackToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CopyMediaURLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnEditList As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents DownloadInformationBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents btnRemoveListItem As System.Windows.Forms.Button
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeaderPfad As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderURL As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderCover As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeaderOriginalFile As System.Windows.Forms.ColumnHeader
    Friend WithEvents HomeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CommunityToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
End Namespace
