' One test per job of ../shared/JOBS.md that a test can reach, through the client's own forms.
Public Class JobTests
    <Fact>
    Sub CreateRoom()
        RunUi(Sub()
                  Using server As New FakeServer
                      ClickLoslegen("anna")
                      Assert.Equal("createRoom#True~True~anna~", server.ReadLine())
                      server.Send("roomCreated#XY7#XY7")
                      Dim main = Forms.Form1
                      WaitFor(Function() main.roomNameLabel.Text = "Raum: XY7")
                      Assert.Equal("Raum: XY7", main.roomNameLabel.Text)
                      Assert.Equal("Du: anna", main.usernameLabel.Text)
                      Assert.Equal("XY7", main.startForm.roomNameLabel2.Text)
                      Assert.True(main.Visible)
                      Assert.True(main.startForm.settingsPanel.Visible)
                      Assert.True(main.startForm.startButton.Enabled)
                  End Using
              End Sub)
    End Sub
End Class
