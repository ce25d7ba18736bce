Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class drawForm
    Inherits System.Windows.Forms.Form

    'Das Formular überschreibt den Löschvorgang, um die Komponentenliste zu bereinigen.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    Private components As IContainer

    'Hinweis: Die folgende Prozedur ist für den Windows Form-Designer erforderlich.
    'Das Bearbeiten ist mit dem Windows Form-Designer möglich.  
    'Das Bearbeiten mit dem Code-Editor ist nicht möglich.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.drawBox = New System.Windows.Forms.PictureBox()
        Me.drawTimer = New System.Windows.Forms.Timer(Me.components)
        CType(Me.drawBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'drawBox
        '
        Me.drawBox.BackColor = System.Drawing.Color.White
        Me.drawBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.drawBox.Location = New System.Drawing.Point(0, 0)
        Me.drawBox.Name = "drawBox"
        Me.drawBox.Size = New System.Drawing.Size(906, 601)
        Me.drawBox.TabIndex = 1
        Me.drawBox.TabStop = False
        '
        'drawTimer
        '
        Me.drawTimer.Interval = 10
        '
        'drawForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer), CType(CType(45, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(906, 601)
        Me.Controls.Add(Me.drawBox)
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "drawForm"
        Me.Text = "drawForm"
        CType(Me.drawBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents drawBox As PictureBox
    Friend WithEvents drawTimer As Timer
End Class
