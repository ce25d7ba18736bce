Public Class drawForm
    Public Shared draw As Graphics

    Dim lastPos As New Point

    Public Sub New()

        MyBase.New()
        'Funktion zum erstellen des Malfeldes
        InitializeComponent()
        draw = drawBox.CreateGraphics
    End Sub
    ' Under Mono, the canvas gets a new window each time its screen is shown again, and the old
    ' Graphics would paint nowhere.
    Private Sub drawBox_HandleCreated(sender As Object, e As EventArgs) Handles drawBox.HandleCreated
        draw = drawBox.CreateGraphics
    End Sub

    ' Under Mono, a press on the canvas reaches this hosted form as WM_PARENTNOTIFY, or, while the
    ' canvas is disabled for a guesser, as WM_LBUTTONDOWN; the form answers either by repainting
    ' itself, which wiped the strokes drawn so far; so both stop here.
    Protected Overrides Sub WndProc(ByRef m As Message)
        If m.Msg = &H201 OrElse m.Msg = &H210 AndAlso (m.WParam.ToInt32 And &HFFFF) = &H201 Then Return
        MyBase.WndProc(m)
    End Sub

    Private Sub drawBox_MouseDown(sender As Object, e As MouseEventArgs) Handles drawBox.MouseDown
        If Form1.currentDrawer Then
            drawTimer.Start()
        End If
    End Sub

    Private Sub drawBox_MouseUp(sender As Object, e As MouseEventArgs) Handles drawBox.MouseUp
        ' Resetting here keeps the next stroke from joining this one.
        lastPos = New Point
        drawTimer.Stop()
    End Sub

    Private Sub drawTimer_Tick(sender As Object, e As EventArgs) Handles drawTimer.Tick
        Dim pos As Point = drawBox.PointToClient(MousePosition)

        ' The empty point means "no previous position", so the first tick of a stroke draws only a
        ' dot.
        If lastPos = New Point Then lastPos = pos
        draw.DrawLine(Form1.drawPen, pos, lastPos)
        ' The filled circle rounds the joints between segments.
        Using brush As New SolidBrush(Form1.drawPen.Color)
            draw.FillEllipse(brush, pos.X - Form1.drawPen.Width / 2, pos.Y - Form1.drawPen.Width / 2, Form1.drawPen.Width, Form1.drawPen.Width)
        End Using
        Form1.connection.send("drawLineIn", New String() {pos.X.ToString, pos.Y.ToString, lastPos.X.ToString, lastPos.Y.ToString, Form1.drawPen.Color.ToString, Form1.drawPen.Width.ToString})
        lastPos = pos
    End Sub

    Public Sub drawLineOut()
        With Form1
            ' Fields arrive in the order drawTimer_Tick sends them: x, y, last x, last y, colour
            ' text, width.
            Dim feldInhalte = Form1.feld(2).Split("~"c)
            ' Strips the "Color [...]" wrapper that Color.ToString adds, leaving the name.
            Using tempDrawPen = New Pen(Color.FromName(feldInhalte(4).Replace("Color [", "").Replace("]", "")), CInt(feldInhalte(5))), brush As New SolidBrush(tempDrawPen.Color)

                draw.DrawLine(tempDrawPen, CInt(feldInhalte(0)), CInt(feldInhalte(1)), CInt(feldInhalte(2)), CInt(feldInhalte(3)))
                draw.FillEllipse(brush, CInt(feldInhalte(0)) - tempDrawPen.Width / 2, CInt(feldInhalte(1)) - tempDrawPen.Width / 2, tempDrawPen.Width, tempDrawPen.Width)
            End Using
        End With
    End Sub

    Public Sub clearDraw()
        draw.Clear(Color.White)
    End Sub
End Class
