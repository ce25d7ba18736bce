Public Class LoginForm

    Private Sub okButton_Click(sender As Object, e As EventArgs) Handles okButton.Click

        Dim form As Form1 = Form1 ' Gets the default instance of the main form

        If createRoomRadioButton.Checked Then ' Checks if "Create a Room" is checked

            If usernameTextBox.Text = "" Then

                usernameTextBox.BackColor = Color.Red
                Return

            Else

                ' The flags are set before sending so the createRoom request carries True for
                ' both.
                form.connection.connect() ' Connects to Server
                form.roomAdmin = True ' Sets form as room Admin
                form.roomCreated = True ' Sets room to be created
                form.connection.send("createRoom", {form.roomCreated, form.roomAdmin, usernameTextBox.Text}) ' Sends informations for creating a room to the server.

            End If
        Else

            If usernameTextBox.Text = "" Then ' Checks if username is |""| and if "JoinRoom" is checked

                usernameTextBox.BackColor = Color.Red
                Return

            Else


                ' roomTextBox has MaxLength 3, so typed codes cannot be longer; this check rejects
                ' shorter or empty codes.
                If roomTextBox.Text.Length <> 3 Then ' Makes sure that roomNumber is always 3-characters long

                    roomTextBox.BackColor = Color.Red
                    Return

                Else

                    ' roomCreated and roomAdmin are not set on this path, so the join request
                    ' carries whatever Form1 already holds.
                    form.connection.connect() ' Connects to Server
                    form.connection.send("joinRoom", {form.roomCreated, form.roomAdmin, usernameTextBox.Text, roomTextBox.Text}) ' Sends informations for joining a room to the server

                End If
            End If
        End If

        form.Show() ' Shows Form.
        form.benutzer = usernameTextBox.Text ' Sets user name
        form.usernameLabel.Text = "Du: " & form.benutzer
        form = Nothing

    End Sub

    Private Sub closeButton_Click(sender As Object, e As EventArgs) Handles closeButton.Click

        Me.Close() ' Closes the form

    End Sub

    Private Sub TextBox_TextChanged(sender As Object, e As EventArgs) Handles usernameTextBox.TextChanged, roomTextBox.TextChanged

        ' Editing either box clears the red mark on both.
        usernameTextBox.BackColor = Color.FromArgb(100, 100, 100) ' Sets backcolor
        roomTextBox.BackColor = Color.FromArgb(100, 100, 100) ' Sets Backcolor

    End Sub

    Private Sub createRoomRadioButton_CheckedChanged(sender As Object, e As EventArgs) Handles createRoomRadioButton.CheckedChanged

        If createRoomRadioButton.Checked Then

            roomLabel.Visible = False
            roomTextBox.Visible = False

        Else

            roomLabel.Visible = True
            roomTextBox.Visible = True

        End If
    End Sub

    Private Sub usernameTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles usernameTextBox.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then

            e.Handled = True

            ' Enter without a room code switches to creating a room, which hides the room box.
            If roomTextBox.Text = "" Then

                createRoomRadioButton.Checked = True
                joinRoomRadioButton.Checked = False
                createRoomRadioButton.Focus()

            Else

                roomTextBox.Focus()

            End If
        End If
    End Sub

    Private Sub roomTextBox_KeyPress(sender As Object, e As KeyPressEventArgs) Handles roomTextBox.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then

            e.Handled = True

            If usernameTextBox.Text <> "" Then

                ' The handler ignores sender and e, so placeholder arguments are enough.
                okButton_Click(New Object, New EventArgs)

            Else

                usernameTextBox.Focus()

            End If
        End If
    End Sub

    Private Sub createRoomRadioButton_KeyPress(sender As Object, e As KeyPressEventArgs) Handles createRoomRadioButton.KeyPress

        If e.KeyChar = Chr(Keys.Enter) Then

            ' Only the create button submits on Enter; the join button has no such handler.
            okButton_Click(New Object, New EventArgs)

        End If
    End Sub
End Class
