<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBBSJ
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Designer1 = New FastReport.Design.Designer()
        Me.SuspendLayout()
        '
        'Designer1
        '
        Me.Designer1.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'frmBBSJ
        '
        Me.ClientSize = New System.Drawing.Size(600, 400)
        Me.Controls.Add(Me.Designer1)
        Me.Text = "报表设计"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Designer1 As FastReport.Design.Designer

End Class
