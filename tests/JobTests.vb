Imports DrawX

' One test per job of ../shared/JOBS.md that a test can reach, through the client's own forms
' as the program joins them; FakeServer plays the game server.
<Collection("UI")>
Public Class JobTests
    ' The text of a label that holds one row per line.
    Private Shared Function Rows(ParamArray lines As String()) As String
        ' Each row ends in a line break, the last one included, so Rows("anna", "bob") gives
        ' "anna", break, "bob", break, and Rows() gives an empty string.
        Return String.Concat(lines.Select(Function(l) l & vbNewLine))
    End Function

    ''' <summary>
    ''' Runs with no FakeServer listening and checks only LoginForm's own checks: an empty name or a
    ''' room code of two signs is marked red, typing clears the mark, and the radio buttons show or
    ''' hide the code box.
    ''' </summary>
    <Fact>
    Sub LoginChecks()
        RunUi(Sub()
                  Dim login = Forms.LoginForm
                  login.Show()
                  ' Pressed with an empty name, so the name box must turn red.
                  login.okButton.PerformClick()
                  Assert.Equal(Color.Red, login.usernameTextBox.BackColor)
                  login.usernameTextBox.Text = "anna"
                  Assert.NotEqual(Color.Red, login.usernameTextBox.BackColor)
                  login.roomTextBox.Text = "AB"
                  ' The name is now set and the room code has two signs, so the code box is the
                  ' one marked red.
                  login.okButton.PerformClick()
                  Assert.Equal(Color.Red, login.roomTextBox.BackColor)
                  ' After the refused click the client's socket must not be connected.
                  Assert.False(Forms.Form1.connection.sock.Connected)
                  login.roomTextBox.Text = "ABC"
                  Assert.NotEqual(Color.Red, login.roomTextBox.BackColor)
                  login.createRoomRadioButton.Checked = True
                  Assert.False(login.roomTextBox.Visible)
                  login.joinRoomRadioButton.Checked = True
                  Assert.True(login.roomTextBox.Visible)
              End Sub)
    End Sub

    ''' <summary>
    ''' Checks what the client sends to create a room, and how Form1 looks for the admin once the
    ''' server answers.
    ''' </summary>
    <Fact>
    Sub CreateRoom()
        RunUi(Sub()
                  Using server As New FakeServer
                      ClickLoslegen("anna")
                      ' Creating sends True twice, then the name, and every field is followed by
                      ' "~". ReadLine first accepts the client's connection; it waits 5 seconds
                      ' for the connection and then 5 seconds for the line.
                      Assert.Equal("createRoom#True~True~anna~", server.ReadLine())
                      server.Send("roomCreated#XY7#XY7")
                      Dim main = Forms.Form1
                      ' WaitFor only stops waiting when its time runs out; it does not fail. So
                      ' each wait is followed by the assert that proves the result.
                      WaitFor(Function() main.roomNameLabel.Text = "Raum: XY7")
                      Assert.Equal("Raum: XY7", main.roomNameLabel.Text)
                      Assert.Equal("Du: anna", main.usernameLabel.Text)
                      ' The answer carries the code both in the room slot and as its field; the
                      ' start form shows the field.
                      Assert.Equal("XY7", main.startForm.roomNameLabel2.Text)
                      Assert.True(main.Visible)
                      Assert.False(Forms.LoginForm.Visible)
                      Assert.True(main.startForm.settingsPanel.Visible)
                      Assert.True(main.startForm.startButton.Enabled)
                  End Using
              End Sub)
    End Sub

    ''' <summary>
    ''' Joining sends False twice, the name, then the code.
    ''' </summary>
    <Fact>
    Sub JoinRoom()
        RunUi(Sub()
                  Using server As New FakeServer
                      ClickLoslegen("bob", "XY7")
                      Assert.Equal("joinRoom#False~False~bob~XY7~", server.ReadLine())
                      ' The True field marks the join as accepted, and the code follows it.
                      server.Send("roomJoined#XY7#True~XY7")
                      Dim main = Forms.Form1
                      WaitFor(Function() main.roomNameLabel.Text = "Raum: XY7")
                      Assert.True(main.Visible)
                      Assert.Equal("Du: bob", main.usernameLabel.Text)
                      Assert.Equal("XY7", main.startForm.roomNameLabel2.Text)
                      ' A player who joined, unlike the admin, gets no settings panel and no
                      ' usable start button.
                      Assert.False(main.startForm.settingsPanel.Visible)
                      Assert.False(main.startForm.startButton.Enabled)
                  End Using
              End Sub)
    End Sub

    ''' <summary>
    ''' Each reloadPlayers field is name*score, and fields are split at "~". Both boards list names
    ''' and scores in two labels, one row per player.
    ''' </summary>
    <Fact>
    Sub PlayerList()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      server.Send("reloadPlayers#ABC#anna*3~bob*1")
                      WaitFor(Function() main.scoreboard.Count = 2)
                      Assert.Equal(Rows("anna", "bob"), Methods.pLabel.Text)
                      Assert.Equal(Rows("3", "1"), Methods.sLabel.Text)
                      Assert.Same(main.playerPanel, Methods.pLabel.Parent)
                      Assert.Equal(Rows("anna", "bob"), Forms.scoreboardForm.playerLabel.Text)
                      Assert.Equal(Rows("3", "1"), Forms.scoreboardForm.scoreLabel.Text)
                      ' The first click on playerLabel folds the panel to 40 pixels. The second
                      ' unfolds it to 10 pixels below Methods.pLabel.
                      Fire(main.playerLabel, "MouseClick", LeftButton(5, 5))
                      Assert.Equal(40, main.playerPanel.Height)
                      Fire(main.playerLabel, "MouseClick", LeftButton(5, 5))
                      Assert.Equal(Methods.pLabel.Bottom + 10, main.playerPanel.Height)
                  End Sub)
    End Sub

    ''' <summary>
    ''' Chat goes out as "message#name~text~". Incoming messages stack up from the bottom of
    ''' nachrichtenPanel, newest lowest.
    ''' </summary>
    <Fact>
    Sub ChatAndGuess()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      ' The text box is still empty here, so this click must send nothing.
                      main.send.PerformClick()
                      main.TextBox1.Text = "Haus"
                      main.send.PerformClick()
                      ' The empty text before it sent nothing.
                      Assert.Equal("message#anna~Haus~", server.ReadLine())
                      Assert.Equal("", main.TextBox1.Text)
                      server.Send("messageOut#ABC#bob~hallo")
                      server.Send("messageOut#ABC#anna~Haus")
                      ' Peek gives the message added last and Last gives the first, so "anna~Haus"
                      ' must be the newest and "bob~hallo" the older.
                      WaitFor(Function() main.nachrichtenListe.Count = 2)
                      Dim newest = main.nachrichtenListe.Peek()
                      Dim older = main.nachrichtenListe.Last()
                      Assert.Equal("Haus", newest.nachrichtLabel.Text)
                      Assert.Equal("anna", newest.benutzernameLabel.Text)
                      Assert.Equal("hallo", older.nachrichtLabel.Text)
                      Assert.Equal("bob", older.benutzernameLabel.Text)
                      ' The newest message touches the panel's bottom edge, and the older one sits
                      ' right above it with no gap.
                      Assert.Equal(main.nachrichtenPanel.Height - newest.Height, newest.Top)
                      Assert.Equal(newest.Top - older.Height, older.Top)
                      ' Hovering over the text sets a tooltip that holds a digit, taken here as
                      ' the time. The same tooltip is on the message control and on its label.
                      Fire(newest.nachrichtLabel, "MouseHover", EventArgs.Empty)
                      Dim time = newest.ToolTip1.GetToolTip(newest)
                      Assert.Matches("\d", time)
                      Assert.Equal(time, newest.ToolTip1.GetToolTip(newest.nachrichtLabel))
                  End Sub)
    End Sub

    ''' <summary>
    ''' Checks the start form's choices and what its button sends. With the shown defaults, 5 rounds
    ''' of 80 seconds, startGame carries "5~80~".
    ''' </summary>
    <Fact>
    Sub StartGame()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      Dim start = main.startForm
                      WaitFor(Function() start.anzahlRundenComboBox.SelectedItem IsNot Nothing)
                      Assert.Equal({"2", "3", "4", "5", "6", "7", "8", "9", "10"}, start.anzahlRundenComboBox.Items.Cast(Of String))
                      Assert.Equal({"50", "60", "70", "80", "90", "100", "120"}, start.zeitRundenComboBox.Items.Cast(Of String))
                      ' The selectionBox of 0 to 9 holds a label per value and shows 4, 5 and 6 in its rows.
                      Dim rows = start.Controls.OfType(Of selectionBox).Single().Controls.Cast(Of Label)
                      Assert.Equal(10, rows.Count)
                      Assert.Equal({"4 0", "5 40", "6 80"}, rows.Where(Function(l) l.Visible).Select(Function(l) l.Text & " " & l.Top))
                      ' A selectionBox from 1 to 9 holds 9 labels, so the count is max - min + 1,
                      ' which also fits the 10 labels for 0 to 9.
                      Assert.Equal(9, New selectionBox("5", 1, 9, Point.Empty).Controls.Count)
                      start.startButton.PerformClick()
                      Assert.Equal("startGame#5~80~", server.ReadLine())
                      ' The button turns off after one click, so the admin cannot send a second
                      ' startGame.
                      Assert.False(start.startButton.Enabled)
                  End Sub)
    End Sub

    <Fact>
    Sub RoundStart()
        ' startDraw fields are drawer~round~rounds~word. Joined as bob, the client guesses in the
        ' first round and draws in the second.
        RunInRoom("bob", "ABC",
                  Sub(server, main)
                      server.Send("startDraw#ABC#anna~1~3~Haus")
                      WaitFor(Function() main.roundLabel.Text = "Runde: 1/3")
                      Assert.Same(main.drawForm, main.gamePanel.Controls(0))
                      ' A guesser sees one "_ " for each letter, so "Haus" gives four pairs with a
                      ' trailing space.
                      Assert.Equal("_ _ _ _ ", main.solutionLabel.Text)
                      Assert.Equal("Es mahlt: anna", main.drawerLabel.Text)
                      Assert.False(main.drawForm.drawBox.Enabled)
                      Assert.False(main.picResetButton.Enabled)
                      server.Send("startDraw#ABC#bob~2~3~Baum")
                      WaitFor(Function() main.roundLabel.Text = "Runde: 2/3")
                      ' The drawer sees the word with its letters spaced and no trailing space.
                      ' The canvas and the reset button are turned on only for the drawer.
                      Assert.Equal("B a u m", main.solutionLabel.Text)
                      Assert.Equal("Es mahlt: bob", main.drawerLabel.Text)
                      Assert.True(main.drawForm.drawBox.Enabled)
                      Assert.True(main.picResetButton.Enabled)
                  End Sub)
    End Sub

    <Fact>
    Sub Drawing()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      Dim box = main.drawForm.drawBox
                      server.Send("startDraw#ABC#anna~1~2~Haus")
                      ' The test waits until anna is the drawer and the canvas shows white on
                      ' screen at the point, because PixelAt reads the screen and not the control.
                      WaitFor(Function() main.currentDrawer AndAlso PixelAt(box, 100, 50) = Color.White.ToArgb())
                      ' The cursor is set onto the point before MouseDown, as a real press would
                      ' leave it.
                      Cursor.Position = box.PointToScreen(New Point(100, 50))
                      Fire(box, "MouseDown", LeftButton(100, 50))
                      Dim stroke = server.ReadLine()
                      Fire(box, "MouseUp", LeftButton(100, 50))
                      ' A press without moving sends a line from the point to itself. The colour
                      ' is sent as Color's text and the pen width as a plain number.
                      Assert.Equal("drawLineIn#100~50~100~50~Color [Black]~6~", stroke)
                      Assert.Equal(Color.Black.ToArgb(), PixelAt(box, 100, 50))
                      ' A received stroke of width 8 along y = 80 covers y = 83 (3 from its
                      ' centre) but not y = 86 (6 from it). This assumes a width of 8 reaches
                      ' about 4 pixels to each side.
                      server.Send("drawLineOut#ABC#200~80~300~80~Color [Red]~8")
                      WaitFor(Function() PixelAt(box, 250, 80) = Color.Red.ToArgb())
                      Assert.Equal(Color.Red.ToArgb(), PixelAt(box, 250, 83))
                      Assert.NotEqual(Color.Red.ToArgb(), PixelAt(box, 250, 86))
                  End Sub)
    End Sub

    <Fact>
    Sub Pen()
        ' Button4 picks red, and its 1-pixel red border marks it as the chosen colour while
        ' Button3 loses its border.
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      main.Button4.PerformClick()
                      Assert.Equal(Color.Red, main.drawPen.Color)
                      Assert.Equal(6, main.drawPen.Width)
                      Assert.Equal(1, main.Button4.FlatAppearance.BorderSize)
                      Assert.Equal(Color.Red, main.Button4.FlatAppearance.BorderColor)
                      Assert.Equal(0, main.Button3.FlatAppearance.BorderSize)
                      main.penSizeTrackBar.Value = 5
                      ' Setting Value does not raise Scroll, so the event is fired by hand. A
                      ' value of 5 gives a pen 10 wide.
                      Fire(main.penSizeTrackBar, "Scroll", EventArgs.Empty)
                      Assert.Equal(10, main.drawPen.Width)
                      ' The eraser paints in the canvas's own back colour at width 20 and takes
                      ' the border off the chosen colour button.
                      main.eraseButton.PerformClick()
                      Assert.Equal(main.drawForm.drawBox.BackColor, main.drawPen.Color)
                      Assert.Equal(20, main.drawPen.Width)
                      Assert.Equal(0, main.Button4.FlatAppearance.BorderSize)
                  End Sub)
    End Sub

    <Fact>
    Sub ClearPicture()
        ' The drawer's reset button sends "clearDraw#" with no fields, and the server's clearDraw
        ' wipes the canvas back to white.
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      Dim box = main.drawForm.drawBox
                      server.Send("startDraw#ABC#anna~1~2~Haus")
                      WaitFor(Function() main.picResetButton.Enabled)
                      main.picResetButton.PerformClick()
                      Assert.Equal("clearDraw#", server.ReadLine())
                      ' Strokes go on the canvas once it is painted on the screen.
                      WaitFor(Function() PixelAt(box, 150, 40) = Color.White.ToArgb())
                      ' A blue stroke 10 wide along y = 40 from x 100 to 200 covers the checked
                      ' point (150, 40).
                      server.Send("drawLineOut#ABC#100~40~200~40~Color [Blue]~10")
                      WaitFor(Function() PixelAt(box, 150, 40) = Color.Blue.ToArgb())
                      Assert.Equal(Color.Blue.ToArgb(), PixelAt(box, 150, 40))
                      server.Send("clearDraw#ABC#")
                      WaitFor(Function() PixelAt(box, 150, 40) = Color.White.ToArgb())
                      Assert.Equal(Color.White.ToArgb(), PixelAt(box, 150, 40))
                  End Sub)
    End Sub

    <Fact>
    Sub Countdown()
        ' A "time" inside a round shows the bare number. After roundOver the same message counts
        ' down to the next round with a text in front.
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      server.Send("startDraw#ABC#bob~1~2~Haus")
                      server.Send("time#ABC#42")
                      WaitFor(Function() main.timeLabel.Text = "42")
                      Assert.Equal("42", main.timeLabel.Text)
                      server.Send("roundOver#ABC#")
                      server.Send("time#ABC#4")
                      WaitFor(Function() main.timeLabel.Text <> "42")
                      Assert.Equal("Nächste Runde in: 4", main.timeLabel.Text)
                  End Sub)
    End Sub

    <Fact>
    Sub Hint()
        ' hint fields are index~letter, and the index counts from 0. So "2~u" replaces the third
        ' "_" of "_ _ _ _ ", giving "_ _ u _ ".
        RunInRoom("bob", "ABC",
                  Sub(server, main)
                      server.Send("startDraw#ABC#anna~1~2~Haus")
                      server.Send("hint#ABC#2~u")
                      WaitFor(Function() main.solutionLabel.Text.StartsWith("_ _ u"))
                      Assert.Equal("_ _ u _ ", main.solutionLabel.Text)
                  End Sub)
    End Sub

    <Fact>
    Sub RoundOver()
        ' The scores are sent first so that the scoreboard shown at roundOver has rows.
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      server.Send("reloadPlayers#ABC#anna*2~bob*5")
                      server.Send("startDraw#ABC#anna~1~2~Haus")
                      WaitFor(Function() main.currentDrawer)
                      ' A MouseDown by the drawer starts drawTimer, and roundOver must stop it
                      ' again.
                      Fire(main.drawForm.drawBox, "MouseDown", LeftButton(10, 10))
                      server.Send("roundOver#ABC#")
                      Dim board = Forms.scoreboardForm
                      ' At round end the scoreboard takes gamePanel, and the reset button turns
                      ' off.
                      WaitFor(Function() main.gamePanel.Controls.Contains(board))
                      Assert.Equal("Punktestand", board.Label7.Text)
                      Assert.Equal(Rows("anna", "bob"), board.playerLabel.Text)
                      Assert.Equal(Rows("2", "5"), board.scoreLabel.Text)
                      Assert.Equal("Runde vorbei! Der nächste muss mahlen!", main.infoLabel.Text)
                      Assert.False(main.picResetButton.Enabled)
                      Assert.False(main.drawForm.drawTimer.Enabled)
                  End Sub)
    End Sub

    ' For the admin, who created the room, and for a player who joined it.
    <Fact>
    Sub GameEnd()
        ' Nothing creates the room, so anna is its admin; "ABC" joins it as a plain player. Each
        ' pass runs as its own UI test with new forms.
        For Each code In {Nothing, "ABC"}
            RunInRoom("anna", code,
                      Sub(server, main)
                          main.startForm.startButton.PerformClick()
                          server.Send("startDraw#ABC#anna~1~2~Haus")
                          ' The test waits for the draw form, so that endGame really switches back
                          ' from a running game.
                          WaitFor(Function() main.gamePanel.Controls.Contains(main.drawForm))
                          server.Send("endGame#ABC#")
                          WaitFor(Function() main.gamePanel.Controls.Contains(main.startForm))
                          Assert.Same(main.startForm, main.gamePanel.Controls(0))
                          Assert.Equal("ABC", main.startForm.roomNameLabel2.Text)
                          ' Back on the start form, only the admin gets the settings panel and an
                          ' enabled start button again.
                          Assert.Equal(code Is Nothing, main.startForm.settingsPanel.Visible)
                          Assert.Equal(code Is Nothing, main.startForm.startButton.Enabled)
                      End Sub)
        Next
    End Sub

    <Fact>
    Sub CopyRoomCode()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      ' A click on the room code puts that code on the clipboard.
                      Fire(main.startForm.roomNameLabel2, "Click", EventArgs.Empty)
                      Assert.Equal("ABC", Clipboard.GetText())
                  End Sub)
    End Sub

    <Fact>
    Sub InfoAndErrorLine()
        RunInRoom("anna", Nothing,
                  Sub(server, main)
                      ' Both lines must still show their text after one second and be empty again
                      ' within the next five.
                      main.showInfo("Willkommen")
                      main.showError("Fehler")
                      ' The condition never holds, so this call only runs the UI thread for one
                      ' second.
                      WaitFor(Function() False, 1)
                      Assert.Equal("Willkommen", main.infoLabel.Text)
                      Assert.Equal("Fehler", main.errorLabel.Text)
                      WaitFor(Function() main.infoLabel.Text = "" AndAlso main.errorLabel.Text = "")
                      Assert.Equal("", main.infoLabel.Text & main.errorLabel.Text)
                      ' A method the client does not know shows "Keine Methode gefunden!" followed
                      ' by the whole received line on the error line.
                      server.Send("paint#ABC#1~2")
                      WaitFor(Function() main.errorLabel.Text <> "")
                      Assert.Equal("Keine Methode gefunden!paint#ABC#1~2", main.errorLabel.Text)
                      ' Clicking the error line opens a MsgBox with the same text. MessageShownBy
                      ' reads that text and closes the box.
                      Assert.Equal(main.errorLabel.Text, MessageShownBy(Sub() Fire(main.errorLabel, "Click", EventArgs.Empty)))
                  End Sub)
    End Sub
End Class
