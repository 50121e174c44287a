<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.OkCmd = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(300, 90)
        Me.Label1.Text = "Welcome. Before you save the settings, fill in:" & vbCrLf & _
            "  - your customer number," & vbCrLf & _
            "  - your caller ID number," & vbCrLf & _
            "  - your extension password." & vbCrLf & _
            "Then press Save."
        '
        'OkCmd
        '
        Me.OkCmd.Location = New System.Drawing.Point(235, 105)
        Me.OkCmd.Name = "OkCmd"
        Me.OkCmd.Size = New System.Drawing.Size(75, 25)
        Me.OkCmd.TabIndex = 0
        Me.OkCmd.Text = "OK"
        '
        'Form1
        '
        Me.AcceptButton = Me.OkCmd
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(320, 140)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.OkCmd)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "First Run"
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents OkCmd As System.Windows.Forms.Button
End Class
