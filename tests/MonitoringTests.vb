''' <summary>Start, the monitoring page and its remote-control keys, against the stand-in.</summary>
Public Class MonitoringTests
    <Fact>
    Public Sub PollingShowsTheControllerReadings()
        Harness.Run(Sub()
                        Dim page As Frm_ALC700_Data = CType(Harness.Open(Main.TreeView1.Nodes(1).Nodes(0)), Frm_ALC700_Data)
                        Connect()
                        ' After connecting, the main window's title starts with the controller
                        ' model and version text.
                        Assert.StartsWith("ALC708  V", Main.Text)
                        Pump(700)
                        Assert.Equal("1500r/min", page.Label9.Text)
                        Assert.Equal("400.2V", page.Label11.Text)
                        Assert.Equal("120:05:09", page.Label91.Text)
                        Assert.True(page.ListBox4.Items.Count > 0)
                    End Sub)
    End Sub

    <Fact>
    Public Sub StartKeySetsCoilZero()
        Harness.Run(Sub()
                        Dim page As Frm_ALC700_Data = CType(Harness.Open(Main.TreeView1.Nodes(1).Nodes(0)), Frm_ALC700_Data)
                        Connect()
                        ' Coil 0 is cleared first, so the assert shows that the start key set it,
                        ' and the remote-control command was 0.
                        USB_HID.Coils(0) = False
                        page.Button20.PerformClick()
                        Steps(1)
                        Assert.True(USB_HID.Coils(0))
                        Assert.Equal(0, CInt(ComCmd.RemoteControl))
                    End Sub)
    End Sub
End Class
