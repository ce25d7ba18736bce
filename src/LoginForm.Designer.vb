<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LoginForm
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
        Me.usernameTextBox = New System.Windows.Forms.TextBox()
        Me.closeButton = New System.Windows.Forms.Button()
        Me.roomTextBox = New System.Windows.Forms.TextBox()
        Me.usernameLabel = New System.Windows.Forms.Label()
        Me.roomLabel = New System.Windows.Forms.Label()
        Me.okButton = New System.Windows.Forms.Button()
        Me.joinRoomRadioButton = New System.Windows.Forms.RadioButton()
        Me.createRoomRadioButton = New System.Windows.Forms.RadioButton()
        Me.SuspendLayout()
        '
        'usernameTextBox
        '
        Me.usernameTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.usernameTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.usernameTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usernameTextBox.ForeColor = System.Drawing.Color.White
        Me.usernameTextBox.Location = New System.Drawing.Point(191, 56)
        Me.usernameTextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.usernameTextBox.MaxLength = 16
        Me.usernameTextBox.Name = "usernameTextBox"
        Me.usernameTextBox.ShortcutsEnabled = False
        Me.usernameTextBox.Size = New System.Drawing.Size(239, 29)
        Me.usernameTextBox.TabIndex = 1
        '
        'closeButton
        '
        Me.closeButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.closeButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.closeButton.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.closeButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.closeButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.closeButton.Location = New System.Drawing.Point(459, 267)
        Me.closeButton.Margin = New System.Windows.Forms.Padding(0)
        Me.closeButton.Name = "closeButton"
        Me.closeButton.Size = New System.Drawing.Size(156, 36)
        Me.closeButton.TabIndex = 6
        Me.closeButton.Text = "Abbrechen"
        Me.closeButton.UseVisualStyleBackColor = False
        '
        'roomTextBox
        '
        Me.roomTextBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.roomTextBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.roomTextBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roomTextBox.ForeColor = System.Drawing.Color.White
        Me.roomTextBox.Location = New System.Drawing.Point(191, 148)
        Me.roomTextBox.Margin = New System.Windows.Forms.Padding(0)
        Me.roomTextBox.MaxLength = 3
        Me.roomTextBox.Name = "roomTextBox"
        Me.roomTextBox.Size = New System.Drawing.Size(239, 29)
        Me.roomTextBox.TabIndex = 2
        '
        'usernameLabel
        '
        Me.usernameLabel.AutoSize = True
        Me.usernameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usernameLabel.Location = New System.Drawing.Point(186, 27)
        Me.usernameLabel.Name = "usernameLabel"
        Me.usernameLabel.Size = New System.Drawing.Size(168, 29)
        Me.usernameLabel.TabIndex = 100
        Me.usernameLabel.Text = "Benutzername"
        '
        'roomLabel
        '
        Me.roomLabel.AutoSize = True
        Me.roomLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roomLabel.Location = New System.Drawing.Point(186, 119)
        Me.roomLabel.Name = "roomLabel"
        Me.roomLabel.Size = New System.Drawing.Size(76, 29)
        Me.roomLabel.TabIndex = 100
        Me.roomLabel.Text = "Raum"
        '
        'okButton
        '
        Me.okButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.okButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.okButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.okButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.okButton.Location = New System.Drawing.Point(9, 267)
        Me.okButton.Margin = New System.Windows.Forms.Padding(0)
        Me.okButton.Name = "okButton"
        Me.okButton.Size = New System.Drawing.Size(156, 36)
        Me.okButton.TabIndex = 5
        Me.okButton.Text = "Loslegen"
        Me.okButton.UseVisualStyleBackColor = False
        '
        'joinRoomRadioButton
        '
        Me.joinRoomRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.joinRoomRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.joinRoomRadioButton.Checked = True
        Me.joinRoomRadioButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.joinRoomRadioButton.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.joinRoomRadioButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.joinRoomRadioButton.Location = New System.Drawing.Point(135, 213)
        Me.joinRoomRadioButton.Name = "joinRoomRadioButton"
        Me.joinRoomRadioButton.Size = New System.Drawing.Size(156, 36)
        Me.joinRoomRadioButton.TabIndex = 3
        Me.joinRoomRadioButton.TabStop = True
        Me.joinRoomRadioButton.Text = "Raum beitreten"
        Me.joinRoomRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.joinRoomRadioButton.UseVisualStyleBackColor = True
        '
        'createRoomRadioButton
        '
        Me.createRoomRadioButton.Appearance = System.Windows.Forms.Appearance.Button
        Me.createRoomRadioButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.createRoomRadioButton.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.createRoomRadioButton.FlatAppearance.CheckedBackColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(150, Byte), Integer))
        Me.createRoomRadioButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.createRoomRadioButton.Location = New System.Drawing.Point(325, 213)
        Me.createRoomRadioButton.Name = "createRoomRadioButton"
        Me.createRoomRadioButton.Size = New System.Drawing.Size(156, 36)
        Me.createRoomRadioButton.TabIndex = 4
        Me.createRoomRadioButton.Text = "Raum erstellen"
        Me.createRoomRadioButton.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.createRoomRadioButton.UseVisualStyleBackColor = True
        '
        'LoginForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(11.0!, 24.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.CancelButton = Me.closeButton
        Me.ClientSize = New System.Drawing.Size(624, 321)
        Me.Controls.Add(Me.createRoomRadioButton)
        Me.Controls.Add(Me.joinRoomRadioButton)
        Me.Controls.Add(Me.okButton)
        Me.Controls.Add(Me.roomLabel)
        Me.Controls.Add(Me.usernameLabel)
        Me.Controls.Add(Me.closeButton)
        Me.Controls.Add(Me.roomTextBox)
        Me.Controls.Add(Me.usernameTextBox)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(6)
        Me.Name = "LoginForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Login"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents usernameTextBox As TextBox
    Friend WithEvents closeButton As Button
    Friend WithEvents roomTextBox As TextBox
    Friend WithEvents usernameLabel As Label
    Friend WithEvents roomLabel As Label
    Friend WithEvents okButton As Button
    Friend WithEvents joinRoomRadioButton As RadioButton
    Friend WithEvents createRoomRadioButton As RadioButton
End Class
