''' <summary>
''' Applies server replies to the game window: each handler splits the payload in Form1.feld(2) on
''' "~" and writes its fields into Form1's state and controls. The handlers share Form1's state, so
''' their order matters. roomCreated or roomJoined must set benutzer before startDraw compares it
''' with the drawer, and startDraw sets currentDrawerName before setSolutionLabel reads it.
''' betweenRounds, set by roundOver and cleared by startDraw, decides how time shows its number, and
''' hint edits the masked word that setSolutionLabel builds.
''' </summary>
Module Methods

    Public Sub roomCreated()
        Form1.benutzer = LoginForm.usernameTextBox.Text
        LoginForm.Close()
        Form1.Visible = True
        With Form1
            ' The first field of the payload is the room name.
            Dim response = .feld(2).Split("~")
            .room = response(0)
            .roomNameLabel.Text = "Raum: " & response(0)
            .startForm.roomNameLabel2.Text = response(0)
        End With
    End Sub
    Public Sub roomJoined()
        With Form1
            .benutzer = LoginForm.usernameTextBox.Text
            Dim response = .feld(2).Split("~")
            ' Field 0 is Boolean text telling whether the room exists, and only then does field 1
            ' carry the room name.
            If CBool(response(0)) = True Then
                LoginForm.Close()
                .room = response(1)
                .roomNameLabel.Text = "Raum: " & response(1)
                .startForm.roomNameLabel2.Text = response(1)
                .Visible = True
                .startForm.settingsPanel.Visible = False
            Else
                ' Under Mono, a MsgBox after Close, and so after Application.Exit, returns at once
                ' without showing, so the message comes first.
                MsgBox("Ungültiger Raum!")
                .Close()
            End If
        End With

    End Sub
    Public Sub startDraw()
        With Form1
            .switchPanel(.drawForm)
            ' The fields are the drawer's name, the current round, the round count and the word,
            ' in that order.
            Dim response = .feld(2).Split("~")

            .currentDrawerName = response(0)
            ' Only the player whose login name matches the drawer may draw or clear the picture.
            If .currentDrawerName = .benutzer Then
                .drawForm.drawBox.Enabled = True
                .picResetButton.Enabled = True
                .currentDrawer = True
            Else
                .drawForm.drawBox.Enabled = False
                .picResetButton.Enabled = False
                .currentDrawer = False
            End If
            .drawerLabel.Text = "Es mahlt: " & .currentDrawerName

            .currentRound = response(1)
            .roundCount = response(2)
            .roundLabel.Text = "Runde: " & .currentRound & "/" & .roundCount

            .betweenRounds = False
            ' This call must come after currentDrawerName is set, because setSolutionLabel uses it
            ' to choose between the plain and the masked word.
            setSolutionLabel(response(3))

            .infoLabel.Text = ""

        End With
    End Sub

    Public Sub setSolutionLabel(word As String)
        Dim count As Integer = 0
        With Form1
            .currentWord = word
            count = word.Length
            ' Spaces are inserted from the back so that earlier indexes stay valid: "abc" becomes
            ' "ab c", then "a b c".
            For i = word.Length - 1 To 1 Step -1
                word = word.Insert(i, " ")
            Next
            ' Non-drawers see "_ " once per letter, so "abc" shows as "_ _ _ ". That gives two
            ' characters per letter, which hint depends on.
            If .currentDrawerName = .benutzer Then
                .solutionLabel.Text = word
            Else

                Dim str As String = ""
                For i = 0 To count - 1
                    str &= "_ "
                Next
                .solutionLabel.Text = str
            End If
        End With
    End Sub
    Public Sub time()

        Dim response = Form1.feld(2).Split("~")

        ' Between rounds the number is a countdown to the next round; otherwise it is shown on its
        ' own as the time left.
        If Form1.betweenRounds Then
            Form1.timeLabel.Text = "Nächste Runde in: " & response(0)
        Else
            Form1.timeLabel.Text = response(0)
        End If

    End Sub
    Public Sub roundOver()

        With Form1
            Dim response = .feld(2).Split("~")
            .picResetButton.Enabled = False
            .drawForm.drawTimer.Stop()
            .infoLabel.Text = "Runde vorbei! Der nächste muss mahlen!"
            ' Later time payloads show the next-round countdown until startDraw clears this flag.
            .betweenRounds = True
            .switchPanel(scoreboardForm)
        End With

    End Sub
    Public Sub endGame()

        With Form1
            Dim response = .feld(2).Split("~")
            .switchPanel(.startForm)
            ' Only the room admin gets the settings and the start button back.
            If .roomAdmin Then
                .startForm.settingsPanel.Visible = True
                .startForm.startButton.Enabled = True
            Else
                .startForm.settingsPanel.Visible = False
                .startForm.startButton.Enabled = False

            End If
        End With

    End Sub
    Public Sub reloadPlayers()
        With Form1
            Dim response = .feld(2).Split("~")

            'updating Dict
            .scoreboard.Clear()
            ' Each entry has the form name*score, and the score must parse as an integer for CInt.
            For Each pl In response
                Dim player = pl.Split("*")
                .scoreboard.Add(player(0), CInt(player(1)))
            Next

            'deleting labels
            For Each l As Label In .playerPanel.Controls.OfType(Of Label)()
                ' Every label except the panel heading is blanked, including pLabel and sLabel
                ' from the previous call.
                If Not l.Name = "playerLabel" Then
                    l.Text = ""
                End If
            Next

            Dim players As String = ""
            ' Both strings hold one line per player, which keeps names and scores on matching rows
            ' of the two labels.
            For Each p In .scoreboard.Keys
                players += p.ToString & vbNewLine
            Next
            Dim scores As String = ""
            For Each s In .scoreboard.Values
                scores += s.ToString & vbNewLine
            Next
            pLabel.Location = New Point(20, 50)
            pLabel.Size = New Size(200, 30)
            pLabel.AutoSize = True
            pLabel.FlatStyle = FlatStyle.Flat
            pLabel.Text = players

            pLabel.Font = New Font("Microsoft Sans Serif", 18, FontStyle.Regular, GraphicsUnit.Point, 0)
            ' Scores sit 250 px to the right of the names, at x = 270.
            sLabel.Location = New Point(pLabel.Location.X + 250, 50)
            sLabel.Size = New Size(30, 30)
            sLabel.AutoSize = True
            sLabel.FlatStyle = FlatStyle.Flat

            sLabel.Text = scores
            sLabel.Font = New Font("Microsoft Sans Serif", 18, FontStyle.Regular, GraphicsUnit.Point, 0)
            ' The same module-level labels are reused on every call, so repeated reloads create no
            ' new labels.
            .playerPanel.Controls.Add(pLabel)
            .playerPanel.Controls.Add(sLabel)
            scoreboardForm.setLabels()
            ' The panel is shrunk or grown to fit the names plus 10 px, but only when it is
            ' already taller than 40 px.
            If .playerPanel.Height > 40 Then
                .playerPanel.Height = pLabel.Location.Y + pLabel.Height + 10
            End If
        End With

    End Sub
    Public Sub hint()
        With Form1
            Dim response = .feld(2).Split("~")
            ' Field 0 is a letter index and field 1 the letter. With two characters per letter in
            ' the masked text, index 1 maps to position 2, so letter b turns "_ _ _ " into "_ b _
            ' ".
            .solutionLabel.Text = .solutionLabel.Text.Remove(CDbl(response(0)) * 2, 1)
            .solutionLabel.Text = .solutionLabel.Text.Insert(CDbl(response(0)) * 2, response(1))

        End With
    End Sub
    Public Sub messageOut()
        With Form1
            ' The nachricht constructor runs before Push, so it shifts only the older messages
            ' upward.
            Dim response = .feld(2).Split("~")
            'response(0)=username
            'response(1)=message
            .nachrichtenListe.Push(New nachricht(response(1), response(0)))
        End With
    End Sub

    ''' <summary>
    ''' These labels are shared across calls to reloadPlayers, which moves and refills them each
    ''' time.
    ''' </summary>
    Public WithEvents pLabel As Label = New Label()
    Public WithEvents sLabel As Label = New Label()

End Module
