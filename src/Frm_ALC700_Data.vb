''' <summary>
''' Shows live generator readings, engine state, indicator LEDs and active alarms, and sends
''' remote-control commands when its buttons are clicked. Load runs the two initialisers and then
''' starts TmrDisplay. Each tick calls AlarmsDisplay and then refreshes the readings from the shared
''' RealTimeData, JZSJData, BitData and ModConfig arrays, and closing the form stops the timer.
''' ActionStr keeps the alarm table from the last good tick so each list box is refilled only when
''' its contents change. InitValue(1) = 0 selects the Chinese captions, which include counts, and 1
''' selects the English captions.
''' </summary>
Public Class Frm_ALC700_Data
    Dim MainsACSystem, GensACSystem As UInt16
    '---------------------------显示用
    Public ActionStr(4, 50) As String

    ''' <summary>
    ''' Stopping the timer here keeps ticks from updating labels, list boxes and pictures while the
    ''' form is being torn down.
    ''' </summary>
    Private Sub Frm_ALC700_Data_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        '-----------------------------------------------   '
        TmrDisplay.Enabled = False
        '-----------------------------------------------   '
    End Sub
    '----------------------------------------------
    ' Function:
    '    Initialize the form and composition control
    '***********************************************
    '***********************************************
    Private Sub Frm_实时1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '-----------------------------------------------   '
        HGM_Action_Init()
        ' Both initialisers run before the timer is enabled, so the first tick, and the
        ' GetActionName and ActionType lookups it makes, never run ahead of them.
        AlarmName()
        '-----------------------------------------------   '
        TmrDisplay.Enabled = True

    End Sub
    '******************************************************************************************
    Public Sub AlarmsDisplay()
        ' Built fresh on every call. Rows are the ActionType categories and columns are filled in
        ' order, so a previous tick's alarms never linger in it.
        Dim E_actionStr(5, 50) As String
        Dim I_counter As UInt16
        ' Its upper bound of 91 fixes the highest alarm bit scanned. Bit xi is read from word xi \
        ' 16 at position xi Mod 16, so xi = 37 reads bit 5 of BitData(2).
        Dim tempstr(91) As String
        ' CategoryCount is indexed by ActionType, and each count also serves as the next free
        ' column in E_actionStr.
        Dim CategoryCount(5) As Byte
        '-----------------------------------------------   '
        If ComData_Err = True Or Com_Err = True Then
            ' On a communication error every alarm list and caption is hidden, and ActionStr is
            ' left alone. The first good tick then compares against the last good table, and
            ' because visibility depends only on Items.Count, the old lists reappear even if they
            ' are not rebuilt.
            ListBox1.Visible = False
            ListBox2.Visible = False
            ListBox3.Visible = False
            ListBox4.Visible = False
            ListBox5.Visible = False
            Label43.Visible = False
            Label44.Visible = False
            Label45.Visible = False
            Label46.Visible = False
            Label47.Visible = False
        Else
            Dim xi As UInt16
            ' The scan starts at 4, so bits 0 to 3 of BitData(0) are never listed as alarms. Bits
            ' 0 to 2 of that word drive LEDs in the tick handler instead.
            For xi = 4 To UBound(tempstr)
                tempstr(xi) = GetActionName(xi)
                ' if there have alarm, put it into corresponding array 
                If BitDataN(BitData(xi \ 16), CUShort(xi Mod 16)) = True Then
                    ' ActionType(xi) selects the category row, and CategoryCount holds the next free
                    ' slot in that row, so names keep ascending bit order within a category.
                    E_actionStr(ActionType(xi), CategoryCount(ActionType(xi))) = tempstr(xi)
                    ' At most 88 bits are scanned, so the Byte counter cannot overflow.
                    CategoryCount(ActionType(xi)) += 1
                End If
            Next xi

            ' Only the first 20 slots of the row are compared with the previous tick. At the first
            ' difference, the whole list is refilled from the new row and the scan stops, so an
            ' unchanged alarm set causes no flicker or reset of the list's scroll position.
            For I_counter = 0 To 19
                '--------------------------------------------   '
                'if  有新的内容加入时，才刷新该list   '
                If ActionStr(0, I_counter) <> E_actionStr(0, I_counter) Then
                    '--------------------------------------------   '
                    ListBox1.Items.Clear()
                    Dim i As UInt16
                    ' The loop bounds run from 1 to the count and read slot i - 1. A count of 3
                    ' adds slots 0, 1 and 2, and a count of 0 skips the loop, leaving the list
                    ' empty and later hidden.
                    For i = 1 To CategoryCount(0)
                        ListBox1.Items.Add(E_actionStr(0, i - 1))
                    Next
                    Exit For
                End If
            Next
            '--------------------------------------------   '
            For I_counter = 0 To 19
                ' Same rule as the first list, applied to category 1 and ListBox2.
                If ActionStr(1, I_counter) <> E_actionStr(1, I_counter) Then
                    '--------------------------------------------   '
                    ListBox2.Items.Clear()
                    Dim i As UInt16
                    For i = 1 To CategoryCount(1)
                        ListBox2.Items.Add(E_actionStr(1, i - 1))
                    Next
                    Exit For
                End If
            Next
            For I_counter = 0 To 19
                ' Same rule, applied to category 2 and ListBox3.
                If ActionStr(2, I_counter) <> E_actionStr(2, I_counter) Then
                    '--------------------------------------------   '
                    ListBox3.Items.Clear()
                    Dim i As UInt16
                    For i = 1 To CategoryCount(2)
                        ListBox3.Items.Add(E_actionStr(2, i - 1))
                    Next
                    Exit For
                End If
            Next
            For I_counter = 0 To 19
                ' Same rule, applied to category 3 and ListBox4.
                If ActionStr(3, I_counter) <> E_actionStr(3, I_counter) Then
                    '--------------------------------------------   '
                    ListBox4.Items.Clear()
                    Dim i As UInt16
                    For i = 1 To CategoryCount(3)
                        ListBox4.Items.Add(E_actionStr(3, i - 1))
                    Next
                    Exit For
                End If
            Next
            For I_counter = 0 To 19
                ' Same rule, applied to category 4 and ListBox5.
                If ActionStr(4, I_counter) <> E_actionStr(4, I_counter) Then
                    '-------------------------------------------   '
                    ListBox5.Items.Clear()
                    Dim i As UInt16
                    For i = 1 To CategoryCount(4)
                        ListBox5.Items.Add(E_actionStr(4, i - 1))
                    Next
                    Exit For
                End If
            Next

            ' This assignment makes ActionStr refer to the array just built, which becomes the
            ' baseline for the next tick's comparisons. Because a new local array is created on
            ' each call, the two never share later writes.
            ActionStr = E_actionStr
            '--------------------------------------------   '
            If ListBox1.Items.Count = 0 Then
                Label43.Visible = False
                ListBox1.Visible = False
            Else
                ' With any InitValue(1) other than 0 or 1, the caption keeps whatever text it last
                ' had.
                If InitValue(1) = 0 Then
                    Label43.Text = "停机报警 (" & ListBox1.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label43.Text = "Shutdown"
                End If
                Label43.Visible = True
                ' 停机
                If Label43.BackColor = Color.Red Then
                    Label43.BackColor = Color.White
                    Label43.ForeColor = Color.Red

                Else
                    Label43.BackColor = Color.Red
                    Label43.ForeColor = Color.White
                End If
                ListBox1.Visible = True
            End If
            '-----------------------------------------------
            If ListBox2.Items.Count = 0 Then
                Label44.Visible = False
                ListBox2.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label44.Text = "跳闸停机" & "(" & ListBox2.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label44.Text = "Trip Stop"
                End If
                Label44.Visible = True
                ' 跳闸
                If Label44.BackColor = Color.Purple Then
                    Label44.BackColor = Color.White
                    Label44.ForeColor = Color.Purple
                Else
                    Label44.BackColor = Color.Purple
                    Label44.ForeColor = Color.White
                End If
                ListBox2.Visible = True
            End If
            '------------------------------------------------
            If ListBox3.Items.Count = 0 Then
                Label45.Visible = False
                ListBox3.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label45.Text = "分闸报警" & "(" & ListBox3.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label45.Text = "Closemains"
                End If
                Label45.Visible = True
                ' 分闸
                If Label45.BackColor = Color.Olive Then
                    Label45.BackColor = Color.White
                    Label45.ForeColor = Color.Olive
                Else
                    Label45.BackColor = Color.Olive
                    Label45.ForeColor = Color.White
                End If
                ListBox3.Visible = True
            End If
            '-------------------------------------------
            If ListBox4.Items.Count = 0 Then
                Label46.Visible = False
                ListBox4.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label46.Text = "警告" & "(" & ListBox4.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label46.Text = "Warn"
                End If

                Label46.Visible = True
                ' 警告
                If Label46.BackColor = Color.Yellow Then
                    Label46.BackColor = Color.White
                    Label46.ForeColor = Color.Black
                Else
                    Label46.BackColor = Color.Yellow
                    Label46.ForeColor = Color.Black
                End If
                ListBox4.Visible = True
            End If
            '------------------------------------------
            If ListBox5.Items.Count = 0 Then
                Label47.Visible = False
                ListBox5.Visible = False
            Else
                If InitValue(1) = 0 Then
                    Label47.Text = "指示" & "(" & ListBox5.Items.Count & ")"
                ElseIf InitValue(1) = 1 Then
                    Label47.Text = "Indication"
                End If
                Label47.Visible = True
                ' 指示
                If Label47.BackColor = Color.LimeGreen Then
                    Label47.BackColor = Color.White
                    Label47.ForeColor = Color.LimeGreen
                Else
                    Label47.BackColor = Color.LimeGreen
                    Label47.ForeColor = Color.White
                End If
                ListBox5.Visible = True
            End If
        End If
        '--------------------------------------------
    End Sub
    '-------------------------------------------------------------------
    '-------------------------------------------------------------------
    Private Sub TmrDisplay_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TmrDisplay.Tick

        Dim i As Byte
        ' Alarm lists are refreshed before the readings, and both use the same ComData_Err or
        ' Com_Err test.
        AlarmsDisplay()

        '-----------------------------------------------   '
        If ComData_Err = True Or Com_Err = True Then
            ' Readings become "- - -" and the LEDs are set to fixed images. The
            ' configurable-sensor label is not hidden here and keeps its last value.
            Label9.Text = "- - -"
            Label11.Text = "- - -"
            Label12.Text = "- - -"
            Label91.Text = "- - -"
            Label92.Text = "- - -"
            Label35.Text = "- - -"
            Label36.Text = "- - -"
            Label32.Text = "- - -"
            Label33.Text = "- - -"
            Label132.Text = "- - -"
            PictureBox26.Image = My.Resources.Green_Ulight
            PictureBox27.Image = My.Resources.Green_Ulight
            PictureBox28.Image = My.Resources.Green_Ulight
            PictureBox30.Image = My.Resources.Red_Ulight
            PictureBox31.Image = My.Resources.Yellow_Ulight
            PictureBox32.Image = My.Resources.Red_Ulight
            PictureBox33.Image = My.Resources.Green_Ulight
        Else
            '   转速
            If RealTimeData(40) = &H7FFF Then
                Label9.Text = "++++r/min"
            ElseIf RealTimeData(40) = &H7FFE Then
                Label9.Text = "####r/min"
            Else
                Label9.Text = RealTimeData(40) & "r/min"
            End If
            '   Vab
            If RealTimeData(21) = &H7FFF Then
                Label11.Text = "++++V"
            ElseIf RealTimeData(21) = &H7FFE Then
                Label11.Text = "####V"
            Else
                ' The value arrives in tenths of a volt, so 2305 is shown as "230.5V".
                Label11.Text = Format(RealTimeData(21) / 10, "###0.0") & "V"
            End If
            '   Vbc
            If RealTimeData(20) = &H7FFF Then
                Label12.Text = "++++V"
            ElseIf RealTimeData(20) = &H7FFE Then
                Label12.Text = "####V"
            Else
                Label12.Text = Format(RealTimeData(20) / 10, "###0.0") & "V"
            End If
            '   集中时间
            If JZSJData(26) = &H7FFF Then
                Label91.Text = "++++:++:++"
            ElseIf JZSJData(26) = &H7FFE Then
                Label91.Text = "####:##:##"
            Else
                ' Only JZSJData(26) is checked for the sentinels. Values 12, 5 and 9 in words 27,
                ' 26 and 25 are shown as "12:05:09".
                Label91.Text = Format(JZSJData(27), "######0:") & Format(JZSJData(26), "00:") & Format(JZSJData(25), "00")
            End If
            '   累计运行时间
            If JZSJData(28) = &H7FFF Then
                Label92.Text = "++++"
            ElseIf JZSJData(28) = &H7FFE Then
                Label92.Text = "####"
            Else
                Label92.Text = CStr(JZSJData(28))
            End If
            '***********************************************
            ' Display 3 sensor data
            '   Sensor1 
            Label35.Text = Get_Sensor_DisData(1, RealTimeData(22))
            '   Sensor2 
            Label36.Text = Get_Sensor_DisData(2, RealTimeData(23))
            '   Sensor3 
            Label32.Text = Get_Sensor_DisData(3, RealTimeData(24))
            ' The extra sensor appears only when both ModConfig(285) and ModConfig(246) are
            ' nonzero. ModConfig(285) is also passed as the sensor selector for formatting.
            If ModConfig(285) = 0 Or ModConfig(246) = 0 Then
                Label28.Visible = False
                Label33.Visible = False
            Else
                Label28.Text = Get_Str_Name(293, 1, 9)
                ' A blank or whitespace-only configured name falls back to the default caption in
                ' the current language.
                If Len(Trim(Label28.Text)) = 0 Then
                    If InitValue(1) = 0 Then
                        Label28.Text = "可编程传感器"
                    Else
                        Label28.Text = "Config Sensor"
                    End If
                End If
                Label33.Text = Get_Sensor_DisData(ModConfig(285), RealTimeData(25))

                Label28.Visible = True
                Label33.Visible = True
            End If
            '***********************************************

            ' Engine state
            '***********************************************
            If InitValue(1) = 0 Then
                ' CByte throws OverflowException if the value lies outside 0 to 255. State i is
                ' read from slot i + 1 of the state-name array.
                i = CByte(RealTimeData(41))
                Label132.Text = EngState_C(i + 1)
                ' States 0, 2, 8, 9 and 15 show only their name. Every other state gets
                ' RealTimeData(45) appended as seconds, so state 3 with 12 there reads as the name
                ' followed by " 12s".
                If i = 0 Or i = 2 Or i = 8 Or i = 9 Or i = 15 Then
                Else
                    Label132.Text &= " " & RealTimeData(45) & "s"
                End If
            ElseIf InitValue(1) = 1 Then
                i = CByte(RealTimeData(41))
                Label132.Text = EngState_E(i + 1)
                ' Same rule as the Chinese branch, using the English state names.
                If i = 0 Or i = 2 Or i = 8 Or i = 9 Or i = 15 Then
                Else
                    Label132.Text &= " " & RealTimeData(45) & "s"
                End If
            End If
            ' The LEDs are driven by single bits: bits 15, 14 and 13 of BitData(5), bits 0 to 2 of
            ' BitData(0), and bit 7 of BitData(6).
            LedDisplayN_Green(PictureBox26, BitData(5), 15)
            LedDisplayN_Green(PictureBox27, BitData(5), 14)
            LedDisplayN_Green(PictureBox28, BitData(5), 13)

            LedDisplayN_Red(PictureBox30, BitData(0), 0)
            LedDisplayN_Yellow(PictureBox31, BitData(0), 1)
            LedDisplayN_Red(PictureBox32, BitData(0), 2)

            LedDisplayN_Green(PictureBox33, BitData(6), 7)
        End If
        '-----------------------------------------------   '
    End Sub
    '---------------------------------------------------
    ' Function:
    '   buttons on click
    '
    ' Params:
    '   none
    '
    ' Returns:
    '   none
    '***************************************************
    Private Sub ButtonNum_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.Click, Button23.Click, Button22.Click, Button21.Click, Button20.Click, Button18.Click, Button17.Click
        ' The command is chosen by the control's Name string, so renaming a button in the designer
        ' makes its click fall through to Case Else without sending anything.
        Dim objButton As Button = CType(sender, Button)
        Dim name As String = objButton.Name
        Select Case name
            Case "Button17"
                '停机
                RemoteControlFlag = 1
                ComCmd.RemoteControl = 2
            Case "Button18"
                'auto
                RemoteControlFlag = 1
                ComCmd.RemoteControl = 5
            Case "Button19"
                'manual
                RemoteControlFlag = 1
                ComCmd.RemoteControl = 4
            Case "Button20"
                '启动

                RemoteControlFlag = 1
                ComCmd.RemoteControl = 1
            Case "Button21"
                '报警复位

                RemoteControlFlag = 1
                ComCmd.RemoteControl = 7
            Case "Button22"
                '灯测试

                RemoteControlFlag = 1
                ComCmd.RemoteControl = 8
            Case "Button23"
                ' mute

                RemoteControlFlag = 1
                ComCmd.RemoteControl = 9
            Case Else
        End Select

        ' This runs for every click, including a name no case matches.
        WorkNum = 3
    End Sub
    '*********************************************************************************************
    Private Sub ButtonNum_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.MouseEnter, Button23.MouseEnter, Button22.MouseEnter, Button21.MouseEnter, Button20.MouseEnter, Button18.MouseEnter, Button17.MouseEnter
        'set a tooltip
        Dim objButton As Button = CType(sender, Button)
        Dim tooltipnote As String = ""
        objButton.Cursor = Cursors.Hand

        ' The tooltip language follows InitValue(1) like the captions do, but here any value other
        ' than 0 picks English.
        If InitValue(1) = 0 Then
            Dim name As String = objButton.Name
            Select Case name
                Case "Button17"
                    tooltipnote = "停机"
                Case "Button18"
                    tooltipnote = "遥控"
                Case "Button19"
                    tooltipnote = "本控"
                Case "Button20"
                    tooltipnote = "开机"
                Case "Button21"
                    tooltipnote = "报警复位"
                Case "Button22"
                    tooltipnote = "灯测试"
                Case "Button23"
                    tooltipnote = "消音"
                Case Else
                    tooltipnote = ""
            End Select

        Else
            Dim name As String = objButton.Name
            Select Case name
                Case "Button17"
                    tooltipnote = "Stop"
                Case "Button18"
                    tooltipnote = "Remote"
                Case "Button19"
                    tooltipnote = "Local"
                Case "Button20"
                    tooltipnote = "Start"
                Case "Button21"
                    tooltipnote = "Alarm Restet"
                Case "Button22"
                    tooltipnote = "Lamp Test"
                Case "Button23"
                    tooltipnote = "Mute"
                Case Else
                    tooltipnote = ""
            End Select

        End If
        ' An empty note, from an unmatched name, sets no tooltip text.
        ToolTip1.SetToolTip(objButton, tooltipnote)
    End Sub

    Private Sub Button17_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button19.MouseLeave, Button23.MouseLeave, Button22.MouseLeave, Button21.MouseLeave, Button20.MouseLeave, Button18.MouseLeave, Button17.MouseLeave
        Dim objButton As Button = CType(sender, Button)
        objButton.Cursor = Cursors.Hand
        ' The tooltip is hidden explicitly on leave, so it does not stay over a button the mouse
        ' has left.
        ToolTip1.Hide(objButton)
    End Sub
End Class
