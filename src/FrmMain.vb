Imports System.Net
Imports System.IO.Ports

Partial Public Class FrmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PNodeIndex and ChildIndex decide whether TreeLanguage adds the second calibration node.
    ''' </summary>
    Dim PNodeIndex As Integer
    Dim ChildIndex As Integer

    Dim NetErr As Boolean


    Public fr As Form

    Friend WithEvents ToolStripLabel4 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripTextBox4 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ALC708MenuItem1 As System.Windows.Forms.ToolStripMenuItem

    Public Sub TreeLanguage()

        ' Mono's Clear selects the next root when it removes the selected one, which opens its
        ' page; with no node selected it selects none.
        TreeView1.SelectedNode = Nothing
        ' Only language 0 (Chinese) and 1 (English) build the tree; the tag code below assumes one
        ' of them ran.
        If InitValue(1) = 0 Then

            TreeView1.Nodes.Clear()
            Me.TreeView1.BeginUpdate()

            TreeView1.Nodes.Add("模块配置")
            With TreeView1.Nodes(0).Nodes
                .Add("定时器设置")
                .Add("发动机设置")
                .Add("发电机设置")
                .Add("负载设置")
                .Add("模拟传感器设置")
                .Add("开关量输入口设置")
                .Add("继电器输出口设置")
                If InitValue(0) = "ALC708" Then
                    .Add("定时及短信开机设置")
                    .Add("日出日落设置")
                Else
                    .Add("定时开机设置")
                End If
                .Add("模块设置")
            End With

            ' Indexes 1, 2 and 4 are the Engine, Generator and Sensor children in the order added
            ' above.
            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("发动机选项")
                .Add("电池设置")
                .Add("转速设置")
            End With

            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("发电机选项")
                .Add("发电机电压")
                .Add("发电机频率")

            End With

            With TreeView1.Nodes(0).Nodes(4).Nodes
                .Add("发动机温度")
                .Add("机油压力")
                .Add("燃油位")
                .Add("可编程传感器")
            End With
            TreeView1.Nodes.Add("模块监控")
            With TreeView1.Nodes(1).Nodes
                .Add("状态监控")
                .Add("电力监控")
                .Add("I/O口监控")
                .Add("历史记录")
            End With

            TreeView1.Nodes.Add("模块校准")
            TreeView1.Nodes(2).Nodes.Add("日期/时间及累计数据")
            ' The extra calibration node appears only when PNodeIndex is 2 and ChildIndex is 1,
            ' and only while the tree is being rebuilt.
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("数据校准")
            End If
        ElseIf InitValue(1) = 1 Then

            TreeView1.Nodes.Clear()
            TreeView1.Nodes.Add("Edit Config")

            With TreeView1.Nodes(0).Nodes
                .Add("Timers")
                .Add("Engine")
                .Add("Generator")
                .Add("Load")
                .Add("Sensor")
                .Add("Digital Inputs")
                .Add("Relay Outputs")
                If InitValue(0) = "ALC708" Then
                    .Add("Timer Or SMS Start")
                    .Add("Sunrise/set")
                Else
                    .Add("Timer Start")
                End If
                .Add("Module")
            End With

            With TreeView1.Nodes(0).Nodes(1).Nodes
                .Add("Engine Options")
                .Add("Battery Settings")
                .Add("Speed Settings")
            End With

            With TreeView1.Nodes(0).Nodes(2).Nodes
                .Add("Gens Options")
                .Add("Gens Voltage")
                .Add("Gens Frequency")

            End With

            With TreeView1.Nodes(0).Nodes(4).Nodes
                .Add("Engine Temperature")
                .Add("Oil Pressure")
                .Add("Fuel Level")
                .Add("Config Sensor")
            End With

            TreeView1.Nodes.Add("Module Monitoring")
            With TreeView1.Nodes(1).Nodes
                .Add("State Display")
                .Add("Power Display")
                .Add("I/O Display")
                .Add("Event Log")
            End With

            TreeView1.Nodes.Add("Module Adjust")
            TreeView1.Nodes(2).Nodes.Add("Data/Time And Accumulation")
            If PNodeIndex = 2 And ChildIndex = 1 Then
                TreeView1.Nodes(2).Nodes.Add("Data Adjust")
            End If
        End If

        ' Node tags are positional: each one goes to whatever node sits at that index, so any node
        ' added, removed or reordered in either language branch must be matched here. Top-level
        ' children step by &H1000, third-level children by &H100.
        TreeView1.Nodes(0).Tag = &H100000
        TreeView1.Nodes(0).Nodes(0).Tag = &H100000
        TreeView1.Nodes(0).Nodes(1).Tag = &H101000
        TreeView1.Nodes(0).Nodes(2).Tag = &H102000
        TreeView1.Nodes(0).Nodes(3).Tag = &H103000
        TreeView1.Nodes(0).Nodes(4).Tag = &H104000
        TreeView1.Nodes(0).Nodes(5).Tag = &H105000
        TreeView1.Nodes(0).Nodes(6).Tag = &H106000
        ' ALC708 has two extra children (10 in all, 9 otherwise). The last child, the module
        ' settings node, gets &H109000 in both layouts, and &H108000 is used only by ALC708.
        If InitValue(0) = "ALC708" Then
            TreeView1.Nodes(0).Nodes(7).Tag = &H107000
            TreeView1.Nodes(0).Nodes(8).Tag = &H108000
            TreeView1.Nodes(0).Nodes(9).Tag = &H109000
        Else
            TreeView1.Nodes(0).Nodes(7).Tag = &H107000
            TreeView1.Nodes(0).Nodes(8).Tag = &H109000
        End If


        TreeView1.Nodes(0).Nodes(1).Nodes(0).Tag = &H101000
        TreeView1.Nodes(0).Nodes(1).Nodes(1).Tag = &H101100
        TreeView1.Nodes(0).Nodes(1).Nodes(2).Tag = &H101200

        TreeView1.Nodes(0).Nodes(2).Nodes(0).Tag = &H102000
        TreeView1.Nodes(0).Nodes(2).Nodes(1).Tag = &H102100
        TreeView1.Nodes(0).Nodes(2).Nodes(2).Tag = &H102200

        TreeView1.Nodes(0).Nodes(4).Nodes(0).Tag = &H104000
        TreeView1.Nodes(0).Nodes(4).Nodes(1).Tag = &H104100
        TreeView1.Nodes(0).Nodes(4).Nodes(2).Tag = &H104200
        TreeView1.Nodes(0).Nodes(4).Nodes(3).Tag = &H104300

        TreeView1.Nodes(1).Tag = &H110000
        TreeView1.Nodes(1).Nodes(0).Tag = &H110000
        TreeView1.Nodes(1).Nodes(1).Tag = &H111000
        TreeView1.Nodes(1).Nodes(2).Tag = &H112000
        TreeView1.Nodes(1).Nodes(3).Tag = &H113000

        TreeView1.Nodes(2).Tag = &H120000
        TreeView1.Nodes(2).Nodes(0).Tag = &H120000

        ' This must use the same condition as the one that adds the second calibration child, or
        ' Nodes(2).Nodes(1) will not exist.
        If PNodeIndex = 2 And ChildIndex = 1 Then TreeView1.Nodes(2).Nodes(1).Tag = &H121000

        TreeView1.EndUpdate()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        Frm_About.ShowDialog()
    End Sub

    ''' <summary>
    ''' Both items are unchecked first so that only the clicked model stays checked. Unlike the New
    ''' handler, this switches only the model and tree and does not reload default values.
    ''' </summary>
    Private Sub ToolStripMenuItemNum_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALC704MenuItem.Click, ALC708MenuItem.Click
        Dim Str As String = ""
        Dim tempMenuItem As ToolStripMenuItem = sender
        ALC704MenuItem.Checked = False
        ALC708MenuItem.Checked = False

        Select Case tempMenuItem.Name

            Case "ALC704MenuItem"
                ALC704MenuItem.Checked = True
                Str = "ALC704"
                InitValue(0) = Str
                IndataConfig(196) = 704
                Text = Str
                TreeLanguage()


            Case "ALC708MenuItem"
                ALC708MenuItem.Checked = True
                Str = "ALC708"
                InitValue(0) = Str
                IndataConfig(196) = 708
                Text = Str
                TreeLanguage()


        End Select

        ' Rebuilding the tree drops the old selection, so the root is expanded and selected again.
        TreeView1.Nodes(0).Expand()
        TreeView1.SelectedNode = TreeView1.Nodes(0)

    End Sub

    Private Sub 密码修改ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 操作权限ToolStripMenuItem.Click
        If InPW.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
        Else
            ' The settings dialog opens only if the password dialog was not cancelled and granted
            ' an OperatePower above 0.
            If OperatePower > 0 Then OperateSet.ShowDialog()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click  '取消操作
        If MsgBox(Info(ParaSet.info_Text.确定要取消), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            CancelFlag = 0
            ' DoEvents lets pending messages run so that code polling CancelFlag sees it cleared.
            System.Windows.Forms.Application.DoEvents()
        End If
    End Sub


    Private Sub 在线更新ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 在线更新ToolStripMenuItem.Click
        Dim VerCur As String = My.Application.Info.Version.ToString, Vercon As String, VerNum As String
        Dim Result As MsgBoxResult
        If My.Computer.Network.IsAvailable = True Then

            ' GetPage sets NetErr, so it must be read after this call and not before.
            Vercon = GetPage("http://www.vendor.example/ziliao.html")

            If NetErr = True Then

                MsgBox(Info(ParaSet.info_Text.网络检测失败))

            Else

                If Microsoft.VisualBasic.Len(Vercon) > 0 Then VerNum = Vercon.Substring(1, Microsoft.VisualBasic.Len(Vercon) - 1)

                ' An empty result means no matching download link was found on the page.
                If Microsoft.VisualBasic.Len(Vercon) = 0 Then

                    If InitValue(1) = 0 Then
                        MsgBox("该型号控制器的测试软件尚未上传," + Chr(13) + Chr(10) + _
                        "请通知厂商添加!")
                    ElseIf InitValue(1) = 1 Then
                        MsgBox("Doesn't upload this type of module's test soft," + Chr(13) + Chr(10) + _
                        "and please inform vendors to add!")
                    End If

                ' Version takes two to four parts, so a one-part version such as V2 is read as 2.0.
                ElseIf New Version(VerCur) < New Version(IIf(VerNum.Contains("."), VerNum, VerNum & ".0")) Then
                    If InitValue(1) = 0 Then
                        Result = MsgBox("当前版本:V" + VerCur + Chr(13) + Chr(10) + _
                        "最新版本:" + Vercon + Chr(13) + Chr(10) + _
                        "您确定要更新吗?", MsgBoxStyle.OkCancel)
                    ElseIf InitValue(1) = 1 Then
                        Result = MsgBox("Current Version:V" + VerCur + Chr(13) + Chr(10) + _
                       "Latest Version:" + Vercon + Chr(13) + Chr(10) + _
                       "Are you sure you want to update it?", MsgBoxStyle.OkCancel)
                    End If

                    If Result = vbOK Then
                        ' Vercon is escaped before it is appended to the download URL, which
                        ' explorer.exe then opens.
                        Microsoft.VisualBasic.Shell("explorer.exe http://www.vendor.example/soft/shuomingshu/ALC700" & Uri.EscapeDataString(Vercon) & ".rar")

                    ElseIf Result = MsgBoxResult.Cancel Then
                        Exit Sub
                    End If

                Else
                    If InitValue(1) = 0 Then
                        MsgBox("当前版本:V" + VerCur + Chr(13) + Chr(10) + _
                        "您的测试软件已经是最新版本!")
                    ElseIf InitValue(1) = 1 Then
                        MsgBox("Current Version:V" + VerCur + Chr(13) + Chr(10) + _
                       "Your test software is the latest version!")
                    End If
                    Exit Sub
                End If
            End If
        Else

            MsgBox(Info(ParaSet.info_Text.网络检测失败))
            Exit Sub

        End If
    End Sub


    Public Function GetPage(ByVal WebUrl As String) As String
        Dim r As HttpWebRequest
        Dim Myres As HttpWebResponse
        Dim sr As IO.StreamReader
        Dim url As System.Uri = New Uri(WebUrl)

        ' The captured part is the text between the ALC700 prefix and the closing .rar" of the
        ' link.
        Dim LinkPattern As String = "soft/shuomingshu/ALC700(.*?).rar" & Chr(34)

        Dim LinkPrefix As String = "soft/shuomingshu/ALC700"
        Dim Regex As System.Text.RegularExpressions.Regex = New System.Text.RegularExpressions.Regex(LinkPattern, System.Text.RegularExpressions.RegexOptions.Multiline)
        Dim linebuf As String = ""
        Try
            'HTTP请求获取页面源代码
            r = WebRequest.Create(url)
            r.Method = "GET"
            r.KeepAlive = False
            Myres = r.GetResponse
            ' The page is decoded as GB2312.
            sr = New IO.StreamReader(Myres.GetResponseStream, System.Text.Encoding.GetEncoding("GB2312"))
            ' The loop stops at the first line whose match ends in a literal .rar". Lines with no
            ' match reset linebuf, so a page with no link returns an empty string.
            While Not sr.EndOfStream()
                linebuf = sr.ReadLine()
                If Regex.IsMatch(linebuf) Then
                    linebuf = Regex.Match(linebuf).Value
                    If linebuf.Contains(".rar" & Chr(34)) = True Then

                        linebuf = linebuf.Replace(LinkPrefix, "")
                        linebuf = linebuf.Replace(".rar" & Chr(34), "")
                        Exit While
                    End If
                Else
                    linebuf = ""
                End If

            End While
            Myres.Close()
            ' NetErr is a field that persists between calls, so a successful read must clear it.
            NetErr = False
            Return linebuf
        Catch ex As Exception
            If Myres IsNot Nothing Then Myres.Close()
            NetErr = True
            Return linebuf
        End Try


    End Function


    Private Sub ALC700ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ALC708MenuItem2.Click, ALC704MenuItem2.Click, ALC704MenuItem1.Click, ALC708MenuItem1.Click    '新建
        If MsgBox(Info(ParaSet.info_Text.新建), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            Dim Str As String = ""
            Dim tempMenuItem As ToolStripMenuItem = sender

            Select Case tempMenuItem.Name

                Case "ALC704MenuItem1", "ALC704MenuItem2"
                    Str = "ALC704"
                    IndataConfig(196) = 704

                Case "ALC708MenuItem1", "ALC708MenuItem2"
                    Str = "ALC708"
                    IndataConfig(196) = 708

            End Select
            InitValue(0) = Str
            Me.Text = Str
            ConfigFile = ""
            CheckMenus()
            ' The defaults must be built before they are copied over the working array from index
            ' 0.
            Initial_Value.InitConfig_Init()
            InitConfig.CopyTo(IndataConfig, 0)
            ReadWriteFlag = 1
            fr.Enabled = False
            fr.Enabled = True
            TreeLanguage()
            ' A new configuration starts with this box and its label hidden and the text emptied.
            ToolStripTextBox4.Visible = False
            ToolStripLabel4.Visible = False
            ToolStripTextBox4.Text = ""
            TreeView1.Nodes(0).Expand()
            TreeView1.SelectedNode = TreeView1.Nodes(0)
        End If
    End Sub


    Private Sub 打印PToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 打印PToolStripMenuItem.Click
        Fun_Name_init()
        Call printButton_Click()
    End Sub

    ''' <summary>
    ''' The config file opened or last saved; Save writes to it, Save As when there is none yet.
    ''' </summary>
    Dim ConfigFile As String = ""

    Private Sub FrmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Works()
        ' Works sets 9600; the rate saved in Init.ini is the one used.
        SetBaudRate(InitValue(3))
        ListPorts()
        changeLanguage(IIf(InitValue(1) = 0, "zh-CN", "en"), Me)
        CheckMenus()
        Text = InitValue(0)
        TreeLanguage()
        TreeView1.Nodes(0).Expand()
        ' The start page is State Display.
        TreeView1.SelectedNode = TreeView1.Nodes(1).Nodes(0)
    End Sub

    ''' <summary>Checks the model and language menu items that InitValue holds.</summary>
    Private Sub CheckMenus()
        ALC704MenuItem.Checked = InitValue(0) = "ALC704"
        ALC708MenuItem.Checked = InitValue(0) = "ALC708"
        中文ToolStripMenuItem.Checked = InitValue(1) = 0
        英文ToolStripMenuItem.Checked = InitValue(1) = 1
    End Sub

    ''' <summary>
    ''' Disposes the password dialogs while the program still runs: under Mono a message box they
    ''' own, finalized after them at exit, ends the process with an unhandled exception.
    ''' </summary>
    Private Sub FrmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' TmrMain is off while a poll step runs, and the step's DoEvents can run this close. The
        ' step would go on with a disposed form, so the tick closes the form after the step.
        If Not TmrMain.Enabled Then
            ClosePending = True
            e.Cancel = True
            Return
        End If
        InPW.Dispose()
        OperateSet.Dispose()
    End Sub

    ''' <summary>Set by a close during a poll step; the tick closes the form after the step.</summary>
    Dim ClosePending As Boolean

    Private Sub TmrMain_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TmrMain.Tick
        TmrMain.Enabled = False
        ALC700_Main()
        TmrMain.Enabled = True
        If ClosePending Then Close()
    End Sub

    ''' <summary>
    ''' Opens the page of the selected node as the one MDI child; nodes without a page keep the
    ''' page that is open.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        Tag_treeview = CInt(e.Node.Tag)
        Select Case Tag_treeview
            Case &H105000
                Input_Frm_Num = 1
                ShowPage(Frm_Input)
            Case &H107000
                ShowPage(Frm_GSM)
            Case &H110000
                ShowPage(Frm_ALC700_Data)
            Case &H113000
                ShowPage(Frm_ALC700_Event)
            Case &H120000
                ShowPage(Frm_Calibrate_DateTime)
        End Select
    End Sub

    Private Sub ShowPage(ByVal page As Form)
        If page Is fr Then Exit Sub
        If fr IsNot Nothing Then fr.Close()
        fr = page
        fr.MdiParent = Me
        fr.WindowState = FormWindowState.Maximized
        fr.Show()
    End Sub

    Private Sub 语言ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 中文ToolStripMenuItem.Click, 英文ToolStripMenuItem.Click
        InitValue(1) = IIf(sender Is 中文ToolStripMenuItem, 0, 1)
        CheckMenus()
        changeLanguage(IIf(InitValue(1) = 0, "zh-CN", "en"), Me)
        TreeLanguage()
        TreeView1.Nodes(0).Expand()
        AlarmName()
        SaveConfig()
    End Sub

    ''' <summary>
    ''' Lists "USB", the machine's serial ports and the port of Init.ini under 端口U, checking
    ''' InitValue(2).
    ''' </summary>
    Private Sub ListPorts() Handles 端口UToolStripMenuItem.DropDownOpening
        Dim Names As New List(Of String)
        Names.Add("USB")
        Names.AddRange(SerialPort.GetPortNames())
        If Not Names.Contains(InitValue(2)) Then Names.Add(InitValue(2))
        端口UToolStripMenuItem.DropDownItems.Clear()
        For Each PortName As String In Names
            Dim item As New ToolStripMenuItem(PortName)
            item.Checked = PortName = InitValue(2)
            AddHandler item.Click, AddressOf PortItem_Click
            端口UToolStripMenuItem.DropDownItems.Add(item)
        Next
    End Sub

    Private Sub PortItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        InitValue(2) = CType(sender, ToolStripMenuItem).Text
        For Each item As ToolStripMenuItem In 端口UToolStripMenuItem.DropDownItems
            item.Checked = item Is sender
        Next
        ' The next step starts again at case 1, whose OpenCom opens the chosen port.
        If COM.IsOpen Then COM.Close()
        Com_Err = False
        WorkNum = 0
        SaveConfig()
    End Sub

    Private Sub BaudRate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click, ToolStripMenuItem2.Click, ToolStripMenuItem3.Click, ToolStripMenuItem4.Click, ToolStripMenuItem5.Click
        SetBaudRate(CType(sender, ToolStripMenuItem).Text)
        SaveConfig()
    End Sub

    Private Sub SetBaudRate(ByVal Rate As String)
        For Each item As ToolStripMenuItem In BRToolStripMenuItem1.DropDownItems
            item.Checked = item.Text = Rate
        Next
        InitValue(3) = Rate
        COM.BaudRate = CInt(Rate)
    End Sub

    Private Sub 读取配置RToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 读取配置RToolStripMenuItem.Click
        ToolStripProgressBar1.Value = 0
        ToolStripProgressBar1.Visible = True
        ComCmd.RConfig = True
        WorkNum = 4
    End Sub

    Private Sub 写入配置WToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 写入配置WToolStripMenuItem.Click
        If MsgBox(Info(ParaSet.info_Text.确认将配置写入模块_非专业人员请勿操作), MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel, Info(ParaSet.info_Text.警告)) = MsgBoxResult.Ok Then
            ComCmd.WConfig = True
            WorkNum = 5
        End If
    End Sub

    Private Sub OpenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenToolStripMenuItem.Click, OpenToolStripButton.Click
        Dim dlg As New OpenFileDialog
        dlg.Filter = "*.hgm|*.hgm"
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then OpenConfig(dlg.FileName)
    End Sub

    ''' <summary>
    ''' Reads a config file: the model "ALC704" or "ALC708" on the first line, then the
    ''' IndataConfig words one a line.
    ''' </summary>
    Public Sub OpenConfig(ByVal FileName As String)
        Dim Lines() As String
        Dim Words(IndataConfig.GetUpperBound(0)) As UInt16
        Try
            Lines = IO.File.ReadAllLines(FileName)
            If Lines.Length = 0 OrElse (Lines(0) <> "ALC704" And Lines(0) <> "ALC708") Then
                MsgBox(Info(ParaSet.info_Text.文件类型错误), MsgBoxStyle.Critical, Info(ParaSet.info_Text.错误))
                Exit Sub
            End If
            For i As Integer = 0 To Words.GetUpperBound(0)
                Words(i) = CUShort(Lines(i + 1))
            Next
        Catch ex As Exception
            MsgBox(Info(ParaSet.info_Text.打开文件时出错), MsgBoxStyle.Critical, Info(ParaSet.info_Text.错误))
            Exit Sub
        End Try
        ConfigFile = FileName
        InitValue(0) = Lines(0)
        Text = InitValue(0) & "  " & IO.Path.GetFileName(FileName)
        CheckMenus()
        ' Take the file's words, then reload the page that is open.
        TreeLanguage()
        TreeView1.Nodes(0).Expand()
        Words.CopyTo(IndataConfig, 0)
        ReadWriteFlag = 1
        fr.Enabled = False
        fr.Enabled = True
    End Sub

    Private Sub SaveToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveToolStripMenuItem.Click
        If ConfigFile = "" Then
            另存为ToolStripMenuItem.PerformClick()
        Else
            SaveConfigFile(ConfigFile)
        End If
    End Sub

    Private Sub 另存为ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 另存为ToolStripMenuItem.Click
        Dim dlg As New SaveFileDialog
        dlg.Filter = "*.hgm|*.hgm"
        If dlg.ShowDialog() = Windows.Forms.DialogResult.OK Then SaveConfigFile(dlg.FileName)
    End Sub

    ''' <summary>
    ''' The open page writes its controls back first, then the model and the IndataConfig words
    ''' are written one a line.
    ''' </summary>
    Public Sub SaveConfigFile(ByVal FileName As String)
        ReadWriteFlag = 2
        fr.Enabled = False
        fr.Enabled = True
        Dim Lines As New List(Of String)
        Lines.Add(InitValue(0))
        For Each Word As UInt16 In IndataConfig
            Lines.Add(Word.ToString())
        Next
        IO.File.WriteAllLines(FileName, Lines)
        ConfigFile = FileName
        Text = InitValue(0) & "  " & IO.Path.GetFileName(FileName)
        MsgBox(Info(ParaSet.info_Text.文件保存成功), MsgBoxStyle.Information, Info(ParaSet.info_Text.保存))
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Close()
    End Sub

End Class
