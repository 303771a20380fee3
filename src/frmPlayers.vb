''' <summary>
''' Edits the player list and cockroach names held on frmMain, and shows each cockroach's stats.
''' Each player is stored as one string of a two-digit hex name length, the name, then the money
''' (see CreatePlayerFromName), and frmMain decodes these for display. After every change the form
''' rebuilds the combo boxes from frmMain's arrays. The selection-changed handlers then copy the
''' chosen entry into the text boxes and labels that the rename buttons read back.
''' </summary>
Public Class frmPlayers

    Private Sub cmbPlrNewName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlrNewName.Click
        Dim isPlrEqual As Boolean = False

        ' The case-insensitive comparison runs over every player, the selected one included, so
        ' renaming a player to a different casing of its own name is also rejected.
        For i As Long = 0 To frmMain.plrcount - 1
            If cmbPlayers.Items.Item(i).ToString.ToLower = txtPlrNewName.Text.ToLower Then
                isPlrEqual = True
                Call MsgBox("Игрок с таким именем уже существует. Задайте другое имя", MsgBoxStyle.Critical, "Изменение имени")
                Exit For
            End If
        Next i

        If Not txtPlrNewName.Text.Length = 0 And Not isPlrEqual Then
            ' The money is taken from lblMoney, which cmbPlayers_SelectedIndexChanged filled, so
            ' renaming keeps the player's balance.
            frmMain.players(cmbPlayers.SelectedIndex) = CreatePlayerFromName(txtPlrNewName.Text, lblMoney.Text)
            Call RefreshPlayersCombo(cmbPlayers.SelectedIndex)
        End If
    End Sub

    Private Sub cmdNewPlayer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewPlayer.Click
        ' The list is capped at 32 players, and each new player starts with 200 money.
        If frmMain.plrcount < 32 And Not txtNewPlayer.Text.Length = 0 Then
            Try
                frmMain.players(frmMain.plrcount) = CreatePlayerFromName(txtNewPlayer.Text, 200)
                frmMain.plrcount += 1
            Catch ex As Exception
                ' On any failure the count is pinned at 32, which blocks further additions through
                ' the check above.
                frmMain.plrcount = 32
            End Try
            Call RefreshPlayersCombo(cmbPlayers.SelectedIndex)
        End If
    End Sub

    Private Sub cmdPlrDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPlrDelete.Click
        ' Deletion is refused when it would leave fewer than two players.
        If cmbPlayers.Items.Count = 2 Then
            Call MsgBox("В игре должно быть минимум 2 игрока" & vbCrLf & "Но вы можете смотреть забеги вообще без" & vbCrLf & "ставок и не брать во внимание оставшихся игроков", MsgBoxStyle.Information)
            Exit Sub
        Else
            ' Each later entry moves down one slot to close the gap, and then the count shrinks by
            ' one.
            For i As Long = cmbPlayers.SelectedIndex To frmMain.plrcount - 1
                frmMain.players(i) = frmMain.players(i + 1)
            Next i

            frmMain.plrcount -= 1
            Call RefreshPlayersCombo(cmbPlayers.SelectedIndex)
        End If
    End Sub

    Private Sub cmdCcrNewName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCcrNewName.Click
        Dim isRoachEqual As Boolean = False

        ' There are always exactly five cockroaches, at indices 0 to 4, matching
        ' RefreshRoachesCombo.
        For i As Long = 0 To 4
            If cmbCockroaches.Items.Item(i).ToString.ToLower = txtCcrNewName.Text.ToLower Then
                isRoachEqual = True
                Call MsgBox("Игрок с таким именем уже существует. Задайте другое имя", MsgBoxStyle.Critical, "Изменение имени")
                Exit For
            End If
        Next i

        If Not txtCcrNewName.Text.Length = 0 And Not isRoachEqual Then
            frmMain.Names(cmbCockroaches.SelectedIndex) = txtCcrNewName.Text
            Call RefreshRoachesCombo(cmbCockroaches.SelectedIndex)
        End If
    End Sub

    Private Sub frmPlayers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' If icon extraction fails, the form keeps its default icon.
            Me.Icon = Icon.ExtractAssociatedIcon(Application.ExecutablePath)
        Catch ex As Exception
        End Try

        Call RefreshPlayersCombo(0)
        Call RefreshRoachesCombo(0)
    End Sub

    Public Sub RefreshPlayersCombo(ByVal index As Integer)
        cmbPlayers.Items.Clear()
        For i As Byte = 0 To frmMain.plrcount - 1

            cmbPlayers.Items.Add(frmMain.GetPlayerName(frmMain.players(i)))
        Next i

        ' After a deletion the old index can be past the end, for example when the last player is
        ' removed. Setting it then throws, and the selection falls back to the first item.
        Try
            cmbPlayers.SelectedIndex = index
        Catch ex As Exception
            cmbPlayers.SelectedIndex = 0
        End Try
    End Sub

    Public Sub RefreshRoachesCombo(ByVal index As Integer)
        cmbCockroaches.Items.Clear()
        For i As Byte = 0 To 4

            cmbCockroaches.Items.Add(frmMain.Names(i))
        Next i

        Try
            cmbCockroaches.SelectedIndex = index
        Catch ex As Exception
            cmbCockroaches.SelectedIndex = 0
        End Try
    End Sub

    Function CreatePlayerFromName(ByVal PlrName As String, ByVal Money As Long) As String
        ' Worked example: name "Bob" with money 200 has length 3, which becomes hex "3", is padded
        ' to "03", and gives "03Bob200". A 26-character name gives the prefix "1a".
        Dim strKey = Convert.ToString(PlrName.Length, 16)

        If strKey.Length = 1 Then strKey = "0" & strKey

        Return strKey & PlrName & Money
    End Function

    Function GetStats(ByVal str As String, ByVal firstpart As Boolean) As Long
        If firstpart Then
            ' The stats string holds two numbers split at the last backslash. For "3\10", the
            ' first part is 3 and the second part is 10.
            Return CLng(str.Substring(0, str.LastIndexOf("\")))
        Else
            Return CLng(str.Substring(str.LastIndexOf("\") + 1))
        End If
    End Function

    Private Sub cmdAllDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllDefault.Click
        If MsgBox("Будет сброшена вся статистика, игроки, имена тараканов. Продолжить?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Настройки игроков и тараканов") = MsgBoxResult.Yes Then
            ' After the reset, the current indices are reused, and the refresh methods fall back
            ' to 0 if they are now out of range.
            frmMain.SetDefaults()
            Call RefreshPlayersCombo(cmbPlayers.SelectedIndex)
            Call RefreshRoachesCombo(cmbCockroaches.SelectedIndex)
        End If
    End Sub

    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' The frame caption is refreshed on each timer tick, so the count follows additions and
        ' deletions.
        fraPlayers.Text = "Игроки - " & cmbPlayers.Items.Count & " шт. (из 32)"
    End Sub

    Private Sub cmbCockroaches_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCockroaches.SelectedIndexChanged

        Dim rate As String
        txtCcrNewName.Text = cmbCockroaches.SelectedItem.ToString
        ' A second number of zero is treated as 0 % to avoid dividing by zero. Otherwise, for
        ' example, "3\10" gives 3 / 10 * 100 = 30 %.
        If GetStats(frmMain.Stats(cmbCockroaches.SelectedIndex), False) = 0 Then
            rate = "0 %"
        Else
            rate = Math.Round(GetStats(frmMain.Stats(cmbCockroaches.SelectedIndex), True) / GetStats(frmMain.Stats(cmbCockroaches.SelectedIndex), False) * 100, 2) & " %"
        End If
        lblStatsValues.Text = GetStats(frmMain.Stats(cmbCockroaches.SelectedIndex), True) & vbCrLf & GetStats(frmMain.Stats(cmbCockroaches.SelectedIndex), False) & vbCrLf & rate

    End Sub

    Private Sub cmbPlayers_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPlayers.SelectedIndexChanged
        ' The money loaded here is what cmbPlrNewName_Click writes back when renaming.
        lblMoney.Text = frmMain.GetPlayerMoney(frmMain.players(cmbPlayers.SelectedIndex))
        txtPlrNewName.Text = cmbPlayers.SelectedItem.ToString
    End Sub
End Class
