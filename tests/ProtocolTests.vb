Public Class ProtocolTests
    <Fact>
    Public Sub CrcOfReadHoldingRegistersFrame()
        ' 01 03 00 00 00 0A: the Modbus RTU CRC is C5 CD, low byte first.
        CRCH = 255
        ' Both halves start at 0xFF, and Calc_CRC folds each byte into these shared fields, so
        ' they must be reset before every frame.
        CRCL = 255
        For Each b As Byte In New Byte() {1, 3, 0, 0, 0, 10}
            Calc_CRC(b)
        Next
        Assert.Equal(&HC5, CInt(CRCL))
        Assert.Equal(&HCD, CInt(CRCH))
    End Sub

    <Fact>
    Public Sub AlarmNamesInBothLanguages()
        Harness.Run(Sub()
                        InitValue(1) = 0
                        AlarmName()
                        Assert.Equal("油压传感器开路", GetActionName(16))
                        Assert.Equal("灯输出8", GetActionName(143))
                        InitValue(1) = 1
                        ' AlarmName must be called again after the language switch; codes 16 and
                        ' 143 then read in English.
                        AlarmName()
                        Assert.Equal("Oil pressure sensor open circuit", GetActionName(16))
                        Assert.Equal("Light Output 8", GetActionName(143))
                    End Sub)
    End Sub

    <Fact>
    Public Sub LabelTextSurvivesTheControllerEncoding()
        Harness.Run(Sub()
                        Set_Str_Name(303, "水温高A1", 2)
                        Assert.Equal("水温高A1", Get_Str_Name(303, 2))
                        ' A character missing from fonts.h takes its two bytes as spaces.
                        Set_Str_Name(303, "A龘B", 2)
                        ' Each character is checked through a set then a get, so any text lost in
                        ' the encoding shows up here.
                        Assert.Equal("A  B", Get_Str_Name(303, 2))
                    End Sub)
    End Sub

    <Fact>
    Public Sub RequestTheControllerRefusesFailsTheLink()
        Harness.Run(Sub()
                        Connect()
                        Assert.False(ReadWriteData(ModAddr, 12, 99, 1, 0))
                        Assert.True(ComData_Err)
                        Assert.True(ReadWriteData(ModAddr, 3, 0, 1, 0))
                        Assert.False(ComData_Err)
                    End Sub)
    End Sub
End Class
