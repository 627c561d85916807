Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors

''' <summary>One test a job of the main form, as a user starts and works it.</summary>
Public Class JobTests
    Private Const NothingFound As String = "没有收录/没有收录"

    Private Shared Function Combo(ByVal form As RibbonForm1) As ComboBoxEdit
        Return CType(form.Controls("username"), ComboBoxEdit)
    End Function

    ''' <summary>Queries domain with the button, or with Space in the combo, and waits for its row.</summary>
    Private Shared Sub Query(ByVal form As RibbonForm1, ByVal domain As String, Optional ByVal withSpace As Boolean = False)
        form.Invoke(Sub()
                        form.ListView1.Items.Clear()
                        Combo(form).Text = domain
                    End Sub)
        If withSpace Then
            Click(Combo(form))
            Xdo("key space")
        Else
            Click(form, form.BarButtonItem1)
        End If
        WaitFor(Function() form.ListView1.Items.Count = 1 AndAlso form.tz.Caption = "准备就绪" AndAlso form.BarButtonItem1.Enabled)
    End Sub

    <Fact>
    Sub StartShowsTheRibbonTheListAndTheSavedDomains()
        Dim form = Start("web.ini", "c.org", "data.ini", "c.org,b.cn", "dweb.ini", "www.a.com" & vbCrLf & "b.cn")
        Assert.Equal("小C网站查询工具 2.5 beta", form.Text)
        Assert.Equal("综合查询", form.Ribbon.SelectedPage.Text)
        Assert.Equal({"单个域名查询", "", "查询网站综合信息", "", "", "清空列表", "批量导入域名", "批量输出域名", "监视剪贴板:关闭", "批量查询所有域名", "意见、建议反馈"},
                     form.RibbonPageGroup1.ItemLinks.Select(Function(item) item.Caption.Trim()))
        For Each button In form.RibbonPageGroup1.ItemLinks.OfType(Of BarButtonItem)()
            Dim shown = form.Controls.Find(button.Name, True).Single().Bounds
            Assert.False(shown.IntersectsWith(Combo(form).Bounds) OrElse shown.IntersectsWith(form.TextBox2.Bounds), button.Caption)
        Next
        Assert.Equal({form.tz, form.yxj}, form.StatusBar.ItemLinks)
        Assert.Equal(BarItemLinkAlignment.Right, form.yxj.Alignment)
        Assert.Equal({"网址", "PR", "百度权重", "百度快照", "百度收录/反链", "谷歌收录/反链", "雅虎收录/反链", "搜狗收录/反链", "百度24小时收录", "百度一周收录", "百度一月收录"},
                     form.ListView1.Columns.Cast(Of ColumnHeader)().Where(Function(column) column.Width > 0).Select(Function(column) column.Text))
        Assert.Equal("c.org", Combo(form).Text)
        Assert.Equal({"c.org", "b.cn"}, Combo(form).Properties.Items.Cast(Of String)())
        Assert.Equal("www.a.com" & vbCrLf & "b.cn", form.TextBox2.Text)
        Assert.True(form.BarButtonItem6.Enabled)
    End Sub

    <Fact>
    Sub StartShowsTheNoticeAndFindsTheProgramUnchanged()
        Dim form = Start()
        Assert.Equal("欢迎使用小C网站查询工具 2.5 beta", form.yxj.Caption)
        WaitFor(Function() form.Controls.Find("yxj", True).Single().Text = form.yxj.Caption)
        Assert.Equal(RibbonForm1.MD5_1(Application.ExecutablePath).ToUpper, Ini("MD5.ini"))
        Assert.Equal("程序MD5值正常", form.tz.Caption)
    End Sub

    <Fact>
    Sub AChangedProgramIsWarnedAboutAndEnds()
        Dim release = Path.Combine(Folder, "C.exe"), changed = Path.Combine(Folder, "C.changed.exe")
        File.WriteAllBytes(changed, File.ReadAllBytes(release).Concat({CByte(0)}).ToArray())
        Dim info As New ProcessStartInfo("mono", """" & changed & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & Serve(release) & "/"
        Using program = Process.Start(info)
            Dismiss("小C公告")
            Dismiss("小C警告，软件被恶意捆绑")
            Dim ended = program.WaitForExit(20000)
            If Not ended Then program.Kill()
            Assert.True(ended)
        End Using
    End Sub

    <Fact>
    Sub AnUnansweredNoticeIsAskedForAgainOnlyAfterAPause()
        Dim down As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        down.Start()
        Dim info As New ProcessStartInfo("mono", """" & Path.Combine(Folder, "C.exe") & """") With {.UseShellExecute = False}
        info.EnvironmentVariables("http_proxy") = "http://127.0.0.1:" & CType(down.LocalEndpoint, Net.IPEndPoint).Port & "/"
        Dim asked = 0
        Using program = Process.Start(info)
            Dim until = Date.Now.AddSeconds(10)
            Do While Date.Now < until
                If down.Pending() Then
                    down.AcceptTcpClient().Close()
                    asked += 1
                End If
                Thread.Sleep(10)
            Loop
            program.Kill()
        End Using
        down.Stop()
        Assert.InRange(asked, 1, 5)
    End Sub

    <Fact>
    Sub QueryShowsTheDomainsFiguresAndPutsItFirstInTheList()
        Dim form = Start()
        Query(form, "http://www.a.com")
        Assert.Equal({"www.a.com", "3", "2", "2010-5-3", "1,520/860", "2,340/410", "1,980/305", "1,210/96", "5", "37", "180"}, Row(form, 0))
        Assert.Equal("www.a.com", Ini("web.ini"))
        Assert.StartsWith("www.a.com,", Ini("data.ini"))
        Query(form, "c.org")
        Assert.Equal("获取失败", Row(form, 0)(1))
        Query(form, "www.a.com")
        Assert.StartsWith("www.a.com,c.org,", Ini("data.ini"))
        Assert.Equal({"www.a.com", "c.org"}, Combo(form).Properties.Items.Cast(Of String)().Take(2))
        Assert.Equal("", form.LobDotCn("http://www.baidu.com/none", True))
    End Sub

    <Fact>
    Sub SpaceQueriesAndAnUnknownDomainShowsNothingFound()
        Dim form = Start()
        Query(form, "zz.net", withSpace:=True)
        Assert.Equal({"zz.net", "0", "0", "快照查询失败", NothingFound, NothingFound, NothingFound, NothingFound, "没有收录", "没有收录", "没有收录"}, Row(form, 0))
    End Sub

    <Fact>
    Sub EmptyDomainOrBatchAsksForADomain()
        Dim form = Start()
        For Each button In {form.BarButtonItem1, form.BarButtonItem2}
            Click(form, button)
            Dismiss("小C提示")
        Next
        Assert.Empty(form.ListView1.Items)
        Assert.False(File.Exists(Path.Combine(Folder, "web.ini")) OrElse File.Exists(Path.Combine(Folder, "dweb.ini")))
    End Sub

    <Fact>
    Sub BatchQueriesEachTypedLineInTurn()
        Dim form = Start()
        Click(form.TextBox2)
        Xdo("type www.a.com")
        Xdo("key Return")
        Xdo("type http://b.cn")
        Click(form, form.BarButtonItem2)
        WaitFor(Function() form.ListView1.Items.Count = 2 AndAlso form.TextBox2.Enabled AndAlso form.tz.Caption = "准备就绪")
        Assert.Equal("www.a.com", Row(form, 0)(0))
        Assert.Equal({"b.cn", "0", "0", "2010-4-28", "12/没有收录", "9/没有收录", "8/1", "没有收录/3", "没有收录", "1", "3"}, Row(form, 1))
        Assert.Equal("www.a.com" & vbLf & "b.cn", Ini("dweb.ini"))
    End Sub

    <Fact>
    Sub WatchedClipboardAddsEachNewHostOnItsOwnLine()
        Dim form = Start()
        Dim copy = Sub(text As String) form.Invoke(Sub() Clipboard.SetText(text))
        Dim pasted = Function() CStr(form.Invoke(New Func(Of String)(AddressOf Clipboard.GetText)))
        Click(form, form.BarButtonItem5)
        WaitFor(Function() form.BarButtonItem5.Caption = "监视剪贴板:开启")
        Assert.True(form.NotifyIcon1.Visible)
        Assert.Equal("剪贴板监视系统已开启!", form.NotifyIcon1.BalloonTipText)
        For Each address In {"http://www.a.com/x", "http://b.cn", "c.org", "https://d.cc/x", "http://b.cn"}
            copy(address)
            WaitFor(Function() pasted() = "")
        Next
        Assert.Equal("www.a.com" & vbCrLf & "b.cn" & vbCrLf & "c.org" & vbCrLf & "d.cc", form.TextBox2.Text)
        Assert.Equal(form.TextBox2.TextLength, form.TextBox2.SelectionStart)
        Assert.Equal("此网址:b.cn已经添加过了,跳过添加", form.NotifyIcon1.BalloonTipText)
        copy("hello world")
        Thread.Sleep(500)
        Assert.Equal("hello world", pasted())
        Click(form, form.BarButtonItem5)
        WaitFor(Function() form.BarButtonItem5.Caption = "监视剪贴板:关闭")
        Assert.False(form.NotifyIcon1.Visible)
        copy("http://www.q.com/x")
        Thread.Sleep(500)
        Assert.Equal("http://www.q.com/x", pasted())
        Assert.DoesNotContain("q.com", form.TextBox2.Text)
    End Sub

    <Fact>
    Sub ExportThenImportRoundTripsTheListAndCancelChangesNothing()
        Dim form = Start("dweb.ini", "www.a.com" & vbCrLf & "b.cn")
        Dim list = Path.Combine(Folder, "list.xc")
        File.Delete(list)
        Click(form, form.BarButtonItem4)
        Dismiss("Save As", "type " & list)
        Xdo("key Return")
        WaitFor(Function() File.Exists(list))
        Assert.Equal("www.a.com" & vbCrLf & "b.cn", File.ReadAllText(list))
        Click(form, form.BarButtonItem6)
        Click(form, form.BarButtonItem3)
        Dismiss("Open", "key Escape")
        Thread.Sleep(1000)
        Assert.Equal("", form.TextBox2.Text)
        Click(form, form.BarButtonItem3)
        Dismiss("Open", "type " & list)
        Xdo("key Return")
        WaitFor(Function() form.TextBox2.Text = "www.a.com" & vbCrLf & "b.cn")
    End Sub

    <Fact>
    Sub ClearEmptiesTheBatchBoxAndIsEnabledOnlyWhileItHoldsText()
        Dim form = Start()
        Assert.False(form.BarButtonItem6.Enabled)
        Click(form.TextBox2)
        Xdo("type a.com")
        WaitFor(Function() form.BarButtonItem6.Enabled)
        Click(form, form.BarButtonItem6)
        WaitFor(Function() form.TextBox2.Text = "")
        Assert.False(form.BarButtonItem6.Enabled)
    End Sub

    <Fact>
    Sub FeedbackAndTheStatusMessageOpenTheirPagesWithExplorer()
        Dim form = Start()
        Dim log = Path.Combine(Folder, "explorer.log")
        File.Delete(log)
        Click(form, form.BarButtonItem7)
        WaitFor(Function() File.Exists(log))
        Click(form, form.yxj)
        WaitFor(Function() File.ReadAllLines(log).Length = 2)
        Assert.Equal({"http://site.example/lyb", "http://site.example"}, File.ReadAllLines(log))
    End Sub
End Class
