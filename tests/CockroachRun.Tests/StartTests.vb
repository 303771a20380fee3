''' <summary>
''' Starts the program through its My application entry in an empty folder and checks the defaults
''' it loads and writes. Application.Run blocks, so a probe timer waits for the main window, records
''' its lists, balances and file state, then clicks Exit twice. The queued No keeps the window open
''' after the first click, and Yes ends Application.Run after the second, after which the captured
''' values are asserted.
''' </summary>
Public Class StartTests
    <Fact>
    Sub Start_InEmptyFolder_LoadsDefaults_And_Exit_AsksFirst()
        Dim players As String() = Nothing, money As Long() = Nothing, roaches As Integer
        Dim filesWritten, openAfterNo As Boolean
        Ui.Run(
            Sub()
                Ui.Answers.Enqueue(DialogResult.No)
                Ui.Answers.Enqueue(DialogResult.Yes)
                Dim probe As New System.Windows.Forms.Timer With {.Interval = 100}
                AddHandler probe.Tick,
                    Sub()
                        Dim main = Ui.Forms.frmMain
                        ' The timer keeps ticking until the main window is visible, and then stops
                        ' itself.
                        If Not main.Visible Then Return
                        probe.Stop()
                        players = main.cmbPlayer.Items.Cast(Of String).ToArray()
                        money = Enumerable.Range(0, main.plrcount).Select(Function(i) main.GetPlayerMoney(main.players(i))).ToArray()
                        roaches = main.cmbCockroaches.Items.Count
                        ' Both files must already exist at startup, written from the defaults.
                        filesWritten = File.Exists("players.vcr") AndAlso File.Exists("roaches.vcr")
                        main.cmdExit.PerformClick()
                        openAfterNo = main.Visible
                        main.cmdExit.PerformClick()
                    End Sub
                probe.Start()
                Global.CockroachRun.My.MyProject.Application.Run(New String() {})
            End Sub)
        Assert.Equal({"Вася", "Маша"}, players)
        Assert.Equal({200L, 200L}, money)
        Assert.Equal(5, roaches)
        Assert.True(filesWritten)
        Assert.True(openAfterNo)
        Assert.Equal({"Вы действительно хотите выйти из игры ?", "Вы действительно хотите выйти из игры ?"}, Ui.Shown)
    End Sub
End Class
