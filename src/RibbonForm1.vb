Imports System.Text.RegularExpressions
Imports System.Net
Imports System.IO
Imports System.Security.Cryptography
Imports System.Text
Imports System.Diagnostics

''' <summary>
''' Windows Forms ribbon window that gathers search-ranking and index counts for domains and shows
''' one ListView row per domain. A single query starts from the username combo box and a batch from
''' the lines of TextBox2. Both pass the domain to kaishi through the shared url field on a worker
''' thread. kaishi fetches pages with GET_SITE_DATA or LobDotCn and cuts values out with GetString.
''' Recent domains are kept in data.ini, the last single domain in web.ini and the batch list in
''' dweb.ini, all under the startup folder. On first load, genxin runs once in the background to
''' read a notice page, offer an update and compare the executable's hash with a published value.
''' </summary>
Public Class RibbonForm1
    ''' <summary>
    ''' Reads the whole file at strSource into a byte array sized to its length and hashes it with
    ''' MD5. Each hash byte goes through Hex and is lowercased, so byte 255 becomes "ff". Callers
    ''' uppercase the result before comparing or storing it.
    ''' </summary>
    Public Shared Function MD5_1(ByVal strSource As String) As String
        Dim myFileStream As New FileStream(strSource, FileMode.Open, FileAccess.Read) '得到文件
        Dim myMD5 As HashAlgorithm = CType(CryptoConfig.CreateFromName("MD5"), HashAlgorithm) '创建MD5方法
        Dim myFileByte(myFileStream.Length - 1) As Byte '创建与文件大小兼容的数组
        myFileStream.Read(myFileByte, 0, CInt(myFileStream.Length))
        myFileStream.Close()
        Dim myHashByte() As Byte = myMD5.ComputeHash(myFileByte) '计算文件哈希值
        Dim i As Integer
        Dim strResult As String = ""
        For i = 0 To myHashByte.Length - 1
            strResult += Hex(myHashByte(i)).ToLower() '转换十六进制字符串值 
        Next
        Return strResult
    End Function
    Private pd As String
    Private qishi As Integer = 0
    ''' <summary>
    ''' Sends one GET with the caller's Referer, Accept, User-Agent, keep-alive flag and cookie
    ''' container. The body is decoded as UTF-8 whatever charset the server declares. Every caller
    ''' passes a fresh CookieContainer, so no cookies carry from one request to the next. On any
    ''' exception it shows the exception text and returns Nothing, and callers then hand that to
    ''' GetString.
    ''' </summary>
    Public Function GET_SITE_DATA(ByVal URL_Post As String, ByVal Referer_Post As String, ByVal Accept_Post As String, ByVal UserAgent_Post As String, ByVal KeepAlive_Post As Boolean, ByVal CookieContainer_Post As CookieContainer) As String
        Try
            Dim suri As Uri = New Uri(URL_Post)
            Dim req As HttpWebRequest = HttpWebRequest.Create(suri)
            req.Method = "GET"
            req.Referer = Referer_Post
            req.Accept = Accept_Post
            req.UserAgent = UserAgent_Post
            req.KeepAlive = KeepAlive_Post
            req.CookieContainer = CookieContainer_Post
            Dim res As HttpWebResponse = req.GetResponse
            ' The reader is built on the response stream, and closing res below ends the
            ' connection after ReadToEnd has consumed the body.
            Dim sr As StreamReader = New StreamReader(res.GetResponseStream, System.Text.Encoding.UTF8)
            Dim Html_Result As String = sr.ReadToEnd
            res.Close()
            Return Html_Result
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Function
    ''' <summary>
    ''' Uses the COM XMLHTTP object in synchronous mode, so the calling thread blocks until the
    ''' response arrives. On Error Resume Next skips any step that fails, which leaves vResult at
    ''' its initial empty string. Callers treat that empty string as "no data".
    ''' </summary>
    Function LobDotCn(ByVal url_Link As String, ByVal IsGb2312 As Boolean) As String
        On Error Resume Next
        Application.DoEvents()
        Dim vResult As String = ""
        Dim Mdv_XMLHTTP As Object = CreateObject("Microsoft.XMLHttp")
        Mdv_XMLHTTP.Open("GET", url_Link, False)
        Mdv_XMLHTTP.Send()
        ' When IsGb2312 is true, the raw ResponseBody bytes are decoded with Encoding.Default, the
        ' machine's ANSI code page. Otherwise XMLHTTP's own ResponseText decoding is used.
        If IsGb2312 Then
            vResult = Encoding.Default.GetString(CType(Mdv_XMLHTTP.ResponseBody, Byte()))
        Else
            vResult = Mdv_XMLHTTP.ResponseText.ToString()
        End If
        Mdv_XMLHTTP = Nothing
        Return vResult
    End Function
    ''' <summary>
    ''' Returns the text between the first StartString and the next EndString after it, using
    ''' 1-based InStr and Mid. Example: for "abc&lt;b&gt;42&lt;/b&gt;" with "&lt;b&gt;" and
    ''' "&lt;/b&gt;", START_INT is 4, the search for "&lt;/b&gt;" begins at 7 and finds 9, and Mid
    ''' takes 9-4-3 = 2 chars, giving "42". If either marker is missing, the result is "".
    ''' </summary>
    Function GetString(ByVal PostString As String, ByVal StartString As String, ByVal EndString As String) As String
        Try
            Application.DoEvents()
            Dim START_INT As Integer
            Dim END_INT As Integer
            START_INT = InStr(PostString, StartString)
            ' The search for EndString begins just past StartString, so an EndString that occurs
            ' earlier in the text is ignored.
            END_INT = InStr(START_INT + Len(StartString), PostString, EndString)
            If START_INT <> 0 And END_INT <> 0 Then
                GetString = Mid(PostString, START_INT + Len(StartString), END_INT - START_INT - Len(StartString))
            Else
                GetString = ""
            End If
        Catch
        End Try
    End Function
    ''' <summary>
    ''' Holds the domain kaishi will query. BarButtonItem1 and duoge write it right before kaishi
    ''' runs, so only one query at a time can use it safely.
    ''' </summary>
    Dim url As String
    ''' <summary>
    ''' Starts a single-domain query. It first moves the typed domain to the front of the
    ''' comma-separated history in data.ini. Example: history "a.com,b.com," with input b.com is not
    ''' the first entry, so ",b.com" is removed, giving "a.com,". That is written back, and
    ''' "b.com,a.com," is then written with b.com at the front.
    ''' </summary>
    Private Sub BarButtonItem1_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem1.ItemClick
        Try
            If username.Text <> "" Then
                username.Text = Replace(username.Text, "http://", "")
                If Not System.IO.File.Exists(Application.StartupPath + "\data.ini") Then
                    ' A lone comma seeds an empty history, so the Split below always yields at
                    ' least two elements.
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\data.ini", ",", False)
                End If
                Dim history As String = System.IO.File.ReadAllText(Application.StartupPath + "\data.ini")
                Dim historyDomains() As String = Split(history, ",")
                ' The first entry has no leading comma, so it is matched with its trailing comma
                ' instead. Both patterns use Regex.Escape so the dots in a domain match only
                ' literal dots.
                If (username.Text = historyDomains(0)) Then
                    history = Regex.Replace(history, "(?<=^|,)" + Regex.Escape(username.Text) + ",", "")
                Else
                    history = Regex.Replace(history, "," + Regex.Escape(username.Text) + "(?=,|$)", "")
                End If
                ' With no comma in the history, there is at most one entry, and the file is left
                ' unchanged.
                If (historyDomains.GetLength(0) <= 1) Then

                Else
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\data.ini", history, False)
                End If
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\web.ini", username.Text, False)
                If Not System.IO.File.Exists(Application.StartupPath + "\data.ini") Then
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\data.ini", username.Text, False)
                Else
                    Dim savedHistory As String = System.IO.File.ReadAllText(Application.StartupPath + "\data.ini")
                    Dim savedDomains() As String = Split(savedHistory, ",")
                    ' If the domain is still found in the history here, the handler returns before
                    ' clearing the list or starting a query.
                    For i = 0 To savedDomains.GetUpperBound(0)
                        If savedDomains(i) = username.Text Then
                            Return
                        End If
                    Next
                    Dim oldHistory As String = System.IO.File.ReadAllText(Application.StartupPath + "\data.ini")
                    My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\data.ini", username.Text + "," + oldHistory, False)
                End If
                ListView1.Items.Clear()
                ' Calling the Load handler again reloads the combo items from the updated history.
                ' qishi keeps it from starting genxin a second time.
                RibbonForm1_Load(e, e)
                Me.url = username.Text
                ' The query runs on its own thread so the window stays responsive. Its controls
                ' are touched directly because Load turns off cross-thread checks.
                Dim chuangjianshu As New Threading.Thread(AddressOf kaishi)
                chuangjianshu.Start()
            Else
                MessageBox.Show("请输入要查询的域名。", "小C提示", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
                Return
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Builds one ListView row for the domain in url. Each value is added as a subitem in a fixed
    ''' order, so the position of a call decides the column it fills. Buttons are re-enabled at the
    ''' end only when TextBox2 is enabled. During a batch, duoge disables TextBox2, so the buttons
    ''' stay off until the whole batch ends.
    ''' </summary>
    Private Sub kaishi()
        Try
            Dim wzming As String = url
            BarButtonItem2.Enabled = False
            BarButtonItem1.Enabled = False
            tz.Caption = "正在查询:" + wzming + "-PR值..."
            Dim prPage As String = GET_SITE_DATA("http://www.aizhan.com/ajaxAction/getpr.php?domain=" & wzming & "/", "http://www.aizhan.com/", "*/*", "Mozilla/4.0 (compatible; MSIE 8.0; Windows NT 6.0)", True, New CookieContainer)
            Dim row As New ListViewItem
            row.Text = wzming
            ' The value sits between "pr/pr" and ".gif" in the returned markup. "-1" is shown as
            ' 0, and the escaped "n\/a" is shown as a failure text.
            If GetString(prPage, "pr/pr", ".gif") = "-1" Then
                row.SubItems.Add("0")
            Else
                row.SubItems.Add(GetString(prPage, "pr/pr", ".gif").Replace("n\/a", "获取失败"))
            End If
            tz.Caption = "正在查询:" + wzming + "-百度权重值..."
            Dim weightPage As String = GET_SITE_DATA("http://www.aizhan.com/getbr.php?url=" & wzming, "http://baidu.com/", "*/*", "Mozilla/4.0 (compatible; MSIE 8.0; Windows NT 6.0)", True, New CookieContainer)
            row.SubItems.Add(GetString(weightPage, "/10"">", "<").Replace("n\/a", "获取失败"))
            tz.Caption = "正在查询:" + wzming + "-百度快照日期..."
            Dim snapshotPage As String = GET_SITE_DATA("http://www.baidu.com/s?wd=http://" & wzming, "http://baidu.com/", "*/*", "Mozilla/4.0 (compatible; MSIE 8.0; Windows NT 6.0)", True, New CookieContainer)
            ' The raw result page is copied to TextBox1 before it is parsed.
            TextBox1.Text = snapshotPage
            ' A date is taken only if the text after "<b>"+domain up to "</span>" contains a
            ' hyphen. The first regex lazily removes each run from a dot to the next slash, and
            ' the second removes tags. Slashes and spaces are then dropped to leave the bare date.
            If GetString(snapshotPage, "<b>" + wzming, "</span>").Contains("-") Then
                snapshotPage = GetString(snapshotPage, "<b>" + wzming, "</span>")
                snapshotPage = Regex.Replace(snapshotPage, "\.[\s\S]+?/", "")
                snapshotPage = Regex.Replace(snapshotPage, "<[\s\S]+?>", "")
                row.SubItems.Add(snapshotPage.Replace("/", "").Replace(" ", ""))
            Else
                row.SubItems.Add("快照查询失败")
            End If
            tz.Caption = "正在查询:" + wzming + "-百度快照收录、反向链接..."
            ' Each engine is queried twice, once for indexed pages and once for links. The two
            ' counts are joined as "indexed/links", and an empty count becomes the "not indexed"
            ' text.
            Dim baiducc1 As String = LobDotCn("http://www.baidu.com/s?wd=site:" & wzming, True)
            Dim baiducc2 As String = LobDotCn("http://www.baidu.com/s?wd=domain:" & wzming, True)
            baiducc1 = GetString(baiducc1, "找到相关结果数", "个")
            If baiducc1 = "" Then
                baiducc1 = "没有收录"
            End If
            baiducc2 = GetString(baiducc2, "找到相关结果约", "个")
            If baiducc2 = "" Then
                baiducc2 = "没有收录"
            End If
            row.SubItems.Add(baiducc1 & "/" & baiducc2)
            tz.Caption = "正在查询:" + wzming + "-谷歌快照收录、反向链接..."
            Dim gugecc1 As String = LobDotCn("http://www.google.com.hk/search?hl=zh-CN&q=site:" & wzming, False)
            Dim gugecc2 As String = LobDotCn("http://www.google.com.hk/search?hl=zh-CN&q=link:" & wzming, False)
            gugecc1 = GetString(gugecc1, "找到约 ", " 条")
            If gugecc1 = "" Then
                gugecc1 = "没有收录"
            End If
            gugecc2 = GetString(gugecc2, "找到约 ", " 条")
            If gugecc2 = "" Then
                gugecc2 = "没有收录"
            End If
            row.SubItems.Add(gugecc1 & "/" & gugecc2)
            tz.Caption = "正在查询:" + wzming + "-雅虎快照收录、反向链接..."
            Dim yahoocc1 As String = LobDotCn("http://sitemap.cn.yahoo.com/search?bwm=p&p=" & wzming, False)
            Dim yahoocc2 As String = LobDotCn("http://sitemap.cn.yahoo.com/search?bwm=i&p=" & wzming, False)
            yahoocc1 = GetString(yahoocc1, "共 <strong>", "</strong>")
            If yahoocc1 = "" Then
                yahoocc1 = "没有收录"
            End If
            yahoocc2 = GetString(yahoocc2, "共 <strong>", "</strong>")
            If yahoocc2 = "" Then
                yahoocc2 = "没有收录"
            End If
            row.SubItems.Add(yahoocc1 & "/" & yahoocc2)
            tz.Caption = "正在查询:" + wzming + "-搜搜快照收录、反向链接..."
            Dim sosocc1 As String = LobDotCn("http://www.soso.com/q?w=site:" & wzming, True)
            Dim sosocc2 As String = LobDotCn("http://www.soso.com/q?pid=s.idx&w=link:" & wzming, True)
            sosocc1 = GetString(sosocc1, "搜索到约", "项")
            If sosocc1 = "" Then
                sosocc1 = "没有收录"
            End If
            sosocc2 = GetString(sosocc2, "搜索到约", "项")
            If sosocc2 = "" Then
                sosocc2 = "没有收录"
            End If
            row.SubItems.Add(sosocc1 & "/" & sosocc2)
            tz.Caption = "正在查询:" + wzming + "-百度24小时收录..."
            ' The same site query is repeated with lm set to 1, 7 and 30 to get the 24-hour, week
            ' and month counts.
            Dim shijianshaixuan3 As String = LobDotCn("http://www.baidu.com/s?wd=site:" & wzming & "&tn=baiduadv&lm=1", True)
            tz.Caption = "正在查询:" + wzming + "-百度一周收录..."
            Dim shijianshaixuan7 As String = LobDotCn("http://www.baidu.com/s?wd=site:" & wzming & "&tn=baiduadv&lm=7", True)
            tz.Caption = "正在查询:" + wzming + "-百度一月收录..."
            Dim shijianshaixuan30 As String = LobDotCn("http://www.baidu.com/s?wd=site:" & wzming & "&tn=baiduadv&lm=30", True)
            ' A page that contains the "check your input" phrase has no results. Otherwise the
            ' count is cut out as in the site query above.
            If shijianshaixuan3.Contains("看看输入的文字是否有误") Then
                row.SubItems.Add("没有收录")
            Else
                row.SubItems.Add(GetString(shijianshaixuan3, "找到相关结果数", "个"))
            End If
            If shijianshaixuan7.Contains("看看输入的文字是否有误") Then
                row.SubItems.Add("没有收录")
            Else
                row.SubItems.Add(GetString(shijianshaixuan7, "找到相关结果数", "个"))
            End If
            If shijianshaixuan30.Contains("看看输入的文字是否有误") Then
                row.SubItems.Add("没有收录")
            Else
                row.SubItems.Add(GetString(shijianshaixuan30, "找到相关结果数", "个"))
            End If
            ListView1.Items.Add(row)
            If TextBox2.Enabled Then
                BarButtonItem2.Enabled = True
                BarButtonItem1.Enabled = True
            End If
            tz.Caption = "准备就绪"
            ' pd is set to "1" only after a row has been added. The catch path does not set it.
            pd = "1"
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            If TextBox2.Enabled Then
                BarButtonItem2.Enabled = True
                BarButtonItem1.Enabled = True
            End If
            Return
        End Try
    End Sub
    ''' <summary>
    ''' CheckForIllegalCrossThreadCalls is turned off first, so kaishi, duoge and genxin can set
    ''' controls directly from their threads. The rest restores saved state: dweb.ini fills
    ''' TextBox2, data.ini fills the combo items, and web.ini or else the first history item becomes
    ''' the current domain.
    ''' </summary>
    Private Sub RibbonForm1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            CheckForIllegalCrossThreadCalls = False
            ' qishi goes from 0 to 1 here, so the update check starts on the first load only, even
            ' though BarButtonItem1 calls this handler again.
            If qishi = 0 Then
                qishi = 1
                Dim chuangjianshu As New Threading.Thread(AddressOf genxin)
                chuangjianshu.Start()
            End If
            If System.IO.File.Exists(Application.StartupPath + "\dweb.ini") Then
                TextBox2.Text = System.IO.File.ReadAllText(Application.StartupPath + "\dweb.ini")
            End If
            If System.IO.File.Exists(Application.StartupPath + "\data.ini") Then
                username.Properties.Items.Clear()
                Dim fanhuishuju As String = System.IO.File.ReadAllText(Application.StartupPath + "\data.ini")
                Dim fenge() As String = Split(fanhuishuju, ",")
                For i = 0 To fenge.GetUpperBound(0)
                    username.Properties.Items.Add(fenge(i))
                Next
            End If
            If System.IO.File.Exists(Application.StartupPath + "\web.ini") Then
                username.Text = System.IO.File.ReadAllText(Application.StartupPath + "\web.ini")

            Else
                Try
                    ' With an empty item list, Item(0) throws, and the empty catch leaves username
                    ' unchanged.
                    username.Text = username.Properties.Items.Item(0).ToString()
                Catch ex As Exception

                End Try
            End If
            If TextBox2.Text = "" Then
                BarButtonItem6.Enabled = False
            Else
                BarButtonItem6.Enabled = True
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Runs once on a background thread. It writes the uppercase hash of the running executable to
    ''' MD5.ini, then fetches the notice page. Fields are read from that page in the form Key[value]
    ''' through GetString. If the MD5 field differs from the computed hash, it warns, hides the form
    ''' and ends the process.
    ''' </summary>
    Private Sub genxin()
        Try
            tz.Caption = "正在验证程序是否被捆绑,正在查询更新..."
            My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\MD5.ini", MD5_1(Application.ExecutablePath).ToUpper, False)
zaicha:
            ' LobDotCn returns "" on failure, so this retries every 3 seconds with no limit until
            ' the page loads.
            Dim notice As String = LobDotCn("http://updates.example/notice.html", True)
            If notice = "" Then
                Threading.Thread.Sleep(3000)
                GoTo zaicha
            End If
            yxj.Caption = GetString(notice, "Message[", "]")
            ' In the data field, "AAA" marks a line break and "&nbsp;" a space. The title field
            ' becomes the caption.
            MessageBox.Show(GetString(notice, "data[", "]").Replace("AAA", vbCrLf).Replace("&nbsp;", " "), GetString(notice, "title[", "]"), MessageBoxButtons.OK, MessageBoxIcon.Information, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
            WebBrowser1.Navigate(GetString(notice, "Statistics URL[", "]"))
            ' Any value other than "1" under the key "2.5" leads to the download offer.
            If Not GetString(notice, "2.5[", "]") = "1" Then
                If MessageBox.Show("发现新的版本，是否打开下载页面？", "小C提示", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2, MessageBoxOptions.ServiceNotification) = DialogResult.Yes Then
                    Dim cishu As Integer = 0
                    ' Process.Start is attempted at most three times, and the loop exits on the
                    ' first call that does not throw.
                    Do
                        Try
                            Process.Start("http://updates.example/download.html")
                            Exit Do
                        Catch
                            cishu += 1
                        End Try
                    Loop Until cishu = 3
                End If
            End If
            If Not GetString(notice, "MD5[", "]") = MD5_1(Application.ExecutablePath).ToUpper Then
                MessageBox.Show("您使用的软件已经被恶意捆绑！程序将自动退出，请立即删除掉本软件并对计算机进行全盘扫描！不排除您已经被恶意感染！", "小C警告，软件被恶意捆绑", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
                ' Hide is marshalled to the UI thread through Invoke, and End then terminates the
                ' whole process.
                Me.Invoke(New MethodInvoker(AddressOf Me.Hide))
                End
            End If
            tz.Caption = "程序MD5值正常"
        Catch
        End Try
    End Sub
    Private Sub BarButtonItem2_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem2.ItemClick
        Try
            If TextBox2.Text <> "" Then
                ListView1.Items.Clear()
                TextBox2.Text = Replace(TextBox2.Text, "http://", "")
                My.Computer.FileSystem.WriteAllText(Application.StartupPath + "\dweb.ini", TextBox2.Text, False)
                Dim chuangjian As New Threading.Thread(AddressOf duoge)
                chuangjian.Start()
            Else
                MessageBox.Show("请输入要查询的域名。", "小C提示", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1, MessageBoxOptions.ServiceNotification)
                Return
            End If
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the batch on this worker thread, one line at a time. CRLF is first normalised to LF so
    ''' Split sees one separator. Each line goes into url, and kaishi is called synchronously, so
    ''' rows appear in list order. Blank lines are queried too. The catch re-enables the controls so
    ''' an error does not leave the form locked.
    ''' </summary>
    Private Sub duoge()
        Try
            BarButtonItem2.Enabled = False
            BarButtonItem1.Enabled = False
            TextBox2.Enabled = False
            Dim lines() As String
            lines = Split(Replace(TextBox2.Text, vbCrLf, vbLf), vbLf)
            ListView1.Items.Clear()
            For i = 0 To lines.GetUpperBound(0)
                tz.Caption = "正在查询"
                url = lines(i)
                kaishi()
            Next
            BarButtonItem1.Enabled = True
            BarButtonItem2.Enabled = True
            TextBox2.Enabled = True
        Catch
            BarButtonItem1.Enabled = True
            TextBox2.Enabled = True
            BarButtonItem2.Enabled = True
        End Try
    End Sub
    ''' <summary>
    ''' Loads a .xc file's text into TextBox2 as the batch list. Errors and cancel leave it
    ''' unchanged.
    ''' </summary>
    Private Sub BarButtonItem3_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem3.ItemClick
        Try
            Dim dr As DialogResult
            Dim openf As New OpenFileDialog
            openf.Filter = "数据文件(*.xc)|*.xc"
            dr = openf.ShowDialog
            If dr = DialogResult.OK Then
                TextBox2.Text = System.IO.File.ReadAllText(openf.FileName)
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' Saves TextBox2's batch list to the chosen .xc file, overwriting it.
    ''' </summary>
    Private Sub BarButtonItem4_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem4.ItemClick
        Try
            Dim dr As DialogResult
            Dim saveF As New SaveFileDialog
            saveF.Filter = "数据文件(*.xc)|*.xc"
            dr = saveF.ShowDialog
            If dr = DialogResult.OK Then
                My.Computer.FileSystem.WriteAllText(saveF.FileName, TextBox2.Text, False)
            End If
        Catch
        End Try
    End Sub
    Private Sub 扫描剪贴板_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles 扫描剪贴板.Tick
        Try
            If BarButtonItem5.Caption.Contains("开启") Then
                Dim paste As String = Replace(Clipboard.GetText, "https://", "http://")
                If Not paste = "" Then
                    ' A paste counts as a domain only if it contains one of these suffix
                    ' substrings anywhere in it.
                    If paste.Contains(".net") Or paste.Contains(".com") Or paste.Contains(".cn") Or paste.Contains(".org") Or paste.Contains(".cc") Or paste.Contains(".mibo") Or paste.Contains(".co") Then
                        If paste.Contains("http://") Then
                            If Replace(paste, "http://", "").Contains("/") Then
                                If TextBox2.Text = "" Then
                                    TextBox2.Text = GetString(paste, "http://", "/")
                                    NotifyIcon1.BalloonTipText = "已成功过识别到网址:" + GetString(paste, "http://", "/")
                                    NotifyIcon1.ShowBalloonTip(1000)
                                    ' The clipboard is cleared after every handled paste, so the
                                    ' next tick does not pick up the same text again.
                                    Clipboard.Clear()
                                    TextBox2.SelectionStart = TextBox2.Text.Length
                                    TextBox2.ScrollToCaret()
                                    Return
                                End If
                                ' Contains is a substring test, so a host that appears inside an
                                ' existing line counts as already added.
                                If TextBox2.Text.Contains(GetString(paste, "http://", "/")) Then
                                    NotifyIcon1.BalloonTipText = "此网址:" + GetString(paste, "http://", "/") + "已经添加过了,跳过添加"
                                    NotifyIcon1.ShowBalloonTip(1000)
                                    Clipboard.Clear()
                                    Return
                                End If
                                TextBox2.Text += vbCrLf + GetString(paste, "http://", "/")
                                NotifyIcon1.BalloonTipText = "已成功过识别到网址:" + GetString(paste, "http://", "/")
                                NotifyIcon1.ShowBalloonTip(1000)
                                Clipboard.Clear()
                                TextBox2.SelectionStart = TextBox2.Text.Length
                                TextBox2.ScrollToCaret()
                            Else
                                If TextBox2.Text = "" Then
                                    TextBox2.Text = Replace(paste, "http://", "")
                                    NotifyIcon1.BalloonTipText = "已成功过识别到网址:" + Replace(paste, "http://", "")
                                    NotifyIcon1.ShowBalloonTip(1000)
                                    Clipboard.Clear()
                                    TextBox2.SelectionStart = TextBox2.Text.Length
                                    TextBox2.ScrollToCaret()
                                    Return
                                End If
                                If TextBox2.Text.Contains(Replace(paste, "http://", "")) Then
                                    NotifyIcon1.BalloonTipText = "此网址:" + Replace(paste, "http://", "") + "已经添加过了,跳过添加"
                                    NotifyIcon1.ShowBalloonTip(1000)
                                    Clipboard.Clear()
                                    Return
                                End If
                                TextBox2.Text += vbCrLf + Replace(paste, "http://", "")
                                NotifyIcon1.BalloonTipText = "已成功过识别到网址:" + Replace(paste, "http://", "")
                                NotifyIcon1.ShowBalloonTip(1000)
                                Clipboard.Clear()
                                TextBox2.SelectionStart = TextBox2.Text.Length
                                TextBox2.ScrollToCaret()
                            End If
                        Else
                            If TextBox2.Text = "" Then
                                TextBox2.Text = paste
                                NotifyIcon1.BalloonTipText = "已成功过识别到网址:" + paste
                                NotifyIcon1.ShowBalloonTip(1000)
                                Clipboard.Clear()
                                TextBox2.SelectionStart = TextBox2.Text.Length
                                TextBox2.ScrollToCaret()
                                Return
                            End If
                            If Not TextBox2.Text.Contains(paste) Then
                                TextBox2.Text += vbCrLf + paste
                                NotifyIcon1.BalloonTipText = "已成功过识别到网址:" + paste
                                NotifyIcon1.ShowBalloonTip(1000)
                                Clipboard.Clear()
                                TextBox2.SelectionStart = TextBox2.Text.Length
                                TextBox2.ScrollToCaret()
                            Else
                                NotifyIcon1.BalloonTipText = "此网址:" + paste + "已经添加过了,跳过添加"
                                NotifyIcon1.ShowBalloonTip(1000)
                                Clipboard.Clear()
                            End If
                        End If
                    End If
                End If
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Toggles clipboard watching by switching the caption between on and off, which is the flag
    ''' the timer checks. The tray icon is shown only while watching is on.
    ''' </summary>
    Private Sub BarButtonItem5_ItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem5.ItemClick
        Try
            If BarButtonItem5.Caption.Contains("关闭") Then
                NotifyIcon1.Visible = True
                BarButtonItem5.Caption = "监视剪贴板:开启"
                NotifyIcon1.BalloonTipText = "剪贴板监视系统已开启!"
                NotifyIcon1.ShowBalloonTip(1000)
            Else
                BarButtonItem5.Caption = "监视剪贴板:关闭"
                NotifyIcon1.Visible = False
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Clears the batch list. TextChanged then disables this button.
    ''' </summary>
    Private Sub BarButtonItem6_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem6.ItemClick
        TextBox2.Text = ""
    End Sub

    ''' <summary>
    ''' Keeps the clear button enabled only while the batch list has text, the same rule Load
    ''' applies at startup.
    ''' </summary>
    Private Sub TextBox2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text = "" Then
            BarButtonItem6.Enabled = False
        Else
            BarButtonItem6.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The tray icon is hidden before End so it does not linger after the process ends. End also
    ''' stops any query or update thread still running.
    ''' </summary>
    Private Sub RibbonForm1_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        NotifyIcon1.Visible = False
        End
    End Sub

    Private Sub BarButtonItem7_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs)
        Form1.Show()
    End Sub

    ''' <summary>
    ''' Opens the page through explorer.exe via Shell rather than Process.Start.
    ''' </summary>
    Private Sub BarButtonItem7_ItemClick_1(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles BarButtonItem7.ItemClick
        Shell("explorer.exe http://site.example/lyb")
    End Sub

    ''' <summary>
    ''' Clicking yxj, whose caption genxin sets from the notice's Message field, opens the site
    ''' through explorer.exe.
    ''' </summary>
    Private Sub yxj_ItemClick(ByVal sender As System.Object, ByVal e As DevExpress.XtraBars.ItemClickEventArgs) Handles yxj.ItemClick
        Shell("explorer.exe http://site.example")
    End Sub
End Class
