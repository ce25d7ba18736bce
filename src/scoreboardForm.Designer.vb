<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class scoreboardForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Wird vom Windows Form-Designer benötigt.
    Private components As System.ComponentModel.IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.closeScoreboard = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.middlePanel = New System.Windows.Forms.Panel()
        Me.scoreLabel = New System.Windows.Forms.Label()
        Me.playerLabel = New System.Windows.Forms.Label()
        Me.middlePanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'closeScoreboard
        '
        Me.closeScoreboard.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closeScoreboard.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.closeScoreboard.FlatAppearance.BorderSize = 0
        Me.closeScoreboard.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.closeScoreboard.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeScoreboard.Location = New System.Drawing.Point(-322, 18)
        Me.closeScoreboard.Margin = New System.Windows.Forms.Padding(0)
        Me.closeScoreboard.Name = "closeScoreboard"
        Me.closeScoreboard.Size = New System.Drawing.Size(184, 36)
        Me.closeScoreboard.TabIndex = 34
        Me.closeScoreboard.Text = "Nächste Runde"
        Me.closeScoreboard.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(364, 48)
        Me.Label7.Margin = New System.Windows.Forms.Padding(0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(145, 29)
        Me.Label7.TabIndex = 33
        Me.Label7.Text = "Punktestand"
        '
        'middlePanel
        '
        Me.middlePanel.Controls.Add(Me.scoreLabel)
        Me.middlePanel.Controls.Add(Me.playerLabel)
        Me.middlePanel.Location = New System.Drawing.Point(251, 129)
        Me.middlePanel.Name = "middlePanel"
        Me.middlePanel.Size = New System.Drawing.Size(365, 257)
        Me.middlePanel.TabIndex = 35
        '
        'scoreLabel
        '
        Me.scoreLabel.AutoSize = True
        Me.scoreLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.scoreLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.scoreLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scoreLabel.Location = New System.Drawing.Point(316, 16)
        Me.scoreLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.scoreLabel.Name = "scoreLabel"
        Me.scoreLabel.Size = New System.Drawing.Size(30, 29)
        Me.scoreLabel.TabIndex = 4
        Me.scoreLabel.Text = "X"
        '
        'playerLabel
        '
        Me.playerLabel.AutoSize = True
        Me.playerLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.playerLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.playerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playerLabel.Location = New System.Drawing.Point(20, 16)
        Me.playerLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.playerLabel.Name = "playerLabel"
        Me.playerLabel.Size = New System.Drawing.Size(119, 29)
        Me.playerLabel.TabIndex = 3
        Me.playerLabel.Text = "Mitspieler"
        '
        'scoreboardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(906, 601)
        Me.Controls.Add(Me.middlePanel)
        Me.Controls.Add(Me.closeScoreboard)
        Me.Controls.Add(Me.Label7)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "scoreboardForm"
        Me.Text = "endScoreboard"
        Me.middlePanel.ResumeLayout(False)
        Me.middlePanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents closeScoreboard As Button
    Friend WithEvents Label7 As Label
    Friend WithEvents middlePanel As Panel
    Friend WithEvents scoreLabel As Label
    Friend WithEvents playerLabel As Label
End Class
