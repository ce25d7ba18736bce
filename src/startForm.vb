''' <summary>
''' Lobby form: its start button stores the chosen round count in Form1 and sends a startGame
''' request with rounds and round time through Form1's connection.
''' </summary>
Public Class startForm
    Private Sub startButton_Click(sender As Object, e As EventArgs) Handles startButton.Click
        ' Disabled before sending; this form's code never re-enables it.
        startButton.Enabled = False
        Form1.roundCount = anzahlRundenComboBox.SelectedItem
        Form1.connection.send("startGame", {CStr(Form1.roundCount), zeitRundenComboBox.SelectedItem.ToString()})
    End Sub

    Private Sub roomNameLabel2_Click(sender As Object, e As EventArgs) Handles roomNameLabel2.Click
        ' Copies the clicked label's text to the clipboard, then sets the label to Form1.room.
        My.Computer.Clipboard.SetText(sender.text)
        roomNameLabel2.Text = Form1.room
    End Sub

    Private Sub startForm_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Index 3 preselects the fourth entry of each combo box when the form first appears.
        anzahlRundenComboBox.SelectedIndex = 3
        zeitRundenComboBox.SelectedIndex = 3
    End Sub
End Class
