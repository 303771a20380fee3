''' <summary>
''' Checks the About dialog reached from the main window's About button. The first test reads its
''' help text, rules text and picture; the second clicks both link labels and checks what the
''' program opens. Each test sets Ui.OnDialog before clicking, and the scripting timer runs that
''' handler inside the open modal dialog. The handler copies values into outer locals and must close
''' the dialog with OK. The asserts run after Ui.Run has returned and rethrown any failure from the
''' handler.
''' </summary>
Public Class AboutTests
    <Fact>
    Sub About_OpensFromMainWindow_WithHelpRulesAndRoach()
        Dim help = "", rules = "", roach As Drawing.Image = Nothing
        Ui.Run(
            Sub()
                Dim main = Ui.ShowMain()
                ' This must be set before the click, because PerformClick does not return while
                ' the modal dialog is open.
                Ui.OnDialog = Sub(f)
                                  Dim about = DirectCast(f, frmAbout)
                                  help = about.lblHelp.Text
                                  rules = about.lblRules.Text
                                  roach = about.picRoach.BackgroundImage
                                  about.cmdOK.PerformClick()
                              End Sub
                ' The call blocks here until the handler above presses OK.
                main.cmdAbout.PerformClick()
            End Sub)
        Assert.Contains("Начать забег", help)
        Assert.Contains("25", rules)
        Assert.NotNull(roach)
    End Sub

    <Fact>
    Sub About_Links_GoToTheDesktopOpener_AndTheGameGoesOn()
        Dim root = AppContext.BaseDirectory
        ' Walks up from the test binaries' folder until it finds one that holds a "stubs"
        ' subfolder.
        While Not Directory.Exists(Path.Combine(root, "stubs"))
            root = Path.GetDirectoryName(root.TrimEnd(Path.DirectorySeparatorChar))
        End While
        Dim oldPath = Environment.GetEnvironmentVariable("PATH")
        ' With stubs first on PATH, the program's desktop opener resolves to a stub, which is
        ' expected to write each opened target as a line of opened-links.txt in the temporary
        ' current folder.
        Environment.SetEnvironmentVariable("PATH", Path.Combine(root, "stubs") & Path.PathSeparator & oldPath)
        Dim links As String() = Nothing, stillOpen As Boolean
        Try
            Ui.Run(
                Sub()
                    Dim main = Ui.ShowMain()
                    Ui.OnDialog = Sub(f)
                                      Dim about = DirectCast(f, frmAbout)
                                      ' OnLinkClicked is protected, so reflection calls it to
                                      ' raise LinkClicked with the label's first link, just as a
                                      ' mouse click would.
                                      Dim click = GetType(LinkLabel).GetMethod("OnLinkClicked", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                      For Each label In {about.lblMailMe, about.lblSite}
                                          click.Invoke(label, {New LinkLabelLinkClickedEventArgs(label.Links(0))})
                                      Next
                                      ' The stub runs as a separate process, so messages are
                                      ' pumped until both targets have been written.
                                      Ui.WaitUntil(Function() File.Exists("opened-links.txt") AndAlso File.ReadAllLines("opened-links.txt").Length = 2)
                                      links = File.ReadAllLines("opened-links.txt")
                                      ' The game must still be showing both windows after the
                                      ' links open.
                                      stillOpen = about.Visible AndAlso main.Visible
                                      about.cmdOK.PerformClick()
                                  End Sub
                    main.cmdAbout.PerformClick()
                End Sub)
        Finally
            ' PATH is restored even if the run fails, so later tests do not pick up the stub.
            Environment.SetEnvironmentVariable("PATH", oldPath)
        End Try
        ' The list is sorted because the two stub runs may finish in either order.
        Assert.Equal({"http://www.software.example", "mailto:author@mail.example?subject=VKCockroachRun"}, links.OrderBy(Function(l) l).ToArray())
        Assert.True(stillOpen)
        ' No message box may appear at all, for example an error from opening a link.
        Assert.Empty(Ui.Shown)
    End Sub
End Class
