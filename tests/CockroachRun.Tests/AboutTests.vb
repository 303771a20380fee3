Public Class AboutTests
    <Fact>
    Sub About_OpensFromMainWindow_WithHelpRulesAndRoach()
        Dim help = "", rules = "", roach As Drawing.Image = Nothing
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                Ui.OnDialog = Sub(f)
                                  Dim about = DirectCast(f, frmAbout)
                                  help = about.lblHelp.Text
                                  rules = about.lblRules.Text
                                  roach = about.picRoach.BackgroundImage
                                  about.cmdOK.PerformClick()
                              End Sub
                main.cmdAbout.PerformClick()
            End Sub)
        Assert.Contains("Начать забег", help)
        Assert.Contains("25", rules)
        Assert.NotNull(roach)
    End Sub
End Class
