<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits CCWin.CCSkinMain

    'Form 重写 Dispose，以清理组件列表。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.labXX = New CCWin.SkinControl.SkinLabel()
        Me.btnSZ = New CCWin.SkinControl.SkinButton()
        Me.btnGY = New CCWin.SkinControl.SkinButton()
        Me.btnKS = New CCWin.SkinControl.SkinButton()
        Me.labBQ = New CCWin.SkinControl.SkinLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.gpDCQ = New CCWin.SkinControl.SkinGroupBox()
        Me.lst处理中数据 = New CCWin.SkinControl.SkinListBox()
        Me.gpYCQ = New CCWin.SkinControl.SkinGroupBox()
        Me.lst处理后数据 = New CCWin.SkinControl.SkinListBox()
        Me.gpDCQ.SuspendLayout()
        Me.gpYCQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'labXX
        '
        Me.labXX.BackColor = System.Drawing.Color.Transparent
        Me.labXX.BorderColor = System.Drawing.Color.White
        Me.labXX.Font = New System.Drawing.Font("微软雅黑", 15.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labXX.Location = New System.Drawing.Point(141, 282)
        Me.labXX.Name = "labXX"
        Me.labXX.Size = New System.Drawing.Size(481, 34)
        Me.labXX.TabIndex = 2
        Me.labXX.Text = "当前抽签数量：1，已抽出0个/剩余1个"
        Me.labXX.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnSZ
        '
        Me.btnSZ.BackColor = System.Drawing.Color.Transparent
        Me.btnSZ.BaseColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnSZ.ControlState = CCWin.SkinClass.ControlState.Normal
        Me.btnSZ.DownBack = Nothing
        Me.btnSZ.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnSZ.Location = New System.Drawing.Point(27, 339)
        Me.btnSZ.MouseBack = Nothing
        Me.btnSZ.Name = "btnSZ"
        Me.btnSZ.NormlBack = Nothing
        Me.btnSZ.Size = New System.Drawing.Size(77, 39)
        Me.btnSZ.TabIndex = 1
        Me.btnSZ.Text = "设置"
        Me.btnSZ.UseVisualStyleBackColor = False
        '
        'btnGY
        '
        Me.btnGY.BackColor = System.Drawing.Color.Transparent
        Me.btnGY.BaseColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.btnGY.ControlState = CCWin.SkinClass.ControlState.Normal
        Me.btnGY.DownBack = Nothing
        Me.btnGY.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnGY.Location = New System.Drawing.Point(652, 336)
        Me.btnGY.MouseBack = Nothing
        Me.btnGY.Name = "btnGY"
        Me.btnGY.NormlBack = Nothing
        Me.btnGY.Size = New System.Drawing.Size(77, 39)
        Me.btnGY.TabIndex = 2
        Me.btnGY.Text = "关于"
        Me.btnGY.UseVisualStyleBackColor = False
        '
        'btnKS
        '
        Me.btnKS.BackColor = System.Drawing.Color.Transparent
        Me.btnKS.BaseColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.btnKS.ControlState = CCWin.SkinClass.ControlState.Normal
        Me.btnKS.DownBack = Nothing
        Me.btnKS.Font = New System.Drawing.Font("微软雅黑", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.btnKS.Location = New System.Drawing.Point(317, 327)
        Me.btnKS.MouseBack = Nothing
        Me.btnKS.Name = "btnKS"
        Me.btnKS.NormlBack = Nothing
        Me.btnKS.Size = New System.Drawing.Size(137, 51)
        Me.btnKS.TabIndex = 0
        Me.btnKS.Text = "开始"
        Me.btnKS.UseVisualStyleBackColor = False
        '
        'labBQ
        '
        Me.labBQ.BackColor = System.Drawing.Color.Transparent
        Me.labBQ.BorderColor = System.Drawing.Color.White
        Me.labBQ.Font = New System.Drawing.Font("微软雅黑", 72.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.labBQ.ForeColor = System.Drawing.Color.Red
        Me.labBQ.Location = New System.Drawing.Point(141, 129)
        Me.labBQ.Name = "labBQ"
        Me.labBQ.Size = New System.Drawing.Size(437, 134)
        Me.labBQ.TabIndex = 6
        Me.labBQ.Text = "000"
        Me.labBQ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Timer1
        '
        '
        'gpDCQ
        '
        Me.gpDCQ.BackColor = System.Drawing.Color.Transparent
        Me.gpDCQ.BorderColor = System.Drawing.Color.Red
        Me.gpDCQ.Controls.Add(Me.lst处理中数据)
        Me.gpDCQ.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.gpDCQ.ForeColor = System.Drawing.Color.Blue
        Me.gpDCQ.Location = New System.Drawing.Point(7, 45)
        Me.gpDCQ.Name = "gpDCQ"
        Me.gpDCQ.Padding = New System.Windows.Forms.Padding(5)
        Me.gpDCQ.RectBackColor = System.Drawing.Color.Transparent
        Me.gpDCQ.RoundStyle = CCWin.SkinClass.RoundStyle.All
        Me.gpDCQ.Size = New System.Drawing.Size(128, 279)
        Me.gpDCQ.TabIndex = 7
        Me.gpDCQ.TabStop = False
        Me.gpDCQ.Text = "带抽取"
        Me.gpDCQ.TitleBorderColor = System.Drawing.Color.Red
        Me.gpDCQ.TitleRectBackColor = System.Drawing.Color.White
        Me.gpDCQ.TitleRoundStyle = CCWin.SkinClass.RoundStyle.None
        '
        'lst处理中数据
        '
        Me.lst处理中数据.Back = Nothing
        Me.lst处理中数据.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lst处理中数据.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lst处理中数据.FormattingEnabled = True
        Me.lst处理中数据.ItemHeight = 20
        Me.lst处理中数据.Location = New System.Drawing.Point(5, 27)
        Me.lst处理中数据.Name = "lst处理中数据"
        Me.lst处理中数据.Size = New System.Drawing.Size(118, 244)
        Me.lst处理中数据.TabIndex = 1
        '
        'gpYCQ
        '
        Me.gpYCQ.BackColor = System.Drawing.Color.Transparent
        Me.gpYCQ.BorderColor = System.Drawing.Color.Red
        Me.gpYCQ.Controls.Add(Me.lst处理后数据)
        Me.gpYCQ.Font = New System.Drawing.Font("微软雅黑", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.gpYCQ.ForeColor = System.Drawing.Color.Blue
        Me.gpYCQ.Location = New System.Drawing.Point(628, 45)
        Me.gpYCQ.Name = "gpYCQ"
        Me.gpYCQ.Padding = New System.Windows.Forms.Padding(5)
        Me.gpYCQ.RectBackColor = System.Drawing.Color.Transparent
        Me.gpYCQ.RoundStyle = CCWin.SkinClass.RoundStyle.All
        Me.gpYCQ.Size = New System.Drawing.Size(128, 279)
        Me.gpYCQ.TabIndex = 8
        Me.gpYCQ.TabStop = False
        Me.gpYCQ.Text = "已抽取"
        Me.gpYCQ.TitleBorderColor = System.Drawing.Color.Red
        Me.gpYCQ.TitleRectBackColor = System.Drawing.Color.White
        Me.gpYCQ.TitleRoundStyle = CCWin.SkinClass.RoundStyle.All
        '
        'lst处理后数据
        '
        Me.lst处理后数据.Back = Nothing
        Me.lst处理后数据.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lst处理后数据.Font = New System.Drawing.Font("微软雅黑", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lst处理后数据.FormattingEnabled = True
        Me.lst处理后数据.ItemHeight = 20
        Me.lst处理后数据.Location = New System.Drawing.Point(8, 27)
        Me.lst处理后数据.Name = "lst处理后数据"
        Me.lst处理后数据.Size = New System.Drawing.Size(112, 244)
        Me.lst处理后数据.TabIndex = 0
        '
        'frmMain
        '
        Me.AcceptButton = Me.btnKS
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(763, 393)
        Me.Controls.Add(Me.gpYCQ)
        Me.Controls.Add(Me.gpDCQ)
        Me.Controls.Add(Me.labBQ)
        Me.Controls.Add(Me.btnKS)
        Me.Controls.Add(Me.btnGY)
        Me.Controls.Add(Me.btnSZ)
        Me.Controls.Add(Me.labXX)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "炫彩号量化模拟软件(示例)：QQ1000001"
        Me.gpDCQ.ResumeLayout(False)
        Me.gpYCQ.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents labXX As CCWin.SkinControl.SkinLabel
    Friend WithEvents btnSZ As CCWin.SkinControl.SkinButton
    Friend WithEvents btnGY As CCWin.SkinControl.SkinButton
    Friend WithEvents btnKS As CCWin.SkinControl.SkinButton
    Friend WithEvents labBQ As CCWin.SkinControl.SkinLabel
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents gpDCQ As CCWin.SkinControl.SkinGroupBox
    Friend WithEvents lst处理中数据 As CCWin.SkinControl.SkinListBox
    Friend WithEvents gpYCQ As CCWin.SkinControl.SkinGroupBox
    Friend WithEvents lst处理后数据 As CCWin.SkinControl.SkinListBox

End Class
