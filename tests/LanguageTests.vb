''' <summary>Language switch, the online update check and About.</summary>
Public Class LanguageTests
    <Fact>
    Public Sub LanguageMenuSwitchesEveryTextAndIsKept()
        Harness.Run(Sub()
                        Dim page As Form = Harness.Open(Main.TreeView1.Nodes(1).Nodes(0))
                        Main.Text = "ALC708  a.hgm"
                        Main.英文ToolStripMenuItem.PerformClick()
                        Assert.StartsWith("ALC708  a.hgm", Main.Text)
                        Assert.Equal("&File", Main.FileMenu.Text)
                        Assert.Equal("Edit Config", Main.TreeView1.Nodes(0).Text)
                        Assert.Equal("Readings", CType(page, Frm_ALC700_Data).GroupBox2.Text)
                        Assert.Equal("Oil pressure sensor open circuit", GetActionName(16))
                        Assert.True(Main.英文ToolStripMenuItem.Checked)
                        Main.中文ToolStripMenuItem.PerformClick()
                        Assert.Equal("文件(&F)", Main.FileMenu.Text)
                        Assert.Equal("模块配置", Main.TreeView1.Nodes(0).Text)
                        Assert.Equal("运行数据", CType(page, Frm_ALC700_Data).GroupBox2.Text)
                        Assert.False(Main.英文ToolStripMenuItem.Checked)
                        InitValue(1) = 1
                        ReadInitValue()
                        Assert.Equal("0", InitValue(1))
                    End Sub)
    End Sub

    <Fact>
    Public Sub UpdateCheckFindsTheVersionOnTheVendorPage()
        Harness.Run(Sub()
                        Dim url As String = "http://127.0.0.1:18765/ziliao.html"
                        Assert.Equal("V9.9.9", Main.GetPage(Serve(url, "<p>下载中心</p>" & vbLf & "<a href=""soft/shuomingshu/ALC700V9.9.9.rar"">ALC700</a>")))
                        Assert.Equal("", Main.GetPage(Serve(url, "<p>暂无下载</p>")))
                        ' The menu asks the vendor host, here through a proxy on this machine. A two-digit minor
                        ' version is newer, though its text sorts before the running one's; a one-part version
                        ' is newer by its major number.
                        Dim current As Version = Reflection.Assembly.GetEntryAssembly().GetName().Version
                        Dim proxy As Net.IWebProxy = Net.WebRequest.DefaultWebProxy
                        Net.WebRequest.DefaultWebProxy = New Net.WebProxy("127.0.0.1", 18766)
                        For Each newer As String In {"V" & current.Major & "." & (current.Minor + 10), "V" & (current.Major + 1)}
                            Serve("http://*:18766/ziliao.html", "<a href=""soft/shuomingshu/ALC700" & newer & ".rar"">ALC700</a>")
                            Messages.Clear()
                            Answer = DialogResult.Cancel
                            Main.在线更新ToolStripMenuItem.PerformClick()
                            Assert.Contains(newer, Messages.Single())
                        Next
                        Net.WebRequest.DefaultWebProxy = proxy
                    End Sub)
    End Sub

    Private Shared Serving As Threading.Tasks.Task

    ''' <summary>Serves one GB2312 page at the url on this machine, once the page before has closed its listener.</summary>
    Private Shared Function Serve(ByVal url As String, ByVal page As String) As String
        If Serving IsNot Nothing Then Serving.Wait(5000)
        Dim listener As New Net.HttpListener()
        listener.Prefixes.Add(url.Substring(0, url.LastIndexOf("/"c) + 1))
        listener.Start()
        Dim body() As Byte = Text.Encoding.GetEncoding("GB2312").GetBytes(page)
        Serving = Threading.Tasks.Task.Run(Sub()
                                               Dim context As Net.HttpListenerContext = listener.GetContext()
                                               ' A set length, not chunks: closing the listener can cut off the last chunk.
                                               context.Response.ContentLength64 = body.Length
                                               context.Response.OutputStream.Write(body, 0, body.Length)
                                               context.Response.Close()
                                               listener.Close()
                                           End Sub)
        Return url
    End Function

    <Fact>
    Public Sub AboutShowsNameAndVersion()
        Harness.Run(Sub()
                        Main.AboutToolStripMenuItem.PerformClick()
                        Dim text As String = ALC700.My.MyProject.Forms.Frm_About.Label1.Text
                        ' The name and version of the running program, here the test runner.
                        Assert.Contains(Reflection.Assembly.GetEntryAssembly().GetName().Version.ToString(), text)
                    End Sub)
    End Sub
End Class
