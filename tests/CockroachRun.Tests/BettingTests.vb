Imports System.Text
Imports System.Text.RegularExpressions

Public Class BettingTests
    ''' <summary>
    ''' Returns every subitem text of one bet row. As the asserts show, the columns are player name,
    ''' "lane - roach", stake, the player's balance and the player's 1-based number.
    ''' </summary>
    Shared Function Row(main As frmMain, index As Integer) As String()
        Return main.lvMoney.Items(index).SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text).ToArray()
    End Function

    ''' <summary>
    ''' The lane index is 0-based and appears as "index + 1" in the row; the stake is set before Add
    ''' is clicked.
    ''' </summary>
    Shared Sub Bet(main As frmMain, player As Integer, lane As Integer, stake As Decimal)
        main.cmbPlayer.SelectedIndex = player
        main.cmbCockroaches.SelectedIndex = lane
        main.nudMoney.Value = stake
        main.cmdAdd.PerformClick()
    End Sub

    ''' <summary>Appends packed player records to the main window's players and its list.</summary>
    Shared Sub AddPlayers(main As frmMain, ParamArray records As String())
        For Each record In records
            ' Each record goes into the first free slot, and then the count grows, so records land
            ' at the positions given, in order.
            main.players(main.plrcount) = record
            main.plrcount += 1
        Next
        ' The combo is rebuilt so the new players can be chosen by index in Bet.
        main.RefreshPlayersCombo(0)
    End Sub

    ''' <summary>Lets a started race run to its end, recording every text lblLeader shows.</summary>
    Shared Function RunRace(main As frmMain) As List(Of String)
        Dim seen As New List(Of String)
        Ui.WaitUntil(Function()
                         ' Only changes are recorded, so a text shown across many polls appears
                         ' once in the list.
                         If seen.Count = 0 OrElse seen.Last() <> main.lblLeader.Text Then seen.Add(main.lblLeader.Text)
                         ' Start is enabled again only when the race is over; the wait is allowed
                         ' up to 180 seconds.
                         Return main.cmdStart.Enabled
                     End Function, 180)
        Return seen
    End Function

    <Fact>
    Sub AddBet_NewRow_SamePlayerChangesItsRow_StakeCutToBalance()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                ' Gives the second player a balance of 150; the stake box's Maximum and the
                ' balance label follow the selected player.
                main.players(1) = "04Маша150"
                main.cmbPlayer.SelectedIndex = 1
                Assert.Equal(150D, main.nudMoney.Maximum)
                Assert.Equal("(Деньги игрока: 150 $)", main.lblPlayerMoney.Text)

                Bet(main, 1, 2, 50)
                Assert.Equal({"Маша", "3 - Рыжик", "50", "150", "2"}, Row(main, 0))
                ' A second bet by the same player replaces that player's row instead of adding
                ' one.
                Bet(main, 1, 4, 75)
                Assert.Equal(1, main.lvMoney.Items.Count)
                Assert.Equal({"Маша", "5 - Прусак", "75", "150", "2"}, Row(main, 0))

                ' The first player bets 120, creating row 1. The balance is then cut to 100 and
                ' the row removed, so Add with the stake still at 120 builds a new row whose stake
                ' is cut to 100.
                Bet(main, 0, 0, 120)
                main.players(0) = "04Вася100"
                main.lvMoney.Items(1).Remove()
                main.cmdAdd.PerformClick()
                Assert.Equal({"Вася", "1 - Шустрик", "100", "100", "1"}, Row(main, 1))
            End Sub)
    End Sub

    <Fact>
    Sub DeleteBets_AsksFirst_NothingSelectedDoesNothing()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                ' A third player lets players 0 to 2 each bet 25 on lanes 0 to 2.
                AddPlayers(main, "04Коля200")
                For i = 0 To 2
                    Bet(main, i, i, 25)
                Next
                ' With no row selected, Delete neither asks nor removes anything.
                main.cmdDelete.PerformClick()
                Assert.Empty(Ui.Shown)

                main.lvMoney.Items(0).Selected = True
                main.lvMoney.Items(2).Selected = True
                ' Answering No keeps all three rows. The Yes that follows removes the selected
                ' first and third rows, leaving only the second player's bet.
                Ui.Answers.Enqueue(DialogResult.No)
                main.cmdDelete.PerformClick()
                Assert.Equal(3, main.lvMoney.Items.Count)
                Ui.Answers.Enqueue(DialogResult.Yes)
                main.cmdDelete.PerformClick()
                Assert.Equal({"Маша"}, main.lvMoney.Items.Cast(Of ListViewItem).Select(Function(r) r.Text))
                Assert.Equal({"Удалить выделенные ставки ?", "Удалить выделенные ставки ?"}, Ui.Shown)
            End Sub)
    End Sub

    <Fact>
    Sub StartRace_WithoutBets_AsksToWatch_ThenCountsDownAndRunsToAWinner()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                Ui.Answers.Enqueue(DialogResult.No)
                main.cmdStart.PerformClick()
                Assert.Equal({"Ставок не сделано !!!" & vbCrLf & "Вы хотите просто посмотреть забег как зритель?"}, Ui.Shown)
                ' Declining to watch leaves the start timer off and Start clickable.
                Assert.False(main.tmrStart.Enabled)
                Assert.True(main.cmdStart.Enabled)

                Ui.Answers.Enqueue(DialogResult.Yes)
                main.cmdStart.PerformClick()
                Assert.False(main.fraMoney.Enabled)
                Dim seen = RunRace(main)
                ' The countdown must show 3, 2, 1 and 0 in that order, each exactly once.
                Assert.Equal({"Начало забега: 3", "Начало забега: 2", "Начало забега: 1", "Начало забега: 0"}, seen.Where(Function(t) t.StartsWith("Начало")))
                Assert.Contains(seen, Function(t) Regex.IsMatch(t, "^Лидирует: \S+, дорожка № [1-5]$"))
                Dim won = Regex.Match(seen.Last(), "^Таракан (\S+) \(дорожка № ([1-5])\) выиграл$")
                Assert.True(won.Success, seen.Last())
                ' The winner line names the lane 1-based, so lane 3 must match Names(2).
                Assert.Equal(main.Names(CInt(won.Groups(2).Value) - 1), won.Groups(1).Value)
                Assert.True(main.fraMoney.Enabled)
                ' A spectator race with no bets leaves every roach's wins\races statistics at
                ' zero.
                Assert.Equal(Enumerable.Repeat("0\0", 5), main.Stats.Take(5))
                ' With no bets, the result box holds only the winner line and a line break.
                Assert.Equal(seen.Last() & vbCrLf, Ui.Shown.Last())
            End Sub)
    End Sub

    <Fact>
    Sub Settlement_WinnerGetsThreeStakes_LosersLoseTheirs_StatsCountTheRace()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                ' There are five players with 200 each; player i bets on lane i with stakes 30,
                ' 40, 50, 60 and 70.
                AddPlayers(main, "04Коля200", "04Петя200", "03Оля200")
                For i = 0 To 4
                    Bet(main, i, i, 30 + 10 * i)
                Next
                main.cmdStart.PerformClick()
                Dim seen = RunRace(main)
                Dim winner = CInt(Regex.Match(seen.Last(), "№ ([1-5])").Groups(1).Value) - 1

                Dim message = seen.Last() & vbCrLf
                Dim players = File.ReadAllText("players.vcr", Encoding.GetEncoding(1251))
                Dim roaches = File.ReadAllText("roaches.vcr", Encoding.GetEncoding(1251))
                For i = 0 To 4
                    Dim stake = 30 + 10 * i
                    ' For example, if lane 3 wins (i = 2, stake 50), that player ends with 200 +
                    ' 150 = 350, while player 0 ends with 200 - 30 = 170.
                    Dim expected = If(i = winner, 200 + 3 * stake, 200 - stake)
                    Dim name = main.GetPlayerName(main.players(i))
                    Assert.Equal(expected, main.GetPlayerMoney(main.players(i)))
                    Assert.Equal(expected.ToString(), Row(main, i)(3))
                    ' Every roach ran this race, so each race count becomes 1 and only the
                    ' winner's win count does.
                    Assert.Equal(If(i = winner, "1\1", "0\1"), main.Stats(i))
                    Assert.Contains(main.players(i), players)
                    ' The roach file holds each name followed by Chr(3) and its statistics, in
                    ' code page 1251.
                    Assert.Contains(main.Names(i) & Chr(3) & main.Stats(i), roaches)
                    ' The result box lists players in bet-row order after the winner line, each
                    ' gaining or losing their own stake.
                    message &= name & If(i = winner, " получает ", " теряет ") & stake & " $" & vbCrLf
                Next
                Assert.Equal(message, Ui.Shown.Last())
            End Sub)
    End Sub

    <Fact>
    Sub Settlement_StakesLeftForTheNextRace_AreCutToTheNewBalance_NoneGoesBelowZero()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                AddPlayers(main, "04Коля200", "04Петя200", "03Оля200")
                For i = 0 To 4
                    ' Everyone stakes the whole balance of 200, so after a race each loser is at
                    ' 0. The rows stay for the next race and must then hold a stake no larger than
                    ' the new balance.
                    Bet(main, i, i, 200)
                Next
                For race = 1 To 2
                    main.cmdStart.PerformClick()
                    RunRace(main)
                    For i = 0 To 4
                        Dim r = Row(main, i)
                        Assert.True(CLng(r(2)) <= CLng(r(3)) AndAlso CLng(r(3)) >= 0, String.Join(" ", r))
                    Next
                Next
            End Sub)
    End Sub
End Class
