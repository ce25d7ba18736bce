''' <summary>
''' When shown, copies the pLabel and sLabel texts into the displayed labels; closing removes it
''' from Form1 and shows settingsPanel again only for the room admin.
''' </summary>
Public Class scoreboardForm
    Private Sub closeScoreboard_Click(sender As Object, e As EventArgs) Handles closeScoreboard.Click 'StartForm (nach einer Runde)
        ' It is hosted inside Form1's controls, so removing it from there is what closes it.
        Form1.Controls.Remove(Me)
        If Form1.roomAdmin Then Form1.startForm.settingsPanel.Visible = True
    End Sub

    Private Sub scoreboardForm_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        setLabels()
    End Sub

    Sub setLabels()

        playerLabel.Text = pLabel.Text
        scoreLabel.Text = sLabel.Text

    End Sub
End Class
