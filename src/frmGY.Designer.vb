<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGY
    Inherits CCWin.CCSkinMain

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.labMC = New System.Windows.Forms.Label()
        Me.btnGB = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'labMC
        '
        Me.labMC.Location = New System.Drawing.Point(12, 20)
        Me.labMC.Size = New System.Drawing.Size(296, 40)
        Me.labMC.Text = "炫彩号量化模拟软件(示例)：QQ1000001"
        Me.labMC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnGB
        '
        Me.btnGB.Location = New System.Drawing.Point(122, 72)
        Me.btnGB.Size = New System.Drawing.Size(75, 28)
        Me.btnGB.Text = "确定"
        '
        'frmGY
        '
        Me.AcceptButton = Me.btnGB
        Me.ClientSize = New System.Drawing.Size(320, 112)
        Me.Controls.Add(Me.labMC)
        Me.Controls.Add(Me.btnGB)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "关于"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labMC As System.Windows.Forms.Label
    Friend WithEvents btnGB As System.Windows.Forms.Button

End Class
