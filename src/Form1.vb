' Main window of a drawing-and-guessing chat client. It holds the session and game state that
' other forms and the Methods module share, and it reads one server line at a time on a
' BackgroundWorker. The completion handler then dispatches that line on the UI thread. Colour
' buttons, the eraser and the track bar all set one shared Pen. Sub-forms are shown inside
' gamePanel through switchPanel, and the info and error labels clear themselves on timers.
Imports System.IO


Public Class Form1
    Public nachrichtenListe As New Stack(Of nachricht)

    ''' <summary>
    ''' benutzer is sent as the author name with every chat message.
    ''' </summary>
    Public benutzer, room As Object
    Public roomAdmin As Object = False
    Public roomCreated As Object = False
    Public connection As New TCP

    'Spielrealted
    Public roundCount, currentRound, currentWord As Object
    Public currentDrawerName As String
    Public currentDrawer, betweenRounds As Boolean
    Public drawPen As New Pen(Color.Black, 6)
    ''' <summary>
    ''' Message is written on the worker thread and read in RunWorkerCompleted, which runs only
    ''' after DoWork has finished.
    ''' </summary>
    Dim Message
    ''' <summary>
    ''' feld holds the fields of the line being dispatched; it is set before the Select runs and is
    ''' Nothing otherwise.
    ''' </summary>
    Public feld() As String

    Public scoreboard As New Dictionary(Of String, Integer)
    Dim tt As New ToolTip

    'GamePanels

    Public drawForm As New drawForm
    Public startForm As New startForm
    Public scoreboardForm As New scoreboardForm

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'Setting up Program
        Me.colorButton_Click(Me.Button3, New EventArgs)
        receiver.WorkerSupportsCancellation = True
        ' This starts the read loop; each completion starts the next read.
        receiver.RunWorkerAsync()
        Me.Visible = False

        'Startscreen
        If Not roomCreated Then
            startForm.startButton.Enabled = False

        Else
            Me.startForm.Controls.Add(New selectionBox("5", 0, 9, New Point(505, 467)))
        End If
        tt.SetToolTip(startForm.roomNameLabel2, "Klick zum kopieren")

        'Wechselt zum 1.Panel

        Me.switchPanel(Me.startForm)

    End Sub

    Private Sub send_Click(sender As Object, e As EventArgs) Handles send.Click
        TextBox1.Focus()
        ' Empty input sends nothing.
        If TextBox1.Text = "" Then Exit Sub
        connection.send("message", New String() {benutzer, TextBox1.Text})
        TextBox1.Clear()
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If e.KeyChar = Chr(Keys.Enter) Then
            ' Marking the key as handled keeps the Enter character out of the text box.
            e.Handled = True
            Me.send_Click(New Object, New EventArgs)
        End If
    End Sub


    Private Sub colorButton_Click(sender As Object, e As EventArgs) Handles Button1.Click, Button14.Click, Button13.Click, Button17.Click, Button18.Click, Button16.Click, Button15.Click, Button12.Click, Button11.Click, Button10.Click, Button9.Click, Button8.Click, Button7.Click, Button6.Click, Button5.Click, Button4.Click, Button3.Click, Button2.Click, eraseButton.Click

        Try
            ' All buttons lose their border, so only the clicked one carries the red highlight.
            For Each b As Button In Me.colorPanel.Controls.OfType(Of Button)
                b.FlatAppearance.BorderSize = 0
            Next
        Catch ex As Exception
        End Try
        sender.FlatAppearance.BorderSize = 1
        sender.FlatAppearance.BorderColor = Color.Red

        If sender Is eraseButton Then
            drawPen.Color = drawForm.drawBox.BackColor
            ' The eraser paints in the canvas background colour at twice the normal width: a track
            ' bar value of 3 gives a width of 6 for a colour and 12 for the eraser.
            drawPen.Width = penSizeTrackBar.Value * 2 * 2

        Else
            drawPen.Color = sender.backcolor
            drawPen.Width = penSizeTrackBar.Value * 2

        End If
    End Sub
    Private Sub picResetButton_Click(sender As Object, e As EventArgs) Handles picResetButton.Click
        ' Nothing is cleared here; the canvas clears only when an incoming clearDraw line is
        ' dispatched.
        connection.send("clearDraw", {})
    End Sub

    Private Sub penSizeTrackBar_Scroll(sender As Object, e As EventArgs) Handles penSizeTrackBar.Scroll
        drawPen.Width = penSizeTrackBar.Value * 2
        ' A border size of 1 on the eraser button means the eraser is selected, as
        ' colorButton_Click sets it.
        If eraseButton.FlatAppearance.BorderSize = 1 Then drawPen.Width *= 2
    End Sub

    Public Sub playerLabel_Click(sender As Object, e As EventArgs) Handles playerLabel.MouseClick, playerPanel.MouseClick
        ' The panel toggles between a collapsed height of 40 px and a height that ends 10 px below
        ' Methods.pLabel.
        If Not playerPanel.Height > 40 Then
            playerPanel.Height = Methods.pLabel.Location.Y + Methods.pLabel.Height + 10
        Else
            playerPanel.Height = 40
        End If
    End Sub

#Region "Worker/RunWorkerCompleted"
    Public Sub receiver_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles receiver.DoWork
        Try
            ' Runs on the worker thread. A Nothing result is the end of the stream: the server has
            ' closed the connection, and it is lost as when the stream breaks.
            Message = connection.Reader.ReadLine()
            ' Setting Message to "" means that if the worker still completes, the split yields one
            ' field and nothing is dispatched.
            If Message Is Nothing Then Message = "" : Throw New IOException("Der Server hat die Verbindung geschlossen.")
        Catch nullString As NullReferenceException
        Catch ioEx As IOException
            MsgBox("Die Verbindung zum Server wurde verloren!" & vbCrLf & "Programm wird geschlossen...", Title:="Beende" & vbCrLf & ioEx.ToString)
            Application.Exit()
        Catch ex As Exception
            ' The label belongs to the UI thread, so it is updated through Invoke.
            Invoke(Sub() errorLabel.Text = ex.ToString)
        End Try
    End Sub

    Private Sub receiver_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles receiver.RunWorkerCompleted
        feld = Message.split("#")

        ' Lines without "#" give one field and are ignored; for example, "time#42" gives
        ' {"time","42"} and calls Methods.time.
        If feld.Length > 1 Then
            Select Case feld(0)
                Case "drawLineOut"
                    drawForm.drawLineOut()
                Case "reloadPlayers"
                    Methods.reloadPlayers()
                Case "roomCreated"
                    Methods.roomCreated()
                Case "roomJoined"
                    Methods.roomJoined()
                Case "startDraw"
                    Methods.startDraw()
                Case "time"
                    Methods.time()
                Case "roundOver"
                    Methods.roundOver()
                Case "messageOut"
                    Methods.messageOut()
                Case "endGame"
                    Methods.endGame()
                Case "clearDraw"
                    drawForm.clearDraw()
                Case "hint"
                    Methods.hint()

                Case Else
                    errorLabel.Text = "Keine Methode gefunden!" + Message

            End Select
        End If

        feld = Nothing
        Message = ""

        ' The next read starts only after the handler has returned, so incoming lines are handled
        ' strictly one at a time.
        receiver.RunWorkerAsync()
    End Sub
#End Region

    Private Sub errorInfoLabel_Click(sender As Object, e As EventArgs) Handles errorLabel.Click, infoLabel.Click
        MsgBox(sender.text)
    End Sub

    Public Sub showInfo(msg As String)

        ' Tag counts timer ticks; resetting it gives each new message a full three ticks before
        ' the label is cleared.
        infoTimer.Tag = 0
        infoLabel.Text = msg
        infoTimer.Start()
    End Sub

    Public Sub showError(msg As String)

        errorTimer.Tag = 0
        errorLabel.Text = msg
        errorTimer.Start()
    End Sub

    Private Sub infoTimer_Tick(sender As Object, e As EventArgs) Handles infoTimer.Tick
        infoTimer.Tag += 1
        If infoTimer.Tag >= 3 Then
            infoLabel.Text = ""
            infoTimer.Stop()
        End If
    End Sub

    Private Sub errorTimer_Tick(sender As Object, e As EventArgs) Handles errorTimer.Tick
        errorTimer.Tag += 1
        If errorTimer.Tag >= 3 Then
            errorLabel.Text = ""
            errorTimer.Stop()
        End If
    End Sub

#Region "SwitchPanel"

    Public Sub switchPanel(panel As Form)

        gamePanel.Controls.Clear()
        ' A Form must stop being top-level before it can be added as a child control.
        panel.TopLevel = False
        Me.gamePanel.Controls.Add(panel)
        panel.Location = New Point(0, 0)
        panel.Show()
    End Sub
#End Region

    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Under Mono, Application.Exit raises FormClosing again, so it is not called a second time.
        If e.CloseReason <> CloseReason.ApplicationExitCall Then Application.Exit()
    End Sub
End Class
