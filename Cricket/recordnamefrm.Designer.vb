<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class recordnamefrm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.nameTxT = New System.Windows.Forms.TextBox
        Me.OkCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(260, 17)
        Me.Label1.Text = "Name for the last recording:"
        '
        'nameTxT
        '
        Me.nameTxT.Location = New System.Drawing.Point(10, 32)
        Me.nameTxT.Name = "nameTxT"
        Me.nameTxT.Size = New System.Drawing.Size(260, 21)
        Me.nameTxT.TabIndex = 0
        '
        'OkCmd
        '
        Me.OkCmd.Location = New System.Drawing.Point(195, 62)
        Me.OkCmd.Name = "OkCmd"
        Me.OkCmd.Size = New System.Drawing.Size(75, 25)
        Me.OkCmd.TabIndex = 1
        Me.OkCmd.Text = "OK"
        '
        'recordnamefrm
        '
        Me.AcceptButton = Me.OkCmd
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(280, 97)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nameTxT)
        Me.Controls.Add(Me.OkCmd)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "recordnamefrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Name Recording"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nameTxT As System.Windows.Forms.TextBox
    Friend WithEvents OkCmd As System.Windows.Forms.Button
End Class
