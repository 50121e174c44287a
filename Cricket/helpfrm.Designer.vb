<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class helpfrm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.HelpTxT = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'HelpTxT
        '
        Me.HelpTxT.Dock = System.Windows.Forms.DockStyle.Fill
        Me.HelpTxT.Multiline = True
        Me.HelpTxT.Name = "HelpTxT"
        Me.HelpTxT.ReadOnly = True
        Me.HelpTxT.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpTxT.TabIndex = 0
        Me.HelpTxT.Text = "Dial: type a number and press Dial or Enter. Hang Up ends the call on the selected line." & vbCrLf & _
            "Redial calls the last number again. Voice Mail dials *97." & vbCrLf & _
            "Answer and Reject take or refuse an incoming call. Missed Call opens the call logs." & vbCrLf & _
            "Hold and Un-Hold park the call. 3-Way takes line 1 off hold." & vbCrLf & _
            "Transfer: B-Tran sends the call on to the number, Call dials it on line 2, S-Tran joins the two lines." & vbCrLf & _
            "PAM buttons send the call to a recorded message; the listen buttons dial one." & vbCrLf & _
            "Record: records the call to the recording folder; Custom names the last recording." & vbCrLf & _
            "Messages lists the PAM messages; click one to play it into the call." & vbCrLf & _
            "Phone List holds twelve numbers; click one to put it in the dial box." & vbCrLf & _
            "CID changes your caller ID number. T passes the number to the text message program." & vbCrLf & _
            "Settings: customer number, caller ID number and extension password, then Save."
        '
        'helpfrm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(420, 260)
        Me.Controls.Add(Me.HelpTxT)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "helpfrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Help"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents HelpTxT As System.Windows.Forms.TextBox
End Class
