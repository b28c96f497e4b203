<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSZ
    Inherits CCWin.CCSkinMain

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NumericUpDown当前抽取数 = New System.Windows.Forms.NumericUpDown()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.NumericUpDown起始编号 = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox标签模式 = New System.Windows.Forms.CheckBox()
        Me.txt标签 = New System.Windows.Forms.TextBox()
        Me.CheckBox是否打印 = New System.Windows.Forms.CheckBox()
        Me.btnQD = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 14)
        Me.Label1.Size = New System.Drawing.Size(80, 20)
        Me.Label1.Text = "抽取数量："
        '
        'NumericUpDown当前抽取数
        '
        Me.NumericUpDown当前抽取数.Location = New System.Drawing.Point(100, 12)
        Me.NumericUpDown当前抽取数.Maximum = New Decimal(New Integer() {10000, 0, 0, 0})
        Me.NumericUpDown当前抽取数.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown当前抽取数.Value = New Decimal(New Integer() {10, 0, 0, 0})
        Me.NumericUpDown当前抽取数.Size = New System.Drawing.Size(120, 21)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 44)
        Me.Label2.Size = New System.Drawing.Size(80, 20)
        Me.Label2.Text = "起始编号："
        '
        'NumericUpDown起始编号
        '
        Me.NumericUpDown起始编号.Location = New System.Drawing.Point(100, 42)
        Me.NumericUpDown起始编号.Maximum = New Decimal(New Integer() {1000000, 0, 0, 0})
        Me.NumericUpDown起始编号.Value = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NumericUpDown起始编号.Size = New System.Drawing.Size(120, 21)
        '
        'CheckBox标签模式
        '
        Me.CheckBox标签模式.Location = New System.Drawing.Point(12, 72)
        Me.CheckBox标签模式.Size = New System.Drawing.Size(208, 22)
        Me.CheckBox标签模式.Text = "标签模式（每行一个）"
        '
        'txt标签
        '
        Me.txt标签.Enabled = False
        Me.txt标签.Location = New System.Drawing.Point(12, 98)
        Me.txt标签.Multiline = True
        Me.txt标签.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt标签.Size = New System.Drawing.Size(208, 120)
        '
        'CheckBox是否打印
        '
        Me.CheckBox是否打印.Location = New System.Drawing.Point(12, 226)
        Me.CheckBox是否打印.Size = New System.Drawing.Size(208, 22)
        Me.CheckBox是否打印.Text = "抽取后打印票据"
        '
        'btnQD
        '
        Me.btnQD.Location = New System.Drawing.Point(145, 256)
        Me.btnQD.Size = New System.Drawing.Size(75, 28)
        Me.btnQD.Text = "确定"
        '
        'frmSZ
        '
        Me.AcceptButton = Me.btnQD
        Me.ClientSize = New System.Drawing.Size(234, 296)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.NumericUpDown当前抽取数)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.NumericUpDown起始编号)
        Me.Controls.Add(Me.CheckBox标签模式)
        Me.Controls.Add(Me.txt标签)
        Me.Controls.Add(Me.CheckBox是否打印)
        Me.Controls.Add(Me.btnQD)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "设置"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown当前抽取数 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents NumericUpDown起始编号 As System.Windows.Forms.NumericUpDown
    Friend WithEvents CheckBox标签模式 As System.Windows.Forms.CheckBox
    Friend WithEvents txt标签 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox是否打印 As System.Windows.Forms.CheckBox
    Friend WithEvents btnQD As System.Windows.Forms.Button

End Class
