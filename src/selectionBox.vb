Public Class selectionBox
    Inherits UserControl

    Public value
    Dim startVal
    Dim endVal
    Dim count

    WithEvents lbl As New Label
    Public labelList As New List(Of Label)

    ''' <summary>
    ''' standardVal must be numeric text, because it is compared with and subtracted from integers.
    ''' </summary>
    Public Sub New(standardVal As String, sVal As Integer, eVal As Integer, locat As Point)

        ' Dieser Aufruf ist für den Designer erforderlich.
        InitializeComponent()
        Me.Location = locat
        ' Fügen Sie Initialisierungen nach dem InitializeComponent()-Aufruf hinzu.
        value = standardVal
        startVal = sVal
        endVal = eVal
        count = endVal - startVal
        For i = startVal To endVal

            labelList.Add(New Label)

            With labelList(i - startVal)

                AddHandler .Click, AddressOf selection_Click
                .BackColor = Color.Beige
                .Name = "Label" & i
                .AutoSize = False
                .Size = New Size(70, 40)
                .FlatStyle = FlatStyle.Flat
                .TextAlign = ContentAlignment.MiddleCenter
                .Text = i
                .Visible = False
                ' Only the values value-1, value and value+1 are shown, each 40 px apart, from the
                ' top row of value-1.
                If i >= value - 1 Then
                    If Not i >= value + 2 Then
                        .Location = New Point(0, (i - value + 1) * 40)
                        .Visible = True
                    End If

                End If
            End With
            Me.Controls.Add(labelList(i - startVal))

        Next

    End Sub

    Private Sub selection_Click(sender As Object, e As EventArgs) Handles lbl.Click
        MsgBox(sender.name)
    End Sub

End Class
