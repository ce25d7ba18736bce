Imports System.Reflection
Imports DrawX

' The rules, branches and error paths that the jobs rest on.
<Collection("UI")>
Public Class RuleTests
    <Fact>
    Sub RefusedJoinShowsTheMessageAndClosesEveryWindow()
        RunUi(Sub()
                  Using server As New FakeServer
                      ClickLoslegen("bob", "XXX")
                      server.ReadLine()
                      Dim message = MessageShownBy(Sub()
                                                       server.Send("roomJoined##False")
                                                       WaitFor(Function() Application.OpenForms.Count = 0)
                                                   End Sub)
                      Assert.Equal("Ungültiger Raum!", message)
                      Assert.Equal(0, Application.OpenForms.Count)
                  End Using
              End Sub)
    End Sub

    ' Enter in the name box goes on to the room box, or with no code to Raum erstellen; Enter in
    ' the room box submits once a name is there, and so does Enter on Raum erstellen.
    <Fact>
    Sub EnterMovesThroughTheLogin()
        RunUi(Sub()
                  Using server As New FakeServer
                      Dim login = Forms.LoginForm
                      login.Show()
                      login.usernameTextBox.Text = "anna"
                      PressEnter(login.usernameTextBox)
                      Assert.True(login.createRoomRadioButton.Checked)
                      Assert.False(login.roomTextBox.Visible)
                      Assert.True(login.createRoomRadioButton.Focused)
                      PressEnter(login.createRoomRadioButton)
                      Assert.Equal("createRoom#True~True~anna~", server.ReadLine())
                  End Using
              End Sub)
        RunUi(Sub()
                  Using server As New FakeServer
                      Dim login = Forms.LoginForm
                      login.Show()
                      login.roomTextBox.Text = "XY7"
                      PressEnter(login.roomTextBox)
                      Assert.True(login.usernameTextBox.Focused)
                      login.usernameTextBox.Text = "bob"
                      PressEnter(login.usernameTextBox)
                      Assert.True(login.roomTextBox.Focused)
                      PressEnter(login.roomTextBox)
                      Assert.Equal("joinRoom#False~False~bob~XY7~", server.ReadLine())
                  End Using
              End Sub)
    End Sub

    ' Each reloadPlayers replaces the list, and a list that the player closed stays closed.
    <Fact>
    Sub ReloadPlayersReplacesTheList()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      server.Send("reloadPlayers#ABC#anna*0~bob*0")
                      WaitFor(Function() main.scoreboard.Count = 2)
                      Fire(main.playerLabel, "MouseClick", LeftButton(5, 5))
                      server.Send("reloadPlayers#ABC#anna*1")
                      WaitFor(Function() main.scoreboard.Count = 1)
                      Assert.Equal("anna" & vbNewLine, Methods.pLabel.Text)
                      Assert.Equal(1, main.scoreboard("anna"))
                      Assert.Equal(40, main.playerPanel.Height)
                  End Sub)
    End Sub

    ' Under Mono the canvas gets a new window each time it is shown again, after the points screen.
    <Fact>
    Sub CanvasDrawsAfterThePointsScreen()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      Dim box = main.drawForm.drawBox
                      server.Send("startDraw#ABC#bob~1~2~Haus")
                      server.Send("roundOver#ABC#")
                      server.Send("startDraw#ABC#bob~2~2~Baum")
                      WaitFor(Function() main.roundLabel.Text = "Runde: 2/2" AndAlso PixelAt(box, 150, 40) = Color.White.ToArgb())
                      server.Send("drawLineOut#ABC#100~40~200~40~Color [Green]~10")
                      WaitFor(Function() PixelAt(box, 150, 40) = Color.Green.ToArgb())
                      Assert.Equal(Color.Green.ToArgb(), PixelAt(box, 150, 40))
                  End Sub)
    End Sub

    ' Under Mono a press on the canvas reaches drawForm as WM_PARENTNOTIFY, or as WM_LBUTTONDOWN
    ' while the canvas is disabled; the strokes stay.
    <Fact>
    Sub StrokesStayThroughAPressOnTheCanvas()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      Dim box = main.drawForm.drawBox
                      server.Send("startDraw#ABC#bob~1~2~Haus")
                      ' The canvas paints itself white once when it is first shown.
                      WaitFor(Function() False, 1)
                      server.Send("drawLineOut#ABC#100~40~200~40~Color [Green]~10")
                      WaitFor(Function() PixelAt(box, 150, 40) = Color.Green.ToArgb())
                      ' The drawer's press comes as WM_PARENTNOTIFY; a guesser's, on the disabled canvas, as WM_LBUTTONDOWN.
                      For Each press In {Message.Create(main.drawForm.Handle, &H210, New IntPtr(&H201), IntPtr.Zero),
                                         Message.Create(main.drawForm.Handle, &H201, New IntPtr(1), New IntPtr(40 << 16 Or 150))}
                          GetType(Control).GetMethod("WndProc", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.drawForm, {press})
                          WaitFor(Function() False, 0.5)
                          Assert.Equal(Color.Green.ToArgb(), PixelAt(box, 150, 40))
                      Next
                  End Sub)
    End Sub

    ' When the server closes the connection, the player is told so and the program ends.
    <Fact>
    Sub ServerClosingTheConnectionEndsTheProgram()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      ' The program has ended before its receiver would read again; here that read is kept off.
                      main.receiver = Nothing
                      Dim connection = FakeServer.accepted.Last()
                      FakeServer.accepted.Remove(connection)
                      Dim message = MessageShownBy(Sub()
                                                       connection.Client.Shutdown(Net.Sockets.SocketShutdown.Send)
                                                       WaitFor(Function() Application.OpenForms.Count = 0)
                                                   End Sub)
                      Assert.Equal("Die Verbindung zum Server wurde verloren!" & vbCrLf & "Programm wird geschlossen...", message)
                      Assert.Equal(0, Application.OpenForms.Count)
                  End Sub)
    End Sub

    ' A line without "#" is dropped, and the next one is still read.
    <Fact>
    Sub LineWithoutHashIsDropped()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      server.Send("time 7")
                      server.Send("time#ABC#7")
                      WaitFor(Function() main.timeLabel.Text = "7")
                      Assert.Equal("7", main.timeLabel.Text)
                      Assert.Equal("", main.errorLabel.Text)
                  End Sub)
    End Sub
End Class
