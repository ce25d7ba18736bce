Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Text
Imports System.Threading

' The tests' helpers: one UI thread for all tests, and a TcpListener on 127.0.0.1:35799 that
' plays the game server's part line by line.
Module Harness
    Public ReadOnly Property Forms As Global.DrawX.My.MyProject.MyForms
        Get
            Return Global.DrawX.My.MyProject.Forms
        End Get
    End Property

    ' Mono's WindowsFormsSynchronizationContext posts to the thread that used it first, so
    ' every test runs on this one STA thread, one after another.
    Private ReadOnly tests As New System.Collections.Concurrent.BlockingCollection(Of Action)
    Private ReadOnly ui As Thread = StartUiThread()

    Private Function StartUiThread() As Thread
        Dim thread As New Thread(Sub()
                                     SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                     For Each test In tests.GetConsumingEnumerable()
                                         test()
                                     Next
                                 End Sub) With {.IsBackground = True}
        thread.SetApartmentState(ApartmentState.STA)
        thread.Start()
        Return thread
    End Function

    ' Runs a test on the UI thread and closes its forms after it; My.Forms then makes new ones.
    Sub RunUi(test As Action)
        Global.DrawX.My.MySettings.Default("serverIP") = "127.0.0.1"
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            tests.Add(Sub()
                          Try
                              test()
                          Catch ex As Exception
                              failure = ExceptionDispatchInfo.Capture(ex)
                          End Try
                          ' Methods' two labels outlive the forms, so they leave them first.
                          Global.DrawX.Methods.pLabel.Parent = Nothing
                          Global.DrawX.Methods.sLabel.Parent = Nothing
                          For Each f In Application.OpenForms.Cast(Of Form).ToList()
                              f.Dispose()
                          Next
                          Forms.scoreboardForm = Nothing
                          done.Set()
                      End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ' Lets the UI thread run, and the client's BackgroundWorker deliver lines, until the
    ' condition holds or the seconds have passed.
    Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Double = 5)
        Dim deadline = DateTime.Now.AddSeconds(seconds)
        Do Until condition() OrElse DateTime.Now > deadline
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    ' Raises a control's event as Windows Forms does, through its protected On... method.
    Sub Fire(control As Control, eventName As String, args As EventArgs)
        Dim raise = control.GetType().GetMethod("On" & eventName, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {args.GetType()}, Nothing)
        raise.Invoke(control, {args})
    End Sub

    ' Presses Enter on a control as the message loop does: the form may take the key first, as
    ' an AcceptButton would, else the control gets it as KeyPress.
    Sub PressEnter(control As Control)
        Dim keyDown = Message.Create(control.Handle, &H100, New IntPtr(Keys.Enter), IntPtr.Zero)
        If Not control.PreProcessMessage(keyDown) Then Fire(control, "KeyPress", New KeyPressEventArgs(ChrW(13)))
    End Sub

    Function LeftButton(x As Integer, y As Integer) As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, x, y, 0)
    End Function

    ' The colour, as ARGB, that the screen shows at a point of a control.
    Function PixelAt(control As Control, x As Integer, y As Integer) As Integer
        Using shot As New Bitmap(1, 1)
            Using g = Graphics.FromImage(shot)
                g.CopyFromScreen(control.PointToScreen(New Point(x, y)), Point.Empty, New Size(1, 1))
            End Using
            Return shot.GetPixel(0, 0).ToArgb()
        End Using
    End Function

    ' Runs an action that shows a MsgBox, closes the box from a timer, and returns its text.
    Function MessageShownBy(action As Action) As String
        Dim text As String = Nothing
        Using closer As New System.Windows.Forms.Timer With {.Interval = 100}
            AddHandler closer.Tick, Sub()
                                        For Each box In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                            text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                            box.Close()
                                        Next
                                    End Sub
            closer.Start()
            action()
        End Using
        Return text
    End Function

    ' Fills LoginForm as a user does and clicks Loslegen; with no code, Raum erstellen is chosen.
    Sub ClickLoslegen(name As String, Optional code As String = Nothing)
        Dim login = Forms.LoginForm
        login.Show()
        login.usernameTextBox.Text = name
        If code Is Nothing Then login.createRoomRadioButton.Checked = True Else login.roomTextBox.Text = code
        login.okButton.PerformClick()
    End Sub

    ' Runs a test on the UI thread once name is in room ABC, created when code is Nothing and
    ' joined with code else; the test gets the FakeServer and Form1.
    Sub RunInRoom(name As String, code As String, test As Action(Of FakeServer, Global.DrawX.Form1))
        RunUi(Sub()
                  Using server As New FakeServer
                      ClickLoslegen(name, code)
                      server.ReadLine()
                      If code Is Nothing Then server.Send("roomCreated#ABC#ABC") Else server.Send("roomJoined#ABC#True~ABC")
                      Dim main = Forms.Form1
                      WaitFor(Function() main.room IsNot Nothing)
                      test(server, main)
                  End Using
              End Sub)
    End Sub
End Module

<CollectionDefinition("UI")>
Public Class UiCollection
    Implements ICollectionFixture(Of UiRun)
End Class

' After the last test, every connection gets an empty line, and the UI thread no longer runs
' what the receivers post; so none is still reading when Mono ends the run. (At the end of its
' stream, a receiver would show the lost connection in a box that Mono can't end.)
Public Class UiRun
    Implements IDisposable

    Sub Dispose() Implements IDisposable.Dispose
        For Each client In FakeServer.accepted
            client.Client.Send({CByte(10)})
        Next
    End Sub
End Class

Class FakeServer
    Implements IDisposable

    ' Connections stay open until the run ends: a client's receiver that reached the end of its
    ' stream would show that the connection was lost and end the program.
    Public Shared ReadOnly accepted As New List(Of TcpClient)

    Private ReadOnly listener As New TcpListener(IPAddress.Loopback, 35799)
    Private client As TcpClient
    Private ReadOnly received As New StringBuilder

    Sub New()
        listener.Start()
    End Sub

    ' The client's next line, read while the UI thread runs on; Nothing after 5 seconds.
    Function ReadLine() As String
        If client Is Nothing Then
            WaitFor(Function() listener.Pending())
            If Not listener.Pending() Then Return Nothing
            client = listener.AcceptTcpClient()
            accepted.Add(client)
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

    Sub Dispose() Implements IDisposable.Dispose
        listener.Stop()
    End Sub
End Class
