<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>Starts the program's main form as the program does, on a UI thread of its own, against the
''' web stand-in (http_proxy), and works it as a user would: mouse, keyboard and message boxes through xdotool.</summary>
Module Driver
    Public ReadOnly Folder As String = Application.StartupPath
    Private ui As Control
    Private ReadOnly started As New List(Of RibbonForm1)

    ''' <summary>A new main form, after the ini files named in inis (name, text, ...) are laid next to the exe.</summary>
    Function Start(ByVal ParamArray inis() As String) As RibbonForm1
        If ui Is Nothing Then
            Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:" & Serve(Application.ExecutablePath) & "/")
            Environment.SetEnvironmentVariable("EXPLORER_LOG", Path.Combine(Folder, "explorer.log"))
            Dim ready As New ManualResetEvent(False)
            Dim thread As New Thread(Sub()
                                         ui = New Control
                                         ui.CreateControl()
                                         ready.Set()
                                         Application.Run()
                                     End Sub)
            thread.SetApartmentState(ApartmentState.STA)
            thread.IsBackground = True
            thread.Start()
            ready.WaitOne()
        End If
        For Each name In {"web.ini", "data.ini", "dweb.ini", "MD5.ini"}
            File.Delete(Path.Combine(Folder, name))
        Next
        For i = 0 To inis.Length - 1 Step 2
            File.WriteAllText(Path.Combine(Folder, inis(i)), inis(i + 1))
        Next
        Dim form = CType(ui.Invoke(New Func(Of RibbonForm1)(Function()
                                                               started.ForEach(Sub(old) old.Hide())
                                                               Dim shown As New RibbonForm1
                                                               shown.Show()
                                                               Return shown
                                                           End Function)), RibbonForm1)
        started.Add(form)
        Dismiss("小C公告")
        WaitFor(Function() form.tz.Caption = "程序MD5值正常")
        Return form
    End Function

    ''' <summary>Starts the web stand-in, publishing the MD5 of exe; returns its port.</summary>
    Function Serve(ByVal exe As String) As Integer
        Dim free As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        free.Start()
        Dim port = CType(free.LocalEndpoint, Net.IPEndPoint).Port
        free.Stop()
        Dim web = Process.Start("mono", String.Format("""{0}"" {1} ""{2}""", Path.Combine(Folder, "Web.exe"), port, exe))
        AddHandler AppDomain.CurrentDomain.ProcessExit, Sub() web.Kill()
        WaitFor(Function()
                    Try
                        Using client As New Net.Sockets.TcpClient("127.0.0.1", port)
                        End Using
                        Return True
                    Catch
                        Return False
                    End Try
                End Function)
        Return port
    End Function

    Function Xdo(ByVal args As String) As String
        Dim info As New ProcessStartInfo("xdotool", args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using run = Process.Start(info)
            Dim out = run.StandardOutput.ReadToEnd()
            run.WaitForExit()
            Return out.Trim()
        End Using
    End Function

    ''' <summary>Waits for the message box or dialog titled title and does keys (xdotool's key or type) in it.</summary>
    Sub Dismiss(ByVal title As String, Optional ByVal keys As String = "key Return")
        Dim box As String = Nothing
        WaitFor(Function()
                    box = Xdo("search --onlyvisible --name """"").Split(CChar(vbLf)).FirstOrDefault(Function(w) Xdo("getwindowname " & w) = title)
                    Return box IsNot Nothing
                End Function)
        Xdo("windowfocus --sync " & box & " " & keys)
    End Sub

    Sub Click(ByVal view As Control)
        Dim center = CType(view.Invoke(New Func(Of Point)(Function() view.PointToScreen(New Point(view.Width \ 2, view.Height \ 2)))), Point)
        Xdo(String.Format("mousemove --sync {0} {1} click 1", center.X, center.Y))
    End Sub

    ''' <summary>Clicks the control that shows item.</summary>
    Sub Click(ByVal form As RibbonForm1, ByVal item As DevExpress.XtraBars.BarItem)
        Click(form.Controls.Find(item.Name, True).Single())
    End Sub

    Sub WaitFor(ByVal done As Func(Of Boolean), Optional ByVal seconds As Integer = 30)
        Dim until = Date.Now.AddSeconds(seconds)
        Do Until done()
            Assert.True(Date.Now < until, "timed out")
            Thread.Sleep(100)
        Loop
    End Sub

    Function Ini(ByVal name As String) As String
        Return File.ReadAllText(Path.Combine(Folder, name))
    End Function

    Function Row(ByVal form As RibbonForm1, ByVal index As Integer) As String()
        Return form.ListView1.Items(index).SubItems.Cast(Of ListViewItem.ListViewSubItem)().Select(Function(cell) cell.Text).ToArray()
    End Function
End Module
