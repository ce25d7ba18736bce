' Keeps one TCP connection to the server address from settings on a fixed port and sends
' line-based text messages over it. connect must run before send or disconnect, since both use the
' Writer and Reader it builds on the socket stream.
Imports System.Net.Sockets
Imports System.IO
Public Class TCP
    Private ReadOnly serverIP As String = My.Settings.serverIP
    Public Writer
    Public Reader
    Public sock As New TcpClient
    Private Const port As Integer = 35799
    Dim separator = "#"

    Public Sub connect()
        Try
            ' On any connection failure a message box is shown and the DrawX.exe process is
            ' force-ended through taskkill.
            sock.Connect(serverIP, port)
            Writer = New StreamWriter(sock.GetStream())
            Reader = New StreamReader(sock.GetStream())
        Catch ex As Exception
            MsgBox("Die Verbindung zum Server wurde unterbrochen!")
            Shell("taskkill /IM DrawX.exe /F")
        End Try
    End Sub

    Public Sub disconnect()
        Try
            sock.Close()
            Writer.close()
            Reader.close()
            ' Also cancels Form1's background receiver; any exception in this sequence is shown in
            ' a message box.
            Form1.receiver.CancelAsync()
        Catch ex As Exception
            MsgBox(ex.ToString())
        End Try
    End Sub

    Public Sub send(ByVal methode As String, ByVal msg As String())
        Dim msgAsString As String = ""
        For index = 0 To msg.Length - 1
            ' Each argument gets a trailing "~", so {"a","b"} becomes "a~b~".
            msgAsString += msg(index) + "~"
        Next
        If msgAsString.Length < 0 Then
            msgAsString = msgAsString.Substring(0, msgAsString.Length - 1)
        End If
        Try
            Dim Line
            ' The sent line is the method name, "#", then the joined arguments, e.g.
            ' "startGame#3~60~".
            Line = methode & separator & msgAsString
            Writer.Write(Line & Writer.Newline)
            Writer.Flush()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
