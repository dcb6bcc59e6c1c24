<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pnlabout = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.pnlm = New System.Windows.Forms.Panel()
        Me.btnabt = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnre = New System.Windows.Forms.Button()
        Me.chkthumb = New System.Windows.Forms.CheckBox()
        Me.lblstatus = New System.Windows.Forms.Label()
        Me.chkicon = New System.Windows.Forms.CheckBox()
        Me.pnlabout.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlm.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'pnlabout
        '
        Me.pnlabout.BackgroundImage = My.Resources.Resources.ICR
        Me.pnlabout.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlabout.Controls.Add(Me.Label6)
        Me.pnlabout.Controls.Add(Me.Label5)
        Me.pnlabout.Controls.Add(Me.Label4)
        Me.pnlabout.Controls.Add(Me.Label1)
        Me.pnlabout.Controls.Add(Me.TextBox1)
        Me.pnlabout.Controls.Add(Me.Button1)
        Me.pnlabout.Controls.Add(Me.PictureBox2)
        Me.pnlabout.Controls.Add(Me.Button2)
        Me.pnlabout.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlabout.Location = New System.Drawing.Point(0, 0)
        Me.pnlabout.Name = "pnlabout"
        Me.pnlabout.Size = New System.Drawing.Size(400, 400)
        Me.pnlabout.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(250, 234)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(26, 21)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "by"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(12, 234)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 21)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Developed for"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(114, 234)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(140, 21)
        Me.Label4.TabIndex = 12
        Me.Label4.Text = "PC Guides"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label1.Font = New System.Drawing.Font("Segoe UI", 12.0!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(273, 234)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(113, 21)
        Me.Label1.TabIndex = 11
        Me.Label1.Text = "Sam Developer"
        '
        'TextBox1
        '
        Me.TextBox1.Font = New System.Drawing.Font("Segoe UI Semilight", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(12, 104)
        Me.TextBox1.Multiline = True
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.ReadOnly = True
        Me.TextBox1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox1.Size = New System.Drawing.Size(376, 127)
        Me.TextBox1.TabIndex = 10
        Me.TextBox1.Text = resources.GetString("TextBox1.Text")
        '
        'Button1
        '
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(277, 264)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(111, 37)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "Back"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox2.Image = My.Resources.Resources.Watermark
        Me.PictureBox2.Location = New System.Drawing.Point(0, 311)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(400, 60)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 8
        Me.PictureBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(16, 264)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(111, 37)
        Me.Button2.TabIndex = 5
        Me.Button2.Text = "Support"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'pnlm
        '
        Me.pnlm.BackgroundImage = My.Resources.Resources.ICR
        Me.pnlm.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pnlm.Controls.Add(Me.btnabt)
        Me.pnlm.Controls.Add(Me.PictureBox1)
        Me.pnlm.Controls.Add(Me.Label3)
        Me.pnlm.Controls.Add(Me.Label2)
        Me.pnlm.Controls.Add(Me.btnre)
        Me.pnlm.Controls.Add(Me.chkthumb)
        Me.pnlm.Controls.Add(Me.lblstatus)
        Me.pnlm.Controls.Add(Me.chkicon)
        Me.pnlm.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlm.Location = New System.Drawing.Point(0, 0)
        Me.pnlm.Name = "pnlm"
        Me.pnlm.Size = New System.Drawing.Size(400, 400)
        Me.pnlm.TabIndex = 0
        '
        'btnabt
        '
        Me.btnabt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnabt.Location = New System.Drawing.Point(277, 264)
        Me.btnabt.Name = "btnabt"
        Me.btnabt.Size = New System.Drawing.Size(111, 37)
        Me.btnabt.TabIndex = 9
        Me.btnabt.Text = "About"
        Me.btnabt.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureBox1.Image = My.Resources.Resources.Watermark
        Me.PictureBox1.Location = New System.Drawing.Point(0, 311)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(400, 60)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 212)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(376, 51)
        Me.Label3.TabIndex = 7
        Me.Label3.Text = "Selecting this option will delete all thumbnail cache files."
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(12, 131)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(376, 51)
        Me.Label2.TabIndex = 6
        Me.Label2.Text = "Selecting this option will delete all icon cache files and repair any broken icon" &
    "s."
        '
        'btnre
        '
        Me.btnre.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnre.Location = New System.Drawing.Point(16, 264)
        Me.btnre.Name = "btnre"
        Me.btnre.Size = New System.Drawing.Size(111, 37)
        Me.btnre.TabIndex = 5
        Me.btnre.Text = "Rebuild"
        Me.btnre.UseVisualStyleBackColor = True
        '
        'chkthumb
        '
        Me.chkthumb.AutoSize = True
        Me.chkthumb.BackColor = System.Drawing.Color.Transparent
        Me.chkthumb.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkthumb.Location = New System.Drawing.Point(12, 184)
        Me.chkthumb.Name = "chkthumb"
        Me.chkthumb.Size = New System.Drawing.Size(227, 29)
        Me.chkthumb.TabIndex = 4
        Me.chkthumb.Text = "Delete Thumbnail Cache"
        Me.chkthumb.UseVisualStyleBackColor = False
        '
        'lblstatus
        '
        Me.lblstatus.AutoSize = True
        Me.lblstatus.BackColor = System.Drawing.Color.Transparent
        Me.lblstatus.ForeColor = System.Drawing.Color.White
        Me.lblstatus.Location = New System.Drawing.Point(4, 375)
        Me.lblstatus.Name = "lblstatus"
        Me.lblstatus.Size = New System.Drawing.Size(51, 21)
        Me.lblstatus.TabIndex = 2
        Me.lblstatus.Text = "Status"
        '
        'chkicon
        '
        Me.chkicon.AutoSize = True
        Me.chkicon.BackColor = System.Drawing.Color.Transparent
        Me.chkicon.Font = New System.Drawing.Font("Segoe UI Light", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkicon.Location = New System.Drawing.Point(12, 104)
        Me.chkicon.Name = "chkicon"
        Me.chkicon.Size = New System.Drawing.Size(176, 29)
        Me.chkicon.TabIndex = 0
        Me.chkicon.Text = "Delete Icon Cache"
        Me.chkicon.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 21.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.ClientSize = New System.Drawing.Size(400, 400)
        Me.Controls.Add(Me.pnlm)
        Me.Controls.Add(Me.pnlabout)
        Me.Font = New System.Drawing.Font("Segoe UI Semilight", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Thumbnail & Icon Cache Rebuilder"
        Me.pnlabout.ResumeLayout(False)
        Me.pnlabout.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlm.ResumeLayout(False)
        Me.pnlm.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents pnlm As Panel
    Friend WithEvents chkicon As CheckBox
    Friend WithEvents btnre As Button
    Friend WithEvents chkthumb As CheckBox
    Friend WithEvents lblstatus As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents PictureBox1 As PictureBox
    Friend WithEvents btnabt As Button
    Friend WithEvents pnlabout As Panel
    Friend WithEvents Button1 As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
End Class
