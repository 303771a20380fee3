Imports System.Text

Public Class PlayersDialogTests
    ''' <summary>
    ''' The same refusal text is shown for a taken player name and a taken roach name.
    ''' </summary>
    Const Taken As String = "Игрок с таким именем уже существует. Задайте другое имя"

    ''' <summary>
    ''' Returns the names of the first plrcount players, in order.
    ''' </summary>
    Shared Function Names(main As frmMain) As String()
        Return Enumerable.Range(0, main.plrcount).Select(Function(i) main.GetPlayerName(main.players(i))).ToArray()
    End Function

    <Fact>
    Sub AddPlayer_StartsWith200_AtMost32_EmptyNameAddsNothing_CounterInTitle()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                Ui.InPlayersDialog(main,
                    Sub(d)
                        d.txtNewPlayer.Text = ""
                        d.cmdNewPlayer.PerformClick()
                        ' An empty name leaves the two default players alone.
                        Assert.Equal(2, main.plrcount)
                        d.txtNewPlayer.Text = "Коля"
                        d.cmdNewPlayer.PerformClick()
                        d.cmbPlayers.SelectedIndex = 2
                        Assert.Equal("Коля", d.cmbPlayers.Text)
                        ' A new player starts with a balance of 200.
                        Assert.Equal("200", d.lblMoney.Text)
                        ' Starting from 3 players, the names for 4 to 32 fill the list to 32, and
                        ' the attempt for 33 adds nothing.
                        For i = 4 To 33
                            d.txtNewPlayer.Text = "Игрок " & i
                            d.cmdNewPlayer.PerformClick()
                        Next
                        Assert.Equal(32, main.plrcount)
                        Assert.Equal("Игрок 32", main.GetPlayerName(main.players(31)))
                        ' The title is polled for up to 5 seconds instead of read once.
                        Ui.WaitUntil(Function() d.fraPlayers.Text = "Игроки - 32 шт. (из 32)", 5)
                    End Sub)
                ' After OK, the main window's player combo lists all 32.
                Assert.Equal(32, main.cmbPlayer.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Sub RenamePlayer_EmptyOrTakenNameRefused_BalanceKept()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                main.players(1) = "04Маша150"
                Ui.InPlayersDialog(main,
                    Sub(d)
                        d.cmbPlayers.SelectedIndex = 1
                        ' An empty name is refused without a message. A name matching another
                        ' player's only when case is ignored is refused as taken, as is a name
                        ' matching the player's own name that way. Only the last name is accepted.
                        For Each name In {"", "вАСЯ", "маша", "Даша"}
                            d.txtPlrNewName.Text = name
                            d.cmdPlrNewName.PerformClick()
                        Next
                    End Sub)
                Assert.Equal({"Вася", "Даша"}, Names(main))
                ' The rename keeps the balance of 150 and rewrites the record's length prefix and
                ' name.
                Assert.Equal("04Даша150", main.players(1))
                Assert.Equal({Taken, Taken}, Ui.Shown)
            End Sub)
    End Sub

    <Fact>
    Sub DeletePlayer_RefusedAtTwo_LaterPlayersMoveUp()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                Ui.InPlayersDialog(main,
                    Sub(d)
                        ' With only two players, Delete is refused with a message and nothing
                        ' changes.
                        d.cmdPlrDelete.PerformClick()
                        Assert.Equal(2, main.plrcount)
                        d.txtNewPlayer.Text = "Коля"
                        d.cmdNewPlayer.PerformClick()
                        d.cmbPlayers.SelectedIndex = 0
                        ' Deleting the first of three players moves the later ones up by one.
                        d.cmdPlrDelete.PerformClick()
                    End Sub)
                Assert.Equal({"Маша", "Коля"}, Names(main))
                Assert.Single(Ui.Shown)
                Assert.StartsWith("В игре должно быть минимум 2 игрока", Ui.Shown(0))
            End Sub)
    End Sub

    <Fact>
    Sub RenameRoach_EmptyOrTakenNameRefused()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                Ui.InPlayersDialog(main,
                    Sub(d)
                        d.cmbCockroaches.SelectedIndex = 1
                        ' An empty name is refused silently, and a name equal to the first roach's
                        ' name when case is ignored is taken, so only the last rename replaces the
                        ' second roach's name.
                        For Each name In {"", "шустрик", "Таракаша"}
                            d.txtCcrNewName.Text = name
                            d.cmdCcrNewName.PerformClick()
                        Next
                    End Sub)
                Assert.Equal({"Шустрик", "Таракаша", "Рыжик", "Молния", "Прусак"}, main.Names.Take(5))
                Assert.Equal({Taken}, Ui.Shown)
            End Sub)
    End Sub

    <Fact>
    Sub RoachStatistics_ShowWinsRacesAndRate_ZeroRacesShowZeroPercent()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                main.Stats(0) = "3\10"
                Ui.InPlayersDialog(main,
                    Sub(d)
                        d.cmbCockroaches.SelectedIndex = 0
                        ' Statistics "3\10" give 3 wins, 10 races and 3 * 100 / 10 = 30 %.
                        Assert.Equal("3" & vbCrLf & "10" & vbCrLf & "30 %", d.lblStatsValues.Text)
                        d.cmbCockroaches.SelectedIndex = 1
                        ' A roach with no races shows 0 % instead of dividing by zero.
                        Assert.Equal("0" & vbCrLf & "0" & vbCrLf & "0 %", d.lblStatsValues.Text)
                    End Sub)
            End Sub)
    End Sub

    <Fact>
    Sub ResetToDefaults_AsksFirst()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                main.players(0) = "04Даша90"
                main.players(2) = "04Коля200"
                main.plrcount = 3
                main.Names(0) = "Таракаша"
                main.Stats(0) = "3\10"
                ' The first reset is answered No and changes nothing; the second, answered Yes,
                ' restores the two default players at 200, the default roach names and zero
                ' statistics.
                Ui.Answers.Enqueue(DialogResult.No)
                Ui.Answers.Enqueue(DialogResult.Yes)
                Ui.InPlayersDialog(main,
                    Sub(d)
                        d.cmdAllDefault.PerformClick()
                        Assert.Equal(3, main.plrcount)
                        Assert.Equal("Таракаша", main.Names(0))
                        d.cmdAllDefault.PerformClick()
                        Assert.Equal({"Вася", "Маша"}, d.cmbPlayers.Items.Cast(Of String))
                    End Sub)
                Assert.Equal({"04Вася200", "04Маша200"}, main.players.Take(main.plrcount))
                Assert.Equal({"Шустрик", "Усач", "Рыжик", "Молния", "Прусак"}, main.Names.Take(5))
                Assert.Equal(Enumerable.Repeat("0\0", 5), main.Stats.Take(5))
                Assert.Equal(2, Ui.Shown.Count)
            End Sub)
    End Sub

    <Fact>
    Sub BackOnMainWindow_ListsAndBetRowsRenamed_FilesSaved()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                ' The second player bets 40 on lane 2 before the dialog renames that player, adds
                ' a player and renames roach 2.
                BettingTests.Bet(main, 1, 1, 40)
                Ui.InPlayersDialog(main,
                    Sub(d)
                        d.cmbPlayers.SelectedIndex = 1
                        d.txtPlrNewName.Text = "Даша"
                        d.cmdPlrNewName.PerformClick()
                        d.txtNewPlayer.Text = "Коля"
                        d.cmdNewPlayer.PerformClick()
                        d.cmbCockroaches.SelectedIndex = 1
                        d.txtCcrNewName.Text = "Таракаша"
                        d.cmdCcrNewName.PerformClick()
                    End Sub)
                ' Closing the dialog with OK rebuilds the main window's lists, rewrites existing
                ' bet rows with the new names and saves both files.
                Assert.Equal({"Вася", "Даша", "Коля"}, main.cmbPlayer.Items.Cast(Of String))
                Assert.Equal("Таракаша", main.cmbCockroaches.Items(1))
                Assert.Equal({"Даша", "2 - Таракаша", "40", "200", "2"}, BettingTests.Row(main, 0))
                Dim enc = Encoding.GetEncoding(1251)
                Assert.Contains("04Коля200", File.ReadAllText("players.vcr", enc))
                Assert.Contains("Таракаша", File.ReadAllText("roaches.vcr", enc))
            End Sub)
    End Sub

    <Fact>
    Sub RenamingTheSixthPlayer_RewritesItsBetRow()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                ' Each record's prefix 07 covers a seven-character name, so the balances read as
                ' 200; these make six players, the sixth at index 5.
                BettingTests.AddPlayers(main, "07Игрок 2200", "07Игрок 3200", "07Игрок 4200", "07Игрок 5200")
                BettingTests.Bet(main, 5, 0, 25)
                Ui.InPlayersDialog(main,
                    Sub(d)
                        d.cmbPlayers.SelectedIndex = 5
                        d.txtPlrNewName.Text = "Шестой"
                        d.cmdPlrNewName.PerformClick()
                    End Sub)
                ' The existing bet row of the sixth player takes the new name.
                Assert.Equal("Шестой", main.lvMoney.Items(0).Text)
                BettingTests.Bet(main, 5, 2, 50)
                ' A later bet by the renamed player still replaces its row, whose last column is
                ' the 1-based number 6.
                Assert.Equal({"Шестой", "3 - Рыжик", "50", "200", "6"}, BettingTests.Row(main, 0))
                Assert.Equal(1, main.lvMoney.Items.Count)
            End Sub)
    End Sub
End Class
