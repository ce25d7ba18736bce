''' <summary>
''' Shows one chat line in Form1's message panel. The constructor moves every message already in
''' nachrichtenListe up by its own height, then places itself at the bottom of the panel. The time
''' it was posted is shown as a tooltip.
''' </summary>
Public Class nachricht
    Inherits UserControl

    ''' <summary>
    ''' Shared counter that gives each message a sequential id, starting from 0.
    ''' </summary>
    Private Shared anzahl As Object = 0
    Public id As Object
    Public msg As String
    Public guesser As String
    Public col As Color

    Public Sub New(m As String, g As String)
        InitializeComponent()

        id = anzahl
        anzahl += 1
        msg = m
        guesser = g
        For Each n In Form1.nachrichtenListe
            n.Location = New Point(n.Location.X, n.Location.Y - Me.Height)
        Next
        Me.Location = New Point(0, Form1.nachrichtenPanel.Height - Me.Height)
        nachrichtLabel.Text = msg
        benutzernameLabel.Text = guesser
        Form1.nachrichtenPanel.Controls.Add(Me)

        ToolTip1.SetToolTip(Me, My.Computer.Clock.LocalTime.ToShortTimeString)
    End Sub

    Private Sub nachricht_MouseHover(sender As Object, e As EventArgs) Handles benutzernameLabel.MouseHover, nachrichtLabel.MouseHover, MyBase.MouseHover
        ' The labels cover the message, so hovering over them shows its time as well.
        ToolTip1.SetToolTip(sender, ToolTip1.GetToolTip(Me))
    End Sub

End Class
