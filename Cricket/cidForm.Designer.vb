<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class cidForm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cidTxT = New System.Windows.Forms.TextBox
        Me.OkCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 17)
        Me.Label1.Text = "Caller ID#:"
        '
        'cidTxT
        '
        Me.cidTxT.Location = New System.Drawing.Point(110, 9)
        Me.cidTxT.Name = "cidTxT"
        Me.cidTxT.Size = New System.Drawing.Size(120, 21)
        Me.cidTxT.TabIndex = 0
        '
        'OkCmd
        '
        Me.OkCmd.Location = New System.Drawing.Point(155, 40)
        Me.OkCmd.Name = "OkCmd"
        Me.OkCmd.Size = New System.Drawing.Size(75, 25)
        Me.OkCmd.TabIndex = 1
        Me.OkCmd.Text = "OK"
        '
        'cidForm
        '
        Me.AcceptButton = Me.OkCmd
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(240, 75)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cidTxT)
        Me.Controls.Add(Me.OkCmd)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "cidForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Caller ID"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cidTxT As System.Windows.Forms.TextBox
    Friend WithEvents OkCmd As System.Windows.Forms.Button
End Class
