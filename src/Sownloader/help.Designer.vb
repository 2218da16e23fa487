Namespace Sownloader
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class help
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(help))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblAnswer7 = New System.Windows.Forms.Label()
        Me.lblHeader7 = New System.Windows.Forms.Label()
        Me.lblAnswer6 = New System.Windows.Forms.Label()
        Me.lblHeader6 = New System.Windows.Forms.Label()
        Me.lblAnswer5 = New System.Windows.Forms.Label()
        Me.lblHeader5 = New System.Windows.Forms.Label()
        Me.lblAnswer4 = New System.Windows.Forms.Label()
        Me.lblHeader4 = New System.Windows.Forms.Label()
        Me.lblAnswer3 = New System.Windows.Forms.Label()
        Me.lblHeader3 = New System.Windows.Forms.Label()
        Me.lblAnswer2 = New System.Windows.Forms.Label()
        Me.lblHead2 = New System.Windows.Forms.Label()
        Me.lblAnswer1 = New System.Windows.Forms.Label()
        Me.lblHead1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.AutoScroll = True
        Me.Panel1.BackgroundImage = My.Resources.Resources.bg_gradient
        Me.Panel1.Controls.Add(Me.lblAnswer7)
        Me.Panel1.Controls.Add(Me.lblHeader7)
        Me.Panel1.Controls.Add(Me.lblAnswer6)
        Me.Panel1.Controls.Add(Me.lblHeader6)
        Me.Panel1.Controls.Add(Me.lblAnswer5)
        Me.Panel1.Controls.Add(Me.lblHeader5)
        Me.Panel1.Controls.Add(Me.lblAnswer4)
        Me.Panel1.Controls.Add(Me.lblHeader4)
        Me.Panel1.Controls.Add(Me.lblAnswer3)
        Me.Panel1.Controls.Add(Me.lblHeader3)
        Me.Panel1.Controls.Add(Me.lblAnswer2)
        Me.Panel1.Controls.Add(Me.lblHead2)
        Me.Panel1.Controls.Add(Me.lblAnswer1)
        Me.Panel1.Controls.Add(Me.lblHead1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(477, 484)
        Me.Panel1.TabIndex = 0
        '
        'lblAnswer7
        '
        Me.lblAnswer7.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer7.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer7.Location = New System.Drawing.Point(3, 435)
        Me.lblAnswer7.Name = "lblAnswer7"
        Me.lblAnswer7.Size = New System.Drawing.Size(452, 48)
        Me.lblAnswer7.TabIndex = 13
        Me.lblAnswer7.Text = "First try to open the performance in your web browser. Smule must render each per" & _
    "formance before a URL becomes available. If this problem persists check for an u" & _
    "pdate on the Sownloader project site."
        '
        'lblHeader7
        '
        Me.lblHeader7.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader7.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader7.Location = New System.Drawing.Point(3, 396)
        Me.lblHeader7.Name = "lblHeader7"
        Me.lblHeader7.Size = New System.Drawing.Size(452, 39)
        Me.lblHeader7.TabIndex = 12
        Me.lblHeader7.Text = "7. Sownloader won't find a performance URL! What should I do?"
        '
        'lblAnswer6
        '
        Me.lblAnswer6.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer6.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer6.Location = New System.Drawing.Point(3, 363)
        Me.lblAnswer6.Name = "lblAnswer6"
        Me.lblAnswer6.Size = New System.Drawing.Size(433, 33)
        Me.lblAnswer6.TabIndex = 11
        Me.lblAnswer6.Text = "Personally contact me with issues and questions at support@sampleartist.example"
        '
        'lblHeader6
        '
        Me.lblHeader6.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader6.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader6.Location = New System.Drawing.Point(3, 324)
        Me.lblHeader6.Name = "lblHeader6"
        Me.lblHeader6.Size = New System.Drawing.Size(452, 39)
        Me.lblHeader6.TabIndex = 10
        Me.lblHeader6.Text = "6. What if I find a bug or experience problems with Sownloader?"
        '
        'lblAnswer5
        '
        Me.lblAnswer5.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer5.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer5.Location = New System.Drawing.Point(3, 291)
        Me.lblAnswer5.Name = "lblAnswer5"
        Me.lblAnswer5.Size = New System.Drawing.Size(433, 33)
        Me.lblAnswer5.TabIndex = 9
        Me.lblAnswer5.Text = "Yes! It is and always will be.  I personally develop this software to improve eve" & _
    "ry Smule user's experience."
        '
        'lblHeader5
        '
        Me.lblHeader5.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader5.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader5.Location = New System.Drawing.Point(3, 270)
        Me.lblHeader5.Name = "lblHeader5"
        Me.lblHeader5.Size = New System.Drawing.Size(452, 21)
        Me.lblHeader5.TabIndex = 8
        Me.lblHeader5.Text = "5. Is Sownloader free?"
        '
        'lblAnswer4
        '
        Me.lblAnswer4.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer4.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer4.Location = New System.Drawing.Point(3, 219)
        Me.lblAnswer4.Name = "lblAnswer4"
        Me.lblAnswer4.Size = New System.Drawing.Size(433, 51)
        Me.lblAnswer4.TabIndex = 7
        Me.lblAnswer4.Text = "You can support Sownloader by linking http://sampleartist.example/sownloader in y" & _
    "our uploaded performances on Facebook,  YouTube and other media sites."
        '
        'lblHeader4
        '
        Me.lblHeader4.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader4.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader4.Location = New System.Drawing.Point(3, 198)
        Me.lblHeader4.Name = "lblHeader4"
        Me.lblHeader4.Size = New System.Drawing.Size(452, 38)
        Me.lblHeader4.TabIndex = 6
        Me.lblHeader4.Text = "4. How can I support Sownloader?"
        '
        'lblAnswer3
        '
        Me.lblAnswer3.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer3.Location = New System.Drawing.Point(3, 162)
        Me.lblAnswer3.Name = "lblAnswer3"
        Me.lblAnswer3.Size = New System.Drawing.Size(433, 36)
        Me.lblAnswer3.TabIndex = 5
        Me.lblAnswer3.Text = "Yes you can! Just click with the right mouse button on the menubar. There will be" & _
    " new performances in each new Sownloader version."
        '
        'lblHeader3
        '
        Me.lblHeader3.BackColor = System.Drawing.Color.Transparent
        Me.lblHeader3.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader3.Location = New System.Drawing.Point(3, 124)
        Me.lblHeader3.Name = "lblHeader3"
        Me.lblHeader3.Size = New System.Drawing.Size(452, 38)
        Me.lblHeader3.TabIndex = 4
        Me.lblHeader3.Text = "3. Can I find some of SampleArtist's favourite performances in this software?"
        '
        'lblAnswer2
        '
        Me.lblAnswer2.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer2.Location = New System.Drawing.Point(3, 72)
        Me.lblAnswer2.Name = "lblAnswer2"
        Me.lblAnswer2.Size = New System.Drawing.Size(433, 52)
        Me.lblAnswer2.TabIndex = 3
        Me.lblAnswer2.Text = "Sownloader uses FFmpeg which allows you to convert your files (.m4a to .mp3 or .m" & _
    "p4 | .mp4 to .mp3 or .m4a). Just choose your favourite file type at the save dia" & _
    "log."
        '
        'lblHead2
        '
        Me.lblHead2.AutoSize = True
        Me.lblHead2.BackColor = System.Drawing.Color.Transparent
        Me.lblHead2.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead2.Location = New System.Drawing.Point(3, 54)
        Me.lblHead2.Name = "lblHead2"
        Me.lblHead2.Size = New System.Drawing.Size(330, 18)
        Me.lblHead2.TabIndex = 2
        Me.lblHead2.Text = "2. How can I convert my media files?"
        '
        'lblAnswer1
        '
        Me.lblAnswer1.BackColor = System.Drawing.Color.Transparent
        Me.lblAnswer1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAnswer1.Location = New System.Drawing.Point(3, 27)
        Me.lblAnswer1.Name = "lblAnswer1"
        Me.lblAnswer1.Size = New System.Drawing.Size(452, 27)
        Me.lblAnswer1.TabIndex = 1
        Me.lblAnswer1.Text = "Sownloader supports Magic Piano, Sing! Karaoke, Guitar! and Autorap."
        '
        'lblHead1
        '
        Me.lblHead1.AutoSize = True
        Me.lblHead1.BackColor = System.Drawing.Color.Transparent
        Me.lblHead1.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHead1.Location = New System.Drawing.Point(3, 9)
        Me.lblHead1.Name = "lblHead1"
        Me.lblHead1.Size = New System.Drawing.Size(370, 18)
        Me.lblHead1.TabIndex = 0
        Me.lblHead1.Text = "1. Which apps does Sownloader support?"
        '
        'help
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(477, 484)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "help"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sownloader - Help"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Panel1 As Panel
    Friend WithEvents lblAnswer2 As Label
    Friend WithEvents lblHead2 As Label
    Friend WithEvents lblAnswer1 As Label
    Friend WithEvents lblHead1 As Label
    Friend WithEvents lblAnswer7 As Label
    Friend WithEvents lblHeader7 As Label
    Friend WithEvents lblAnswer6 As Label
    Friend WithEvents lblHeader6 As Label
    Friend WithEvents lblHeader3 As Label
    Friend WithEvents lblAnswer5 As Label
    Friend WithEvents lblAnswer3 As Label
    Friend WithEvents lblHeader5 As Label
    Friend WithEvents lblHeader4 As Label
    Friend WithEvents lblAnswer4 As Label
End Class
End Namespace
