<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.solutionPanel = New System.Windows.Forms.Panel()
        Me.usernameLabel = New System.Windows.Forms.Label()
        Me.drawerLabel = New System.Windows.Forms.Label()
        Me.roundLabel = New System.Windows.Forms.Label()
        Me.roomNameLabel = New System.Windows.Forms.Label()
        Me.solutionLabel = New System.Windows.Forms.Label()
        Me.timeLabel = New System.Windows.Forms.Label()
        Me.colorPanel = New System.Windows.Forms.Panel()
        Me.errorLabel = New System.Windows.Forms.Label()
        Me.infoLabel = New System.Windows.Forms.Label()
        Me.testLabel = New System.Windows.Forms.Label()
        Me.eraseButton = New System.Windows.Forms.Button()
        Me.penSizeTrackBar = New System.Windows.Forms.TrackBar()
        Me.penSizeLabel = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.picResetButton = New System.Windows.Forms.Button()
        Me.send = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.nachrichtenPanel = New System.Windows.Forms.Panel()
        Me.playerPanel = New System.Windows.Forms.Panel()
        Me.playerLabel = New System.Windows.Forms.Label()
        Me.receiver = New System.ComponentModel.BackgroundWorker()
        Me.infoTimer = New System.Windows.Forms.Timer(Me.components)
        Me.errorTimer = New System.Windows.Forms.Timer(Me.components)
        Me.gamePanel = New System.Windows.Forms.Panel()
        Me.solutionPanel.SuspendLayout()
        Me.colorPanel.SuspendLayout()
        CType(Me.penSizeTrackBar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.nachrichtenPanel.SuspendLayout()
        Me.playerPanel.SuspendLayout()
        Me.SuspendLayout()
        '
        'solutionPanel
        '
        Me.solutionPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.solutionPanel.Controls.Add(Me.usernameLabel)
        Me.solutionPanel.Controls.Add(Me.drawerLabel)
        Me.solutionPanel.Controls.Add(Me.roundLabel)
        Me.solutionPanel.Controls.Add(Me.roomNameLabel)
        Me.solutionPanel.Controls.Add(Me.solutionLabel)
        Me.solutionPanel.Controls.Add(Me.timeLabel)
        Me.solutionPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.solutionPanel.Location = New System.Drawing.Point(0, 0)
        Me.solutionPanel.Name = "solutionPanel"
        Me.solutionPanel.Size = New System.Drawing.Size(1264, 60)
        Me.solutionPanel.TabIndex = 0
        '
        'usernameLabel
        '
        Me.usernameLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.usernameLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.usernameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.usernameLabel.Location = New System.Drawing.Point(906, 33)
        Me.usernameLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.usernameLabel.Name = "usernameLabel"
        Me.usernameLabel.Size = New System.Drawing.Size(234, 24)
        Me.usernameLabel.TabIndex = 29
        Me.usernameLabel.Text = "Du: "
        Me.usernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'drawerLabel
        '
        Me.drawerLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.drawerLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.drawerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.drawerLabel.Location = New System.Drawing.Point(906, 9)
        Me.drawerLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.drawerLabel.Name = "drawerLabel"
        Me.drawerLabel.Size = New System.Drawing.Size(234, 24)
        Me.drawerLabel.TabIndex = 28
        Me.drawerLabel.Text = "Es mahlt..."
        Me.drawerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'roundLabel
        '
        Me.roundLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.roundLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.roundLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roundLabel.Location = New System.Drawing.Point(1140, 33)
        Me.roundLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.roundLabel.Name = "roundLabel"
        Me.roundLabel.Size = New System.Drawing.Size(115, 24)
        Me.roundLabel.TabIndex = 27
        Me.roundLabel.Text = "Runde: 0/0"
        Me.roundLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'roomNameLabel
        '
        Me.roomNameLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.roomNameLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.roomNameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.roomNameLabel.Location = New System.Drawing.Point(1140, 9)
        Me.roomNameLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.roomNameLabel.Name = "roomNameLabel"
        Me.roomNameLabel.Size = New System.Drawing.Size(115, 24)
        Me.roomNameLabel.TabIndex = 26
        Me.roomNameLabel.Text = "Raum"
        Me.roomNameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'solutionLabel
        '
        Me.solutionLabel.AutoSize = True
        Me.solutionLabel.Cursor = System.Windows.Forms.Cursors.Help
        Me.solutionLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.solutionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.solutionLabel.Location = New System.Drawing.Point(370, 18)
        Me.solutionLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.solutionLabel.Name = "solutionLabel"
        Me.solutionLabel.Size = New System.Drawing.Size(122, 29)
        Me.solutionLabel.TabIndex = 1
        Me.solutionLabel.Text = "L ö s u n g"
        '
        'timeLabel
        '
        Me.timeLabel.AutoSize = True
        Me.timeLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.timeLabel.Location = New System.Drawing.Point(12, 18)
        Me.timeLabel.Name = "timeLabel"
        Me.timeLabel.Size = New System.Drawing.Size(0, 29)
        Me.timeLabel.TabIndex = 0
        '
        'colorPanel
        '
        Me.colorPanel.Controls.Add(Me.errorLabel)
        Me.colorPanel.Controls.Add(Me.infoLabel)
        Me.colorPanel.Controls.Add(Me.testLabel)
        Me.colorPanel.Controls.Add(Me.eraseButton)
        Me.colorPanel.Controls.Add(Me.penSizeTrackBar)
        Me.colorPanel.Controls.Add(Me.penSizeLabel)
        Me.colorPanel.Controls.Add(Me.Button15)
        Me.colorPanel.Controls.Add(Me.Button16)
        Me.colorPanel.Controls.Add(Me.Button17)
        Me.colorPanel.Controls.Add(Me.Button18)
        Me.colorPanel.Controls.Add(Me.Button14)
        Me.colorPanel.Controls.Add(Me.Button13)
        Me.colorPanel.Controls.Add(Me.Button12)
        Me.colorPanel.Controls.Add(Me.Button11)
        Me.colorPanel.Controls.Add(Me.Button10)
        Me.colorPanel.Controls.Add(Me.Button9)
        Me.colorPanel.Controls.Add(Me.Button8)
        Me.colorPanel.Controls.Add(Me.Button7)
        Me.colorPanel.Controls.Add(Me.Button6)
        Me.colorPanel.Controls.Add(Me.Button5)
        Me.colorPanel.Controls.Add(Me.Button4)
        Me.colorPanel.Controls.Add(Me.Button3)
        Me.colorPanel.Controls.Add(Me.Button2)
        Me.colorPanel.Controls.Add(Me.Button1)
        Me.colorPanel.Controls.Add(Me.picResetButton)
        Me.colorPanel.Controls.Add(Me.send)
        Me.colorPanel.Controls.Add(Me.TextBox1)
        Me.colorPanel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.colorPanel.Location = New System.Drawing.Point(0, 661)
        Me.colorPanel.Name = "colorPanel"
        Me.colorPanel.Size = New System.Drawing.Size(1264, 100)
        Me.colorPanel.TabIndex = 1
        '
        'errorLabel
        '
        Me.errorLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.errorLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.errorLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.errorLabel.ForeColor = System.Drawing.Color.Red
        Me.errorLabel.Location = New System.Drawing.Point(906, 72)
        Me.errorLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.errorLabel.Name = "errorLabel"
        Me.errorLabel.Size = New System.Drawing.Size(353, 24)
        Me.errorLabel.TabIndex = 30
        '
        'infoLabel
        '
        Me.infoLabel.Cursor = System.Windows.Forms.Cursors.Arrow
        Me.infoLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.infoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.infoLabel.Location = New System.Drawing.Point(906, 45)
        Me.infoLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.infoLabel.Name = "infoLabel"
        Me.infoLabel.Size = New System.Drawing.Size(353, 24)
        Me.infoLabel.TabIndex = 29
        '
        'testLabel
        '
        Me.testLabel.AutoSize = True
        Me.testLabel.Location = New System.Drawing.Point(649, 71)
        Me.testLabel.Name = "testLabel"
        Me.testLabel.Size = New System.Drawing.Size(0, 13)
        Me.testLabel.TabIndex = 25
        '
        'eraseButton
        '
        Me.eraseButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.eraseButton.BackColor = System.Drawing.Color.MistyRose
        Me.eraseButton.FlatAppearance.BorderSize = 0
        Me.eraseButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.eraseButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.eraseButton.ForeColor = System.Drawing.Color.Black
        Me.eraseButton.Location = New System.Drawing.Point(375, 50)
        Me.eraseButton.Margin = New System.Windows.Forms.Padding(0)
        Me.eraseButton.Name = "eraseButton"
        Me.eraseButton.Size = New System.Drawing.Size(128, 35)
        Me.eraseButton.TabIndex = 24
        Me.eraseButton.Text = "Radieren"
        Me.eraseButton.UseVisualStyleBackColor = False
        '
        'penSizeTrackBar
        '
        Me.penSizeTrackBar.LargeChange = 1
        Me.penSizeTrackBar.Location = New System.Drawing.Point(590, 26)
        Me.penSizeTrackBar.Maximum = 5
        Me.penSizeTrackBar.Minimum = 1
        Me.penSizeTrackBar.Name = "penSizeTrackBar"
        Me.penSizeTrackBar.Size = New System.Drawing.Size(104, 45)
        Me.penSizeTrackBar.TabIndex = 23
        Me.penSizeTrackBar.Value = 3
        '
        'penSizeLabel
        '
        Me.penSizeLabel.AutoSize = True
        Me.penSizeLabel.Location = New System.Drawing.Point(596, 10)
        Me.penSizeLabel.Name = "penSizeLabel"
        Me.penSizeLabel.Size = New System.Drawing.Size(52, 13)
        Me.penSizeLabel.TabIndex = 22
        Me.penSizeLabel.Text = "Stiftgröße"
        '
        'Button15
        '
        Me.Button15.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button15.BackColor = System.Drawing.Color.SaddleBrown
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.Location = New System.Drawing.Point(330, 10)
        Me.Button15.Margin = New System.Windows.Forms.Padding(0)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(35, 35)
        Me.Button15.TabIndex = 21
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button16.BackColor = System.Drawing.Color.SkyBlue
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(290, 10)
        Me.Button16.Margin = New System.Windows.Forms.Padding(0)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(35, 35)
        Me.Button16.TabIndex = 20
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button17.BackColor = System.Drawing.Color.SandyBrown
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button17.Location = New System.Drawing.Point(330, 50)
        Me.Button17.Margin = New System.Windows.Forms.Padding(0)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(35, 35)
        Me.Button17.TabIndex = 19
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button18.BackColor = System.Drawing.Color.Magenta
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button18.Location = New System.Drawing.Point(290, 50)
        Me.Button18.Margin = New System.Windows.Forms.Padding(0)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(35, 35)
        Me.Button18.TabIndex = 18
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button14.BackColor = System.Drawing.Color.Blue
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(250, 10)
        Me.Button14.Margin = New System.Windows.Forms.Padding(0)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(35, 35)
        Me.Button14.TabIndex = 17
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button13.BackColor = System.Drawing.Color.LimeGreen
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(210, 10)
        Me.Button13.Margin = New System.Windows.Forms.Padding(0)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(35, 35)
        Me.Button13.TabIndex = 16
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button12.BackColor = System.Drawing.Color.Green
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(170, 10)
        Me.Button12.Margin = New System.Windows.Forms.Padding(0)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(35, 35)
        Me.Button12.TabIndex = 15
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button11.BackColor = System.Drawing.Color.Tomato
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(130, 10)
        Me.Button11.Margin = New System.Windows.Forms.Padding(0)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(35, 35)
        Me.Button11.TabIndex = 14
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(50, 50)
        Me.Button10.Margin = New System.Windows.Forms.Padding(0)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(35, 35)
        Me.Button10.TabIndex = 13
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button9.BackColor = System.Drawing.Color.Orange
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(90, 50)
        Me.Button9.Margin = New System.Windows.Forms.Padding(0)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(35, 35)
        Me.Button9.TabIndex = 12
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button8.BackColor = System.Drawing.Color.Turquoise
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(170, 50)
        Me.Button8.Margin = New System.Windows.Forms.Padding(0)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(35, 35)
        Me.Button8.TabIndex = 11
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button7.BackColor = System.Drawing.Color.Purple
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(250, 50)
        Me.Button7.Margin = New System.Windows.Forms.Padding(0)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(35, 35)
        Me.Button7.TabIndex = 10
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button6.BackColor = System.Drawing.Color.Cyan
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(210, 50)
        Me.Button6.Margin = New System.Windows.Forms.Padding(0)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(35, 35)
        Me.Button6.TabIndex = 9
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button5.BackColor = System.Drawing.Color.Yellow
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(130, 50)
        Me.Button5.Margin = New System.Windows.Forms.Padding(0)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(35, 35)
        Me.Button5.TabIndex = 8
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button4.BackColor = System.Drawing.Color.Red
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(90, 10)
        Me.Button4.Margin = New System.Windows.Forms.Padding(0)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(35, 35)
        Me.Button4.TabIndex = 7
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.Black
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(10, 50)
        Me.Button3.Margin = New System.Windows.Forms.Padding(0)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(35, 35)
        Me.Button3.TabIndex = 6
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button2.BackColor = System.Drawing.Color.LightGray
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(50, 10)
        Me.Button2.Margin = New System.Windows.Forms.Padding(0)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(35, 35)
        Me.Button2.TabIndex = 5
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(10, 10)
        Me.Button1.Margin = New System.Windows.Forms.Padding(0)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(35, 35)
        Me.Button1.TabIndex = 4
        Me.Button1.UseVisualStyleBackColor = False
        '
        'picResetButton
        '
        Me.picResetButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picResetButton.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.picResetButton.FlatAppearance.BorderSize = 0
        Me.picResetButton.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.picResetButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.picResetButton.Location = New System.Drawing.Point(716, 6)
        Me.picResetButton.Margin = New System.Windows.Forms.Padding(0)
        Me.picResetButton.Name = "picResetButton"
        Me.picResetButton.Size = New System.Drawing.Size(184, 36)
        Me.picResetButton.TabIndex = 3
        Me.picResetButton.Text = "Bild zurücksetzen"
        Me.picResetButton.UseVisualStyleBackColor = False
        '
        'send
        '
        Me.send.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.send.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.send.FlatAppearance.BorderSize = 0
        Me.send.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.send.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.send.Location = New System.Drawing.Point(1149, 6)
        Me.send.Margin = New System.Windows.Forms.Padding(0)
        Me.send.Name = "send"
        Me.send.Size = New System.Drawing.Size(110, 36)
        Me.send.TabIndex = 1
        Me.send.Text = "Senden"
        Me.send.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TextBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer), CType(CType(100, Byte), Integer))
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.Color.White
        Me.TextBox1.Location = New System.Drawing.Point(906, 6)
        Me.TextBox1.Margin = New System.Windows.Forms.Padding(0)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(239, 29)
        Me.TextBox1.TabIndex = 0
        '
        'nachrichtenPanel
        '
        Me.nachrichtenPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.nachrichtenPanel.Controls.Add(Me.playerPanel)
        Me.nachrichtenPanel.Dock = System.Windows.Forms.DockStyle.Right
        Me.nachrichtenPanel.Location = New System.Drawing.Point(906, 60)
        Me.nachrichtenPanel.Name = "nachrichtenPanel"
        Me.nachrichtenPanel.Size = New System.Drawing.Size(358, 601)
        Me.nachrichtenPanel.TabIndex = 3
        '
        'playerPanel
        '
        Me.playerPanel.BackColor = System.Drawing.Color.FromArgb(CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer), CType(CType(28, Byte), Integer))
        Me.playerPanel.Controls.Add(Me.playerLabel)
        Me.playerPanel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.playerPanel.Dock = System.Windows.Forms.DockStyle.Top
        Me.playerPanel.Location = New System.Drawing.Point(0, 0)
        Me.playerPanel.Name = "playerPanel"
        Me.playerPanel.Size = New System.Drawing.Size(358, 40)
        Me.playerPanel.TabIndex = 4
        '
        'playerLabel
        '
        Me.playerLabel.AutoSize = True
        Me.playerLabel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.playerLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.playerLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.playerLabel.Location = New System.Drawing.Point(8, 3)
        Me.playerLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.playerLabel.Name = "playerLabel"
        Me.playerLabel.Size = New System.Drawing.Size(140, 29)
        Me.playerLabel.TabIndex = 2
        Me.playerLabel.Text = "Scoreboard"
        '
        'receiver
        '
        Me.receiver.WorkerSupportsCancellation = True
        '
        'infoTimer
        '
        Me.infoTimer.Interval = 1000
        '
        'errorTimer
        '
        Me.errorTimer.Interval = 1000
        '
        'gamePanel
        '
        Me.gamePanel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.gamePanel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gamePanel.Location = New System.Drawing.Point(0, 60)
        Me.gamePanel.Name = "gamePanel"
        Me.gamePanel.Size = New System.Drawing.Size(906, 601)
        Me.gamePanel.TabIndex = 4
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1264, 761)
        Me.Controls.Add(Me.gamePanel)
        Me.Controls.Add(Me.nachrichtenPanel)
        Me.Controls.Add(Me.colorPanel)
        Me.Controls.Add(Me.solutionPanel)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(1280, 800)
        Me.MinimumSize = New System.Drawing.Size(1280, 800)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DrawX"
        Me.solutionPanel.ResumeLayout(False)
        Me.solutionPanel.PerformLayout()
        Me.colorPanel.ResumeLayout(False)
        Me.colorPanel.PerformLayout()
        CType(Me.penSizeTrackBar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.nachrichtenPanel.ResumeLayout(False)
        Me.playerPanel.ResumeLayout(False)
        Me.playerPanel.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents solutionPanel As Panel
    Friend WithEvents colorPanel As Panel
    Friend WithEvents send As Button
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents nachrichtenPanel As Panel
    Friend WithEvents timeLabel As Label
    Friend WithEvents solutionLabel As Label
    Friend WithEvents picResetButton As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Button10 As Button
    Friend WithEvents Button9 As Button
    Friend WithEvents Button8 As Button
    Friend WithEvents Button7 As Button
    Friend WithEvents Button6 As Button
    Friend WithEvents Button5 As Button
    Friend WithEvents Button4 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents Button2 As Button
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents Button18 As Button
    Friend WithEvents penSizeTrackBar As TrackBar
    Friend WithEvents penSizeLabel As Label
    Friend WithEvents eraseButton As Button
    Friend WithEvents playerLabel As Label
    Friend WithEvents playerPanel As Panel
    Friend WithEvents receiver As System.ComponentModel.BackgroundWorker
    Friend WithEvents roomNameLabel As Label
    Friend WithEvents testLabel As Label
    Friend WithEvents roundLabel As Label
    Friend WithEvents drawerLabel As Label
    Friend WithEvents errorLabel As Label
    Friend WithEvents infoLabel As Label
    Friend WithEvents usernameLabel As Label
    Friend WithEvents infoTimer As Timer
    Friend WithEvents errorTimer As Timer
    Friend WithEvents gamePanel As Panel
End Class
