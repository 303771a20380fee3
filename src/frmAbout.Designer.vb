<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAbout
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAbout))
        Me.fraAbout = New System.Windows.Forms.GroupBox
        Me.lblSite = New System.Windows.Forms.LinkLabel
        Me.picCheese = New System.Windows.Forms.PictureBox
        Me.picRoach = New System.Windows.Forms.PictureBox
        Me.lblMailMe = New System.Windows.Forms.LinkLabel
        Me.lblMail = New System.Windows.Forms.Label
        Me.lblCopyright = New System.Windows.Forms.Label
        Me.lblVersion = New System.Windows.Forms.Label
        Me.picLogo = New System.Windows.Forms.PictureBox
        Me.fraHelp = New System.Windows.Forms.GroupBox
        Me.lblRules = New System.Windows.Forms.Label
        Me.lblHelp = New System.Windows.Forms.Label
        Me.cmdOK = New System.Windows.Forms.Button
        Me.PicVKLogo = New System.Windows.Forms.PictureBox
        Me.tmrAnimateLogo = New System.Windows.Forms.Timer(Me.components)
        Me.fraAbout.SuspendLayout()
        CType(Me.picCheese, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picRoach, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraHelp.SuspendLayout()
        CType(Me.PicVKLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'fraAbout
        '
        Me.fraAbout.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraAbout.BackColor = System.Drawing.Color.Transparent
        Me.fraAbout.Controls.Add(Me.lblVersion)
        Me.fraAbout.Controls.Add(Me.PicVKLogo)
        Me.fraAbout.Controls.Add(Me.lblSite)
        Me.fraAbout.Controls.Add(Me.picCheese)
        Me.fraAbout.Controls.Add(Me.picRoach)
        Me.fraAbout.Controls.Add(Me.lblMailMe)
        Me.fraAbout.Controls.Add(Me.lblMail)
        Me.fraAbout.Controls.Add(Me.lblCopyright)
        Me.fraAbout.Controls.Add(Me.picLogo)
        Me.fraAbout.ForeColor = System.Drawing.Color.Black
        Me.fraAbout.Location = New System.Drawing.Point(8, 8)
        Me.fraAbout.Name = "fraAbout"
        Me.fraAbout.Size = New System.Drawing.Size(498, 160)
        Me.fraAbout.TabIndex = 0
        Me.fraAbout.TabStop = False
        Me.fraAbout.Text = "О программе"
        '
        'lblSite
        '
        Me.lblSite.AutoSize = True
        Me.lblSite.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblSite.Location = New System.Drawing.Point(48, 128)
        Me.lblSite.Name = "lblSite"
        Me.lblSite.Size = New System.Drawing.Size(164, 13)
        Me.lblSite.TabIndex = 8
        Me.lblSite.TabStop = True
        Me.lblSite.Text = "WEB:   www.software.example"
        '
        'picCheese
        '
        Me.picCheese.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCheese.BackgroundImage = My.Resources.Resources.Cheese
        Me.picCheese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picCheese.Location = New System.Drawing.Point(456, 96)
        Me.picCheese.Name = "picCheese"
        Me.picCheese.Size = New System.Drawing.Size(32, 32)
        Me.picCheese.TabIndex = 7
        Me.picCheese.TabStop = False
        '
        'picRoach
        '
        Me.picRoach.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picRoach.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picRoach.Location = New System.Drawing.Point(392, 92)
        Me.picRoach.Name = "picRoach"
        Me.picRoach.Size = New System.Drawing.Size(48, 40)
        Me.picRoach.TabIndex = 6
        Me.picRoach.TabStop = False
        '
        'lblMailMe
        '
        Me.lblMailMe.AutoSize = True
        Me.lblMailMe.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMailMe.Location = New System.Drawing.Point(48, 112)
        Me.lblMailMe.Name = "lblMailMe"
        Me.lblMailMe.Size = New System.Drawing.Size(117, 13)
        Me.lblMailMe.TabIndex = 5
        Me.lblMailMe.TabStop = True
        Me.lblMailMe.Text = "E-Mail: author@mail.example"
        '
        'lblMail
        '
        Me.lblMail.AutoSize = True
        Me.lblMail.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblMail.ForeColor = System.Drawing.Color.Black
        Me.lblMail.Location = New System.Drawing.Point(48, 96)
        Me.lblMail.Name = "lblMail"
        Me.lblMail.Size = New System.Drawing.Size(47, 13)
        Me.lblMail.TabIndex = 4
        Me.lblMail.Text = "Связь:"
        '
        'lblCopyright
        '
        Me.lblCopyright.AutoSize = True
        Me.lblCopyright.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblCopyright.ForeColor = System.Drawing.Color.Black
        Me.lblCopyright.Location = New System.Drawing.Point(48, 80)
        Me.lblCopyright.Name = "lblCopyright"
        Me.lblCopyright.Size = New System.Drawing.Size(153, 13)
        Me.lblCopyright.TabIndex = 3
        Me.lblCopyright.Text = "Copyright 2006, Fennero (GALDELIX)"
        '
        'lblVersion
        '
        Me.lblVersion.AutoSize = True
        Me.lblVersion.ForeColor = System.Drawing.Color.Black
        Me.lblVersion.Location = New System.Drawing.Point(296, 56)
        Me.lblVersion.Name = "lblVersion"
        Me.lblVersion.Size = New System.Drawing.Size(52, 13)
        Me.lblVersion.TabIndex = 2
        Me.lblVersion.Text = "v1.0 beta"
        '
        'picLogo
        '
        Me.picLogo.Location = New System.Drawing.Point(16, 24)
        Me.picLogo.Name = "picLogo"
        Me.picLogo.Size = New System.Drawing.Size(32, 32)
        Me.picLogo.TabIndex = 0
        Me.picLogo.TabStop = False
        '
        'fraHelp
        '
        Me.fraHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.fraHelp.BackColor = System.Drawing.Color.Transparent
        Me.fraHelp.Controls.Add(Me.lblRules)
        Me.fraHelp.Controls.Add(Me.lblHelp)
        Me.fraHelp.ForeColor = System.Drawing.Color.Black
        Me.fraHelp.Location = New System.Drawing.Point(8, 176)
        Me.fraHelp.Name = "fraHelp"
        Me.fraHelp.Size = New System.Drawing.Size(498, 178)
        Me.fraHelp.TabIndex = 1
        Me.fraHelp.TabStop = False
        Me.fraHelp.Text = "Справка"
        '
        'lblRules
        '
        Me.lblRules.ForeColor = System.Drawing.Color.Black
        Me.lblRules.Location = New System.Drawing.Point(8, 88)
        Me.lblRules.Name = "lblRules"
        Me.lblRules.Size = New System.Drawing.Size(480, 80)
        Me.lblRules.TabIndex = 1
        Me.lblRules.Text = resources.GetString("lblRules.Text")
        '
        'lblHelp
        '
        Me.lblHelp.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp.ForeColor = System.Drawing.Color.Black
        Me.lblHelp.Location = New System.Drawing.Point(8, 16)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(482, 72)
        Me.lblHelp.TabIndex = 0
        Me.lblHelp.Text = resources.GetString("lblHelp.Text")
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.Color.Transparent
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.ForeColor = System.Drawing.Color.Black
        Me.cmdOK.Location = New System.Drawing.Point(418, 363)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(88, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'PicVKLogo
        '
        Me.PicVKLogo.Location = New System.Drawing.Point(56, 24)
        Me.PicVKLogo.Name = "PicVKLogo"
        Me.PicVKLogo.Size = New System.Drawing.Size(288, 32)
        Me.PicVKLogo.TabIndex = 9
        Me.PicVKLogo.TabStop = False
        '
        'tmrAnimateLogo
        '
        Me.tmrAnimateLogo.Enabled = True
        Me.tmrAnimateLogo.Interval = 15
        '
        'frmAbout
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.BackGround
        Me.CancelButton = Me.cmdOK
        Me.ClientSize = New System.Drawing.Size(517, 395)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.fraHelp)
        Me.Controls.Add(Me.fraAbout)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(523, 427)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(523, 427)
        Me.Name = "frmAbout"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "О программе и справка"
        Me.fraAbout.ResumeLayout(False)
        Me.fraAbout.PerformLayout()
        CType(Me.picCheese, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picRoach, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraHelp.ResumeLayout(False)
        CType(Me.PicVKLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraAbout As System.Windows.Forms.GroupBox
    Friend WithEvents fraHelp As System.Windows.Forms.GroupBox
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents lblVersion As System.Windows.Forms.Label
    Friend WithEvents picLogo As System.Windows.Forms.PictureBox
    Friend WithEvents lblMailMe As System.Windows.Forms.LinkLabel
    Friend WithEvents lblMail As System.Windows.Forms.Label
    Friend WithEvents lblCopyright As System.Windows.Forms.Label
    Friend WithEvents lblRules As System.Windows.Forms.Label
    Friend WithEvents picRoach As System.Windows.Forms.PictureBox
    Friend WithEvents picCheese As System.Windows.Forms.PictureBox
    Friend WithEvents lblSite As System.Windows.Forms.LinkLabel
    Friend WithEvents PicVKLogo As System.Windows.Forms.PictureBox
    Friend WithEvents tmrAnimateLogo As System.Windows.Forms.Timer
End Class
