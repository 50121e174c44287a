<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class smsMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CellTxT = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Message = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(13, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.Text = "To:"
        '
        'CellTxT
        '
        Me.CellTxT.Location = New System.Drawing.Point(90, 13)
        Me.CellTxT.Name = "CellTxT"
        Me.CellTxT.Size = New System.Drawing.Size(200, 20)
        Me.CellTxT.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(13, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 20)
        Me.Label2.Text = "Message:"
        '
        'Message
        '
        Me.Message.Location = New System.Drawing.Point(13, 69)
        Me.Message.Multiline = True
        Me.Message.Name = "Message"
        Me.Message.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Message.Size = New System.Drawing.Size(277, 120)
        Me.Message.TabIndex = 1
        '
        'smsMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightCyan
        Me.ClientSize = New System.Drawing.Size(303, 202)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.CellTxT)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Message)
        Me.Location = New System.Drawing.Point(610, 60)
        Me.MaximizeBox = False
        Me.Name = "smsMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Text Message"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CellTxT As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Message As System.Windows.Forms.TextBox
End Class
