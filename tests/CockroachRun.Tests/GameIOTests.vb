Imports System.Text

Public Class GameIOTests
    ''' <summary>
    ''' Clearing the default instance makes the next access build a new main window, which loads
    ''' from the files in the current folder as a fresh start would.
    ''' </summary>
    Shared Function Restart() As frmMain
        Ui.Forms.frmMain = Nothing
        Return Ui.ShowMain()
    End Function

    <Fact>
    Sub SavedPlayersAndRoaches_ComeBackOnNextStart()
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                ' These records hold a two-digit name length, the name and then the balance; for
                ' example, the third gives name length 5 and balance 55.
                main.players(0) = "05Alice310"
                main.players(1) = "04Вася150"
                main.players(2) = "05Фёдор55"
                main.plrcount = 3
                For i = 0 To 4
                    main.Names(i) = "Таракан №" & i
                    ' The statistics are stored as wins\races, for example "2\6".
                    main.Stats(i) = i & "\" & (i * 3)
                Next
                GameIO.SavePlayers(False)
                GameIO.SaveRoaches(False)

                main = Restart()
                Assert.Equal({"Alice", "Вася", "Фёдор"}, main.cmbPlayer.Items.Cast(Of String))
                Assert.Equal({310L, 150L, 55L}, Enumerable.Range(0, main.plrcount).Select(Function(i) main.GetPlayerMoney(main.players(i))))
                Assert.Equal(Enumerable.Range(0, 5).Select(Function(i) "Таракан №" & i), main.Names.Take(5))
                Assert.Equal({"0\0", "1\3", "2\6", "3\9", "4\12"}, main.Stats.Take(5))
            End Sub)
    End Sub

    <Theory>
    <InlineData("players.vcr", "roaches.vcr")>
    <InlineData("roaches.vcr", "players.vcr")>
    Sub OnlyOneFile_IsRead_AndTheMissingOneIsWrittenFromDefaults(present As String, missing As String)
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                main.players(1) = "04Даша90"
                main.Names(1) = "Таракаша"
                GameIO.SavePlayers(False)
                GameIO.SaveRoaches(False)
                ' Only one of the two files is left for the restart.
                File.Delete(missing)

                main = Restart()
                Dim enc = Encoding.GetEncoding(1251)
                ' The missing file must be written again from the defaults while the present one
                ' is read.
                Assert.True(File.Exists(missing))
                If present = "players.vcr" Then
                    Assert.Equal("04Даша90", main.players(1))
                    ' The roach file was deleted, so the second roach falls back to its default
                    ' name even though it was renamed before saving.
                    Assert.Equal("Усач", main.Names(1))
                    Assert.Contains("Усач", File.ReadAllText(missing, enc))
                Else
                    Assert.Equal("Таракаша", main.Names(1))
                    ' The player file was deleted, so the second player is back at its default
                    ' record with 200.
                    Assert.Equal("04Маша200", main.players(1))
                    Assert.Contains("04Маша200", File.ReadAllText(missing, enc))
                End If
            End Sub)
    End Sub

    <Fact>
    Sub AnEmptyStoredPlayer_IsRead_AndTheNextOnesStillAre()
        Ui.Run(
            Sub()
                ' Builds players.vcr by hand in code page 1251: a count byte, then each record as
                ' a length-prefixed string, as BinaryWriter writes them.
                Using w As New BinaryWriter(File.Create("players.vcr"), Encoding.GetEncoding(1251))
                    w.Write(CByte(3))
                    For Each record In {"04Вася200", "", "04Маша150"}
                        w.Write(record)
                    Next
                End Using
                Dim main = Ui.ShowMain()
                Assert.Equal(3, main.plrcount)
                ' The empty middle record is kept as a player and does not stop the third from
                ' being read.
                Assert.Equal({"04Вася200", "", "04Маша150"}, main.players.Take(3))
            End Sub)
    End Sub
End Class
