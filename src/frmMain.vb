''' <summary>
''' Runs a random draw over a list of labels. The settings button fills three lists from a dialog.
''' The start button shuffles the pending list and starts a timer that cycles the labels on screen,
''' and a second press settles on the label showing. 处理前数组 keeps the full set, 处理后数组 holds the
''' undrawn labels, and 处理中数组 is rebuilt from 处理后数组 after each draw. The caption "结算" marks a draw
''' in progress, and F5 opens the print template in a designer.
''' </summary>
Public Class frmMain

    ''' <summary>
    ''' 处理前数组 is unchanged until the next settings run, so 处理前数组.Count - 处理后数组.Count is the number
    ''' already drawn.
    ''' </summary>
    Private 处理前数组, 处理中数组, 处理后数组 As New ArrayList
    ''' <summary>
    ''' Index into 处理中数组 of the label on screen; the timer advances it and settling reads it.
    ''' </summary>
    Private 处理编号 As Integer
    Private 抽取成功 As Boolean
    Private 是否打印 As Boolean
    Private basepath As String = My.Application.Info.DirectoryPath
    Private pr As New frmPrint
    Private bbsj As frmBBSJ
    Private rp As FastReport.Report

    ''' <summary>
    ''' 数据处理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 数据处理(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKS.Click
        ' Also reached once every label is drawn, since 处理中数组 is then rebuilt empty.
        If 处理中数组.Count = 0 Then
            CCWin.MessageBoxEx.Show("请先设置数据！", "提示", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return
        End If
        Timer1.Interval = 50

        If btnKS.Text <> "结算" Then
            lst处理中数据.Items.Clear()
            Dim i As Integer
            For i = 0 To 处理中数组.Count - 1
                Randomize()
                ' Each label is listed bare, then prefixed with a random 0 to 1000000 and a colon;
                ' sorting the strings by text shuffles them, e.g. "57:B" sorts before "9:A".
                lst处理中数据.Items.Add(New CCWin.SkinControl.SkinListBoxItem(处理中数组(i)))
                处理中数组(i) = Math.Round(1000000 * Rnd(), 0) & ":" & 处理中数组(i)
            Next
            处理中数组.Sort()
            处理编号 = 0

            Timer1.Enabled = True
            btnKS.Text = "结算"
            Return
        Else
            ' Stopping first keeps 处理编号 on the label that was on screen.
            Timer1.Enabled = False
            ' A limit of two cuts only at the first colon, so a label with its own colon, like "起
            ' 始 编 号:5-3", stays whole in element 1.
            Dim strTmp() As String = Split(处理中数组(处理编号), ":", 2)  '取出数字和序号
            处理后数组.Remove(strTmp(1))
            ' Remove above drops only the first equal entry, so a duplicate label stays drawable;
            ' the lists are rebuilt from the remaining labels without prefixes.
            lst处理中数据.Items.Clear()  '清空当前数据
            处理中数组 = New ArrayList  '重新赋值
            Dim 临时变量 As String
            For Each 临时变量 In 处理后数组
                处理中数组.Add(临时变量)
                lst处理中数据.Items.Add(New CCWin.SkinControl.SkinListBoxItem(临时变量))
            Next

            lst处理后数据.Items.Add(New CCWin.SkinControl.SkinListBoxItem(strTmp(1)))
            gpDCQ.Text = "带抽取：" & lst处理中数据.Items.Count & " 个"
            gpYCQ.Text = "已抽取：" & lst处理后数据.Items.Count & " 个"

            ' The template receives the drawn label as the one row of column 商品编号 in "Table1", and
            ' printing skips the settings dialog.
            If 是否打印 Then
                Dim ds As DataSet = New DataSet()
                Dim dt As DataTable = New DataTable()
                Dim dc As DataColumn = New DataColumn()
                dc.ColumnName = "商品编号"
                dt.TableName = "Table1"
                dt.Columns.Add(dc)
                dt.Rows.Add(strTmp(1))
                dt.AcceptChanges()
                ds.Tables.Add(dt)
                ds.AcceptChanges()

                rp = New FastReport.Report()
                rp.Password = "REPORT_PASSWORD_PLACEHOLDER"
                rp.Preview = pr.previewControl
                rp.Load(basepath & "/RptRes/HKD_MYDZ.frx")
                rp.RegisterData(ds, "Table1")
                rp.Prepare()
                rp.ShowPrepared()
                rp.PrintSettings.ShowDialog = False
                rp.Print()
            End If

            ' Example: 10 labels with 7 left gives "当前抽签数量：4，已抽出3/000 剩余7个".
            labXX.Text = "当前抽签数量：" & 处理前数组.Count - 处理后数组.Count + 1 & "，已抽出" & 处理前数组.Count - 处理后数组.Count & "/000 剩余" & 处理后数组.Count & "个"

            btnKS.Text = "开始"
            ' True only when 处理后数组 is empty.
            If 处理前数组.Count - 处理后数组.Count = 处理前数组.Count Then
                labBQ.Text = "抽完了"
                labXX.Text = "当前抽签数量：0，已抽出0/000，剩余0个"
                gpDCQ.Text = "带抽取:0个"
                gpYCQ.Text = "已抽取:0个"
            End If
        End If
    End Sub

    ''' <summary>
    ''' 数据处理过程
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 数据处理过程(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        处理编号 += 1
        ' Wrapping keeps the display cycling; the list is non-empty because 数据处理 refuses to start
        ' on an empty one.
        If 处理编号 >= 处理中数组.Count Then
            处理编号 = 0
        End If
        labBQ.Text = Split(处理中数组(处理编号), ":", 2)(1)
        labXX.Text = "当前抽签数量：" & 处理前数组.Count - 处理后数组.Count + 1 & "，已抽出0个/剩余0个"
        ' Lets the form repaint and take the stop click between ticks.
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' 设置按钮事件
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnSZ_Click(sender As Object, e As EventArgs) Handles btnSZ.Click
        Timer1.Enabled = False
        ' A running draw is settled first, drawing and possibly printing the shown label before
        ' the lists are reset.
        If btnKS.Text = "结算" Then
            数据处理(Me, Nothing)
        End If
        处理前数组 = New ArrayList
        处理中数组 = New ArrayList
        处理后数组 = New ArrayList
        labXX.Text = "当前抽签数量：0，已抽出0/000，剩余0个"
        抽取成功 = False
        Dim frm设置 As New frmSZ
        frm设置.ShowDialog()
        是否打印 = frm设置.CheckBox是否打印.Checked
        ' An enabled count box generates labels, e.g. start 5 and count 3 gives "起 始 编 号:5-1" to
        ' "起 始 编 号:5-3"; otherwise the dialog's 标签 entries are copied.
        If frm设置.NumericUpDown当前抽取数.Enabled = True Then
            For i As Integer = 1 To Convert.ToInt32(frm设置.NumericUpDown当前抽取数.Value)
                处理前数组.Add(String.Format("起 始 编 号:" & frm设置.NumericUpDown起始编号.Value & "-{0}", i))
                处理中数组.Add(String.Format("起 始 编 号:" & frm设置.NumericUpDown起始编号.Value & "-{0}", i))
                处理后数组.Add(String.Format("起 始 编 号:" & frm设置.NumericUpDown起始编号.Value & "-{0}", i))
            Next
        Else
            Dim obj As String
            For Each obj In frm设置.标签
                处理前数组.Add(obj)
                处理中数组.Add(obj)
                处理后数组.Add(obj)
            Next
        End If
        frm设置.Dispose()
        lst处理中数据.Items.Clear()
        lst处理后数据.Items.Clear()
        labBQ.Text = "000"

        lst处理中数据.Items.Clear()
        Dim obj2 As String
        For Each obj2 In 处理后数组
            lst处理中数据.Items.Add(New CCWin.SkinControl.SkinListBoxItem(obj2))
        Next
        gpDCQ.Text = "带抽取:" & lst处理中数据.Items.Count & "个"
        gpYCQ.Text = "已抽取:" & lst处理后数据.Items.Count & "个"

        btnKS.Focus()
    End Sub

    ''' <summary>
    ''' F5编辑报表
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 编辑报表(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.F5 Then
            ' Loads the template when nothing has been printed yet; a closed designer form is
            ' recreated.
            If rp Is Nothing Then
                rp = New FastReport.Report()
                rp.Load(basepath & "/RptRes/HKD_MYDZ.frx")
            End If
            If bbsj Is Nothing OrElse bbsj.IsDisposed Then bbsj = New frmBBSJ
            bbsj.Designer1.Report = rp
            rp.Designer = bbsj.Designer1
            rp.Designer.Show()
            bbsj.Show()
        End If
    End Sub

    ''' <summary>
    ''' 加载事件设置
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 加载事件设置(sender As Object, e As EventArgs) Handles MyBase.Load
        '设置背景
        If System.IO.File.Exists(basepath & "/RptRes/照片背景.bmp") Then
            BackgroundImage = Image.FromFile(basepath & "/RptRes/照片背景.bmp")
        End If
    End Sub

    ''' <summary>
    ''' 显示关于信息
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub 显示关于(sender As Object, e As EventArgs) Handles btnGY.Click
        Dim frm As New frmGY
        frm.ShowDialog()
        frm.Dispose()
    End Sub
End Class
