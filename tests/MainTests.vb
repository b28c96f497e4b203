' Each test drives frmMain as a user does; a modal dialog is filled in and closed by a timer started before the click.
Public Class MainTests
    Implements IDisposable

    Private ReadOnly frm As New frmMain

    Public Sub New()
        ' Show raises Load, and pumping messages lets it finish before a test reads the controls.
        frm.Show()
        Application.DoEvents()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Snapshotted first, since closing a form removes it from OpenForms mid-loop.
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Close()
        Next
    End Sub

    ''' <summary>Clicks the button and returns the modal dialog it opened, after 填写 ran on it and it was closed.</summary>
    Private Shared Function 点击并关闭对话框(button As Button, Optional 填写 As Action(Of Form) = Nothing) As Form
        Dim dialog As Form = Nothing
        ' Its Tick runs on the UI thread inside the dialog's modal loop while PerformClick blocks.
        Dim tm As New Timer With {.Interval = 100}
        AddHandler tm.Tick, Sub()
                                ' Until the click has opened a modal form, the tick finds none and
                                ' retries 100 ms later.
                                dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
                                If dialog Is Nothing Then Return
                                tm.Stop()
                                填写?.Invoke(dialog)
                                dialog.Close()
                            End Sub
        tm.Start()
        ' Returns when the dialog closes; if the click opens none, it returns at once and Nothing
        ' is returned.
        button.PerformClick()
        tm.Dispose()
        Return dialog
    End Function

    ''' <summary>
    ''' With 标签 Nothing, label mode stays off and the label box is cleared.
    ''' </summary>
    Private Sub 设置(数量 As Integer, 起始 As Integer, Optional 打印 As Boolean = False, Optional 标签 As String = Nothing)
        点击并关闭对话框(frm.btnSZ, Sub(d)
                                  Dim sz = DirectCast(d, frmSZ)
                                  sz.NumericUpDown当前抽取数.Value = 数量
                                  sz.NumericUpDown起始编号.Value = 起始
                                  sz.CheckBox是否打印.Checked = 打印
                                  sz.CheckBox标签模式.Checked = 标签 IsNot Nothing
                                  sz.txt标签.Text = 标签
                              End Sub)
    End Sub

    ''' <summary>Presses 开始 and lets the entries flash for a while.</summary>
    Private Sub 开始()
        frm.btnKS.PerformClick()
        ' Pumps messages for 300 ms instead of sleeping so the form keeps handling its events
        ' meanwhile.
        Dim 截止 = Now.AddMilliseconds(300)
        Do While Now < 截止
            Application.DoEvents()
        Loop
    End Sub

    Private Shared Function 项(lst As ListBox) As String()
        Return lst.Items.Cast(Of Object)().Select(Function(i) i.ToString()).ToArray()
    End Function

    Private Shared Function 捕获输出(act As Action) As String
        ' Print writes each page to Console; Finally restores the writer even if act throws.
        Dim 原 = Console.Out
        Using w As New StringWriter
            Console.SetOut(w)
            Try
                act()
            Finally
                Console.SetOut(原)
            End Try
            Return w.ToString()
        End Using
    End Function

    Private Sub 按F5()
        ' OnKeyDown is protected, so reflection invokes it to deliver F5 without focus or a real
        ' key press.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm, {New KeyEventArgs(Keys.F5)})
    End Sub

    <Fact>
    Public Sub 启动显示主窗口和背景()
        Assert.Equal({"000", "带抽取", "已抽取", "设置", "开始", "关于"},
                     {frm.labBQ.Text, frm.gpDCQ.Text, frm.gpYCQ.Text, frm.btnSZ.Text, frm.btnKS.Text, frm.btnGY.Text})
        ' No RptRes\照片背景.bmp means no background; a new form picks up a bitmap written there.
        Assert.Null(frm.BackgroundImage)
        Dim bmp = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "RptRes", "照片背景.bmp")
        Using b As New Bitmap(4, 4)
            b.Save(bmp, Imaging.ImageFormat.Bmp)
        End Using
        Try
            Using 有背景 As New frmMain
                有背景.Show()
                Assert.NotNull(有背景.BackgroundImage)
            End Using
        Finally
            File.Delete(bmp)
        End Try
    End Sub

    <Fact>
    Public Sub 未设置时开始只提示()
        Dim 提示 = 点击并关闭对话框(frm.btnKS)
        ' Mono's message box keeps its text in msgbox_text.
        Assert.Equal("请先设置数据！", 提示.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(提示))
        Assert.Empty(frm.lst处理中数据.Items)
        Assert.Empty(frm.lst处理后数据.Items)
        Assert.Equal("开始", frm.btnKS.Text)
    End Sub

    <Fact>
    Public Sub 关于以模态窗口打开()
        Assert.IsType(Of frmGY)(点击并关闭对话框(frm.btnGY))
        Assert.True(frm.Visible)
    End Sub

    <Fact>
    Public Sub 编号模式逐个抽完()
        设置(3, 5)
        ' Number mode: count 3 from start 5 gives names 5-1, 5-2, 5-3 behind the prefix.
        Assert.Equal({"起 始 编 号:5-1", "起 始 编 号:5-2", "起 始 编 号:5-3"}, 项(frm.lst处理中数据))
        Assert.Equal("带抽取:3个", frm.gpDCQ.Text)
        For n = 1 To 3
            开始()
            ' labBQ's text when 开始 is pressed again is the drawn entry, moved to the end of the
            ' drawn list.
            Dim 闪动 = frm.labBQ.Text
            frm.btnKS.PerformClick()
            Assert.Equal(闪动, 项(frm.lst处理后数据).Last())
            Assert.DoesNotContain(闪动, 项(frm.lst处理中数据))
            Assert.Equal(3 - n, frm.lst处理中数据.Items.Count)
            ' For n = 1 the text holds 已抽出1/000 剩余2个; the final text is checked after the loop.
            If n < 3 Then Assert.Contains("已抽出" & n & "/000 剩余" & 3 - n & "个", frm.labXX.Text)
        Next
        Assert.Equal("抽完了", frm.labBQ.Text)
        Assert.Equal("当前抽签数量：0，已抽出0/000，剩余0个", frm.labXX.Text)
        Assert.Equal("已抽取:0个", frm.gpYCQ.Text)
    End Sub

    <Fact>
    Public Sub 标签模式每个非空行一项()
        设置(1, 1, 标签:="甲" & vbCrLf & vbCrLf & "乙" & vbCrLf & "  " & vbCrLf & "丙")
        ' The blank and whitespace-only lines are dropped, so five lines give three items.
        Assert.Equal({"甲", "乙", "丙"}, 项(frm.lst处理中数据))
    End Sub

    <Fact>
    Public Sub 闪动中设置先结算()
        设置(2, 1, 打印:=True)
        开始()
        ' Opening settings while entries flash settles the current draw first, printing its ticket
        ' since printing was on.
        Dim 输出 = 捕获输出(Sub() 设置(3, 1))
        Assert.StartsWith("起 始 编 号:1-", 输出)
        Assert.Equal("开始", frm.btnKS.Text)
        Assert.Equal(3, frm.lst处理中数据.Items.Count)
    End Sub

    <Fact>
    Public Sub 结算时打印票据()
        设置(1, 7, 打印:=True)
        开始()
        Assert.Equal("起 始 编 号:7-1" & Environment.NewLine, 捕获输出(AddressOf frm.btnKS.PerformClick))
        ' pr is private; reflection fetches the hidden print form holding the preview.
        Dim pr = DirectCast(GetType(frmMain).GetField("pr", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(frm), frmPrint)
        Assert.Equal("起 始 编 号:7-1", pr.previewControl.Text)
    End Sub

    <Fact>
    Public Sub F5打开报表设计()
        按F5()
        Dim 设计 = Application.OpenForms.OfType(Of frmBBSJ)().Single()
        ' F5 opens the designer showing the template text, which holds the field expression.
        Assert.Contains("[Table1.商品编号]", 设计.Designer1.Text)
        设计.Close()
        设置(1, 1, 打印:=True)
        开始()
        捕获输出(AddressOf frm.btnKS.PerformClick)
        按F5()
        设计 = Application.OpenForms.OfType(Of frmBBSJ)().Single()
        ' After a ticket is printed, F5 shows the designer bound to the report that was just
        ' prepared.
        Assert.Equal("起 始 编 号:1-1", 设计.Designer1.Report.Preview.Text)
    End Sub
End Class
