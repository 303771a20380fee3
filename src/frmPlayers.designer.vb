<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlayers
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.fraPlayers = New System.Windows.Forms.GroupBox()
        Me.lblDollar = New System.Windows.Forms.Label()
        Me.lblMoney = New System.Windows.Forms.Label()
        Me.cmdNewPlayer = New System.Windows.Forms.Button()
        Me.txtNewPlayer = New System.Windows.Forms.TextBox()
        Me.lblNewPlayer = New System.Windows.Forms.Label()
        Me.cmdPlrNewName = New System.Windows.Forms.Button()
        Me.txtPlrNewName = New System.Windows.Forms.TextBox()
        Me.lblPlrNewName = New System.Windows.Forms.Label()
        Me.cmdPlrDelete = New System.Windows.Forms.Button()
        Me.cmbPlayers = New System.Windows.Forms.ComboBox()
        Me.lblPlayers = New System.Windows.Forms.Label()
        Me.fraCockroaches = New System.Windows.Forms.GroupBox()
        Me.lblStatsValues = New System.Windows.Forms.Label()
        Me.lblStats = New System.Windows.Forms.Label()
        Me.lblStatistics = New System.Windows.Forms.Label()
        Me.cmdCcrNewName = New System.Windows.Forms.Button()
        Me.txtCcrNewName = New System.Windows.Forms.TextBox()
        Me.lblCcrNewName = New System.Windows.Forms.Label()
        Me.cmbCockroaches = New System.Windows.Forms.ComboBox()
        Me.lblCockroaches = New System.Windows.Forms.Label()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.cmdAllDefault = New System.Windows.Forms.Button()
        Me.tipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.fraPlayers.SuspendLayout()
        Me.fraCockroaches.SuspendLayout()
        Me.SuspendLayout()
        '
        'fraPlayers
        '
        Me.fraPlayers.BackColor = System.Drawing.Color.Transparent
        Me.fraPlayers.Controls.Add(Me.lblDollar)
        Me.fraPlayers.Controls.Add(Me.lblMoney)
        Me.fraPlayers.Controls.Add(Me.cmdNewPlayer)
        Me.fraPlayers.Controls.Add(Me.txtNewPlayer)
        Me.fraPlayers.Controls.Add(Me.lblNewPlayer)
        Me.fraPlayers.Controls.Add(Me.cmdPlrNewName)
        Me.fraPlayers.Controls.Add(Me.txtPlrNewName)
        Me.fraPlayers.Controls.Add(Me.lblPlrNewName)
        Me.fraPlayers.Controls.Add(Me.cmdPlrDelete)
        Me.fraPlayers.Controls.Add(Me.cmbPlayers)
        Me.fraPlayers.Controls.Add(Me.lblPlayers)
        Me.fraPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fraPlayers.ForeColor = System.Drawing.Color.Black
        Me.fraPlayers.Location = New System.Drawing.Point(8, 8)
        Me.fraPlayers.Name = "fraPlayers"
        Me.fraPlayers.Size = New System.Drawing.Size(248, 240)
        Me.fraPlayers.TabIndex = 0
        Me.fraPlayers.TabStop = False
        Me.fraPlayers.Text = "Игроки - 0 шт (из 32)"
        '
        'lblDollar
        '
        Me.lblDollar.AutoSize = True
        Me.lblDollar.Location = New System.Drawing.Point(232, 32)
        Me.lblDollar.Name = "lblDollar"
        Me.lblDollar.Size = New System.Drawing.Size(13, 13)
        Me.lblDollar.TabIndex = 11
        Me.lblDollar.Text = "$"
        '
        'lblMoney
        '
        Me.lblMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMoney.Location = New System.Drawing.Point(160, 32)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.Size = New System.Drawing.Size(72, 23)
        Me.lblMoney.TabIndex = 10
        Me.lblMoney.Text = "0"
        Me.lblMoney.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'cmdNewPlayer
        '
        Me.cmdNewPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNewPlayer.BackColor = System.Drawing.Color.Transparent
        Me.cmdNewPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNewPlayer.ForeColor = System.Drawing.Color.Black
        Me.cmdNewPlayer.Location = New System.Drawing.Point(8, 208)
        Me.cmdNewPlayer.Name = "cmdNewPlayer"
        Me.cmdNewPlayer.Size = New System.Drawing.Size(232, 24)
        Me.cmdNewPlayer.TabIndex = 9
        Me.cmdNewPlayer.Text = "Добавить"
        Me.tipMain.SetToolTip(Me.cmdNewPlayer, "Создание нового имени")
        Me.cmdNewPlayer.UseVisualStyleBackColor = False
        '
        'txtNewPlayer
        '
        Me.txtNewPlayer.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNewPlayer.BackColor = System.Drawing.Color.White
        Me.txtNewPlayer.ForeColor = System.Drawing.Color.Black
        Me.txtNewPlayer.Location = New System.Drawing.Point(8, 184)
        Me.txtNewPlayer.MaxLength = 64
        Me.txtNewPlayer.Name = "txtNewPlayer"
        Me.txtNewPlayer.Size = New System.Drawing.Size(232, 20)
        Me.txtNewPlayer.TabIndex = 8
        Me.txtNewPlayer.Text = "Fennero"
        Me.tipMain.SetToolTip(Me.txtNewPlayer, "Поле ввода имени нового игрока")
        '
        'lblNewPlayer
        '
        Me.lblNewPlayer.AutoSize = True
        Me.lblNewPlayer.BackColor = System.Drawing.Color.Transparent
        Me.lblNewPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblNewPlayer.ForeColor = System.Drawing.Color.Black
        Me.lblNewPlayer.Location = New System.Drawing.Point(8, 168)
        Me.lblNewPlayer.Name = "lblNewPlayer"
        Me.lblNewPlayer.Size = New System.Drawing.Size(76, 13)
        Me.lblNewPlayer.TabIndex = 7
        Me.lblNewPlayer.Text = "Новый игрок:"
        '
        'cmdPlrNewName
        '
        Me.cmdPlrNewName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlrNewName.BackColor = System.Drawing.Color.Transparent
        Me.cmdPlrNewName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPlrNewName.ForeColor = System.Drawing.Color.Black
        Me.cmdPlrNewName.Location = New System.Drawing.Point(8, 136)
        Me.cmdPlrNewName.Name = "cmdPlrNewName"
        Me.cmdPlrNewName.Size = New System.Drawing.Size(232, 23)
        Me.cmdPlrNewName.TabIndex = 7
        Me.cmdPlrNewName.Text = "Сменить"
        Me.tipMain.SetToolTip(Me.cmdPlrNewName, "Применение нового имени")
        Me.cmdPlrNewName.UseVisualStyleBackColor = False
        '
        'txtPlrNewName
        '
        Me.txtPlrNewName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPlrNewName.BackColor = System.Drawing.Color.White
        Me.txtPlrNewName.ForeColor = System.Drawing.Color.Black
        Me.txtPlrNewName.Location = New System.Drawing.Point(8, 112)
        Me.txtPlrNewName.MaxLength = 64
        Me.txtPlrNewName.Name = "txtPlrNewName"
        Me.txtPlrNewName.Size = New System.Drawing.Size(232, 20)
        Me.txtPlrNewName.TabIndex = 5
        Me.tipMain.SetToolTip(Me.txtPlrNewName, "Поле ввода нового имени для игрока")
        '
        'lblPlrNewName
        '
        Me.lblPlrNewName.AutoSize = True
        Me.lblPlrNewName.BackColor = System.Drawing.Color.Transparent
        Me.lblPlrNewName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPlrNewName.Location = New System.Drawing.Point(8, 96)
        Me.lblPlrNewName.Name = "lblPlrNewName"
        Me.lblPlrNewName.Size = New System.Drawing.Size(92, 13)
        Me.lblPlrNewName.TabIndex = 4
        Me.lblPlrNewName.Text = "Сменить имя на:"
        '
        'cmdPlrDelete
        '
        Me.cmdPlrDelete.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlrDelete.BackColor = System.Drawing.Color.Transparent
        Me.cmdPlrDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPlrDelete.ForeColor = System.Drawing.Color.Black
        Me.cmdPlrDelete.Location = New System.Drawing.Point(8, 64)
        Me.cmdPlrDelete.Name = "cmdPlrDelete"
        Me.cmdPlrDelete.Size = New System.Drawing.Size(232, 23)
        Me.cmdPlrDelete.TabIndex = 2
        Me.cmdPlrDelete.Text = "Удалить"
        Me.tipMain.SetToolTip(Me.cmdPlrDelete, "Удаление выбранного игрока из списка")
        Me.cmdPlrDelete.UseVisualStyleBackColor = False
        '
        'cmbPlayers
        '
        Me.cmbPlayers.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPlayers.BackColor = System.Drawing.Color.White
        Me.cmbPlayers.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbPlayers.ForeColor = System.Drawing.Color.Black
        Me.cmbPlayers.FormattingEnabled = True
        Me.cmbPlayers.Location = New System.Drawing.Point(8, 32)
        Me.cmbPlayers.Name = "cmbPlayers"
        Me.cmbPlayers.Size = New System.Drawing.Size(144, 21)
        Me.cmbPlayers.TabIndex = 1
        '
        'lblPlayers
        '
        Me.lblPlayers.AutoSize = True
        Me.lblPlayers.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblPlayers.ForeColor = System.Drawing.Color.Black
        Me.lblPlayers.Location = New System.Drawing.Point(8, 16)
        Me.lblPlayers.Name = "lblPlayers"
        Me.lblPlayers.Size = New System.Drawing.Size(91, 13)
        Me.lblPlayers.TabIndex = 0
        Me.lblPlayers.Text = "Список игроков:"
        '
        'fraCockroaches
        '
        Me.fraCockroaches.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraCockroaches.BackColor = System.Drawing.Color.Transparent
        Me.fraCockroaches.Controls.Add(Me.lblStatsValues)
        Me.fraCockroaches.Controls.Add(Me.lblStats)
        Me.fraCockroaches.Controls.Add(Me.lblStatistics)
        Me.fraCockroaches.Controls.Add(Me.cmdCcrNewName)
        Me.fraCockroaches.Controls.Add(Me.txtCcrNewName)
        Me.fraCockroaches.Controls.Add(Me.lblCcrNewName)
        Me.fraCockroaches.Controls.Add(Me.cmbCockroaches)
        Me.fraCockroaches.Controls.Add(Me.lblCockroaches)
        Me.fraCockroaches.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fraCockroaches.Location = New System.Drawing.Point(264, 8)
        Me.fraCockroaches.Name = "fraCockroaches"
        Me.fraCockroaches.Size = New System.Drawing.Size(250, 208)
        Me.fraCockroaches.TabIndex = 1
        Me.fraCockroaches.TabStop = False
        Me.fraCockroaches.Text = "Тараканы"
        '
        'lblStatsValues
        '
        Me.lblStatsValues.AutoSize = True
        Me.lblStatsValues.Location = New System.Drawing.Point(96, 152)
        Me.lblStatsValues.Name = "lblStatsValues"
        Me.lblStatsValues.Size = New System.Drawing.Size(24, 39)
        Me.lblStatsValues.TabIndex = 7
        Me.lblStatsValues.Text = "0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "0 %"
        '
        'lblStats
        '
        Me.lblStats.AutoSize = True
        Me.lblStats.Location = New System.Drawing.Point(8, 152)
        Me.lblStats.Name = "lblStats"
        Me.lblStats.Size = New System.Drawing.Size(86, 39)
        Me.lblStats.TabIndex = 6
        Me.lblStats.Text = "Побед:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Забегов:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Процент побед:"
        '
        'lblStatistics
        '
        Me.lblStatistics.AutoSize = True
        Me.lblStatistics.Location = New System.Drawing.Point(8, 136)
        Me.lblStatistics.Name = "lblStatistics"
        Me.lblStatistics.Size = New System.Drawing.Size(182, 13)
        Me.lblStatistics.TabIndex = 5
        Me.lblStatistics.Text = "Статистика выбранного таракана:"
        '
        'cmdCcrNewName
        '
        Me.cmdCcrNewName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCcrNewName.BackColor = System.Drawing.Color.Transparent
        Me.cmdCcrNewName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCcrNewName.ForeColor = System.Drawing.Color.Black
        Me.cmdCcrNewName.Location = New System.Drawing.Point(8, 104)
        Me.cmdCcrNewName.Name = "cmdCcrNewName"
        Me.cmdCcrNewName.Size = New System.Drawing.Size(234, 24)
        Me.cmdCcrNewName.TabIndex = 4
        Me.cmdCcrNewName.Text = "Сменить"
        Me.cmdCcrNewName.UseVisualStyleBackColor = False
        '
        'txtCcrNewName
        '
        Me.txtCcrNewName.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCcrNewName.BackColor = System.Drawing.Color.White
        Me.txtCcrNewName.ForeColor = System.Drawing.Color.Black
        Me.txtCcrNewName.Location = New System.Drawing.Point(8, 80)
        Me.txtCcrNewName.Name = "txtCcrNewName"
        Me.txtCcrNewName.Size = New System.Drawing.Size(234, 20)
        Me.txtCcrNewName.TabIndex = 3
        '
        'lblCcrNewName
        '
        Me.lblCcrNewName.AutoSize = True
        Me.lblCcrNewName.BackColor = System.Drawing.Color.Transparent
        Me.lblCcrNewName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCcrNewName.ForeColor = System.Drawing.Color.Black
        Me.lblCcrNewName.Location = New System.Drawing.Point(8, 64)
        Me.lblCcrNewName.Name = "lblCcrNewName"
        Me.lblCcrNewName.Size = New System.Drawing.Size(77, 13)
        Me.lblCcrNewName.TabIndex = 2
        Me.lblCcrNewName.Text = "Сменить имя:"
        '
        'cmbCockroaches
        '
        Me.cmbCockroaches.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCockroaches.BackColor = System.Drawing.Color.White
        Me.cmbCockroaches.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCockroaches.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCockroaches.ForeColor = System.Drawing.Color.Black
        Me.cmbCockroaches.FormattingEnabled = True
        Me.cmbCockroaches.Location = New System.Drawing.Point(8, 32)
        Me.cmbCockroaches.Name = "cmbCockroaches"
        Me.cmbCockroaches.Size = New System.Drawing.Size(234, 21)
        Me.cmbCockroaches.TabIndex = 1
        '
        'lblCockroaches
        '
        Me.lblCockroaches.AutoSize = True
        Me.lblCockroaches.BackColor = System.Drawing.Color.Transparent
        Me.lblCockroaches.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.lblCockroaches.ForeColor = System.Drawing.Color.Black
        Me.lblCockroaches.Location = New System.Drawing.Point(8, 16)
        Me.lblCockroaches.Name = "lblCockroaches"
        Me.lblCockroaches.Size = New System.Drawing.Size(103, 13)
        Me.lblCockroaches.TabIndex = 0
        Me.lblCockroaches.Text = "Список тараканов:"
        '
        'cmdOk
        '
        Me.cmdOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOk.BackColor = System.Drawing.Color.Transparent
        Me.cmdOk.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOk.ForeColor = System.Drawing.Color.Black
        Me.cmdOk.Location = New System.Drawing.Point(408, 224)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(104, 23)
        Me.cmdOk.TabIndex = 2
        Me.cmdOk.Text = "OK"
        Me.cmdOk.UseVisualStyleBackColor = False
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Enabled = True
        Me.tmrUpdate.Interval = 500
        '
        'cmdAllDefault
        '
        Me.cmdAllDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAllDefault.BackColor = System.Drawing.Color.Transparent
        Me.cmdAllDefault.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAllDefault.Location = New System.Drawing.Point(264, 224)
        Me.cmdAllDefault.Name = "cmdAllDefault"
        Me.cmdAllDefault.Size = New System.Drawing.Size(104, 23)
        Me.cmdAllDefault.TabIndex = 3
        Me.cmdAllDefault.Text = "Сброс"
        Me.cmdAllDefault.UseVisualStyleBackColor = False
        '
        'tipMain
        '
        Me.tipMain.AutoPopDelay = 10000
        Me.tipMain.InitialDelay = 500
        Me.tipMain.IsBalloon = True
        Me.tipMain.ReshowDelay = 100
        Me.tipMain.ShowAlways = True
        Me.tipMain.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tipMain.ToolTipTitle = "Игроки и тараканы"
        '
        'frmPlayers
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = My.Resources.Resources.BackGround
        Me.ClientSize = New System.Drawing.Size(526, 261)
        Me.Controls.Add(Me.cmdAllDefault)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.fraCockroaches)
        Me.Controls.Add(Me.fraPlayers)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(532, 293)
        Me.Name = "frmPlayers"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Настройка игроков и тараканов"
        Me.fraPlayers.ResumeLayout(False)
        Me.fraPlayers.PerformLayout()
        Me.fraCockroaches.ResumeLayout(False)
        Me.fraCockroaches.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents fraPlayers As System.Windows.Forms.GroupBox
    Friend WithEvents txtPlrNewName As System.Windows.Forms.TextBox
    Friend WithEvents lblPlrNewName As System.Windows.Forms.Label
    Friend WithEvents cmdPlrDelete As System.Windows.Forms.Button
    Friend WithEvents cmbPlayers As System.Windows.Forms.ComboBox
    Friend WithEvents lblPlayers As System.Windows.Forms.Label
    Friend WithEvents fraCockroaches As System.Windows.Forms.GroupBox
    Friend WithEvents lblNewPlayer As System.Windows.Forms.Label
    Friend WithEvents cmdPlrNewName As System.Windows.Forms.Button
    Friend WithEvents cmbCockroaches As System.Windows.Forms.ComboBox
    Friend WithEvents lblCockroaches As System.Windows.Forms.Label
    Friend WithEvents cmdNewPlayer As System.Windows.Forms.Button
    Friend WithEvents txtNewPlayer As System.Windows.Forms.TextBox
    Friend WithEvents cmdCcrNewName As System.Windows.Forms.Button
    Friend WithEvents txtCcrNewName As System.Windows.Forms.TextBox
    Friend WithEvents lblCcrNewName As System.Windows.Forms.Label
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents lblMoney As System.Windows.Forms.Label
    Friend WithEvents lblDollar As System.Windows.Forms.Label
    Friend WithEvents cmdAllDefault As System.Windows.Forms.Button
    Friend WithEvents lblStatsValues As System.Windows.Forms.Label
    Friend WithEvents lblStats As System.Windows.Forms.Label
    Friend WithEvents lblStatistics As System.Windows.Forms.Label
    Friend WithEvents tipMain As System.Windows.Forms.ToolTip
End Class
