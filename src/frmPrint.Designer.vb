<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrint
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.previewControl = New FastReport.Preview.PreviewControl()
        Me.SuspendLayout()
        '
        'previewControl
        '
        Me.previewControl.Dock = System.Windows.Forms.DockStyle.Fill
        '
        'frmPrint
        '
        Me.ClientSize = New System.Drawing.Size(400, 300)
        Me.Controls.Add(Me.previewControl)
        Me.Text = "frmPrint"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents previewControl As FastReport.Preview.PreviewControl

End Class
