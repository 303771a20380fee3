<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.cmdStart = New System.Windows.Forms.Button
        Me.lblStart = New System.Windows.Forms.Label
        Me.lblFinish = New System.Windows.Forms.Label
        Me.lblStartFlag = New System.Windows.Forms.Label
        Me.lblFinishFlag = New System.Windows.Forms.Label
        Me.cmbPlayer = New System.Windows.Forms.ComboBox
        Me.cmbCockroaches = New System.Windows.Forms.ComboBox
        Me.cmdPlayers = New System.Windows.Forms.Button
        Me.picHeader = New System.Windows.Forms.PictureBox
        Me.lblMoney = New System.Windows.Forms.Label
        Me.nudMoney = New System.Windows.Forms.NumericUpDown
        Me.fraMoney = New System.Windows.Forms.GroupBox
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.lblPlayerMoney = New System.Windows.Forms.Label
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.lblRoachName = New System.Windows.Forms.Label
        Me.lblPlayer = New System.Windows.Forms.Label
        Me.lvMoney = New System.Windows.Forms.ListView
        Me.colPlayer = New System.Windows.Forms.ColumnHeader
        Me.colRoach = New System.Windows.Forms.ColumnHeader
        Me.colRoachMoney = New System.Windows.Forms.ColumnHeader
        Me.colMoney = New System.Windows.Forms.ColumnHeader
        Me.colNumber = New System.Windows.Forms.ColumnHeader
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdAbout = New System.Windows.Forms.Button
        Me.picNum1 = New System.Windows.Forms.PictureBox
        Me.picNum2 = New System.Windows.Forms.PictureBox
        Me.picNum3 = New System.Windows.Forms.PictureBox
        Me.picNum4 = New System.Windows.Forms.PictureBox
        Me.picNum5 = New System.Windows.Forms.PictureBox
        Me.tipMain = New System.Windows.Forms.ToolTip(Me.components)
        Me.picCheese = New System.Windows.Forms.PictureBox
        Me.chkDebugIO = New System.Windows.Forms.CheckBox
        Me.imgAnim = New System.Windows.Forms.ImageList(Me.components)
        Me.tmrMove = New System.Windows.Forms.Timer(Me.components)
        Me.lblLeader = New System.Windows.Forms.Label
        Me.tmrStart = New System.Windows.Forms.Timer(Me.components)
        Me.cmdSaveAll = New System.Windows.Forms.Button
        Me.lblProgName = New System.Windows.Forms.Label
        Me.tmrFirstRedraw = New System.Windows.Forms.Timer(Me.components)
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudMoney, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fraMoney.SuspendLayout()
        CType(Me.picNum1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNum2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNum3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNum4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picNum5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCheese, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdStart
        '
        Me.cmdStart.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStart.Location = New System.Drawing.Point(8, 112)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(120, 24)
        Me.cmdStart.TabIndex = 2
        Me.cmdStart.Text = "Начать забег"
        Me.tipMain.SetToolTip(Me.cmdStart, "Начало нового забега" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Если ставок не сделоно, можно" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "просто посмотреть на забе" & _
                "г")
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'lblStart
        '
        Me.lblStart.BackColor = System.Drawing.Color.Silver
        Me.lblStart.Location = New System.Drawing.Point(16, 144)
        Me.lblStart.Name = "lblStart"
        Me.lblStart.Size = New System.Drawing.Size(48, 24)
        Me.lblStart.TabIndex = 3
        Me.lblStart.Text = "Старт"
        Me.lblStart.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tipMain.SetToolTip(Me.lblStart, "Начало забега")
        '
        'lblFinish
        '
        Me.lblFinish.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFinish.BackColor = System.Drawing.Color.Silver
        Me.lblFinish.Location = New System.Drawing.Point(720, 144)
        Me.lblFinish.Name = "lblFinish"
        Me.lblFinish.Size = New System.Drawing.Size(48, 24)
        Me.lblFinish.TabIndex = 4
        Me.lblFinish.Text = "Финиш"
        Me.lblFinish.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.tipMain.SetToolTip(Me.lblFinish, "Это финиш!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Сюда бегут тараканы")
        '
        'lblStartFlag
        '
        Me.lblStartFlag.BackColor = System.Drawing.Color.Black
        Me.lblStartFlag.Location = New System.Drawing.Point(64, 144)
        Me.lblStartFlag.Name = "lblStartFlag"
        Me.lblStartFlag.Size = New System.Drawing.Size(4, 48)
        Me.lblStartFlag.TabIndex = 5
        '
        'lblFinishFlag
        '
        Me.lblFinishFlag.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFinishFlag.BackColor = System.Drawing.Color.Black
        Me.lblFinishFlag.Location = New System.Drawing.Point(716, 144)
        Me.lblFinishFlag.Name = "lblFinishFlag"
        Me.lblFinishFlag.Size = New System.Drawing.Size(4, 48)
        Me.lblFinishFlag.TabIndex = 6
        '
        'cmbPlayer
        '
        Me.cmbPlayer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbPlayer.BackColor = System.Drawing.Color.White
        Me.cmbPlayer.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPlayer.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbPlayer.ForeColor = System.Drawing.Color.Black
        Me.cmbPlayer.FormattingEnabled = True
        Me.cmbPlayer.Location = New System.Drawing.Point(560, 16)
        Me.cmbPlayer.Name = "cmbPlayer"
        Me.cmbPlayer.Size = New System.Drawing.Size(184, 21)
        Me.cmbPlayer.TabIndex = 1
        Me.tipMain.SetToolTip(Me.cmbPlayer, "Список игроков, которые могут ставить")
        '
        'cmbCockroaches
        '
        Me.cmbCockroaches.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbCockroaches.BackColor = System.Drawing.Color.White
        Me.cmbCockroaches.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCockroaches.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmbCockroaches.ForeColor = System.Drawing.Color.Black
        Me.cmbCockroaches.FormattingEnabled = True
        Me.cmbCockroaches.Location = New System.Drawing.Point(560, 64)
        Me.cmbCockroaches.Name = "cmbCockroaches"
        Me.cmbCockroaches.Size = New System.Drawing.Size(184, 21)
        Me.cmbCockroaches.TabIndex = 2
        Me.tipMain.SetToolTip(Me.cmbCockroaches, "Список имен тараканов, участвующих в забеге")
        '
        'cmdPlayers
        '
        Me.cmdPlayers.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPlayers.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPlayers.Location = New System.Drawing.Point(560, 87)
        Me.cmdPlayers.Name = "cmdPlayers"
        Me.cmdPlayers.Size = New System.Drawing.Size(184, 23)
        Me.cmdPlayers.TabIndex = 3
        Me.cmdPlayers.Text = "Игроки и тараканы ..."
        Me.tipMain.SetToolTip(Me.cmdPlayers, "Окно управления игроками и тараканами" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Игроков можно добавлять, удалять, переименовывать" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Таракано" & _
                "в - только переименовывать")
        Me.cmdPlayers.UseVisualStyleBackColor = True
        '
        'picHeader
        '
        Me.picHeader.BackgroundImage = My.Resources.Header
        Me.picHeader.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.picHeader.Location = New System.Drawing.Point(0, 0)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.Size = New System.Drawing.Size(104, 96)
        Me.picHeader.TabIndex = 0
        Me.picHeader.TabStop = False
        '
        'lblMoney
        '
        Me.lblMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblMoney.AutoSize = True
        Me.lblMoney.Location = New System.Drawing.Point(504, 112)
        Me.lblMoney.Name = "lblMoney"
        Me.lblMoney.Size = New System.Drawing.Size(46, 13)
        Me.lblMoney.TabIndex = 4
        Me.lblMoney.Text = "Ставка:"
        '
        'nudMoney
        '
        Me.nudMoney.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.nudMoney.BackColor = System.Drawing.Color.White
        Me.nudMoney.ForeColor = System.Drawing.Color.Black
        Me.nudMoney.Location = New System.Drawing.Point(560, 112)
        Me.nudMoney.Maximum = New Decimal(New Integer() {125, 0, 0, 0})
        Me.nudMoney.Minimum = New Decimal(New Integer() {25, 0, 0, 0})
        Me.nudMoney.Name = "nudMoney"
        Me.nudMoney.Size = New System.Drawing.Size(184, 20)
        Me.nudMoney.TabIndex = 5
        Me.tipMain.SetToolTip(Me.nudMoney, "Текущая ставка. Игрок может ставить минимум 25," & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "максимум Ва-банк. Если игроку не хватает на" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "минимальную ставку" & _
                " - он выбывает")
        Me.nudMoney.Value = New Decimal(New Integer() {25, 0, 0, 0})
        '
        'fraMoney
        '
        Me.fraMoney.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.fraMoney.BackColor = System.Drawing.Color.Transparent
        Me.fraMoney.Controls.Add(Me.cmdDelete)
        Me.fraMoney.Controls.Add(Me.lblPlayerMoney)
        Me.fraMoney.Controls.Add(Me.cmdAdd)
        Me.fraMoney.Controls.Add(Me.nudMoney)
        Me.fraMoney.Controls.Add(Me.lblRoachName)
        Me.fraMoney.Controls.Add(Me.lblMoney)
        Me.fraMoney.Controls.Add(Me.lblPlayer)
        Me.fraMoney.Controls.Add(Me.cmdPlayers)
        Me.fraMoney.Controls.Add(Me.lvMoney)
        Me.fraMoney.Controls.Add(Me.cmbCockroaches)
        Me.fraMoney.Controls.Add(Me.cmbPlayer)
        Me.fraMoney.Location = New System.Drawing.Point(16, 390)
        Me.fraMoney.Name = "fraMoney"
        Me.fraMoney.Size = New System.Drawing.Size(756, 168)
        Me.fraMoney.TabIndex = 8
        Me.fraMoney.TabStop = False
        Me.fraMoney.Text = "Ставки на забег"
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDelete.Location = New System.Drawing.Point(504, 136)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(112, 24)
        Me.cmdDelete.TabIndex = 8
        Me.cmdDelete.Text = "Удалить"
        Me.tipMain.SetToolTip(Me.cmdDelete, "Удаление выделенных ставок")
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'lblPlayerMoney
        '
        Me.lblPlayerMoney.AutoSize = True
        Me.lblPlayerMoney.Location = New System.Drawing.Point(504, 40)
        Me.lblPlayerMoney.Name = "lblPlayerMoney"
        Me.lblPlayerMoney.Size = New System.Drawing.Size(110, 13)
        Me.lblPlayerMoney.TabIndex = 7
        Me.lblPlayerMoney.Text = "(Деньги игрока: 0 $)"
        '
        'cmdAdd
        '
        Me.cmdAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdd.Location = New System.Drawing.Point(624, 136)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(120, 24)
        Me.cmdAdd.TabIndex = 6
        Me.cmdAdd.Text = "Добавить"
        Me.tipMain.SetToolTip(Me.cmdAdd, "Добавление новой или изменение старой ставки:" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Если выбранный игрок ставил, его ставка и\или" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "таракан будут изменен" & _
                "ы, иначе ставка будет добавлена")
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'lblRoachName
        '
        Me.lblRoachName.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblRoachName.AutoSize = True
        Me.lblRoachName.Location = New System.Drawing.Point(504, 64)
        Me.lblRoachName.Name = "lblRoachName"
        Me.lblRoachName.Size = New System.Drawing.Size(53, 13)
        Me.lblRoachName.TabIndex = 2
        Me.lblRoachName.Text = "Таракан:"
        '
        'lblPlayer
        '
        Me.lblPlayer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPlayer.AutoSize = True
        Me.lblPlayer.Location = New System.Drawing.Point(504, 16)
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(41, 13)
        Me.lblPlayer.TabIndex = 1
        Me.lblPlayer.Text = "Игрок:"
        '
        'lvMoney
        '
        Me.lvMoney.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvMoney.BackColor = System.Drawing.Color.White
        Me.lvMoney.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPlayer, Me.colRoach, Me.colRoachMoney, Me.colMoney, Me.colNumber})
        Me.lvMoney.ForeColor = System.Drawing.Color.Black
        Me.lvMoney.FullRowSelect = True
        Me.lvMoney.GridLines = True
        Me.lvMoney.Location = New System.Drawing.Point(8, 16)
        Me.lvMoney.Name = "lvMoney"
        Me.lvMoney.ShowItemToolTips = True
        Me.lvMoney.Size = New System.Drawing.Size(488, 144)
        Me.lvMoney.TabIndex = 0
        Me.lvMoney.UseCompatibleStateImageBehavior = False
        Me.lvMoney.View = System.Windows.Forms.View.Details
        '
        'colPlayer
        '
        Me.colPlayer.Text = "Игрок"
        Me.colPlayer.Width = 97
        '
        'colRoach
        '
        Me.colRoach.Text = "Таракан"
        '
        'colRoachMoney
        '
        Me.colRoachMoney.Text = "Ставка"
        '
        'colMoney
        '
        Me.colMoney.Text = "Деньги игрока"
        Me.colMoney.Width = 107
        '
        'colNumber
        '
        Me.colNumber.Text = "Номер игрока"
        Me.colNumber.Width = 47
        '
        'cmdExit
        '
        Me.cmdExit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Location = New System.Drawing.Point(648, 9)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(128, 24)
        Me.cmdExit.TabIndex = 9
        Me.cmdExit.Text = "Выход"
        Me.tipMain.SetToolTip(Me.cmdExit, "Кнопка, которую нельзя нажимать")
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdAbout
        '
        Me.cmdAbout.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdAbout.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAbout.Location = New System.Drawing.Point(648, 32)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(128, 24)
        Me.cmdAbout.TabIndex = 10
        Me.cmdAbout.Text = "О программе ..."
        Me.tipMain.SetToolTip(Me.cmdAbout, "Информация об игре, связь с автором, правила игры")
        Me.cmdAbout.UseVisualStyleBackColor = True
        '
        'picNum1
        '
        Me.picNum1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNum1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNum1.Location = New System.Drawing.Point(80, 144)
        Me.picNum1.Name = "picNum1"
        Me.picNum1.Size = New System.Drawing.Size(624, 40)
        Me.picNum1.TabIndex = 11
        Me.picNum1.TabStop = False
        Me.tipMain.SetToolTip(Me.picNum1, "Имя таракана")
        '
        'picNum2
        '
        Me.picNum2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNum2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNum2.Location = New System.Drawing.Point(80, 192)
        Me.picNum2.Name = "picNum2"
        Me.picNum2.Size = New System.Drawing.Size(624, 40)
        Me.picNum2.TabIndex = 12
        Me.picNum2.TabStop = False
        Me.tipMain.SetToolTip(Me.picNum2, "Имя таракана")
        '
        'picNum3
        '
        Me.picNum3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNum3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNum3.Location = New System.Drawing.Point(80, 240)
        Me.picNum3.Name = "picNum3"
        Me.picNum3.Size = New System.Drawing.Size(624, 40)
        Me.picNum3.TabIndex = 13
        Me.picNum3.TabStop = False
        Me.tipMain.SetToolTip(Me.picNum3, "Имя таракана")
        '
        'picNum4
        '
        Me.picNum4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNum4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNum4.Location = New System.Drawing.Point(80, 288)
        Me.picNum4.Name = "picNum4"
        Me.picNum4.Size = New System.Drawing.Size(624, 40)
        Me.picNum4.TabIndex = 14
        Me.picNum4.TabStop = False
        Me.tipMain.SetToolTip(Me.picNum4, "Имя таракана")
        '
        'picNum5
        '
        Me.picNum5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picNum5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picNum5.Location = New System.Drawing.Point(80, 336)
        Me.picNum5.Name = "picNum5"
        Me.picNum5.Size = New System.Drawing.Size(624, 40)
        Me.picNum5.TabIndex = 15
        Me.picNum5.TabStop = False
        Me.tipMain.SetToolTip(Me.picNum5, "Имя таракана")
        '
        'tipMain
        '
        Me.tipMain.AutoPopDelay = 10000
        Me.tipMain.InitialDelay = 500
        Me.tipMain.IsBalloon = True
        Me.tipMain.ReshowDelay = 100
        Me.tipMain.ShowAlways = True
        Me.tipMain.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tipMain.ToolTipTitle = "Тараканьи бега"
        '
        'picCheese
        '
        Me.picCheese.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picCheese.BackgroundImage = My.Resources.Cheese
        Me.picCheese.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.picCheese.Location = New System.Drawing.Point(720, 243)
        Me.picCheese.Name = "picCheese"
        Me.picCheese.Size = New System.Drawing.Size(32, 32)
        Me.picCheese.TabIndex = 17
        Me.picCheese.TabStop = False
        Me.tipMain.SetToolTip(Me.picCheese, "Это сыр!")
        '
        'chkDebugIO
        '
        Me.chkDebugIO.AutoSize = True
        Me.chkDebugIO.Location = New System.Drawing.Point(472, 32)
        Me.chkDebugIO.Name = "chkDebugIO"
        Me.chkDebugIO.Size = New System.Drawing.Size(88, 17)
        Me.chkDebugIO.TabIndex = 19
        Me.chkDebugIO.Text = "Debug file IO"
        Me.tipMain.SetToolTip(Me.chkDebugIO, "Отладка чтения\сохранения данных")
        Me.chkDebugIO.UseVisualStyleBackColor = True
        Me.chkDebugIO.Visible = False
        '
        'imgAnim
        '
        Me.imgAnim.ImageStream = CType(resources.GetObject("imgAnim.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgAnim.TransparentColor = System.Drawing.Color.Transparent
        Me.imgAnim.Images.SetKeyName(0, "001.png")
        Me.imgAnim.Images.SetKeyName(1, "002.png")
        '
        'tmrMove
        '
        Me.tmrMove.Enabled = True
        '
        'lblLeader
        '
        Me.lblLeader.AutoSize = True
        Me.lblLeader.BackColor = System.Drawing.Color.Transparent
        Me.lblLeader.Location = New System.Drawing.Point(448, 120)
        Me.lblLeader.Name = "lblLeader"
        Me.lblLeader.Size = New System.Drawing.Size(108, 13)
        Me.lblLeader.TabIndex = 16
        Me.lblLeader.Text = "Забег не начинался"
        '
        'tmrStart
        '
        Me.tmrStart.Interval = 750
        '
        'cmdSaveAll
        '
        Me.cmdSaveAll.Location = New System.Drawing.Point(472, 8)
        Me.cmdSaveAll.Name = "cmdSaveAll"
        Me.cmdSaveAll.Size = New System.Drawing.Size(168, 24)
        Me.cmdSaveAll.TabIndex = 18
        Me.cmdSaveAll.Text = "Сохранение списков"
        Me.cmdSaveAll.UseVisualStyleBackColor = True
        Me.cmdSaveAll.Visible = False
        '
        'lblProgName
        '
        Me.lblProgName.AutoSize = True
        Me.lblProgName.BackColor = System.Drawing.Color.Transparent
        Me.lblProgName.Font = New System.Drawing.Font("Arial Black", 26.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(204, Byte))
        Me.lblProgName.Location = New System.Drawing.Point(104, 0)
        Me.lblProgName.Name = "lblProgName"
        Me.lblProgName.Size = New System.Drawing.Size(332, 50)
        Me.lblProgName.TabIndex = 20
        Me.lblProgName.Text = "Тараканьи бега"
        '
        'tmrFirstRedraw
        '
        Me.tmrFirstRedraw.Enabled = True
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImage = My.Resources.BackGround
        Me.ClientSize = New System.Drawing.Size(785, 569)
        Me.Controls.Add(Me.lblProgName)
        Me.Controls.Add(Me.chkDebugIO)
        Me.Controls.Add(Me.cmdSaveAll)
        Me.Controls.Add(Me.picCheese)
        Me.Controls.Add(Me.lblLeader)
        Me.Controls.Add(Me.picNum5)
        Me.Controls.Add(Me.picNum4)
        Me.Controls.Add(Me.picNum3)
        Me.Controls.Add(Me.picNum2)
        Me.Controls.Add(Me.picNum1)
        Me.Controls.Add(Me.cmdAbout)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.fraMoney)
        Me.Controls.Add(Me.lblFinishFlag)
        Me.Controls.Add(Me.lblStartFlag)
        Me.Controls.Add(Me.lblFinish)
        Me.Controls.Add(Me.lblStart)
        Me.Controls.Add(Me.cmdStart)
        Me.Controls.Add(Me.picHeader)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "PD CockroachRun v1.0 beta - Тараканьи бега, 2006, Petya (PD)"
        CType(Me.picHeader, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudMoney, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fraMoney.ResumeLayout(False)
        Me.fraMoney.PerformLayout()
        CType(Me.picNum1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNum2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNum3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNum4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picNum5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCheese, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents picHeader As System.Windows.Forms.PictureBox
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents lblStart As System.Windows.Forms.Label
    Friend WithEvents lblFinish As System.Windows.Forms.Label
    Friend WithEvents lblStartFlag As System.Windows.Forms.Label
    Friend WithEvents lblFinishFlag As System.Windows.Forms.Label
    Friend WithEvents cmbPlayer As System.Windows.Forms.ComboBox
    Friend WithEvents cmbCockroaches As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPlayers As System.Windows.Forms.Button
    Friend WithEvents nudMoney As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMoney As System.Windows.Forms.Label
    Friend WithEvents fraMoney As System.Windows.Forms.GroupBox
    Friend WithEvents lvMoney As System.Windows.Forms.ListView
    Friend WithEvents colPlayer As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRoach As System.Windows.Forms.ColumnHeader
    Friend WithEvents colRoachMoney As System.Windows.Forms.ColumnHeader
    Friend WithEvents colMoney As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents lblRoachName As System.Windows.Forms.Label
    Friend WithEvents lblPlayer As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents picNum1 As System.Windows.Forms.PictureBox
    Friend WithEvents picNum2 As System.Windows.Forms.PictureBox
    Friend WithEvents picNum3 As System.Windows.Forms.PictureBox
    Friend WithEvents picNum4 As System.Windows.Forms.PictureBox
    Friend WithEvents picNum5 As System.Windows.Forms.PictureBox
    Friend WithEvents tipMain As System.Windows.Forms.ToolTip
    Friend WithEvents imgAnim As System.Windows.Forms.ImageList
    Friend WithEvents tmrMove As System.Windows.Forms.Timer
    Friend WithEvents lblPlayerMoney As System.Windows.Forms.Label
    Friend WithEvents lblLeader As System.Windows.Forms.Label
    Friend WithEvents tmrStart As System.Windows.Forms.Timer
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents picCheese As System.Windows.Forms.PictureBox
    Friend WithEvents colNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdSaveAll As System.Windows.Forms.Button
    Friend WithEvents chkDebugIO As System.Windows.Forms.CheckBox
    Friend WithEvents lblProgName As System.Windows.Forms.Label
    Friend WithEvents tmrFirstRedraw As System.Windows.Forms.Timer

End Class
