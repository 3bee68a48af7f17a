' Sets up and runs the serial exchange with an ALC704 or ALC708 module through shared module-level
' buffers. Works sizes the buffers, loads settings and configures the COM port. ALC700_Main then
' runs one step of a WorkNum state machine per call: states 2 and 3 poll live data, and states 4
' to 9 serve whichever ComCmd requests are pending. Every device exchange goes through
' ReadWriteData, whose reply lands in InData and is then copied into RealTimeData, BitData,
' JZSJData, ModConfig or IndataConfig. WriteConfig sends only the words where IndataConfig differs
' from ModConfig, and ReadEventlog rebuilds EventLog from the device's record ring.
Imports System.IO.Ports
Module ALC700MainF
    Public Sub Works()
        ReDim IndataConfig(ALC700_PY1 - 1)
        ReDim ModConfig(ALC700_PY1 - 1)
        ' BitData(8) has nine elements, indices 0 to 8, matching the nine InData entries that
        ' state 3 copies into it.
        ReDim BitData(8)
        ReDim RealTimeData(RealData_PY1 - 1)
        ReDim JZSJData(JZ_PY1 - 1)
        ReDim GetName(ALC700_PY1 - 1)
        ReDim InitConfig(ALC700_PY1 - 1)
        ' InitConfig_Init runs after the settings and words are loaded, and InitConfig is copied
        ' only after it has run.
        ReadInitValue()
        ReadWords()
        InitConfig_Init()
        ' Copying InitConfig into both IndataConfig and ModConfig makes them equal at start, so
        ' WriteConfig finds no differing word to send until one of them changes.
        InitConfig.CopyTo(IndataConfig, 0)
        InitConfig.CopyTo(ModConfig, 0)
        AlarmName()
        ' Sets 9600 baud, 8 data bits and two stop bits; parity and port name are not set here.
        COM.BaudRate = 9600
        COM.DataBits = 8
        COM.StopBits = StopBits.Two
        ' Enabling the main timer starts the polling, so every buffer must already be sized above
        ' this line.
        FrmMain.TmrMain.Enabled = True
        ' A value of 13 is above the threshold of 12 that later code tests at index 68. Until live
        ' data overwrites it, the upper register layout is chosen: 703 for JZ data, 734 for the
        ' event log, and the full ALC700_PY1 range for writes.
        RealTimeData(68) = 13


    End Sub
    ''' <summary>
    ''' Returns False by default when the port is held or the read fails. On success it copies the
    ''' reply into ModConfig and returns True.
    ''' </summary>
    Public Function ReadConfig() As Boolean
        ' Exit Function here returns the default False without showing any message.
        If Com_Hold Then Exit Function

        ReadWriteFlag = 1
        If Not ReadModConfig() Then
            MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Critical)

            Exit Function
        Else
            ' Array.CopyTo throws if InData is longer than ModConfig, so the reply length must not
            ' exceed ALC700_PY1.
            InData.CopyTo(ModConfig, 0)
        End If
        Return True
    End Function
    Private Sub Config_string_addr_init()


    End Sub
    ''' <summary>
    ''' For each index i from 0 to target - 1 whose IndataConfig word differs from ModConfig,
    ''' function 6 writes that word to register 256 + i (index 10 goes to register 266). Success is
    ''' judged only by the progress bar reaching 100 after the last index.
    ''' </summary>
    Public Function WriteConfig() As Boolean
        Dim i As Integer
        Dim Register As UShort = 0
        Dim SkipWord As Boolean = False
        Dim ret As Boolean = False
        Dim target As Integer
        ' With the port held, it returns False without hiding the progress bar or the Cancel
        ' button.
        If Com_Hold Then Exit Function

        ' Any other model in InitValue(0) skips the loop. The progress value then stays where the
        ' caller left it, and state 6 sets it to 0 beforehand, so the result is False.
        If InitValue(0) = "ALC708" Or InitValue(0) = "ALC704" Then

            ' The same threshold on RealTimeData(68) used elsewhere selects the full ALC700_PY1
            ' words; otherwise only the first 343 are written.
            If RealTimeData(68) > 12 Then
                target = ALC700_PY1
            Else
                target = 343
            End If
            For i = 0 To target - 1
                ' A nonzero CancelFlag lets the write go on, and a zero one takes the ElseIf
                ' branch and aborts. Equal words send nothing but still advance the progress bar.
                If ModConfig(i) <> IndataConfig(i) And CancelFlag <> 0 Then

                    If i < target Then
                        Register = 256 + i
                    Else
                        SkipWord = True
                    End If

                    If Not SkipWord Then
                        ' Function 6 writes the single value IndataConfig(i) into Register.
                        If Not ReadWriteData(0, 6, Register, IndataConfig(i), 0) Then
                            If MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Critical + vbRetryCancel + MsgBoxStyle.Question) = MsgBoxResult.Retry Then
                                ' Decrementing the For counter makes Next revisit the same index,
                                ' so the word is retried for as long as the user picks Retry.
                                i = i - 1
                            Else
                                ' Cancel jumps past the loop with progress normally below 100, so
                                ' the function returns False.
                                GoTo WriteConfig1
                            End If
                        End If
                    Else
                        SkipWord = False
                    End If
                ElseIf CancelFlag = 0 Then
                    ' A zero CancelFlag aborts at once, hiding the progress bar and button and
                    ' returning False.
                    ret = False
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.Button1.Visible = False
                    Exit Function
                End If
                ' For example, with target 343, i = 171 gives 171 * 100 \ 342 = 50 and i = 342
                ' gives 100. Only the final index reaches 100, which is the value tested below.
                FrmMain.ToolStripProgressBar1.Value = i * 100 \ (target - 1)
            Next
        End If

WriteConfig1:

        If FrmMain.ToolStripProgressBar1.Value = 100 Then
            ret = True
        End If
        FrmMain.ToolStripProgressBar1.Visible = False
        FrmMain.Button1.Visible = False
        Return ret

    End Function

    ''' <summary>
    ''' WorkNum is incremented before the Select, so a state that sets WorkNum to 2 makes the next
    ''' call run state 3, and one that sets 0 makes the next call reopen the port in state 1. A
    ''' state that leaves WorkNum unchanged lets the next call fall through to the following state.
    ''' Pending requests are thereby served in the order RemoteControl, RConfig, WConfig,
    ''' ReadEventLog, ClrEventLog and WriteJZData.
    ''' </summary>
    Public Sub ALC700_Main()

        WorkNum += 1
        Select Case WorkNum
            Case 1

                ' Any request pending before a reconnect is dropped here; only live-data polling
                ' and the model-config read stay enabled.
                With ComCmd
                    .RConfig = False
                    .WConfig = False
                    .RData = True
                    .RModeConfig = True
                    .WriteJZData = 0
                    .RemoteControl = 0
                End With
                ' While Com_Err is set, each call returns to 0 without trying the port, so state 1
                ' repeats on every call.
                If Not Com_Err Then
                    If Not OpenCom() Then
                        WorkNum = 0
                        Exit Sub
                    Else

                    End If
                Else

                    WorkNum = 0
                    Exit Sub
                End If

            Case 2
                ' Without RModeConfig the state exits with WorkNum still 2, so the next call goes
                ' straight to state 3.
                If Not ComCmd.RModeConfig Then
                    Exit Sub
                End If

                ' Function 3 reads the single word at register 452 into ControlType; only 704 and
                ' 708 enable the reads in state 3.
                If Not ReadWriteData(ModAddr, 3, 452, 1, 0) Then
                    WorkNum = 0
                    Exit Sub
                End If

                ControlType = InData(0)
                ' RealData_PY1 words are read from register 0. The ReDim gives a fresh array
                ' before the copy, so no stale values stay in RealTimeData.
                If Not ReadWriteData(ModAddr, 3, 0, RealData_PY1, 0) Then
                    WorkNum = 0
                    Exit Sub
                Else
                    ReDim RealTimeData(RealData_PY1 - 1)
                    For i = 0 To RealData_PY1 - 1
                        RealTimeData(i) = InData(i)
                    Next
                End If
                If Not ReadModConfig() Then
                    WorkNum = 0
                    Exit Sub
                Else
                    InData.CopyTo(ModConfig, 0)
                End If

            Case 3
                ' Only the 704 and 708 types read bits, live data and JZ data here; other types
                ' just show the checking text.
                If ControlType = 704 Or ControlType = 708 Then

                    ' Function 1 requests 144 items from address 0, but only the first nine InData
                    ' entries are kept in BitData.
                    If Not ReadWriteData(ModAddr, 1, 0, 144, 0) Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        ReDim BitData(8)
                        For i = 0 To 8
                            BitData(i) = InData(i)
                        Next
                    End If
                    If Not ReadWriteData(ModAddr, 3, 0, RealData_PY1, 0) Then
                        WorkNum = 0
                        Exit Sub
                    Else
                        ReDim RealTimeData(RealData_PY1 - 1)
                        For i = 0 To RealData_PY1 - 1
                            RealTimeData(i) = InData(i)
                        Next
                    End If
                    ' The same threshold on RealTimeData(68) selects the JZ block at register 703
                    ' or at 599; both blocks are JZ_PY1 words long.
                    If RealTimeData(68) > 12 Then
                        If Not ReadWriteData(ModAddr, 3, 703, JZ_PY1, 0) Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            ReDim JZSJData(JZ_PY1 - 1)
                            For i = 0 To JZ_PY1 - 1
                                JZSJData(i) = InData(i)
                            Next
                        End If
                    Else

                        If Not ReadWriteData(ModAddr, 3, 599, JZ_PY1, 0) Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            ReDim JZSJData(JZ_PY1 - 1)
                            For i = 0 To JZ_PY1 - 1
                                JZSJData(i) = InData(i)
                            Next
                        End If
                    End If
                    ' The title is only updated when Tag_treeview is at least &H110000. It is
                    ' based on RealTimeData(0), not on ControlType.
                    If Tag_treeview >= &H110000 Then
                        If RealTimeData(0) = 704 Then
                            FrmMain.Text = "ALC704  V" & Application.ProductVersion

                        ElseIf RealTimeData(0) = 708 Then
                            FrmMain.Text = "ALC708  V" & Application.ProductVersion
                        Else
                            ' An InitValue(1) of 0 picks the first text and any other value picks
                            ' the second.
                            FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ") & "  V" & Application.ProductVersion

                        End If
                    End If
                Else
                    If Tag_treeview >= &H110000 Then
                        FrmMain.Text = IIf(InitValue(1) = 0, "型号检测中", "Type is checking ") & "  V" & Application.ProductVersion
                    End If
                End If
                ' For other types, leaving WorkNum at 3 makes the next call run state 4. With no
                ' remote command pending, that state rewinds to 2.
                If ControlType <> 704 And ControlType <> 708 Then
                    Exit Sub
                End If

                ' With no remote command pending, the machine rewinds so the next call polls again
                ' in state 3. Otherwise the next call runs state 4.
                If (WorkNum = 3) And ComCmd.RemoteControl = 0 Then
                    WorkNum = 2
                End If

            Case 4
                If ComCmd.RemoteControl = 0 Then
                    WorkNum = 2
                Else


                    ' The target address is RemoteControl - 1, so command values are 1-based: a
                    ' value of 5 writes address 4. Function 5 sends either 0 or &HFF00, depending
                    ' on RemoteControlFlag.
                    If RemoteControlFlag = 0 Then

                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, 0, 0) Then
                            WorkNum = 0
                            Exit Sub
                        Else
                        End If

                    Else
                        If Not ReadWriteData(ModAddr, 5, ComCmd.RemoteControl - 1, &HFF00, 0) Then
                            WorkNum = 0
                            Exit Sub
                        Else
                        End If
                    End If
                    RemoteControlFlag = 1
                    ComCmd.RemoteControl = 0
                    ' If a config read is pending, WorkNum stays 4 and the next call runs state 5.
                    If (WorkNum = 4) And Not ComCmd.RConfig Then
                        WorkNum = 2

                    End If
                End If

            Case 5
                If Not ComCmd.RConfig Then
                    WorkNum = 2

                Else

                    ' The model word is read again, and any value other than 708 is recorded as
                    ' ALC704. WriteConfig later checks this name.
                    If Not ReadWriteData(ModAddr, 3, 452, 1, 0) Then
                        WorkNum = 0
                        Exit Sub
                    End If
                    ' Display_Output_Custom is True only while this read runs, and is cleared
                    ' again after it.
                    Display_Output_Custom = True
                    ControlType = InData(0)
                    If ControlType = 708 Then
                        InitValue(0) = "ALC708"
                    Else
                        InitValue(0) = "ALC704"
                    End If
                    ' On success ReadConfig has already filled ModConfig. Copying the same InData
                    ' into IndataConfig makes the two match, so nothing is written until
                    ' IndataConfig is edited.
                    If ReadConfig() = True Then
                        FrmMain.ToolStripProgressBar1.Value = 100
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.ToolStripProgressBar1.Value = 0
                        InData.CopyTo(IndataConfig, 0)
                        ReadWriteFlag = 1
                        FrmMain.fr.Enabled = False
                        FrmMain.fr.Enabled = True
                        FrmMain.ToolStripLabel4.Text = IIf(InitValue(1) = 1, "Current Module:", "当前模块：")
                        FrmMain.ToolStripLabel4.Visible = True
                        FrmMain.ToolStripTextBox4.Visible = True
                        FrmMain.ToolStripTextBox4.Text = InitValue(0)
                        MsgBox(Info(info_Text.读取配置完成), MsgBoxStyle.Information, Info(info_Text.提示))
                    Else
                        MsgBox(Info(info_Text.读取数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                    End If
                    ' The request is cleared whether or not the read succeeded, so a failed read
                    ' is not retried automatically.
                    ComCmd.RConfig = False
                    Display_Output_Custom = False
                    If (WorkNum = 5) And Not ComCmd.WConfig Then
                        WorkNum = 2

                    End If
                End If


            Case 6
                If Not ComCmd.WConfig Then
                    WorkNum = 2
                Else

                    ' Levels 0 and 3 show InPW first. The write goes ahead only if OperatePower is
                    ' 1, 2, 4 or 5 once the dialog closes.
                    If OperatePower = 0 Or OperatePower = 3 Then
                        InPW.ShowDialog()
                    End If
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 4 Or OperatePower = 5 Then
                        FrmMain.ToolStripProgressBar1.Value = 0
                        FrmMain.ToolStripProgressBar1.Visible = True
                        FrmMain.Button1.Text = IIf(InitValue(1) = 1, "Cancel", "取消")
                        FrmMain.Button1.Visible = True
                        ' ReadWriteFlag is 2 while writing and 1 while reading.
                        ReadWriteFlag = 2
                        FrmMain.fr.Enabled = False
                        FrmMain.fr.Enabled = True
                        If Not WriteConfig() Then
                            MsgBox(Info(info_Text.写入数据失败), MsgBoxStyle.Information, Info(info_Text.提示))
                        Else
                            MsgBox(Info(info_Text.模块配置写入完成), MsgBoxStyle.Information, Info(info_Text.提示))
                        End If
                        ' Reading the config back after the write makes ModConfig match the
                        ' device. On failure the state resets to 0 before clearing WConfig, and
                        ' state 1 later drops that request.
                        If Not ReadModConfig() Then
                            WorkNum = 0
                            Exit Sub
                        Else
                            InData.CopyTo(ModConfig, 0)
                        End If

                    Else
                        MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))
                        FrmMain.ToolStripProgressBar1.Visible = False
                        FrmMain.Button1.Visible = False
                        FrmMain.ToolStripProgressBar1.Value = 0
                    End If
                    ' CancelFlag is put back to 1 so the next write does not start already
                    ' cancelled.
                    CancelFlag = 1
                    ComCmd.WConfig = False
                    If (WorkNum = 6) And Not ComCmd.ReadEventLog Then
                        WorkNum = 2

                    End If
                End If


            Case 7
                If Not ComCmd.ReadEventLog Then
                    WorkNum = 2

                Else

                    ' ReadEventlog leaves the progress bar visible, so it is hidden here whichever
                    ' way the read went.
                    If ReadEventlog() Then
                        MsgBox(Info(info_Text.读历史记录成功))
                    Else
                        MsgBox(Info(info_Text.读历史记录失败))
                    End If
                    FrmMain.ToolStripProgressBar1.Visible = False
                    FrmMain.ToolStripProgressBar1.Value = 0
                    ComCmd.ReadEventLog = False
                    If (WorkNum = 7) And Not ComCmd.ClrEventLog Then
                        WorkNum = 2

                    End If
                End If
            Case 8
                If Not ComCmd.ClrEventLog Then
                    WorkNum = 2

                Else

                    ' Only level 0 is prompted here; levels 1 to 5 may clear the log.
                    If OperatePower = 0 Then
                        InPW.ShowDialog()
                    End If
                    If OperatePower = 1 Or OperatePower = 2 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        ' Function 6 writes 0 to register 734 or 630, the same register
                        ' ReadEventlog reads its record count from. The threshold is the same one
                        ' ReadEventlog uses.
                        If RealTimeData(68) > 12 Then
                            If Not ReadWriteData(0, 6, 734, 0, 0) Then
                                MsgBox(Info(info_Text.清除历史记录失败))
                            Else
                                Frm_ALC700_Event.DataGridView1.Rows.Clear()
                                Frm_ALC700_Event.DataGridView1.Refresh()
                                MsgBox(Info(info_Text.清除历史记录成功))

                            End If
                        Else
                            If Not ReadWriteData(0, 6, 630, 0, 0) Then
                                MsgBox(Info(info_Text.清除历史记录失败))
                            Else
                                Frm_ALC700_Event.DataGridView1.Rows.Clear()
                                Frm_ALC700_Event.DataGridView1.Refresh()
                                MsgBox(Info(info_Text.清除历史记录成功))

                            End If
                        End If
                    End If
                    ComCmd.ClrEventLog = False
                    If (WorkNum = 8) And ComCmd.WriteJZData = 0 Then
                        WorkNum = 2

                    End If
                End If
            Case 9
                ' WriteJZData holds the base register. Word i goes to the low 16 bits of that base
                ' plus i, so a base of 703 sends word 5 to register 708.
                If ComCmd.WriteJZData = 0 Then
                    WorkNum = 2

                Else

                    If OperatePower = 0 Or OperatePower = 2 Then
                        ' Levels 0 and 2 are prompted; levels 1, 3, 4 and 5 may write.
                        InPW.ShowDialog()
                    End If
                    If OperatePower = 1 Or OperatePower = 3 Or OperatePower = 4 Or OperatePower = 5 Then
                        For i = 0 To JZDataBuf.Length - 1
                            ' Words equal to &HFFFF are skipped, which leaves those registers
                            ' untouched on the device.
                            If JZDataBuf(i) <> &HFFFF Then
                                ' When PC_Time_Flag is set, word 5 is replaced by the PC's current
                                ' second just before it is sent, and the flag is cleared.
                                If PC_Time_Flag And i = 5 Then
                                    JZDataBuf(5) = Now.Second
                                    PC_Time_Flag = False
                                End If
                                If Not ReadWriteData(0, 6, (ComCmd.WriteJZData And &HFFFF&) + i, JZDataBuf(i), 0) Then
                                    ' On failure the request is dropped and the machine returns to
                                    ' state 0, so the words already sent stay written.
                                    WorkNum = 0
                                    ComCmd.WriteJZData = 0
                                    Exit Sub

                                End If
                            End If
                        Next
                    Else
                        MsgBox(Info(info_Text.密码错误或无权操作), MsgBoxStyle.Information, Info(info_Text.提示))

                    End If
                    ComCmd.WriteJZData = 0
                    If WorkNum = 9 Then
                        WorkNum = 2

                    End If
                End If
            Case Else
                ' Any WorkNum outside 1 to 9 is set to 1, so the next call runs state 2 without
                ' reopening the port.
                WorkNum = 1

        End Select



    End Sub
    ''' <summary>
    ''' The count and newest-record words are read from 734 or 630. Records are then fetched one at
    ''' a time with function 12, newest first, into EventLog rows of type, name, date and time.
    ''' Frm_ALC700_Event.ReadLog is then called to show them.
    ''' </summary>
    Public Function ReadEventlog() As Boolean
        Dim EventType As Byte
        Dim EventName As String
        Dim RecordIndex As Short
        Dim a, NewestRecord, RecordCount As Byte

        If RealTimeData(68) > 12 Then
            If Not ReadWriteData(ModAddr, 3, 734, 2, 0) Then
                Return False
            End If
        Else
            If Not ReadWriteData(ModAddr, 3, 630, 2, 0) Then
                Return False
            End If
        End If
        FrmMain.ToolStripProgressBar1.Value = 0
        FrmMain.ToolStripProgressBar1.Visible = True
        ' RecordCount is the low byte of word 0 and NewestRecord the high byte of word 1. For
        ' example, word 0 = 355 gives 355 Mod 256 = 99, and word 1 = 10240 gives 10240 \ 256 = 40.
        RecordCount = InData(0) Mod 256
        NewestRecord = InData(1) \ 256
        ' With no records, EventLog becomes a 1 by 1 array and the function returns True without
        ' calling ReadLog.
        If RecordCount = 0 Then
            ReDim EventLog(0, 0)
            Return True
        End If
        ' One row per record, with four columns: type text, event name, date and time.
        ReDim EventLog(RecordCount - 1, 3)
        a = 0
        ' Fewer than 99 records means the buffer has not wrapped, so records are read from
        ' RecordCount down to 1.
        If RecordCount < 99 Then
            For RecordIndex = RecordCount To 1 Step -1
                ' Function 12 reads the single record at index RecordIndex. Word 0 is the event code
                ' and words 1 to 12 are ASCII characters of the date and time.
                If Not ReadWriteData(ModAddr, 12, RecordIndex, 1, 0) Then
                    Return False
                End If
                ' With RecordCount 10, RecordIndex 10 gives 0 and RecordIndex 1 gives (9 * 100) \
                ' 10 = 90.
                FrmMain.ToolStripProgressBar1.Value = ((RecordCount - RecordIndex) * 100) \ RecordCount
                ' Codes below 23 are type 1 and codes 23 to 28 are type 2. A code of 29 or more
                ' keeps the previous EventType, which is 0 for the first record and so gives a
                ' blank type.
                If InData(0) < 23 Then
                    EventType = 1
                ElseIf InData(0) < 29 Then
                    EventType = 2
                End If
                Select Case EventType
                    Case 1
                        EventLog(a, 0) = Info(info_Text.停机报警事件)
                    Case 2
                        EventLog(a, 0) = Info(info_Text.跳闸停机报警)
                    Case Else
                        EventLog(a, 0) = " "
                End Select

                EventName = EventLogName(EventType, InData(0))
                ' An empty name ends the loop early, leaving the remaining rows unset while the
                ' function still returns True.
                If Len(EventName) = 0 Then Exit For
                EventLog(a, 1) = EventName
                ' Words 1 to 6 each hold one ASCII character, giving a date in the form
                ' 20YY-MM-DD.
                EventLog(a, 2) = "20" & Chr(InData(1)) & Chr(InData(2)) & "-" & Chr(InData(3)) & Chr(InData(4)) & "-" & Chr(InData(5)) & Chr(InData(6))
                ' Words 7 to 12 give the time in the form hh:mm:ss.
                EventLog(a, 3) = Chr(InData(7)) & Chr(InData(8)) & ":" & Chr(InData(9)) & Chr(InData(10)) & ":" & Chr(InData(11)) & Chr(InData(12))
                a += 1
            Next
        Else
            ' A NewestRecord of 0 with a full buffer means the records are read straight down from
            ' 99 to 1.
            If NewestRecord = 0 Then
                For RecordIndex = 99 To 1 Step -1
                    If Not ReadWriteData(ModAddr, 12, RecordIndex, 1, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = ((RecordCount - RecordIndex) * 100) \ RecordCount
                    If InData(0) < 23 Then
                        EventType = 1
                    ElseIf InData(0) < 29 Then
                        EventType = 2
                    End If
                    Select Case EventType
                        Case 1
                            EventLog(a, 0) = Info(info_Text.停机报警事件)
                        Case 2
                            EventLog(a, 0) = Info(info_Text.跳闸停机报警)
                        Case Else
                            EventLog(a, 0) = " "
                    End Select

                    EventName = EventLogName(EventType, InData(0))
                    If Len(EventName) = 0 Then Exit For
                    EventLog(a, 1) = EventName
                    EventLog(a, 2) = "20" & Chr(InData(1)) & Chr(InData(2)) & "-" & Chr(InData(3)) & Chr(InData(4)) & "-" & Chr(InData(5)) & Chr(InData(6))
                    EventLog(a, 3) = Chr(InData(7)) & Chr(InData(8)) & ":" & Chr(InData(9)) & Chr(InData(10)) & ":" & Chr(InData(11)) & Chr(InData(12))
                    a += 1
                Next
            Else
                ' Otherwise the ring is read from NewestRecord down to 1, then from 99 down to
                ' NewestRecord + 1. With NewestRecord 40 that is 40 to 1, then 99 to 41, which
                ' is all 99 records.
                For RecordIndex = NewestRecord To 1 Step -1
                    If Not ReadWriteData(ModAddr, 12, RecordIndex, 1, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = ((RecordCount - RecordIndex) * 100) \ RecordCount
                    If InData(0) < 23 Then
                        EventType = 1
                    ElseIf InData(0) < 29 Then
                        EventType = 2
                    End If
                    Select Case EventType
                        Case 1
                            EventLog(a, 0) = Info(info_Text.停机报警事件)
                        Case 2
                            EventLog(a, 0) = Info(info_Text.跳闸停机报警)
                        Case Else
                            EventLog(a, 0) = " "
                    End Select

                    EventName = EventLogName(EventType, InData(0))
                    If Len(EventName) = 0 Then Exit For
                    EventLog(a, 1) = EventName
                    EventLog(a, 2) = "20" & Chr(InData(1)) & Chr(InData(2)) & "-" & Chr(InData(3)) & Chr(InData(4)) & "-" & Chr(InData(5)) & Chr(InData(6))
                    EventLog(a, 3) = Chr(InData(7)) & Chr(InData(8)) & ":" & Chr(InData(9)) & Chr(InData(10)) & ":" & Chr(InData(11)) & Chr(InData(12))
                    a += 1
                Next
                For RecordIndex = 99 To NewestRecord + 1 Step -1
                    If Not ReadWriteData(ModAddr, 12, RecordIndex, 1, 0) Then
                        Return False
                    End If
                    FrmMain.ToolStripProgressBar1.Value = ((RecordCount - RecordIndex) * 100) \ RecordCount
                    If InData(0) < 23 Then
                        EventType = 1
                    ElseIf InData(0) < 29 Then
                        EventType = 2
                    End If
                    Select Case EventType
                        Case 1
                            EventLog(a, 0) = Info(info_Text.停机报警事件)
                        Case 2
                            EventLog(a, 0) = Info(info_Text.跳闸停机报警)
                        Case Else
                            EventLog(a, 0) = " "
                    End Select

                    EventName = EventLogName(EventType, InData(0))
                    If Len(EventName) = 0 Then Exit For
                    EventLog(a, 1) = EventName
                    EventLog(a, 2) = "20" & Chr(InData(1)) & Chr(InData(2)) & "-" & Chr(InData(3)) & Chr(InData(4)) & "-" & Chr(InData(5)) & Chr(InData(6))
                    EventLog(a, 3) = Chr(InData(7)) & Chr(InData(8)) & ":" & Chr(InData(9)) & Chr(InData(10)) & ":" & Chr(InData(11)) & Chr(InData(12))
                    a += 1
                Next

            End If
        End If
        ' The display is refreshed only after a complete fill; failed reads and an empty log
        ' return before this point.
        Frm_ALC700_Event.ReadLog()
        Return True
    End Function
End Module
