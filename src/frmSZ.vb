''' <summary>
''' Settings dialog: ticking CheckBox标签模式 disables the count and start-number inputs and enables
''' txt标签, whose lines 标签 exposes; btnQD only closes it.
''' </summary>
Public Class frmSZ

    ''' <summary>
    ''' 标签模式下每个非空行是一个抽取项
    ''' </summary>
    Public ReadOnly Property 标签 As String()
        Get
            ' Whitespace-only lines count as empty, so the lines "甲", "  ", "乙" yield two items.
            Return txt标签.Lines.Where(Function(l) l.Trim() <> "").ToArray()
        End Get
    End Property

    Private Sub 切换模式(sender As Object, e As EventArgs) Handles CheckBox标签模式.CheckedChanged
        NumericUpDown当前抽取数.Enabled = Not CheckBox标签模式.Checked
        NumericUpDown起始编号.Enabled = Not CheckBox标签模式.Checked
        txt标签.Enabled = CheckBox标签模式.Checked
    End Sub

    Private Sub btnQD_Click(sender As Object, e As EventArgs) Handles btnQD.Click
        Close()
    End Sub
End Class
