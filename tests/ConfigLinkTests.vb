''' <summary>Reading and writing the configuration through the Connect menu, port and baud rate.</summary>
Public Class ConfigLinkTests
    ''' <summary>
    ''' Connect polls up to the first status poll; after the menu click, one more polling step
    ''' carries out the read.
    ''' </summary>
    Private Shared Sub ReadFromController()
        Connect()
        Main.读取配置RToolStripMenuItem.PerformClick()
        Steps(1)
    End Sub

    <Fact>
    Public Sub ReadConfigTakesEveryWordOfTheController()
        Harness.Run(Sub()
                        USB_HID.Registers(256 + 10) = 1234
                        USB_HID.Registers(256 + 200) = 4321
                        USB_HID.Registers(256 + 446) = 77
                        ReadFromController()
                        Assert.Contains(Info(info_Text.读取配置完成), Messages)
                        Assert.Equal(1234, CInt(IndataConfig(10)))
                        Assert.Equal(4321, CInt(IndataConfig(200)))
                        Assert.Equal(77, CInt(IndataConfig(446)))
                        Assert.Equal(IndataConfig(200), ModConfig(200))
                        Assert.Equal("ALC708", Main.ToolStripTextBox4.Text)
                    End Sub)
    End Sub

    <Fact>
    Public Sub WriteConfigSendsOnlyTheChangedWords()
        Harness.Run(Sub()
                        ReadFromController()
                        ' Only this word differs from what was read, so it is the one the write
                        ' has to send.
                        IndataConfig(20) = CUShort(IndataConfig(20) + 1)
                        ' A word changed on the controller but not here must not be overwritten.
                        USB_HID.Registers(256 + 30) = 999
                        ' With all three passwords empty, the empty text the harness types matches
                        ' the first check in InPW, which grants the Engineer level.
                        OperatePower = 0
                        SetPasswords("", "", "")
                        Password = ""
                        Main.写入配置WToolStripMenuItem.PerformClick()
                        Steps(1)
                        Assert.Contains(Info(info_Text.模块配置写入完成), Messages)
                        ' Register 276 now holds the new value, while register 286 keeps 999
                        ' because IndataConfig(30) still equals what was read.
                        Assert.Equal(IndataConfig(20), USB_HID.Registers(256 + 20))
                        Assert.Equal(999, CInt(USB_HID.Registers(256 + 30)))
                    End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordStopsTheWrite()
        Harness.Run(Sub()
                        ReadFromController()
                        Dim before As UInt16 = USB_HID.Registers(256 + 21)
                        IndataConfig(21) = CUShort(before + 1)
                        OperatePower = 0
                        ' With real passwords set, "wrong" matches none of them, so InPW leaves
                        ' OperatePower at 0 and shows the message that the harness records.
                        SetPasswords("eng", "t1", "t2")
                        Password = "wrong"
                        Main.写入配置WToolStripMenuItem.PerformClick()
                        Steps(1)
                        Assert.Contains(Info(info_Text.密码错误或无权操作), Messages)
                        Assert.Equal(before, USB_HID.Registers(256 + 21))
                        ' Every test shares the program's state, so the passwords are emptied
                        ' again for the tests that follow.
                        SetPasswords("", "", "")
                    End Sub)
    End Sub

    <Fact>
    Public Sub CancelStopsARunningWrite()
        Harness.Run(Sub()
                        ReadFromController()
                        Dim before As UInt16 = USB_HID.Registers(256 + 22)
                        IndataConfig(22) = CUShort(before + 1)
                        InitValue(0) = "ALC708"
                        ' Case 6 shows the cancel button while it writes.
                        Main.Button1.Visible = True
                        ' The click sets CancelFlag to 0; WriteConfig then returns False before
                        ' register 278 changes.
                        Main.Button1.PerformClick()
                        Assert.Equal(0, CInt(CancelFlag))
                        Assert.False(WriteConfig())
                        Assert.Equal(before, USB_HID.Registers(256 + 22))
                        ' CancelFlag goes back to 1 so that later writes are not stopped.
                        CancelFlag = 1
                    End Sub)
    End Sub

    <Fact>
    Public Sub BaudRateAndPortAreKeptAndUsed()
        Harness.Run(Sub()
                        ' Item 4 sets 19200 baud and unchecks item 3, so the two rates exclude
                        ' each other.
                        Main.ToolStripMenuItem4.PerformClick()
                        Assert.Equal(19200, COM.BaudRate)
                        Assert.True(Main.ToolStripMenuItem4.Checked)
                        Assert.False(Main.ToolStripMenuItem3.Checked)
                        ' The first entry of the port menu chooses USB and restarts polling from
                        ' WorkNum 0.
                        Main.端口UToolStripMenuItem.DropDownItems(0).PerformClick()
                        Assert.Equal("USB", InitValue(2))
                        Assert.Equal(0, CInt(WorkNum))
                        ' Init.ini in the program folder now holds the rate, so it is kept for the
                        ' next start.
                        Dim ini As String = IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Init.ini"))
                        Assert.Contains("=19200", ini)
                        ' Returns to the rate of item 3 for the tests that follow.
                        Main.ToolStripMenuItem3.PerformClick()
                    End Sub)
    End Sub
End Class
