' Saves and loads two sets of game data, a list of player names and five roach name/stat pairs, as
' binary files in the working directory, using shared arrays on frmMain. Exists reports which of
' the two files is present, so callers can tell whether a read can succeed. Each string is stored
' as a one-byte length followed by its code page 1251 bytes. The player file starts with a count
' byte, while the roach file always holds five records. Each read method must match its save
' method's layout exactly, and debugIt only turns Debug trace output on or off.
Imports System.IO

Public Class GameIO
    ''' <summary>
    ''' Both names are relative, so they resolve against the process's current directory.
    ''' </summary>
    Private Const plrfile As String = "players.vcr"
    Private Const vcrfile As String = "roaches.vcr"

    ''' <summary>
    ''' Encodes which files exist: 0 for both, 1 for players only, 2 for roaches only, 3 for
    ''' neither. The four branches cover every combination.
    ''' </summary>
    Public Shared Function Exists() As Byte
        If System.IO.File.Exists(plrfile) And System.IO.File.Exists(vcrfile) Then
            Return 0
        ElseIf System.IO.File.Exists(plrfile) And Not System.IO.File.Exists(vcrfile) Then
            Return 1
        ElseIf Not System.IO.File.Exists(plrfile) And System.IO.File.Exists(vcrfile) Then
            Return 2
        ElseIf Not System.IO.File.Exists(plrfile) And Not System.IO.File.Exists(vcrfile) Then
            Return 3
        End If
    End Function


    ''' <summary>
    ''' Loads frmMain.plrcount and frmMain.players from the player file in the order SavePlayers
    ''' wrote them.
    ''' </summary>
    Public Shared Sub ReadPlayers(ByVal debugIt As Boolean)
        Dim fs As FileStream
        Dim br As System.IO.BinaryReader

        Dim len As Byte
        Dim result As String

        Dim plrloop, i, plrcount As Byte

        If debugIt Then
            Debug.WriteLine("")
        End If
        If debugIt Then
            Debug.WriteLine("Reading players started ...")
        End If
        If debugIt Then
            Debug.WriteLine("")
        End If

        ' FileMode.Open throws if the file is absent, which Exists lets callers check first.
        fs = New FileStream(plrfile, FileMode.Open, FileAccess.Read)
        ' Read and save must use the same one-byte encoding, since every length byte counts
        ' characters.
        br = New System.IO.BinaryReader(fs, System.Text.Encoding.GetEncoding(1251))
        Try
            If debugIt Then
                Debug.Write("Players Count ... ")
            End If
            ' The header byte caps the list at 255 players; a count of zero skips the loop below
            ' entirely.
            plrcount = br.ReadByte
            If debugIt Then
                Debug.WriteLine(plrcount)
            End If
            If debugIt Then
                Debug.WriteLine("")
            End If

            ' The count is set before any name is read, so a failure partway leaves it at the
            ' header value while later slots keep their earlier contents.
            frmMain.plrcount = plrcount

            len = 0
            result = ""

            For plrloop = 1 To plrcount
                result = ""
                If debugIt Then
                    Debug.Write("Reading length for player " & plrloop & " ... ")
                End If
                ' At end of file, Stream.ReadByte returns -1, which Convert.ToByte rejects with an
                ' OverflowException, so a truncated file stops the read.
                len = Convert.ToByte(br.BaseStream.ReadByte)
                If debugIt Then
                    Debug.WriteLine(len)
                End If
                If debugIt Then
                    Debug.WriteLine("")
                End If
                If debugIt Then
                    Debug.Write("Player " & plrloop & " data ... ")
                End If

                ' With code page 1251, each ReadChar takes one byte, so a length of 3 gives three
                ' characters and a length of 0 gives an empty name.
                For i = 1 To len
                    result &= br.ReadChar
                Next
                If debugIt Then
                    Debug.WriteLine(result)
                End If
                If debugIt Then
                    Debug.WriteLine("")
                End If
                ' Fills slots 0 to plrcount-1, so players needs at least plrcount elements.
                frmMain.players(plrloop - 1) = result
            Next
        Finally
            ' Runs even when a read throws; closing the reader also closes fs, so the second call
            ' has nothing left to release.
            br.Close()
            fs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Writes the layout ReadPlayers expects; FileMode.Create replaces any existing file.
    ''' </summary>
    Public Shared Sub SavePlayers(ByVal debugIt As Boolean)
        Dim fs As New FileStream(plrfile, FileMode.Create, FileAccess.Write)
        Dim bw As New System.IO.BinaryWriter(fs, System.Text.Encoding.GetEncoding(1251))
        Dim PlayerLoop As Byte
        Dim tempstr As String

        If debugIt Then
            Debug.WriteLine("")
        End If

        If debugIt Then
            Debug.WriteLine("Saving players ...")
        End If
        If debugIt Then
            Debug.WriteLine("")
        End If

        If debugIt Then
            Debug.Write("Players ... ")
        End If
        ' The count goes out as a single raw byte with no length prefix, matching the reader's
        ' first ReadByte.
        bw.BaseStream.WriteByte(frmMain.plrcount)

        If debugIt Then
            Debug.WriteLine(frmMain.plrcount)
        End If
        If debugIt Then
            Debug.WriteLine("")
        End If

        For PlayerLoop = 1 To frmMain.plrcount
            If debugIt Then
                Debug.Write("Player " & PlayerLoop & " data ... ")
            End If

            tempstr = frmMain.players(PlayerLoop - 1)
            ' Write(String) puts the byte length in front as a 7-bit encoded integer, which is one
            ' byte for lengths under 128, so "Bob" becomes 03 42 6F 62. Longer names would get a
            ' two-byte prefix that the one-byte reader does not expect.
            bw.Write(tempstr)

            If debugIt Then
                Debug.WriteLine(tempstr)
            End If
            If debugIt Then
                Debug.WriteLine("")
            End If
        Next

        bw.Close()
        fs.Close()
    End Sub


    ''' <summary>
    ''' Reads exactly five name/stat pairs into frmMain.Names and frmMain.Stats, indexes 0 to 4. The
    ''' file has no count byte, so both sides depend on the fixed five.
    ''' </summary>
    Public Shared Sub ReadRoaches(ByVal debugIt As Boolean)
        Dim fs As FileStream
        Dim br As System.IO.BinaryReader

        Dim len As Byte
        Dim cnamebuffer, cstatbuffer As String
        Dim chloop, i, j As Byte

        If debugIt Then
            Debug.WriteLine("")
        End If
        If debugIt Then
            Debug.WriteLine("Reading players started ...")
        End If
        If debugIt Then
            Debug.WriteLine("")
        End If

        fs = New FileStream(vcrfile, FileMode.Open, FileAccess.Read)
        br = New System.IO.BinaryReader(fs, System.Text.Encoding.GetEncoding(1251))
        Try
            len = 0
            cnamebuffer = ""
            cstatbuffer = ""
            For chloop = 0 To 4
                cnamebuffer = ""
                cstatbuffer = ""
                If debugIt Then
                    Debug.Write("Reading length for roach name " & chloop + 1 & " ... ")
                End If
                ' Same end-of-file rule as for players: a missing length byte raises an
                ' OverflowException.
                len = Convert.ToByte(br.BaseStream.ReadByte)
                If debugIt Then
                    Debug.WriteLine(len)
                End If
                If debugIt Then
                    Debug.WriteLine("")
                End If
                If debugIt Then
                    Debug.Write("Cockroach " & chloop + 1 & " name ... ")
                End If
                For i = 1 To len
                    cnamebuffer &= br.ReadChar
                Next
                frmMain.Names(chloop) = cnamebuffer
                If debugIt Then
                    Debug.WriteLine(cnamebuffer)
                End If
                If debugIt Then
                    Debug.WriteLine("")
                End If

                If debugIt Then
                    Debug.Write("Reading length for roach stats  " & chloop + 1 & " ... ")
                End If
                ' The stats text has its own length prefix and follows its name immediately.
                len = Convert.ToByte(br.BaseStream.ReadByte)
                If debugIt Then
                    Debug.WriteLine(len)
                End If
                If debugIt Then
                    Debug.WriteLine("")
                End If
                If debugIt Then
                    Debug.Write("Cockroach " & chloop + 1 & " stats ... ")
                End If
                For j = 1 To len
                    cstatbuffer &= br.ReadChar
                Next
                If debugIt Then
                    Debug.WriteLine(cstatbuffer)
                End If
                If debugIt Then
                    Debug.WriteLine("")
                End If
                frmMain.Stats(chloop) = cstatbuffer
                If debugIt Then
                    Debug.WriteLine(cnamebuffer)
                End If
                If debugIt Then
                    Debug.WriteLine("")
                End If
            Next
        Finally
            br.Close()
            fs.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors ReadRoaches by writing five records, each a name and then its stats, with no count
    ''' byte.
    ''' </summary>
    Public Shared Sub SaveRoaches(ByVal debugIt As Boolean)
        Dim fs As New FileStream(vcrfile, FileMode.Create, FileAccess.Write)
        Dim bw As New System.IO.BinaryWriter(fs, System.Text.Encoding.GetEncoding(1251))
        Dim roachloop As Byte

        If debugIt Then
            Debug.WriteLine("")
        End If
        If debugIt Then
            Debug.WriteLine("Roaches save started ...")
        End If
        If debugIt Then
            Debug.WriteLine("")
        End If

        For roachloop = 0 To 4
            If debugIt Then
                Debug.Write("Cockroach " & roachloop + 1 & frmMain.Names(roachloop) & " ... ")
            End If

            ' The same prefix rule holds here: each name and stats string must stay under 128
            ' characters, or the reader's single length byte will not match.
            bw.Write(frmMain.Names(roachloop))
            bw.Write(frmMain.Stats(roachloop))

            If debugIt Then
                Debug.WriteLine("done")
            End If
            If debugIt Then
                Debug.WriteLine("")
            End If
        Next

        bw.Close()
        fs.Close()
    End Sub


End Class
