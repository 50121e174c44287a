<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class CallLogsFrm
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.LogList = New System.Windows.Forms.ListView
        Me.ColNumber = New System.Windows.Forms.ColumnHeader
        Me.ColLength = New System.Windows.Forms.ColumnHeader
        Me.ColName = New System.Windows.Forms.ColumnHeader
        Me.ColDate = New System.Windows.Forms.ColumnHeader
        Me.ColTime = New System.Windows.Forms.ColumnHeader
        Me.ColDirection = New System.Windows.Forms.ColumnHeader
        Me.SuspendLayout()
        '
        'LogList
        '
        Me.LogList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColNumber, Me.ColLength, Me.ColName, Me.ColDate, Me.ColTime, Me.ColDirection})
        Me.LogList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.LogList.FullRowSelect = True
        Me.LogList.Name = "LogList"
        Me.LogList.TabIndex = 0
        Me.LogList.View = System.Windows.Forms.View.Details
        Me.ColNumber.Text = "Number"
        Me.ColNumber.Width = 100
        Me.ColLength.Text = "Length"
        Me.ColLength.Width = 60
        Me.ColName.Text = "Name"
        Me.ColName.Width = 120
        Me.ColDate.Text = "Date"
        Me.ColDate.Width = 70
        Me.ColTime.Text = "Time"
        Me.ColTime.Width = 70
        Me.ColDirection.Text = "In/Out/Missed"
        Me.ColDirection.Width = 90
        '
        'CallLogsFrm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 300)
        Me.Controls.Add(Me.LogList)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "CallLogsFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Call Logs"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents LogList As System.Windows.Forms.ListView
    Friend WithEvents ColNumber As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColLength As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColDate As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColDirection As System.Windows.Forms.ColumnHeader
End Class
