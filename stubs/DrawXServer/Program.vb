' Stand-in for the DrawX game server, which is not part of this repository: not the real server,
' only a plain one that lets the client be played here. It keeps its rooms in memory and speaks
' the wire that ../shared/JOBS.md describes, on 127.0.0.1, port 35799.
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Module Program
    Class Player
        Public Name As String
        Public Score As Integer
        Public Writer As StreamWriter
    End Class

    Class Room
        Public Code As String
        Public Admin As Player
        Public Players As New List(Of Player)
        Public Running As Boolean
        Public Drawer As Player
        ' The word of the round that runs, else "".
        Public Word As String = ""
    End Class

    ' One lock guards every room and every write.
    ReadOnly gate As New Object
    ReadOnly rooms As New Dictionary(Of String, Room)
    ReadOnly random As New Random
    ReadOnly words As String() = {"Haus", "Baum", "Auto", "Hund", "Katze", "Sonne", "Blume", "Apfel", "Schiff", "Vogel"}

    Sub Main()
        Dim listener As New TcpListener(IPAddress.Loopback, 35799)
        listener.Start()
        Console.WriteLine("DrawX stand-in server on 127.0.0.1:35799")
        Do
            Dim client = listener.AcceptTcpClient()
            ' When this process ends, its players get a reset, as from a server that goes away.
            client.LingerState = New LingerOption(True, 0)
            Dim serving As New Thread(Sub() Serve(client)) With {.IsBackground = True}
            serving.Start()
        Loop
    End Sub

    ' Reads one player's lines ("method#field~field~...~") until the player disconnects.
    Sub Serve(client As TcpClient)
        Dim player As New Player With {.Writer = New StreamWriter(client.GetStream()) With {.AutoFlush = True}}
        Dim room As Room = Nothing
        Try
            Dim reader As New StreamReader(client.GetStream())
            Do
                Dim line = reader.ReadLine()
                If line Is Nothing Then Exit Do
                Dim cut = line.IndexOf("#"c)
                If cut < 0 Then Continue Do
                SyncLock gate
                    room = Handle(line.Substring(0, cut), line.Substring(cut + 1).Split("~"c), player, room)
                End SyncLock
            Loop
        Catch ex As IOException
        End Try
        SyncLock gate
            If room IsNot Nothing Then
                room.Players.Remove(player)
                If room.Players.Count = 0 Then rooms.Remove(room.Code) Else SendPlayers(room)
            End If
        End SyncLock
        client.Close()
    End Sub

    ' Answers one line of a player and returns the player's room.
    Function Handle(method As String, fields As String(), player As Player, room As Room) As Room
        Select Case method
            Case "createRoom"
                player.Name = fields(2)
                room = New Room With {.Code = NewCode(), .Admin = player}
                room.Players.Add(player)
                rooms.Add(room.Code, room)
                Send(player, "roomCreated", room.Code, room.Code)
                SendPlayers(room)
            Case "joinRoom"
                Dim found As Room = Nothing
                If rooms.TryGetValue(fields(3), found) AndAlso Not found.Players.Exists(Function(p) p.Name = fields(2)) Then
                    player.Name = fields(2)
                    found.Players.Add(player)
                    Send(player, "roomJoined", found.Code, "True~" & found.Code)
                    SendPlayers(found)
                    Return found
                End If
                Send(player, "roomJoined", "", "False")
            Case "message"
                If room Is Nothing Then Exit Select
                If room.Word <> "" AndAlso player IsNot room.Drawer AndAlso String.Equals(fields(1), room.Word, StringComparison.OrdinalIgnoreCase) Then
                    player.Score += 1
                    SendAll(room, "messageOut", player.Name & "~hat das Wort erraten!")
                    SendPlayers(room)
                Else
                    SendAll(room, "messageOut", player.Name & "~" & fields(1))
                End If
            Case "drawLineIn"
                If room Is Nothing Then Exit Select
                For Each other In room.Players
                    If other IsNot player Then Send(other, "drawLineOut", room.Code, String.Join("~", fields, 0, 6))
                Next
            Case "clearDraw"
                If room IsNot Nothing Then SendAll(room, "clearDraw", "")
            Case "startGame"
                If room Is Nothing OrElse player IsNot room.Admin OrElse room.Running Then Exit Select
                room.Running = True
                For Each p In room.Players
                    p.Score = 0
                Next
                SendPlayers(room)
                Dim game = room
                Dim playing As New Thread(Sub() Play(game, CInt(fields(0)), CInt(fields(1)))) With {.IsBackground = True}
                playing.Start()
        End Select
        Return room
    End Function

    ' Runs a game: each round has its drawer, its word, a countdown with one hint at half time,
    ' and a countdown of 5 seconds before the next.
    Sub Play(room As Room, rounds As Integer, seconds As Integer)
        For r = 1 To rounds
            SyncLock gate
                If room.Players.Count = 0 Then Return
                room.Drawer = room.Players((r - 1) Mod room.Players.Count)
                room.Word = words(random.Next(words.Length))
                SendAll(room, "startDraw", String.Join("~", room.Drawer.Name, r, rounds, room.Word))
            End SyncLock
            Countdown(room, seconds)
            SyncLock gate
                room.Word = ""
                SendAll(room, "roundOver", "")
            End SyncLock
            If r < rounds Then Countdown(room, 5)
        Next
        SyncLock gate
            room.Running = False
            SendAll(room, "endGame", "")
        End SyncLock
    End Sub

    ' Sends "time" each second from seconds down to 1; during a round, one hint at half time.
    Sub Countdown(room As Room, seconds As Integer)
        For n = seconds To 1 Step -1
            SyncLock gate
                SendAll(room, "time", CStr(n))
                If n = seconds \ 2 AndAlso room.Word <> "" Then
                    Dim i = random.Next(room.Word.Length)
                    SendAll(room, "hint", i & "~" & room.Word(i))
                End If
            End SyncLock
            Thread.Sleep(1000)
        Next
    End Sub

    Function NewCode() As String
        Const signs = "ABCDEFGHIJKLMNOPQRSTUVWXYZ0123456789"
        Dim code As String
        Do
            code = ""
            For i = 1 To 3
                code &= signs(random.Next(signs.Length))
            Next
        Loop While rooms.ContainsKey(code)
        Return code
    End Function

    Sub SendPlayers(room As Room)
        SendAll(room, "reloadPlayers", String.Join("~", room.Players.Select(Function(p) p.Name & "*" & p.Score)))
    End Sub

    Sub SendAll(room As Room, method As String, fields As String)
        For Each p In room.Players
            Send(p, method, room.Code, fields)
        Next
    End Sub

    ' Writes "method#ROOM#fields"; a player whose connection broke leaves through Serve.
    Sub Send(player As Player, method As String, code As String, fields As String)
        Try
            player.Writer.WriteLine(method & "#" & code & "#" & fields)
        Catch ex As IOException
        End Try
    End Sub
End Module
