<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class nachricht
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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
        Me.benutzernameLabel = New System.Windows.Forms.Label()
        Me.nachrichtLabel = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'benutzernameLabel
        '
        Me.benutzernameLabel.AutoSize = True
        Me.benutzernameLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.benutzernameLabel.Location = New System.Drawing.Point(0, 0)
        Me.benutzernameLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.benutzernameLabel.Name = "benutzernameLabel"
        Me.benutzernameLabel.Size = New System.Drawing.Size(94, 16)
        Me.benutzernameLabel.TabIndex = 7
        Me.benutzernameLabel.Text = "Benutzername"
        '
        'nachrichtLabel
        '
        Me.nachrichtLabel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.nachrichtLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!)
        Me.nachrichtLabel.Location = New System.Drawing.Point(3, 0)
        Me.nachrichtLabel.Margin = New System.Windows.Forms.Padding(0)
        Me.nachrichtLabel.Name = "nachrichtLabel"
        Me.nachrichtLabel.Size = New System.Drawing.Size(299, 29)
        Me.nachrichtLabel.TabIndex = 8
        Me.nachrichtLabel.Text = "msg"
        '
        'Panel1
        '
        Me.Panel1.AutoSize = True
        Me.Panel1.Controls.Add(Me.nachrichtLabel)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(300, 29)
        Me.Panel1.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.Panel2.Controls.Add(Me.benutzernameLabel)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.Location = New System.Drawing.Point(0, 29)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 16)
        Me.Panel2.TabIndex = 10
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 1000
        Me.ToolTip1.InitialDelay = 100
        Me.ToolTip1.ReshowDelay = 0
        Me.ToolTip1.UseAnimation = False
        '
        'nachricht
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.ForeColor = System.Drawing.Color.White
        Me.Margin = New System.Windows.Forms.Padding(0)
        Me.MaximumSize = New System.Drawing.Size(300, 600)
        Me.MinimumSize = New System.Drawing.Size(300, 45)
        Me.Name = "nachricht"
        Me.Size = New System.Drawing.Size(300, 45)
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents benutzernameLabel As Label
    Friend WithEvents nachrichtLabel As Label
    Friend WithEvents Panel1 As Panel
    Friend WithEvents Panel2 As Panel
    Friend WithEvents ToolTip1 As ToolTip
End Class
