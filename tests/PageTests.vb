''' <summary>The pages the tree opens: digital inputs, timer/SMS start, event log, calibration.</summary>
Public Class PageTests
    <Fact>
    Public Sub DigitalInputsPageWritesBackToTheConfig()
        Harness.Run(Sub()
                        Main.ALC708MenuItem1.PerformClick()
                        Dim page As Frm_Input = CType(Harness.Open(Main.TreeView1.Nodes(0).Nodes(5)), Frm_Input)
                        ' The index chosen on ComboBox35 and the name typed into ComboBox1 stay on
                        ' the page for now; the asserts run only after another page has been
                        ' opened.
                        page.ComboBox35.SelectedIndex = 2
                        page.ComboBox1.Text = "Pump fault"
                        ' Leaving for the monitoring page is what makes the inputs page write its
                        ' edits back into the config.
                        Harness.Open(Main.TreeView1.Nodes(1).Nodes(0))
                        ' Name slot 303, entry 2, is read back at width 9 and trimmed of its
                        ' padding.
                        Assert.Equal("Pump fault", Trim(Get_Str_Name(303, 2, 9)))
                        ' Bits 8 to 11 of word 0x9A must hold the index chosen above, here 2.
                        Assert.Equal(2, (IndataConfig(&H99 + 1) >> 8) And 15)
                    End Sub)
    End Sub

    <Fact>
    Public Sub DigitalInputsPageRefusesAFunctionAlreadyUsed()
        Harness.Run(Sub()
                        Main.ALC708MenuItem1.PerformClick()
                        Dim page As Frm_Input = CType(Harness.Open(Main.TreeView1.Nodes(0).Nodes(5)), Frm_Input)
                        ' ComboBox2 arrives from the loaded config already set, and an index above
                        ' 1 is needed for the clash below to be tested.
                        Dim used As Integer = page.ComboBox2.SelectedIndex
                        Assert.True(used > 1)
                        Messages.Clear()
                        page.ComboBox32.SelectedIndex = used
                        ' Picking that same function on ComboBox32 must raise the duplicate
                        ' warning naming input 1, and must move ComboBox32 to another index.
                        Assert.Contains(Info(info_Text.同样的设置已经存在输入口) & " 1", Messages)
                        Assert.NotEqual(used, page.ComboBox32.SelectedIndex)
                    End Sub)
    End Sub

    <Fact>
    Public Sub TimerStartPageWritesBackToTheConfig()
        Harness.Run(Sub()
                        Main.ALC708MenuItem1.PerformClick()
                        ' Clearing word 205 before opening gives the page with GroupBox2 shown and
                        ' Panel2 disabled.
                        IndataConfig(205) = 0
                        Dim page As Frm_GSM = CType(Harness.Open(Main.TreeView1.Nodes(0).Nodes(7)), Frm_GSM)
                        Assert.True(page.GroupBox2.Visible)
                        Assert.False(page.Panel2.Enabled)
                        page.DateTimePicker33.Value = New Date(2013, 9, 8, 7, 45, 0)
                        page.TextBox1.Text = "+8613900001111"
                        ' Saving to a file makes the page store its values: word 202 becomes
                        ' 0x72D, which is 7 × 256 + 45 for the 7:45 picked above.
                        Main.SaveConfigFile(IO.Path.Combine(Folder, "gsm.hgm"))
                        Assert.Equal(&H72D, CInt(IndataConfig(202)))
                        Assert.Equal(&HB861, CInt(IndataConfig(226)))
                        page.CheckBox2.Checked = True
                        ' Switching to English and back re-lays the page, and with CheckBox2
                        ' ticked, Panel2 must come back enabled.
                        Main.英文ToolStripMenuItem.PerformClick()
                        Main.中文ToolStripMenuItem.PerformClick()
                        Assert.True(page.Panel2.Enabled)
                    End Sub)
    End Sub

    <Fact>
    Public Sub EventLogReadsNewestFirstAndClears()
        Harness.Run(Sub()
                        ' Language 0 is set first because the expected cause texts below are the
                        ' Chinese ones.
                        InitValue(1) = 0
                        Dim page As Frm_ALC700_Event = CType(Harness.Open(Main.TreeView1.Nodes(1).Nodes(3)), Frm_ALC700_Event)
                        Connect()
                        page.Read_Button.PerformClick()
                        Steps(1)
                        Assert.Contains(Info(info_Text.读历史记录成功), Messages)
                        Assert.Equal(3, page.DataGridView1.Rows.Count)
                        Dim first As DataGridViewRow = page.DataGridView1.Rows(0)
                        Assert.Equal(Info(info_Text.跳闸停机报警), first.Cells(0).Value)
                        Assert.Equal("发电过流跳闸报警停机", first.Cells(1).Value)
                        Assert.Equal("2026-12-10", first.Cells(2).Value)
                        Assert.Equal("09:00:00", first.Cells(3).Value)
                        Assert.Equal("温度高报警停机", page.DataGridView1.Rows(2).Cells(1).Value)
                        OperatePower = 1
                        page.Clear_Button.PerformClick()
                        Steps(1)
                        Assert.Contains(Info(info_Text.清除历史记录成功), Messages)
                        Assert.Equal(0, page.DataGridView1.Rows.Count)
                        Assert.Equal(0, USB_HID.Events.Count)
                        Messages.Clear()
                        page.Read_Button.PerformClick()
                        Steps(1)
                        ' Reading an empty log still reports success, with no other message, and
                        ' leaves the grid empty.
                        Assert.Equal({Info(info_Text.读历史记录成功)}, Messages.ToArray())
                        Assert.Equal(0, page.DataGridView1.Rows.Count)
                        ' A full ring of 99 records, the newest at position 40 (high byte of word 735).
                        For record As Integer = 1 To 99
                            ' Each record is code 21 followed by ASCII date and time text whose
                            ' last two digits are the record number, so record 40 shows 00:00:40.
                            USB_HID.Events.Add(New Byte() {21}.Concat(Text.Encoding.ASCII.GetBytes("2612100000" & record.ToString("00"))).ToArray())
                        Next
                        ' Register 734 gives the record count, and the high byte of 735 gives the
                        ' newest position.
                        USB_HID.Registers(734) = 99
                        USB_HID.Registers(735) = 40 * 256
                        InitValue(1) = 1
                        page.Read_Button.PerformClick()
                        Steps(1)
                        ' Chinese and an empty event store are restored before the asserts, which
                        ' check only what the read has already put in the grid.
                        InitValue(1) = 0
                        USB_HID.Events.Clear()
                        Assert.Equal(99, page.DataGridView1.Rows.Count)
                        ' Newest first from position 40 runs 40, 39 … 1, then wraps to 99 … 41, so
                        ' row 0 holds record 40 and row 98 holds record 41; with English chosen,
                        ' the cause ends in " high shutdown".
                        Assert.Equal("00:00:40", page.DataGridView1.Rows(0).Cells(3).Value)
                        Assert.Equal("00:00:41", page.DataGridView1.Rows(98).Cells(3).Value)
                        Assert.EndsWith(" high shutdown", CStr(page.DataGridView1.Rows(0).Cells(1).Value))
                    End Sub)
    End Sub

    <Fact>
    Public Sub CalibrationSetsTheControllerClock()
        Harness.Run(Sub()
                        Dim page As Frm_Calibrate_DateTime = CType(Harness.Open(Main.TreeView1.Nodes(2).Nodes(0)), Frm_Calibrate_DateTime)
                        Connect()
                        ' Pumps until the set button is enabled after connecting, with 2000 as the
                        ' limit.
                        Pump(2000, Function() page.TimeSet_Command.Enabled)
                        page.DateTimePicker1.Value = New Date(2027, 3, 4)
                        page.DateTimePicker2.Value = New Date(2027, 3, 4, 5, 6, 7)
                        OperatePower = 0
                        Password = ""
                        page.TimeSet_Command.PerformClick()
                        Steps(1)
                        ' Registers 0xA to 0xF receive year, month, day, hour, minute and second,
                        ' with the year as two digits: 2027-03-04 05:06:07 becomes 27, 3, 4, 5, 6,
                        ' 7.
                        Assert.Equal(New UInt16() {27, 3, 4, 5, 6, 7}, USB_HID.Registers.Skip(&HA).Take(6).ToArray())
                        ' An emptied box keeps the number before it.
                        For Each typed As String In {"7", "8", ""}
                            page.NumericUpDown1.Focus()
                            page.NumericUpDown1.Text = typed
                            ' Moving focus to the button commits the typed text before the click;
                            ' the order matters, since the empty pass must find the 8 left by the
                            ' pass before.
                            page.RunNumSet_Command.Focus()
                            page.RunNumSet_Command.PerformClick()
                            Steps(1)
                            Assert.Equal(If(typed = "", 8, CInt(typed)), CInt(USB_HID.Registers(&H2DB)))
                        Next
                    End Sub)
    End Sub
End Class
