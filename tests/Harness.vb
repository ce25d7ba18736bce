Imports System.Net
Imports System.Net.Sockets
Imports System.Runtime.ExceptionServices
Imports System.Text
Imports System.Threading

' The tests' helpers: a UI thread of its own for each test, and a TcpListener on 127.0.0.1:35799
' that plays the game server's part line by line.
Module Harness
    Public ReadOnly Property Forms As Global.DrawX.My.MyProject.MyForms
        Get
            Return Global.DrawX.My.MyProject.Forms
        End Get
    End Property

    ' Runs a test on a new STA thread with a WindowsFormsSynchronizationContext. My.Forms keeps
    ' its default forms per thread, so every test gets a new LoginForm and Form1.
    Sub RunUi(test As Action)
        Global.DrawX.My.MySettings.Default("serverIP") = "127.0.0.1"
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim ui As New Thread(Sub()
                                 SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                 Try
                                     test()
                                 Catch ex As Exception
                                     failure = ExceptionDispatchInfo.Capture(ex)
                                 End Try
                                 For Each f In Application.OpenForms.Cast(Of Form).ToList()
                                     f.Dispose()
                                 Next
                             End Sub)
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        ui.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Lets the UI thread run, and the client's BackgroundWorker deliver lines, until the
    ' condition holds or 5 seconds have passed.
    Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline = DateTime.Now.AddSeconds(5)
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' Fills LoginForm as a user does and clicks Loslegen; with no code, Raum erstellen is chosen.
    Sub ClickLoslegen(name As String, Optional code As String = Nothing)
        Dim login = Forms.LoginForm
        login.Show()
        login.usernameTextBox.Text = name
        If code Is Nothing Then login.createRoomRadioButton.Checked = True Else login.roomTextBox.Text = code
        login.okButton.PerformClick()
    End Sub

    ' Logs in, answers as the server does and waits for the main window; returns Form1.
    Function EnterRoom(server As FakeServer, name As String, Optional code As String = Nothing) As Global.DrawX.Form1
        ClickLoslegen(name, code)
        server.ReadLine()
        If code Is Nothing Then server.Send("roomCreated#ABC#ABC") Else server.Send("roomJoined#ABC#True~ABC")
        Dim main = Forms.Form1
        WaitFor(Function() main.room IsNot Nothing)
        Return main
    End Function
End Module

Class FakeServer
    Implements IDisposable

    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 35799)
    Private client As TcpClient
    Private ReadOnly received As New StringBuilder

    Sub New()
        listener.Start()
    End Sub

    ' The client's next line, read while the UI thread runs on; Nothing after 5 seconds.
    Function ReadLine() As String
        If client Is Nothing Then
            client = listener.AcceptTcpClient()
        End If
        Dim deadline = DateTime.Now.AddSeconds(5)
        Do
            Dim text = received.ToString()
            Dim cut = text.IndexOf(vbLf)
            If cut >= 0 Then
                received.Remove(0, cut + 1)
                Return text.Substring(0, cut).TrimEnd(ChrW(13))
            End If
            If client.Available > 0 Then
                Dim bytes(client.Available - 1) As Byte
                Dim count = client.GetStream().Read(bytes, 0, bytes.Length)
                received.Append(Encoding.UTF8.GetString(bytes, 0, count))
            ElseIf DateTime.Now > deadline Then
                Return Nothing
            Else
                Application.DoEvents()
                Thread.Sleep(10)
            End If
        Loop
    End Function

    Sub Send(line As String)
        Dim bytes = Encoding.UTF8.GetBytes(line & vbLf)
        client.GetStream().Write(bytes, 0, bytes.Length)
    End Sub

    ' Ends the client's stream, so that its receiver stops reading before the run ends.
    Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
        If client IsNot Nothing Then client.Client.Shutdown(SocketShutdown.Send)
    End Sub
End Class
