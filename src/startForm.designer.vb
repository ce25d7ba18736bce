<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class startForm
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
        Me.settingsPanel = New System.Windows.Forms.Panel()
        Me.zeitRundenComboBox = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.startButton = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.anzahlRundenComboBox = New System.Windows.Forms.ComboBox()
        Me.roomNameLabel2 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.settingsPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'settingsPanel
        '
        Me.settingsPanel.Controls.Add(Me.zeitRundenComboBox)
        Me.settingsPanel.Controls.Add(Me.Label6)
        Me.settingsPanel.Controls.Add(Me.startButton)
        Me.settingsPanel.Controls.Add(Me.Label5)
        Me.settingsPanel.Controls.Add(Me.anzahlRundenComboBox)
        Me.settingsPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.settingsPanel.Location = New System.Drawing.Point(0, 370)
        Me.settingsPanel.Name = "settingsPanel"
        Me.settingsPanel.Size = New System.Drawing.Size(906, 231)
        Me.settingsPanel.TabIndex = 35
        '
        'zeitRundenComboBox
        '
        Me.zeitRundenComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.zeitRundenComboBox.DropDownHeight = 120
        Me.zeitRundenComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.zeitRundenComboBox.DropDownWidth = 50
        Me.zeitRundenComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.zeitRundenComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.zeitRundenComboBox.ForeColor = System.Drawing.Color.White
        Me.zeitRundenComboBox.IntegralHeight = False
        Me.zeitRundenComboBox.Items.AddRange(New Object() {"50", "60", "70", "80", "90", "100", "120"})
        Me.zeitRundenComboBox.Location = New System.Drawing.Point(706, 90)
        Me.zeitRundenComboBox.MaxDropDownItems = 10
        Me.zeitRundenComboBox.Name = "zeitRundenComboBox"
        Me.zeitRundenComboBox.Size = New System.Drawing.Size(66, 28)
        Me.zeitRundenComboBox.TabIndex = 31
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(518, 90)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(185, 29)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Zeit der Runden"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'startButton
        '
        Me.startButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.startButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.startButton.FlatAppearance.BorderSize = 0
        Me.startButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.startButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.startButton.Location = New System.Drawing.Point(362, 27)
        Me.startButton.Margin = New System.Windows.Forms.Padding(0)
        Me.startButton.Name = "startButton"
        Me.startButton.Size = New System.Drawing.Size(184, 36)
        Me.startButton.TabIndex = 25
        Me.startButton.Text = "Start"
        Me.startButton.UseVisualStyleBackColor = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(59, 90)
        Me.Label5.Margin = New System.Windows.Forms.Padding(0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(216, 29)
        Me.Label5.TabIndex = 29
        Me.Label5.Text = "Anzahl der Runden"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'anzahlRundenComboBox
        '
        Me.anzahlRundenComboBox.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.anzahlRundenComboBox.DropDownHeight = 120
        Me.anzahlRundenComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.anzahlRundenComboBox.DropDownWidth = 50
        Me.anzahlRundenComboBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.anzahlRundenComboBox.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.anzahlRundenComboBox.ForeColor = System.Drawing.Color.White
        Me.anzahlRundenComboBox.IntegralHeight = False
        Me.anzahlRundenComboBox.Items.AddRange(New Object() {"2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.anzahlRundenComboBox.Location = New System.Drawing.Point(278, 90)
        Me.anzahlRundenComboBox.MaxDropDownItems = 10
        Me.anzahlRundenComboBox.Name = "anzahlRundenComboBox"
        Me.anzahlRundenComboBox.Size = New System.Drawing.Size(66, 28)
        Me.anzahlRundenComboBox.TabIndex = 28
        '
        'roomNameLabel2
        '
        Me.roomNameLabel2.AutoSize = True
        Me.roomNameLabel2.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.roomNameLabel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.roomNameLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roomNameLabel2.Location = New System.Drawing.Point(409, 196)
        Me.roomNameLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.roomNameLabel2.Name = "roomNameLabel2"
        Me.roomNameLabel2.Size = New System.Drawing.Size(76, 29)
        Me.roomNameLabel2.TabIndex = 33
        Me.roomNameLabel2.Text = "Raum"
        Me.roomNameLabel2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(234, 288)
        Me.Label4.Margin = New System.Windows.Forms.Padding(0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(431, 29)
        Me.Label4.TabIndex = 34
        Me.Label4.Text = "Der Roomadmin kann das Spiel starten"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(165, 158)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(607, 29)
        Me.Label3.TabIndex = 32
        Me.Label3.Text = "Freunde können mit diesem Code dem Spiel beitreten: "
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(315, 11)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(265, 29)
        Me.Label1.TabIndex = 31
        Me.Label1.Text = "Willkommen bei DrawX"
        '
        'startForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(906, 601)
        Me.Controls.Add(Me.settingsPanel)
        Me.Controls.Add(Me.roomNameLabel2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "startForm"
        Me.Text = "startForm"
        Me.settingsPanel.ResumeLayout(False)
        Me.settingsPanel.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents settingsPanel As Panel
    Friend WithEvents zeitRundenComboBox As ComboBox
    Friend WithEvents Label6 As Label
    Friend WithEvents startButton As Button
    Friend WithEvents Label5 As Label
    Friend WithEvents anzahlRundenComboBox As ComboBox
    Friend WithEvents roomNameLabel2 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label1 As Label
End Class
