' A five-lane cockroach race that players bet money on. Bets sit as rows in lvMoney and are
' settled when a roach finishes. tmrStart counts down and then clears GameOver. tmrMove then
' moves, redraws and animates the roaches on each tick until MoveRoaches finds a finisher, sets
' GameOver and calls ShowResults. Player records are strings holding a two-digit hex name length,
' the name and the balance, and they are parsed by GetPlayerName and GetPlayerMoney. Roach names,
' stats and player records live in public arrays that GameIO reads and writes.
Option Strict On

Public Class frmMain

    ''' <summary>
    ''' Shared Byte loop counter used by several methods. ShowResults changes it inside MoveRoaches'
    ''' finish loop, but MoveRoaches leaves that loop right afterwards.
    ''' </summary>
    Dim idx As Byte = 0
    Dim lvI As ListViewItem

    ''' <summary>
    ''' Roach names occupy indices 0–4. Stats holds "wins\games" strings for the same indices.
    ''' </summary>
    Public Names(5) As String
    Public Stats(5) As String
    ''' <summary>
    ''' Each entry is encoded as hex length, then name, then balance. For example, "04Vasy150" is
    ''' the name "Vasy" with 150 $. Only the first plrcount entries are used.
    ''' </summary>
    Public players(32) As String
    Public plrcount As Byte = 2

    ''' <summary>
    ''' Combo positions match players indices, so the stake spinner is capped at the selected
    ''' player's balance.
    ''' </summary>
    Private Sub cmbPlayer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPlayer.SelectedIndexChanged
        nudMoney.Maximum = GetPlayerMoney(players(cmbPlayer.SelectedIndex))
        lblPlayerMoney.Text = "(Деньги игрока: " & GetPlayerMoney(players(cmbPlayer.SelectedIndex)) & " $)"
    End Sub

    ''' <summary>
    ''' One-shot timer: it draws the roaches at their current positions once, then turns itself off.
    ''' </summary>
    Private Sub tmrFirstRedraw_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrFirstRedraw.Tick
        RedrawCockRoaches()
        tmrFirstRedraw.Enabled = False
    End Sub

    ''' <summary>
    ''' Lanes are painted with CreateGraphics, which keeps nothing, so they are repainted after the
    ''' message box.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If (MsgBox("Вы действительно хотите выйти из игры ?", MsgBoxStyle.YesNo, Nothing) = MsgBoxResult.No) Then
            e.Cancel = True
            RedrawCockRoaches()
        End If
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Used only as a scratch holder for the winner's stats in ShowResults.
    ''' </summary>
    Structure StatType
        Dim wins As Long
        Dim games As Long
    End Structure

    Dim TempStat As StatType

    ''' <summary>
    ''' Settles every bet row. A row's columns are player name, "N - roach", stake, balance and
    ''' 1-based player number. A bet on the winner gains three times the stake, and any other bet
    ''' loses the stake. With a balance of 100 and a stake of 20, that gives 160 or 80.
    ''' </summary>
    Sub ShowResults()
        Dim str As String = WinnerText.Replace("%1", Names(winner)).Replace("%2", (winner + 1).ToString()) + vbCrLf
        Dim cash As Long
        Dim cash2 As Long

        For Each lvI In lvMoney.Items
            ' Only the first character of the roach column is read, which holds the lane number
            ' 1–5.
            If (CDbl(lvI.SubItems(1).Text.Substring(0, 1)) = (winner + 1)) Then
                cash = GetPlayerMoney(players(CInt(lvI.SubItems(4).Text) - 1))

                cash += CInt(lvI.SubItems(2).Text) * 3
                ' The record is rebuilt from the name and the new balance, because the balance is
                ' part of the encoded string.
                players(CInt(lvI.SubItems(4).Text) - 1) = frmPlayers.CreatePlayerFromName(GetPlayerName(players(CInt(lvI.SubItems(4).Text) - 1)), cash)
                str += GainText.Replace("%1", GetPlayerName(players(CInt(lvI.SubItems(4).Text) - 1))).Replace("%2", lvI.SubItems(2).Text) + vbCrLf
                RefreshPlayersCombo(CByte(cmbPlayer.SelectedIndex))

            Else
                cash2 = GetPlayerMoney(players(CInt(lvI.SubItems(4).Text) - 1))
                cash2 -= CInt(lvI.SubItems(2).Text)
                players(CInt(lvI.SubItems(4).Text) - 1) = frmPlayers.CreatePlayerFromName(GetPlayerName(players(CInt(lvI.SubItems(4).Text) - 1)), cash2)
                str += LossText.Replace("%1", GetPlayerName(players(CInt(lvI.SubItems(4).Text) - 1))).Replace("%2", lvI.SubItems(2).Text) + vbCrLf
                RefreshPlayersCombo(CByte(cmbPlayer.SelectedIndex))

            End If
        Next

        ' Stats change only when bets existed. Every roach gets one more game and the winner one
        ' more win, so "2\5" becomes "3\6" for the winner and "2\6" for the others.
        If (lvMoney.Items.Count <> 0) Then
            For idx = 0 To 4
                Stats(idx) = CStr(frmPlayers.GetStats(Stats(idx), True)) + "\" + CStr(frmPlayers.GetStats(Stats(idx), False) + 1)
            Next
            TempStat.wins = frmPlayers.GetStats(Stats(winner), True)
            TempStat.games = frmPlayers.GetStats(Stats(winner), False)
            TempStat.wins += 1
            Stats(winner) = CStr(TempStat.wins) + "\" + CStr(TempStat.games)
        End If

        ' Copies each player's new balance into the balance column of every row carrying that
        ' player's number.
        For idx = 0 To CByte(plrcount - 1)
            For Each lvI In lvMoney.Items
                If (idx = (CInt(lvI.SubItems(4).Text) - 1)) Then
                    lvI.SubItems(3).Text = CType(GetPlayerMoney(players(idx)), String)
                    ' A stake left for the next race is cut down to the new balance, as in cmdAdd_Click.
                    If (CLng(lvI.SubItems(2).Text) > CLng(lvI.SubItems(3).Text)) Then lvI.SubItems(2).Text = lvI.SubItems(3).Text
                End If
            Next
        Next

        ' Results are written to disk after each race.
        GameIO.SavePlayers(chkDebugIO.Checked)
        GameIO.SaveRoaches(chkDebugIO.Checked)
        MsgBox(str, MsgBoxStyle.Information, Nothing)
    End Sub

    ''' <summary>
    ''' Placeholders %1–%3 are filled with String.Replace.
    ''' </summary>
    Const Leading As String = "Лидирует: %1, дорожка № %2"
    Const WinnerText As String = "Таракан %1 (дорожка № %2) выиграл"
    Const GainText As String = "%1 получает %2 $"
    Const LossText As String = "%1 теряет %2 $"
    Const StakeChangedText As String = "Ставка игрока %1 была изменена на %2.Таракан: %3"

    ''' <summary>
    ''' Rows are matched by displayed player name. A match has its roach and stake overwritten, so
    ''' two players with the same name share one row. Otherwise a new five-column row is added, with
    ''' the stake first limited to the balance.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim fl As Boolean = False
        Dim lvItem As ListViewItem
        Dim ind As Integer

        For Each lvItem In lvMoney.Items
            If (cmbPlayer.Text = lvItem.Text) Then
                fl = True

                lvItem.SubItems(1).Text = (cmbCockroaches.SelectedIndex + 1).ToString + " - " + cmbCockroaches.SelectedItem.ToString()
                lvItem.SubItems(2).Text = nudMoney.Value.ToString()

                System.Diagnostics.Debug.WriteLine(StakeChangedText.Replace("%1", cmbPlayer.Text).Replace("%2", nudMoney.Value.ToString).Replace("%3", cmbCockroaches.SelectedItem.ToString()))
            End If
        Next

        If (Not (fl)) Then

            If (nudMoney.Value > GetPlayerMoney(players(cmbPlayer.SelectedIndex))) Then
                nudMoney.Value = GetPlayerMoney(players(cmbPlayer.SelectedIndex))
            End If

            lvMoney.Items.Add(cmbPlayer.Text)
            ind = lvMoney.Items.Count - 1
            lvMoney.Items(ind).SubItems.Add((cmbCockroaches.SelectedIndex + 1).ToString + " - " + cmbCockroaches.SelectedItem.ToString())
            lvMoney.Items(ind).SubItems.Add(nudMoney.Value.ToString())
            lvMoney.Items(ind).SubItems.Add(GetPlayerMoney(players(cmbPlayer.SelectedIndex)).ToString())
            ' The 1-based player number is how ShowResults and cmdPlayers_Click find the player
            ' again.
            lvMoney.Items(ind).SubItems.Add((cmbPlayer.SelectedIndex + 1).ToString())

        End If
    End Sub

    ''' <summary>
    ''' Removes the selected bet rows only after the user confirms.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If (lvMoney.SelectedItems.Count <> 0) Then
            Dim lvV As ListViewItem

            If (MsgBox("Удалить выделенные ставки ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, Nothing) = MsgBoxResult.Yes) Then

                For Each lvV In lvMoney.SelectedItems
                    lvV.Remove()
                Next


            End If
        End If
    End Sub

    ''' <summary>
    ''' After the players dialog, rows are relabelled from the current players and Names arrays. The
    ''' numeric parts of each row are kept.
    ''' </summary>
    Private Sub cmdPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlayers.Click
        frmPlayers.ShowDialog()
        RefreshPlayersCombo(CByte(cmbPlayer.SelectedIndex))
        RefreshRoachesCombo()

        If (lvMoney.Items.Count <> 0) Then
            For z As Byte = 0 To CByte(plrcount - 1)
                For Each lvItem As ListViewItem In lvMoney.Items
                    If (CInt(lvItem.SubItems(4).Text) - 1) = z Then
                        lvItem.Text = GetPlayerName(players(z))
                    End If
                Next
            Next

            For roachIdx As Byte = 0 To 4

                For Each lvItem As ListViewItem In lvMoney.Items
                    ' The lane number is again taken from the first character of the roach column.
                    If ((CInt(lvItem.SubItems(1).Text.Substring(0, 1)) - 1) = roachIdx) Then
                        lvItem.SubItems(1).Text = (roachIdx + 1).ToString + " - " + Names(roachIdx)
                    End If
                Next

            Next

        End If


        setToolTips()
        GameIO.SavePlayers(chkDebugIO.Checked)
        GameIO.SaveRoaches(chkDebugIO.Checked)
    End Sub

    ''' <summary>
    ''' With no bets, the race can still run for a spectator. Positions reset to zero, lanes are
    ''' blanked, and betting plus the start button stay disabled until MoveRoaches re-enables them
    ''' at the finish.
    ''' </summary>
    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        If (lvMoney.Items.Count = 0) Then
            If (MsgBox("Ставок не сделано !!!" + vbCrLf + "Вы хотите просто посмотреть забег как зритель?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question) = MsgBoxResult.No) Then
                Return
            End If
        End If

        positions(0) = 0
        positions(1) = 0
        positions(2) = 0
        positions(3) = 0
        positions(4) = 0

        tmrStart.Enabled = True
        ' Stop then Start makes the countdown begin a fresh interval.
        tmrStart.Stop()
        tmrStart.Start()

        graphs(0) = picNum1.CreateGraphics()
        graphs(1) = picNum2.CreateGraphics()
        graphs(2) = picNum3.CreateGraphics()
        graphs(3) = picNum4.CreateGraphics()
        graphs(4) = picNum5.CreateGraphics()

        For idx = 0 To 4
            ' Every lane is cleared using picNum1's size.
            graphs(idx).FillRectangle(System.Drawing.Brushes.White, 0, 0, picNum1.Width, picNum1.Height)
            graphs(idx).Dispose()
        Next

        RedrawCockRoaches()

        fraMoney.Enabled = False
        cmdStart.Enabled = False

    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        frmAbout.ShowDialog()
    End Sub

    Private Sub cmdSaveAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSaveAll.Click
        GameIO.SaveRoaches(chkDebugIO.Checked)
        GameIO.SavePlayers(chkDebugIO.Checked)
    End Sub

    ''' <summary>
    ''' Fallback values applied before the save files are read. Anything read from disk replaces
    ''' them.
    ''' </summary>
    Sub SetDefaults()
        Names(0) = My.Resources.strRoach1
        Names(1) = My.Resources.strRoach2
        Names(2) = My.Resources.strRoach3
        Names(3) = My.Resources.strRoach4
        Names(4) = My.Resources.strRoach5

        setToolTips()
        RefreshRoachesCombo()

        ' All six Stats slots start at "0\0".
        For statIdx As Byte = 0 To 5
            Stats(statIdx) = "0\0"
        Next

        plrcount = 2
        players(0) = My.Resources.strPlayer1
        players(1) = My.Resources.strPlayer2
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        SetDefaults()

        ' Exists codes: 0 means both files exist, 1 means the roach file is missing, 2 means the
        ' player file is missing, and 3 means both are missing. A missing file is written from the
        ' defaults.
        If (GameIO.Exists() = 0) Then
            GameIO.ReadPlayers(chkDebugIO.Checked)
            GameIO.ReadRoaches(chkDebugIO.Checked)
            Debug.WriteLine("ИНФО: Все файлы на месте")
        ElseIf (GameIO.Exists() = 1) Then
            GameIO.ReadPlayers(chkDebugIO.Checked)
            GameIO.SaveRoaches(True)
            Debug.WriteLine("ОШИБКА: Нет файла тараканов")
        ElseIf (GameIO.Exists() = 2) Then
            GameIO.ReadRoaches(chkDebugIO.Checked)
            GameIO.SavePlayers(True)
            Debug.WriteLine("ОШИБКА: Нет файла игроков")
        ElseIf (GameIO.Exists() = 3) Then
            GameIO.SavePlayers(True)
            GameIO.SaveRoaches(True)
            Debug.WriteLine("ОШИБКА: Файлов игры нет")
        End If

        RefreshPlayersCombo(0)
        Try
            Me.Icon = System.Drawing.Icon.ExtractAssociatedIcon(Application.ExecutablePath)
        Catch ex As Exception
            Debug.WriteLine("Ошибка изменения иконки окна игры. Ужас!")
        End Try

        ' Keeps tmrMove idle until the countdown finishes.
        GameOver = True

    End Sub

    ''' <summary>
    ''' The first two characters are the name length in hex. "04Vasy150" gives 4 and then "Vasy". A
    ''' bad prefix leaves cnt at -1, so the Substring throws and the error text is returned.
    ''' </summary>
    Function GetPlayerName(ByVal str As String) As String
        Dim cnt As Long

        Try
            cnt = Convert.ToInt64(str.Substring(0, 2), 16)
        Catch ex As Exception
            cnt = -1
            MsgBox("Неверный формат параметров игрока", MsgBoxStyle.OkOnly, Nothing)
        End Try

        Try
            Return str.Substring(2, CType(cnt, Integer))
        Catch ex As Exception
            Return "Ошибка. Гы-гы-гы"
        End Try
    End Function

    ''' <summary>
    ''' Everything after the 2+cnt prefix characters is parsed as the balance, so "04Vasy150" gives
    ''' 150. Any parse failure yields 0.
    ''' </summary>
    Function GetPlayerMoney(ByVal str As String) As Long
        Dim money As Long
        Dim cnt As Long

        Try
            cnt = Convert.ToInt64(str.Substring(0, 2), 16)
        Catch ex As Exception
            cnt = -1
            MsgBox("Неверный формат параметров игрока", MsgBoxStyle.OkOnly, Nothing)
        End Try

        Try
            money = Convert.ToInt64(str.Substring(CType(cnt + 2, Integer)))
        Catch ex As Exception
            money = 0
        End Try

        Return money
    End Function

    Dim countdown As Byte = 3
    ''' <summary>
    ''' Successive ticks show 3, 2, 1 and 0. On the 0 tick the counter resets and GameOver clears,
    ''' so movement starts on the fourth tick. Sound failures are ignored.
    ''' </summary>
    Private Sub tmrStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrStart.Tick
        lblLeader.Text = "Начало забега: " + countdown.ToString
        If (countdown = 0) Then
            Try
                My.Computer.Audio.Play(My.Resources.StartCounter, AudioPlayMode.Background)
            Catch ex As Exception
            End Try
            countdown = 3
            GameOver = False
            tmrStart.Enabled = False
        Else
            Try
                My.Computer.Audio.Play(My.Resources.StartFinish, AudioPlayMode.Background)
            Catch ex As Exception
            End Try
            countdown -= CByte(1)
        End If
    End Sub
    ''' <summary>
    ''' Each call is checked separately because MoveRoaches can set GameOver. After a finish,
    ''' nothing is redrawn or advanced in that tick.
    ''' </summary>
    Private Sub tmrMove_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrMove.Tick
        If Not (GameOver) Then MoveRoaches()
        If Not (GameOver) Then RedrawCockRoaches()
        If Not (GameOver) Then NextFrame()
    End Sub

    Dim rand As New Random
    ''' <summary>
    ''' Result is round(MinVal + NextDouble·MaxVal) − round(Rnd·Subtraction) + round(Rnd·2). With
    ''' (3, 6, 3) this stays within 0–11. Any conversion error returns 4.
    ''' </summary>
    Function RandMove(ByVal MinVal As Byte, ByVal MaxVal As Byte, ByVal Subtraction As Byte) As Byte

        Try
            Return CByte(Math.Round(MinVal + rand.NextDouble() * MaxVal) - Math.Round(Rnd() * Subtraction) + Math.Round(Rnd() * 2))
        Catch ex As Exception
            Debug.WriteLine("Ошибка случайного сдвига")
            Return 4
        End Try

    End Function

    Dim CurFrame As Byte = 0
    ''' <summary>
    ''' Arrays sized by st have six slots, but only indices 0–4 are used.
    ''' </summary>
    Const st As Byte = 5
    Dim winner As Byte = 0
    Dim add(st) As Byte

    ''' <summary>
    ''' Each roach gets a random step, and the steps are then mixed by five random swaps. Rounding
    ''' NextDouble·4 gives indices 0–4, with the end values half as likely as the middle ones.
    ''' </summary>
    Sub MoveRoaches()
        For idx = 0 To 4
            add(idx) = RandMove(3, 6, 3)
        Next

        Dim rnd1 As Byte = 0
        Dim rnd2 As Byte = 0
        Dim tmpV As Byte = 0
        Dim z As Byte = 0

        For z = 0 To 4
            rnd1 = CByte(Math.Round(rand.NextDouble * 4))
            rnd2 = CByte(Math.Round(rand.NextDouble * 4))
            tmpV = add(rnd1)
            add(rnd1) = add(rnd2)
            add(rnd2) = tmpV
        Next

        For idx = 0 To 4
            positions(idx) += add(idx)
        Next

        ' The finish is the lane width minus the sprite width, so a winner stops with its image at
        ' the right edge.
        endpos = picNum1.Width - imgAnim.ImageSize.Width

        Dim maxind As Integer = -1
        Dim maxpos As Integer = 0

        ' The leader is the first lane with the strictly greatest position, so ties go to the
        ' lower lane.
        For idx = 0 To 4
            If ((positions(idx)) > maxpos) Then
                maxpos = CType(positions(idx), Integer)
                maxind = idx
            End If
        Next

        lblLeader.Text = Leading.Replace("%1", cmbCockroaches.Items(maxind).ToString()).Replace("%2", (maxind + 1).ToString)

        ' The first lane at or past the finish wins, even if a later lane went further in the same
        ' step.
        For idx = 0 To 4
            If (positions(idx) >= endpos) Then
                If Not (GameOver) Then

                    Debug.WriteLine("")
                    Debug.WriteLine("")
                    Debug.WriteLine("")
                    Debug.WriteLine("")

                    Debug.WriteLine(WinnerText.Replace("%1", Names(idx)).Replace("%2", (idx + 1).ToString()))
                    lblLeader.Text = WinnerText.Replace("%1", Names(idx)).Replace("%2", (idx + 1).ToString())
                    winner = idx
                    GameOver = True

                    ShowResults()

                    fraMoney.Enabled = True
                    cmdStart.Enabled = True
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Wraps back to frame 0 after the last image in imgAnim.
    ''' </summary>
    Sub NextFrame()
        CurFrame += CByte(1)
        If (CurFrame > imgAnim.Images.Count - 1) Then CurFrame = 0
    End Sub



    Dim GameOver As Boolean = False
    Dim positions(st) As Long
    Dim graphs(st) As System.Drawing.Graphics
    Dim endpos As Long
    ''' <summary>
    ''' Instead of clearing the whole lane, a 60-pixel strip starting 10 pixels behind the new X is
    ''' whitened. The current animation frame is then drawn at that X.
    ''' </summary>
    Sub RedrawCockRoaches()

        Dim p As Point

        graphs(0) = picNum1.CreateGraphics()
        graphs(1) = picNum2.CreateGraphics()
        graphs(2) = picNum3.CreateGraphics()
        graphs(3) = picNum4.CreateGraphics()
        graphs(4) = picNum5.CreateGraphics()

        For idx = 0 To 4
            p.X = CType(positions(idx), Integer)
            graphs(idx).FillRectangle(System.Drawing.Brushes.White, p.X - 10, 0, 60, picNum1.Height)
            graphs(idx).DrawImage(imgAnim.Images.Item(CurFrame), p)
            graphs(idx).Dispose()
        Next
    End Sub

    Sub setToolTips()
        tipMain.SetToolTip(picNum1, Names(0))
        tipMain.SetToolTip(picNum2, Names(1))
        tipMain.SetToolTip(picNum3, Names(2))
        tipMain.SetToolTip(picNum4, Names(3))
        tipMain.SetToolTip(picNum5, Names(4))
    End Sub

    ''' <summary>
    ''' Rebuilding the list resets the selection to the first roach.
    ''' </summary>
    Sub RefreshRoachesCombo()
        cmbCockroaches.Items.Clear()

        For idx = 0 To 4
            cmbCockroaches.Items.Add(Names(idx))
        Next

        cmbCockroaches.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' If the requested index is out of range, the assignment throws and the first player is
    ''' selected instead.
    ''' </summary>
    Sub RefreshPlayersCombo(ByVal index As Byte)
        cmbPlayer.Items.Clear()

        For i As Byte = 0 To CByte(plrcount - 1)
            cmbPlayer.Items.Add(GetPlayerName(players(i)))
        Next

        Try
            cmbPlayer.SelectedIndex = index
        Catch ex As Exception
            cmbPlayer.SelectedIndex = 0
        End Try
        
    End Sub

End Class
