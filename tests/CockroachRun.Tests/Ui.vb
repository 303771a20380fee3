Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs a test as the program runs its forms: on an STA thread of its own, so that it gets its
''' own default form instances (My.Forms keeps one set a thread), in an empty current folder.
''' Message boxes and dialogs are answered from a WinForms timer while they are open.
''' </summary>
Module Ui
    ''' <summary>Answers for the coming message boxes in order; OK when none is left.</summary>
    Public Answers As New Queue(Of DialogResult)
    ''' <summary>The text of every message box shown, in order.</summary>
    Public Shown As New List(Of String)
    ''' <summary>Run once inside the next modal dialog that opens.</summary>
    Public OnDialog As Action(Of Form)
    Private scriptFailure As ExceptionDispatchInfo

    ReadOnly Property Forms As Global.CockroachRun.My.MyProject.MyForms
        Get
            Return Global.CockroachRun.My.MyProject.Forms
        End Get
    End Property

    Sub Run(body As Action)
        Dim folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(folder)
        Dim previous = Environment.CurrentDirectory
        Environment.CurrentDirectory = folder
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim thread As New Thread(
            Sub()
                Answers.Clear() : Shown.Clear() : OnDialog = Nothing : scriptFailure = Nothing
                ' Two timers: Mono does not tick a timer again while its own Tick runs, and a
                ' dialog's script may open message boxes.
                Dim answering As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                Dim scripting As New System.Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                AddHandler answering.Tick, AddressOf Answer
                AddHandler scripting.Tick, AddressOf Script
                Try
                    body()
                Catch ex As Exception
                    failure = ExceptionDispatchInfo.Capture(ex)
                End Try
                For Each f In Application.OpenForms.Cast(Of Form).ToList()
                    f.Dispose()
                Next
                answering.Dispose()
                scripting.Dispose()
            End Sub)
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        thread.Join()
        Environment.CurrentDirectory = previous
        Directory.Delete(folder, True)
        If scriptFailure IsNot Nothing Then scriptFailure.Throw()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    Private Sub Answer(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name = "MessageBoxForm" AndAlso f.Visible AndAlso f.DialogResult = DialogResult.None Then
                Shown.Add(CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)))
                f.DialogResult = If(Answers.Count > 0, Answers.Dequeue(), DialogResult.OK)
            End If
        Next
    End Sub

    Private Sub Script(sender As Object, e As EventArgs)
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            If f.Modal AndAlso f.Visible AndAlso OnDialog IsNot Nothing AndAlso f.GetType().Name <> "MessageBoxForm" Then
                Dim run = OnDialog
                OnDialog = Nothing
                Try
                    run(f)
                Catch ex As Exception
                    scriptFailure = ExceptionDispatchInfo.Capture(ex)
                    f.Close()
                End Try
            End If
        Next
    End Sub

    ''' <summary>Lets the forms' timers and events run until the condition holds.</summary>
    Sub WaitUntil(condition As Func(Of Boolean), Optional seconds As Integer = 60)
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > limit Then Throw New TimeoutException()
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    ''' <summary>Shows the main window as the program does, through its default instance.</summary>
    Function ShowMain() As frmMain
        Dim main = Forms.frmMain
        main.Show()
        WaitUntil(Function() main.Visible)
        Return main
    End Function

    ''' <summary>Clicks "Игроки и тараканы ...", runs the script in the dialog, then its OK.</summary>
    Sub InPlayersDialog(main As frmMain, script As Action(Of frmPlayers))
        OnDialog = Sub(f)
                       script(DirectCast(f, frmPlayers))
                       DirectCast(f, frmPlayers).cmdOk.PerformClick()
                   End Sub
        main.cmdPlayers.PerformClick()
    End Sub
End Module
