Imports System.IO.Ports
Imports System.IO
Imports System.Threading

''' <summary>
''' Shared helpers for talking to a controller module and presenting its data. OpenCom picks the
''' transport from InitValue(2) and sets USB_Com. ReadWriteData and ReadWriteData_SUN then build
''' Modbus RTU style frames, checked with Calc_CRC/ShiftR, and send them over the serial port or
''' USB_HID. They wait on the one-shot Tmr_Rxd and retry, and while they run Com_Hold marks a
''' transfer in progress; replies land in the shared InData array and ComData_Err. Device name
''' registers are encoded and decoded against the glyph list StrWord, which ReadWords loads from
''' fonts.h, so ReadWords must run before any name conversion. ReadInitValue and SaveConfig keep
''' InitValue in Init.ini, and InitValue(1) picks the language table that the text helpers use.
''' </summary>
Module Common


    '串口是否打开
    Public Function OpenCom() As Boolean
        ' Returns True when the configured transport is usable. With "USB" nothing is opened here:
        ' the serial port is released and USB_Com switches later transfers to USB_HID. Otherwise
        ' the named serial port is opened, reusing it if it is already open under the same name.
        On Error GoTo err1
        If InitValue(2) = "USB" Then
            If COM.IsOpen = True Then COM.Close()
            USB_Com = True
        Else
            USB_Com = False
            If COM.IsOpen = True Then
                If COM.PortName <> InitValue(2) Then
                    COM.Close()
                Else
                    ' The same port is already open, so it succeeds without reopening and clears
                    ' any earlier error.
                    Com_Err = False : Return True : Exit Function
                End If
            Else
                ' A port that failed last time and is still configured is not tried again here.
                ' Without this check, every poll would call Open again and pop the error box each
                ' time; changing InitValue(2) or clearing Com_Err allows a new attempt.
                If Com_Err = True And COM.PortName = InitValue(2) Then
                    Return False : Exit Function
                End If
            End If
            COM.PortName = InitValue(2)
            COM.Open()
        End If
        Com_Err = False
        Return True
        Exit Function
' Any open failure shows the error text and sets Com_Err, which is what the check above uses to
' block repeated attempts on the same port.
err1:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation)
        Com_Err = True
        Return False
    End Function

    ''' <summary>
    ''' Reinterprets a 16-bit register pattern as signed: 65535 gives -1, 32768 gives -32768, and
    ''' 0..32767 pass through unchanged.
    ''' </summary>
    Public Function Cint16(ByVal Data As UInt16) As Int16
        If Data >= 32768 Then
            Return Data - 65536
        Else
            Return Data
        End If
    End Function


    ''' <summary>
    ''' Inverse of Cint16: -1 gives 65535 and non-negative values pass through unchanged.
    ''' </summary>
    Public Function Cuint16(ByVal Data As Int16) As UInt16
        If Data < 0 Then
            Return 65536 + Data
        Else
            Return Data
        End If
    End Function


    ''' <summary>
    ''' Reads the module configuration block from register 256 with function 3 into InData. It needs
    ''' OpenCom to succeed and only acts for ALC708/ALC704; anything else returns False with no
    ''' traffic. When RealTimeData(68) exceeds 12 it reads ALC700_PY1 registers, otherwise 343. The
    ''' progress bar is set to 50 unless a write-config sequence (ComCmd.WConfig) is running.
    ''' </summary>
    Public Function ReadModConfig() As Boolean
        ReadModConfig = False
        If OpenCom() = False Then Exit Function
        If InitValue(0) = "ALC708" Or InitValue(0) = "ALC704" Then
            If RealTimeData(68) > 12 Then
                If ReadWriteData(ModAddr, 3, 256, ALC700_PY1) = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 50
                    ReadModConfig = True
                End If
            Else
                If ReadWriteData(ModAddr, 3, 256, 343) = True Then
                    If ComCmd.WConfig = False Then FrmMain.ToolStripProgressBar1.Value = 50
                    ReadModConfig = True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Sends one request (address, function, start register, count, CRC) and waits for a reply of a
    ''' precomputed length. It checks the reply CRC and unpacks the data into InData at index I_Num.
    ''' Long function 3 reads are split into chunks. The result is True only when the last exchange
    ''' passed its CRC, and ComData_Err is set to the opposite. The wait loops pump DoEvents, so UI
    ''' handlers can run mid-transfer; Com_Hold makes such a nested call return False at once.
    ''' </summary>
    Public Function ReadWriteData(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal DataLeng As UInt16, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim i As UInt16, Err_Num As UInt16
        Dim TmpBuf() As Byte
        Dim DataNum_I As UInt16, MaxDataNum As UInt16
        Dim I_Num As UInt16 = 0
        Dim Com_Num As UInt16 = 0
        Dim Init_Num As Byte = 3
        Dim Num_Position As Byte = 3
        ' While another transfer holds the line, this returns False at once and leaves ComData_Err
        ' and Com_Hold untouched.
        If Com_Hold = True Then Exit Function
        On Error GoTo Err1000
' Read_Continue is re-entered for each further chunk, with I_Num already advanced.
Read_Continue:
        Com_Hold = True
        ' Over USB the address byte carries a rolling counter 1..255 instead of Addr, and chunks
        ' are capped at 93 registers; serial uses the given Addr and 120.
        If USB_Com = True Then
            MaxDataNum = 93
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        Else
            MaxDataNum = 120
        End If
        ' Only function 3 is split. For example, 343 registers over serial go as 120 at 256, 120
        ' at 376, then 103 at 496; over USB they go as 93, 93, 93 and 64.
        If DataLeng > MaxDataNum And FunNum = 3 Then
            DataNum_I = MaxDataNum
        Else
            DataNum_I = DataLeng
        End If
' Retry point. Init_Num allows three attempts in total, and it is not reset at Read_Continue, so
' all chunks of one call share those attempts.
Wr_Init:
        ReadWriteData = False
        If Com_Err = True Then
            GoTo Err999
        End If
        ' Works out the expected reply length ByteNum, the number of data bytes Com_Num, and the
        ' offset of the first data byte Num_Position.
        If ByteNum = 0 Then
            If FunNum = 3 Then
                ' For example, 10 registers expect 25 bytes: address, function, byte count, 20
                ' data bytes and 2 CRC bytes, so Com_Num is 20.
                ByteNum = 2 * DataNum_I + 5
                Com_Num = ByteNum - 5
                Num_Position = 3
            ElseIf FunNum = 5 Then
                ' Functions 5 and 6 expect an 8-byte reply, from which two bytes are taken: at
                ' offset 4 for function 5 and offset 3 for function 6.
                ByteNum = 8
                Com_Num = ByteNum - 6
                Num_Position = 4
            ElseIf FunNum = 6 Then
                ByteNum = 8
                Com_Num = ByteNum - 6
                Num_Position = 3
            ElseIf FunNum = 1 Then
                ' Function 1 counts bits packed eight per byte: 10 items give 10\8 = 1 plus 1 for
                ' the remainder, so 2 data bytes and a 7-byte reply.
                ByteNum = (DataNum_I \ 8 + 5) + IIf((DataNum_I Mod 8) <> 0, 1, 0)
                Com_Num = ByteNum - 5
                Num_Position = 3
            ElseIf FunNum = 12 Then
                ' Function 12 expects 13 bytes per item plus 4 framing bytes, with data starting
                ' at offset 2.
                ByteNum = (13 * DataNum_I) + 4
                Com_Num = ByteNum - 4
                Num_Position = 2
            End If
        Else
            ' This branch runs for a caller-given ByteNum and also on every retry, because ByteNum
            ' keeps its computed value then; for function 3 it gives the same Com_Num and offset
            ' as the first pass.
            Com_Num = ByteNum - 5
            Num_Position = 3
        End If
        ' The request is always 8 bytes, with address and count sent high byte first; StartAddr +
        ' I_Num moves the start register forward for each chunk.
        ReDim TmpBuf(7)
        TmpBuf(0) = Addr
        TmpBuf(1) = FunNum
        TmpBuf(2) = (StartAddr + I_Num) >> 8
        TmpBuf(3) = (StartAddr + I_Num) And 255
        TmpBuf(4) = DataNum_I >> 8
        TmpBuf(5) = DataNum_I And 255
        ' The CRC is seeded with 0xFFFF, run over the six header bytes, and appended low byte
        ' first, as in Modbus RTU.
        CRCH = 255
        CRCL = 255
        Calc_CRC(TmpBuf(0))
        Calc_CRC(TmpBuf(1))
        Calc_CRC(TmpBuf(2))
        Calc_CRC(TmpBuf(3))
        Calc_CRC(TmpBuf(4))
        Calc_CRC(TmpBuf(5))
        TmpBuf(6) = CRCL
        TmpBuf(7) = CRCH
        If USB_Com = True Then
            ' A failed HID write ends the call at once, with no retry.
            If USB_HID.WriteReport(TmpBuf) = 0 Then GoTo Err999
        Else
            ' The timeouts are in milliseconds. Both buffers are emptied so that stray bytes from
            ' an earlier exchange are not counted toward this reply.
            COM.WriteTimeout = 2
            COM.ReadTimeout = 1
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(TmpBuf, 0, 8)
        End If
        ' A function code not listed above leaves ByteNum at 0, so no reply is awaited and the
        ' call returns False after sending.
        If ByteNum = 0 Then Exit Function
        ReDim TmpBuf(ByteNum - 1)
        ' Tmr_Rxd gives a one-shot 1000 ms reply timeout; DoEvents keeps the message loop running
        ' so that the timer can tick.
        Tmr_Rxd_Flag = False
        Tmr_Rxd.Interval = 1000
        Tmr_Rxd.Enabled = True
        If USB_Com = True Then
            Do Until Tmr_Rxd_Flag = True
                If USB_HID.ReadReport(TmpBuf) = True Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
        Else
            Do Until Tmr_Rxd_Flag = True
                ' The loop waits for exactly ByteNum bytes, so a reply of any other length runs
                ' into the timeout. Read then takes whatever is present; a short reply fails the
                ' CRC check, and an empty buffer throws into Err1000. Either way the attempt is
                ' retried.
                If COM.BytesToRead = ByteNum Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            COM.Read(TmpBuf, 0, ByteNum)
            COM.DiscardInBuffer()
        End If
        CRCH = 255
        CRCL = 255
        ' The CRC is recomputed over all but the last two bytes and compared with them, low byte
        ' first.
        For i = 0 To ByteNum - 3
            Calc_CRC(TmpBuf(i))
            Application.DoEvents()
        Next
        Err_Num = 0
        If TmpBuf(ByteNum - 2) = CRCL And TmpBuf(ByteNum - 1) = CRCH Then
            ' InData is resized with its contents kept: to ALC700_PY1 elements during
            ' configuration reads, otherwise to 29 elements (0..28). Err_Num is 0 on every path,
            ' so only I_Num offsets the data.
            If ComCmd.RConfig = True Or ComCmd.RModeConfig = True Then
                ReDim Preserve InData(ALC700_PY1 - 1)
                Select Case StartAddr
                    Case 256
                        Err_Num = 0
                    Case Else
                        Err_Num = 0
                End Select
            Else
                ReDim Preserve InData(28)
                Err_Num = 0
            End If
            If FunNum = 1 Then
                ' For function 1, each InData word takes two bit bytes with the second byte as the
                ' high byte: bytes 0x01, 0x02 give 0x0201.
                For i = 0 To Com_Num - 1 Step 2
                    InData(Err_Num + i \ 2 + I_Num) = TmpBuf(i + Num_Position + 1)
                    InData(Err_Num + i \ 2 + I_Num) = (InData(Err_Num + i \ 2 + I_Num) << 8) + TmpBuf(i + Num_Position)
                Next i
            ElseIf FunNum = 12 Then
                ' For function 12, each reply byte becomes its own InData element.
                For i = 0 To Com_Num - 1
                    InData(Err_Num + i + I_Num) = TmpBuf(i + Num_Position)
                Next i
            Else
                ' Registers arrive high byte first: bytes 0x12, 0x34 give 0x1234, stored at I_Num
                ' plus the register index.
                For i = 0 To Com_Num - 1 Step 2
                    InData(Err_Num + i \ 2 + I_Num) = TmpBuf(i + Num_Position)
                    InData(Err_Num + i \ 2 + I_Num) = (InData(Err_Num + i \ 2 + I_Num) << 8) + TmpBuf(i + Num_Position + 1)
                Next i
            End If

            ReadWriteData = True
        End If
        ' After a good chunk, reading continues while DataLeng still exceeds the cap, except for
        ' the single-item functions 1, 5 and 6. ByteNum is zeroed so the reply length is
        ' recomputed for the new chunk size.
        If ReadWriteData = True And DataLeng > MaxDataNum And FunNum <> 1 And FunNum <> 5 And FunNum <> 6 Then
            I_Num += MaxDataNum '每个数据为2个字节
            DataLeng -= MaxDataNum
            ByteNum = 0
            GoTo Read_Continue
        Else
            ' A bad CRC uses up one attempt and resends the same chunk.
            If ReadWriteData = False Then
                Init_Num -= 1
                If Init_Num > 0 Then GoTo Wr_Init
            End If
        End If
' Common exit for every path: it records the outcome in ComData_Err and releases Com_Hold.
Err999:
        If ReadWriteData = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Exit Function
Err1000:
        ' A serial read that times out throws; it is retried as a reply with a bad CRC is.
        Init_Num -= 1
        If Init_Num > 0 Then Resume Wr_Init
        GoTo Err999
    End Function


    ''' <summary>
    ''' Writes a block of 16-bit values from Data as address, function, start register, count, the
    ''' values high byte first, then the CRC. Only the CRC of the reply is checked, and nothing is
    ''' stored from it. DataLeng 0 means all of Data. Function 7 is split into chunks and expects an
    ''' 8-byte reply; any other function code with ByteNum 0 is sent without waiting for a reply.
    ''' </summary>
    Public Function ReadWriteData_SUN(ByVal Addr As Byte, ByVal FunNum As Byte, ByVal StartAddr As UInt16, ByVal Data() As UInt16, Optional ByVal DataLeng As UInt16 = 0, Optional ByVal ByteNum As UInt16 = 0) As Boolean
        Dim i As UInt16
        Dim TmpBuf() As Byte
        Dim DataNum_I As UInt16, MaxDataNum As UInt16
        Dim I_Num As UInt16 = 0
        Dim Com_Num As UInt16 = 0
        Dim Init_Num As Byte = 3
        Dim Num_Position As Byte = 3
        On Error GoTo Err1000
Write_Continue:
        Com_Hold = True
        If USB_Com = True Then
            ' Over USB a chunk holds 28 values, which makes a 64-byte frame (8 + 56); over serial
            ' it holds 120 values, a 248-byte frame. The address byte is replaced by the rolling
            ' counter as in ReadWriteData.
            MaxDataNum = 28
            If YzCode = 255 Then YzCode = 0
            YzCode += 1
            Addr = YzCode
        Else
            MaxDataNum = 120
        End If
        If DataLeng = 0 Then DataLeng = CType(Data.Length, UInt16)
        ' For example, 70 values over USB go as 28 at StartAddr, 28 at StartAddr+28 and 14 at
        ' StartAddr+56.
        If DataLeng > MaxDataNum And FunNum = 7 Then
            DataNum_I = MaxDataNum
        Else
            DataNum_I = DataLeng
        End If
Wr_Init:
        ReadWriteData_SUN = False
        If Com_Err = True Then
            GoTo Err999
        End If
        ' Function 7 expects an 8-byte acknowledgement. A caller-given ByteNum, or one kept from
        ' an earlier attempt, is used as it is.
        If ByteNum = 0 Then
            If FunNum = 7 Then
                ByteNum = 8
                Com_Num = ByteNum - 6
                Num_Position = 3
            End If
        Else
            Com_Num = ByteNum - 5
            Num_Position = 3
        End If
        ' The frame length is 8 + 2N. Values are taken from Data shifted by I_Num, so each chunk
        ' sends the next slice.
        ReDim TmpBuf(7 + DataNum_I * 2)
        TmpBuf(0) = Addr
        TmpBuf(1) = FunNum
        TmpBuf(2) = (StartAddr + I_Num) >> 8
        TmpBuf(3) = (StartAddr + I_Num) And 255
        TmpBuf(4) = DataNum_I >> 8
        TmpBuf(5) = DataNum_I And 255
        For i = 0 To DataNum_I - 1
            TmpBuf(6 + i * 2) = Data(i + I_Num) >> 8
            TmpBuf(7 + i * 2) = Data(i + I_Num) And 255
        Next i
        CRCH = 255
        CRCL = 255
        ' The CRC covers the header and the values (6 + 2N bytes) and is appended low byte first.
        For i = 0 To 5 + (DataNum_I * 2)
            Calc_CRC(TmpBuf(i))
        Next
        TmpBuf(6 + (DataNum_I * 2)) = CRCL
        TmpBuf(7 + (DataNum_I * 2)) = CRCH
        If USB_Com = True Then
            If USB_HID.WriteReport(TmpBuf) = 0 Then GoTo Err999
        Else
            COM.WriteTimeout = 2
            COM.ReadTimeout = 1
            COM.DiscardOutBuffer()
            COM.DiscardInBuffer()
            COM.Write(TmpBuf, 0, 8 + (DataNum_I * 2))
        End If
        If ByteNum = 0 Then Exit Function
        ReDim TmpBuf(ByteNum - 1)
        Tmr_Rxd_Flag = False
        ' Writes get a longer reply timeout than reads: 2300 ms.
        Tmr_Rxd.Interval = 2300
        Tmr_Rxd.Enabled = True
        If USB_Com = True Then
            Do Until Tmr_Rxd_Flag = True
                If USB_HID.ReadReport(TmpBuf) = True Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
        Else
            Do Until Tmr_Rxd_Flag = True
                If COM.BytesToRead = ByteNum Then Exit Do
                Application.DoEvents()
            Loop
            Tmr_Rxd.Enabled = False
            COM.Read(TmpBuf, 0, ByteNum)
            COM.DiscardInBuffer()
        End If
        CRCH = 255
        CRCL = 255
        For i = 0 To ByteNum - 3
            Calc_CRC(TmpBuf(i))
            Application.DoEvents()
        Next
        If TmpBuf(ByteNum - 2) = CRCL And TmpBuf(ByteNum - 1) = CRCH Then
            ReadWriteData_SUN = True
        End If
        ' After a good acknowledgement, function 7 moves on to the next slice. The three attempts
        ' in Init_Num are shared across all slices, as in ReadWriteData.
        If ReadWriteData_SUN = True And DataLeng > MaxDataNum And FunNum = 7 Then
            I_Num += MaxDataNum '每个数据为2个字节
            DataLeng -= MaxDataNum
            ByteNum = 0
            GoTo Write_Continue
        Else
            If ReadWriteData_SUN = False Then
                Init_Num -= 1
                If Init_Num > 0 Then GoTo Wr_Init
            End If
        End If
' Records the outcome in ComData_Err and releases Com_Hold, as in ReadWriteData.
Err999:
        If ReadWriteData_SUN = False Then
            ComData_Err = True
        Else
            ComData_Err = False
        End If
        Com_Hold = False
        Exit Function
Err1000:
        ' A serial read that times out throws; it is retried as a reply with a bad CRC is.
        Init_Num -= 1
        If Init_Num > 0 Then Resume Wr_Init
        GoTo Err999
    End Function

    ''' <summary>
    ''' Windows Forms timer shared by both transfer functions as the reply timeout. It ticks only
    ''' while messages are processed, which the DoEvents calls in their wait loops provide.
    ''' </summary>
    Public WithEvents Tmr_Rxd As System.Windows.Forms.Timer = New System.Windows.Forms.Timer()


    ''' <summary>
    ''' Raises the timeout flag and disables itself, so each arming fires at most once.
    ''' </summary>
    Sub Tmr_Rxd_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Tmr_Rxd.Tick
        Tmr_Rxd_Flag = True
        Tmr_Rxd.Enabled = False
    End Sub

    ''' <summary>
    ''' Updates the running 16-bit CRC held in CRCH:CRCL with one byte. The byte is XORed into the
    ''' low half, then for len_crc steps (8 by default) the pair is shifted right by one and XORed
    ''' with 0xA001 whenever the bit shifted out was 1. Callers must set both halves to 255 before
    ''' the first byte.
    ''' </summary>
    Public Sub Calc_CRC(ByVal Va As Byte, Optional ByVal len_crc As Byte = 8)
        Dim i As Integer
        CRCL = CRCL Xor Va
        For i = 0 To len_crc - 1
            ' The low bit is tested before the shift because it is the bit about to be shifted
            ' out.
            If (CRCL And 1) = 1 Then
                ShiftR(CRCH, CRCL)
                CRCH = CRCH Xor &HA0
                CRCL = CRCL Xor 1
            Else
                ShiftR(CRCH, CRCL)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shifts the 16-bit value VH:VL right by one across the two bytes: VH=0x01, VL=0x00 becomes
    ''' VH=0x00, VL=0x80.
    ''' </summary>
    Public Sub ShiftR(ByRef VH As Byte, ByRef VL As Byte)
        VL = VL \ 2
        If VH Mod 2 = 1 Then
            VL = VL Or &H80
        End If
        VH = VH \ 2
    End Sub

    ''' <summary>
    ''' Returns the message for the enum value from info_Text_C when InitValue(1) is 0, and from
    ''' info_Text_E otherwise.
    ''' </summary>
    Public Function Info(ByVal inftxt As ParaSet.info_Text) As String
        If InitValue(1) = 0 Then
            Return ParaSet.info_Text_C(inftxt)
        Else
            Return ParaSet.info_Text_E(inftxt)
        End If
    End Function

    ''' <summary>
    ''' Replaces the 4-bit field of a that starts at bit c with b and keeps all other bits. For
    ''' a=0x1234, b=5, c=4: (0x123 And 0xFFF0) + 5 = 0x125, shifted left gives 0x1250, and adding a
    ''' Mod 16 = 4 gives 0x1254. A b above 15 carries into the bits above the field.
    ''' </summary>
    Public Function ValueSet(ByVal a As UInt16, ByVal b As UInt16, ByVal c As UInt16) As UInt16
        Dim d As UInt16
        d = 15
        d = Not d
        Return CUShort(CType(a >> (c And 15) And d, UInt16) + b << (c And 15)) + a Mod (2 ^ c)
    End Function

    ''' <summary>
    ''' Sets or clears bit (b And 15) of a: for a=0x0001 and b=3 it gives 0x0009 when Checked and
    ''' 0x0001 when not.
    ''' </summary>
    Public Function BitSet(ByVal Checked As Boolean, ByVal a As UInt16, ByVal b As UInt16) As UInt16
        Return CUShort(IIf(Checked, a Or CUShort(1 << (b And 15)), a And Not CUShort(1 << (b And 15))))
    End Function

    ''' <summary>
    ''' Shows 开关_合 when bit bit1 of Bit is set and 开关_断 otherwise.
    ''' </summary>
    Public Sub DigitalDisplayN(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.开关_合
        Else
            Pbox.Image = My.Resources.开关_断
        End If
    End Sub

    ''' <summary>
    ''' Takes a global status-bit number resolved through BitState, not a word and a bit index.
    ''' </summary>
    Public Sub LedDisplay(ByRef Pbox As PictureBox, ByVal Bit As UInt16)
        If BitState(Bit) = True Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Looks up status bit D in BitData word D\16, with the two bytes swapped: bit numbers 0..7
    ''' read bits 8..15 and 8..15 read 0..7. For example, D=19 reads bit 11 of BitData(1), and D=26
    ''' reads bit 2.
    ''' </summary>
    Public Function BitState(ByVal D As UInt16) As Boolean
        If (D Mod 16) < 8 Then
            Return IIf(CType(BitData(D \ 16) >> ((D Mod 16) + 8) And 1, UInt16) = 1, True, False)
        Else
            Return IIf(CType(BitData(D \ 16) >> ((D Mod 16) - 8) And 1, UInt16) = 1, True, False)
        End If
    End Function

    ''' <summary>
    ''' Color 1 gives green, 2 gives yellow and any other value gives red, each lit or unlit by the
    ''' bit.
    ''' </summary>
    Public Sub LedDisplayN_3c(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16, ByVal Color As UInt16)
        If BitDataN(Bit, bit1) = True Then
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Light
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Light
            Else
                Pbox.Image = My.Resources.Red_Light
            End If
        Else
            If Color = 1 Then
                Pbox.Image = My.Resources.Green_Ulight
            ElseIf Color = 2 Then
                Pbox.Image = My.Resources.Yellow_Ulight
            Else
                Pbox.Image = My.Resources.Red_Ulight
            End If
        End If
    End Sub

    Public Sub LedDisplayN_Red(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Red_Light
        Else
            Pbox.Image = My.Resources.Red_Ulight
        End If
    End Sub

    Public Sub LedDisplayN_Yellow(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Yellow_Light
        Else
            Pbox.Image = My.Resources.Yellow_Ulight
        End If
    End Sub

    Public Sub LedDisplayN_Green(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.Green_Light
        Else
            Pbox.Image = My.Resources.Green_Ulight
        End If
    End Sub

    ''' <summary>
    ''' Button variant: it sets BackgroundImage, where the PictureBox overload below sets Image.
    ''' </summary>
    Public Sub LedDisplayN_Green_L(ByRef Pbox As Button, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.BackgroundImage = My.Resources.LED_Light_G
        Else
            Pbox.BackgroundImage = My.Resources.LED_Ulight_G
        End If
    End Sub

    Public Sub LedDisplayN_Green_L(ByRef Pbox As PictureBox, ByVal Bit As UInt16, ByVal bit1 As UInt16)
        If BitDataN(Bit, bit1) = True Then
            Pbox.Image = My.Resources.LED_Light_G
        Else
            Pbox.Image = My.Resources.LED_Ulight_G
        End If
    End Sub

    ''' <summary>
    ''' Tests bit (d1 And 15) of D, so d1 = 16 tests bit 0. For example, D=0x0008 with d1=3 gives
    ''' True.
    ''' </summary>
    Public Function BitDataN(ByVal D As UInt16, ByVal d1 As UInt16) As Boolean
        Return IIf(CType(D >> (d1 And 15) And 1, UInt16) = 1, True, False)
    End Function

    ''' <summary>
    ''' Maps an event group and code to display text in the current language. Group 1 covers codes
    ''' 0..22 and group 2 covers codes 23..28; anything else gives " ". Some codes use configured
    ''' input names, taken from entries 165..168 and from name blocks at 303..333, which lie 10
    ''' words apart to match Get_Str_Name's 10-word read. Codes 20..22 prefix the name block at 293,
    ''' read from ModConfig.
    ''' </summary>
    Public Function EventLogName(ByVal num As Byte, ByVal Num1 As Byte) As String
        EventLogName = ""
        Select Case num
            Case 1
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 0
                            EventLogName = "紧急停机报警"
                        Case 1
                            EventLogName = "温度高报警停机"
                        Case 2
                            EventLogName = "油压低报警停机"
                        Case 3
                            EventLogName = "发电超速报警停机"
                        Case 4
                            EventLogName = "发电欠速报警停机"
                        Case 5
                            EventLogName = "速度信号丢失报警停机"
                        Case 6
                            EventLogName = "发电过频报警停机"
                        Case 7
                            EventLogName = "发电欠频报警停机"
                        Case 8
                            EventLogName = "发电过压报警停机"
                        Case 9
                            EventLogName = "发电欠压报警停机"
                        Case 10
                            EventLogName = "发电过流报警停机"
                        Case 11
                            EventLogName = "起动失败报警停机"
                        Case 12
                            EventLogName = "油压传感器开路报警"
                        Case 13
                            EventLogName = Get_Input_String(165, 303)
                        Case 14
                            EventLogName = Get_Input_String(166, 313)
                        Case 15
                            EventLogName = Get_Input_String(167, 323)
                        Case 16
                            EventLogName = Get_Input_String(168, 333)
                        Case 17
                            EventLogName = "保留"
                        Case 18
                            EventLogName = "燃油位低报警停机"
                        Case 19
                            EventLogName = "温度传感器开路报警停机"
                        Case 20
                            EventLogName = Get_Str_Name(293, 1) & "开路报警停机"
                        Case 21
                            EventLogName = Get_Str_Name(293, 1) & "过高报警停机"
                        Case 22
                            EventLogName = Get_Str_Name(293, 1) & "过低报警停机"
                        Case Else
                            EventLogName = " "
                    End Select
                Else
                    Select Case Num1
                        Case 0
                            EventLogName = "Emergency stop"
                        Case 1
                            EventLogName = "Coolant temp high shutdown"
                        Case 2
                            EventLogName = "Oil pressure low shutdown"
                        Case 3
                            EventLogName = "Over speed shutdown"
                        Case 4
                            EventLogName = "Under speed shutdown"
                        Case 5
                            EventLogName = "Loss of speed"
                        Case 6
                            EventLogName = "Generator high freq shutdown"
                        Case 7
                            EventLogName = "Generator low freq shutdown"
                        Case 8
                            EventLogName = "Generator high voltage shutdown"
                        Case 9
                            EventLogName = "Generator low voltage shutdown"
                        Case 10
                            EventLogName = "Over current shutdown"
                        Case 11
                            EventLogName = "Fail to start"
                        Case 12
                            EventLogName = "Oil pressure sensor open shutdown"
                        Case 13
                            EventLogName = Get_Input_String(165, 303)
                        Case 14
                            EventLogName = Get_Input_String(166, 313)
                        Case 15
                            EventLogName = Get_Input_String(167, 323)
                        Case 16
                            EventLogName = Get_Input_String(168, 333)
                        Case 17
                            EventLogName = "Reserved"
                        Case 18
                            EventLogName = "Low fuel leve shutdown"
                        Case 19
                            EventLogName = "Temperature sensor open shutdown"
                        Case 20
                            EventLogName = Get_Str_Name(293, 1) & " open shutdown"
                        Case 21
                            EventLogName = Get_Str_Name(293, 1) & " high shutdown"
                        Case 22
                            EventLogName = Get_Str_Name(293, 1) & " low shutdown"
                        Case Else
                            EventLogName = " "
                    End Select
                End If
            Case 2
                If InitValue(1) = 0 Then
                    Select Case Num1
                        Case 23
                            EventLogName = "发电过流跳闸报警停机"
                        Case 24
                            EventLogName = Get_Input_String(165, 303)
                        Case 25
                            EventLogName = Get_Input_String(166, 313)
                        Case 26
                            EventLogName = Get_Input_String(167, 323)
                        Case 27
                            EventLogName = Get_Input_String(168, 333)
                        Case 28
                            EventLogName = "保留"
                        Case Else
                            EventLogName = " "
                    End Select
                Else
                    Select Case Num1
                        Case 23
                            EventLogName = "Over current trip"
                        Case 24
                            EventLogName = Get_Input_String(165, 303)
                        Case 25
                            EventLogName = Get_Input_String(166, 313)
                        Case 26
                            EventLogName = Get_Input_String(167, 323)
                        Case 27
                            EventLogName = Get_Input_String(168, 333)
                        Case 28
                            EventLogName = "Reserved"
                        Case Else
                            EventLogName = " "
                    End Select
                End If
            Case Else
                EventLogName = " "
        End Select
    End Function

    Public Sub ReadWords()
        Dim tmpStr As String = ""
        Dim FilePath As String
        Dim L As Short
        Dim okOrNo As Boolean
        Dim noval As Boolean = False
        Try
            FilePath = Application.StartupPath & "\fonts.h"
            L = FreeFile
            FileOpen(L, FilePath, OpenMode.Input)
            ' Cleared before reading, so a repeated load replaces the list rather than appending
            ' to it.
            StrWord = ""
            While Not EOF(L)
                My.Application.DoEvents()
                Input(L, tmpStr)
                If okOrNo = False Then
                    If InStr(tmpStr, "/*") > 0 Then
                        noval = True
                    Else
                        If noval = True Then
                            If InStr(tmpStr, "*/") > 0 Then
                                noval = False
                                okOrNo = True
                                Exit While
                            Else
                                StrWord = StrWord & Trim(tmpStr)
                            End If
                        End If
                    End If

                Else
                End If
            End While
            FileClose(L)
        Catch ex As Exception
            MsgBox(Info(ParaSet.info_Text.字库不正确_请与厂家联系), MsgBoxStyle.Critical)
            FileClose(L)
        End Try
    End Sub


    ''' <summary>
    ''' Returns the output table entry with its first 4 characters removed; there is no fallback
    ''' here for an out-of-range index.
    ''' </summary>
    Public Function OutItemStr(ByVal data As UInt16) As String
        If InitValue(1) = 0 Then
            OutItemStr = ParaSet.Output_C(data).Substring(4)
        Else
            OutItemStr = ParaSet.Output_E(data).Substring(4)
        End If
    End Function

    ''' <summary>
    ''' Returns the input table entry with its first 3 characters removed. Any exception, such as a
    ''' bad index, falls back to entry 0.
    ''' </summary>
    Public Function DInItemStr(ByVal data As UInt16) As String
        Try
            If InitValue(1) = 0 Then
                DInItemStr = ParaSet.Input_C(data).Substring(3)
            Else
                DInItemStr = ParaSet.Input_E(data).Substring(3) '2.54 Change
            End If
        Catch ex As Exception
            If InitValue(1) = 0 Then
                DInItemStr = ParaSet.Input_C(0).Substring(3)
            Else
                DInItemStr = ParaSet.Input_E(0).Substring(3) '2.54 Change
            End If
        End Try
    End Function

    ''' <summary>
    ''' Formats Sec × multiple seconds. Below 60 the value is printed as is (5 × 0.1 gives "0.5s").
    ''' Below an hour it shows minutes, plus seconds when those are nonzero. Below a day it shows
    ''' hours, plus minutes or seconds when those are nonzero. From a day on, all four parts are
    ''' shown even when zero.
    ''' </summary>
    Public Function DisTime(ByVal Sec As UInt32, Optional ByVal multiple As Decimal = 1) As String
        Dim s As Decimal
        s = Sec * multiple
        If s < 60 Then
            Return s & "s"
        ElseIf s < 3600 Then
            If s Mod 60 = 0 Then
                Return Int(s) \ 60 & "min "
            Else
                Return Int(s) \ 60 & "min " & (s Mod 60) & "s"
            End If
        ElseIf s < 86400 Then
            ' For example, 3725 gives "1h 2min 5s" and 3605 gives "1h 5s", because zero minutes
            ' are skipped.
            If Int(s Mod 3600) \ 60 = 0 Then
                If (s Mod 3600) Mod 60 = 0 Then
                    Return Int(s) \ 3600 & "h "
                Else
                    Return Int(s) \ 3600 & "h " & ((s Mod 3600) Mod 60) & "s"
                End If
            Else
                If (s Mod 3600) Mod 60 = 0 Then
                    Return Int(s) \ 3600 & "h " & (Int(s Mod 3600) \ 60) & "min "
                Else
                    Return Int(s) \ 3600 & "h " & (Int(s Mod 3600) \ 60) & "min " & ((s Mod 3600) Mod 60) & "s"
                End If
            End If
        Else
            ' For example, 90000 gives "1d 1h 0min 0s".
            Return Int(s) \ 86400 & "d " & (Int(s Mod 86400) \ 3600) & "h " & (Int((s Mod 86400) Mod 3600) \ 60) & "min " & (((s Mod 86400) Mod 3600) Mod 60) & "s"

        End If
    End Function

    ''' <summary>
    ''' Applies the language to the given form, to Frm_Out_Delay_User and to each MDI child of the
    ''' form. Any failure is passed on to the caller.
    ''' </summary>
    Public Sub changeLanguage(languageName As String, frm As System.Windows.Forms.Form)
        Try
            Call LanguageHelper.SetLanguage(languageName, frm) '设置语言
            Call LanguageHelper.SetLanguage(languageName, Frm_Out_Delay_User) '设置语言
            For Each ifrm As Form In frm.MdiChildren
                Call LanguageHelper.SetLanguage(languageName, ifrm) '设置语言
            Next
        Catch ex As Exception
            Throw ex
        End Try
    End Sub


    ''' <summary>
    ''' Fills InitValue from Init.ini. When the file is missing or reading fails, it uses defaults
    ''' instead: ALC704, USB, 9600, the language from the UI culture ("zh" gives 0), and fixed
    ''' values for entries 8..12.
    ''' </summary>
    Public Sub ReadInitValue()
        Dim i As Byte
        Dim tmpStr As String = ""
        Dim L As Integer
        Dim FilePath As String
        FilePath = Application.StartupPath & "\Init.ini"
        If (File.Exists(FilePath) = False) Then
            InitValue(0) = "ALC704"
            InitValue(2) = "USB"
            InitValue(3) = "9600"
            If Mid(System.Threading.Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                InitValue(1) = 0
                InitValue(7) = "城市名"
            Else
                InitValue(1) = 1
                InitValue(7) = "Name"
            End If
            InitValue(8) = 116
            InitValue(9) = 23
            InitValue(10) = 39
            InitValue(11) = 54
            InitValue(12) = 80
        Else
            Try
                L = FreeFile()
                FileOpen(L, FilePath, OpenMode.Input)
                ' Reading goes by position: the n-th field becomes InitValue(n), keeping the text
                ' after its first "=", so the keys themselves are ignored. A field with no "=" is
                ' kept whole, since IndexOf gives -1 and -1 + 1 = 0. Because Input also splits at
                ' commas, a comma inside a value shifts every later index.
                While Not EOF(L)
                    Input(L, tmpStr)
                    tmpStr = tmpStr.Substring(tmpStr.IndexOf("=") + 1)
                    InitValue(i) = tmpStr
                    i += 1
                End While
                FileClose(L)
                ' Entries 4..6 of the file feed the OperatePW table.
                OperatePW(0, 0) = InitValue(4)
                OperatePW(0, 1) = InitValue(5)
                OperatePW(1, 0) = InitValue(6)
                ' Any language value other than 0 or 1 is forced to 1.
                If (InitValue(1) <> 0) And (InitValue(1) <> 1) Then InitValue(1) = 1            '0:中文 1:英文
            Catch ex As Exception
                FileClose(L)
                InitValue(0) = "ALC704"
                InitValue(2) = "USB"
                InitValue(3) = "9600"
                If Mid(System.Threading.Thread.CurrentThread.CurrentUICulture.CompareInfo.Name, 1, 2) = "zh" Then
                    InitValue(1) = 0
                    InitValue(7) = "城市名"
                Else
                    InitValue(1) = 1
                    InitValue(7) = "Name"
                End If
                InitValue(8) = 116
                InitValue(9) = 23
                InitValue(10) = 39
                InitValue(11) = 54
                InitValue(12) = 80
                ' Leaving here skips the Nothing checks below.
                Exit Sub
            End Try
        End If
        ' Ensures every OperatePW entry used by SaveConfig is a string rather than Nothing.
        If OperatePW(0, 0) Is Nothing Then OperatePW(0, 0) = ""
        If OperatePW(0, 1) Is Nothing Then OperatePW(0, 1) = ""
        If OperatePW(1, 0) Is Nothing Then OperatePW(1, 0) = ""
    End Sub


    ''' <summary>
    ''' Overwrites Init.ini with one "label=value" line per InitStr index. OperatePW is first copied
    ''' back into entries 4..6. The labels follow the current language but are only cosmetic,
    ''' because ReadInitValue reads back by position. If the language value is neither 0 nor 1,
    ''' InitStr keeps whatever labels it last held.
    ''' </summary>
    Public Sub SaveConfig()
        Dim i As Byte
        Dim FilePath As String
        Dim L As Integer
        FilePath = Application.StartupPath & "\Init.ini"
        L = FreeFile()
        FileOpen(L, FilePath, OpenMode.Output)
        InitValue(4) = OperatePW(0, 0)
        InitValue(5) = OperatePW(0, 1)
        InitValue(6) = OperatePW(1, 0)
        If InitValue(1) = 0 Then
            InitStr(0) = "模块"
            InitStr(1) = "语言"
            InitStr(2) = "端口"
            InitStr(3) = "波特率"
            InitStr(4) = "技术员1"
            InitStr(5) = "技术员2"
            InitStr(6) = "工程师"

            InitStr(7) = "城市名称"
            InitStr(8) = "城市经度"
            InitStr(9) = "城市经度分"
            InitStr(10) = "城市纬度"
            InitStr(11) = "城市纬度分"
            InitStr(12) = "城市时区"
        ElseIf InitValue(1) = 1 Then
            InitStr(0) = "Module"
            InitStr(1) = "Languange"
            InitStr(2) = "COM"
            InitStr(3) = "Baud Rate"
            InitStr(4) = "Technician1"
            InitStr(5) = "Technician2"
            InitStr(6) = "Engineer"

            InitStr(7) = "City"
            InitStr(8) = "Longitude"
            InitStr(9) = "Longitude_0"
            InitStr(10) = "Latitude"
            InitStr(11) = "Latitude_0"
            InitStr(12) = "Timezone"
        End If
        For i = 0 To UBound(InitStr)
            Print(L, InitStr(i) & "=" & InitValue(i) & vbCrLf)
        Next
        FileClose(L)

    End Sub


    ''' <summary>
    ''' Decodes a device name from Str_Len+1 words (10 by default), read from InitConfig, ModConfig
    ''' or IndataConfig depending on Config_flag. An ASCII character takes one byte. A byte of 128
    ''' or more starts a two-byte glyph whose index is (lead-128)*256 + next byte into StrWord, and
    ''' such a glyph may run across a word boundary. tmp2 holds a lead byte that is still waiting
    ''' for its second byte.
    ''' </summary>
    Public Function Get_Str_Name(ByVal str_Num As Integer, Optional ByVal Config_flag As Byte = 0, Optional ByVal Str_Len As Byte = 9) As String
        Dim i As Byte = 0
        Dim tmp1 As UInt16 = 0
        Dim tmp2 As UInt16 = 0
        Dim tmp3 As UInt16
        Get_Str_Name = ""
        tmp3 = 0
        For i = 0 To Str_Len
            Select Case Config_flag
                Case 0
                    tmp3 = InitConfig(str_Num + i)
                Case 1
                    tmp3 = ModConfig(str_Num + i)
                Case Else
                    tmp3 = IndataConfig(str_Num + i)
            End Select

            ' The bytes are swapped so that the word's low byte is the first character: stored
            ' 0x4241 gives tmp1 0x4142, which reads "AB".
            tmp1 = (tmp3 And 255) * 256 + (tmp3 >> 8)
            If tmp2 = 0 Then
                ' Both bytes of the word form one glyph: stored 0x0580 gives tmp1 0x8005, so index
                ' 5, which is Mid(StrWord, 6, 1).
                If tmp1 >= 32768 Then
                    tmp3 = ((tmp1 >> 8) - 128) * 256 + (tmp1 And 255)
                    Get_Str_Name = Get_Str_Name & Mid(StrWord, tmp3 + 1, 1)
                Else
                    Get_Str_Name = Get_Str_Name & Chr(tmp1 >> 8)
                    If (tmp1 And 255) >= 128 Then
                        tmp2 = tmp1 And 255
                    Else
                        Get_Str_Name = Get_Str_Name & Chr(tmp1 And 255)
                        tmp2 = 0
                    End If
                End If
            Else
                ' A lead byte left from the previous word combines with this word's first byte to
                ' form one glyph.
                tmp3 = (tmp2 - 128) * 256 + (tmp1 >> 8)
                Get_Str_Name = Get_Str_Name & Mid(StrWord, tmp3 + 1, 1)
                If (tmp1 And 255) >= 128 Then
                    tmp2 = tmp1 And 255
                Else
                    Get_Str_Name = Get_Str_Name & Chr(tmp1 And 255)
                    tmp2 = 0
                End If
            End If
        Next
        ' Trimming removes the space padding that Set_Str_Name writes.
        Get_Str_Name = Trim(Get_Str_Name)
    End Function

    ''' <summary>
    ''' Encodes str into exactly 10 words at str_Num, in the table chosen by Indata_fig, using the
    ''' layout that Get_Str_Name reads. The value &amp;H1FF, which lies outside the byte range,
    ''' marks an empty byte slot. TmpStr1 is the pending low byte, and TmpStr2 and TmpStr3 are the
    ''' next bytes. A string that is empty, or becomes empty after trimming, is written as ten
    ''' 0x2020 words.
    ''' </summary>
    Public Sub Set_Str_Name(ByVal str_Num As Integer, ByVal str As String, Optional ByVal Indata_fig As Byte = 0)

        Dim i As UInt16
        Dim Tmp_Sstr As String = ""
        Dim k As Integer
        Dim TmpStr1 As UInt16 = &H1FF
        Dim TmpStr2 As UInt16 = &H1FF
        Dim TmpStr3 As UInt16 = &H1FF
        Dim j As UInt16 = 0
        If Len(str) > 0 Then
            str = Trim(str)
            For i = 1 To Len(str)
                Tmp_Sstr = Mid(str, i, 1)
                If Asc(Tmp_Sstr) >= 128 Or Asc(Tmp_Sstr) < 0 Then
                    ' A non-ASCII character is looked up in StrWord, ignoring case. A missing one
                    ' becomes two spaces. A found one at 0-based index p becomes the lead byte
                    ' 128+(p>>8) followed by p And 255; for example, p=5 gives 128, 5.
                    TmpStr2 = InStr(StrWord, Tmp_Sstr, CompareMethod.Text)
                    If TmpStr2 = 0 Then
                        TmpStr2 = 32
                        TmpStr3 = 32
                    Else
                        TmpStr2 -= 1
                        TmpStr3 = TmpStr2 And 255
                        TmpStr2 = (TmpStr2 >> 8) + 128 '高位数据
                    End If
                Else
                    TmpStr2 = Asc(Tmp_Sstr)
                    TmpStr3 = &H1FF
                End If
                ' The low byte of a word is filled first, matching the byte swap in Get_Str_Name.
                If TmpStr1 = &H1FF Then
                    TmpStr1 = TmpStr2
                    TmpStr2 = TmpStr3
                    TmpStr3 = &H1FF
                End If
                If TmpStr2 <> &H1FF Then
                    ' In the 10th word a glyph lead byte is replaced by a space, because its
                    ' second byte would fall past the last word.
                    If j = 9 Then
                        If TmpStr2 >= 128 Then
                            TmpStr2 = 32 '空格
                        End If
                    End If
                    Select Case Indata_fig
                        Case 0
                            InitConfig(str_Num + j) = (TmpStr2 << 8) + TmpStr1
                        Case 1
                            ModConfig(str_Num + j) = (TmpStr2 << 8) + TmpStr1
                        Case Else
                            IndataConfig(str_Num + j) = (TmpStr2 << 8) + TmpStr1
                    End Select

                    If j >= 9 Then Exit Sub '最多10个字符

                    TmpStr1 = TmpStr3
                    TmpStr2 = &H1FF
                    TmpStr3 = &H1FF
                    j += 1
                End If
            Next
            ' Pads the remaining words with spaces, keeping any pending low byte. For example,
            ' "AB" gives 0x4241 followed by nine 0x2020 words.
            If TmpStr1 = &H1FF Then TmpStr1 = 32
            TmpStr2 = 32
            TmpStr3 = 32  '不能全是0xFF 电脑端会读时来空字符
            For k = j To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + k) = (TmpStr2 << 8) + TmpStr1
                    Case 1
                        ModConfig(str_Num + k) = (TmpStr2 << 8) + TmpStr1
                    Case Else
                        IndataConfig(str_Num + k) = (TmpStr2 << 8) + TmpStr1
                End Select
                TmpStr1 = 32  '空格
            Next
        Else
            For i = 0 To 9
                Select Case Indata_fig
                    Case 0
                        InitConfig(str_Num + i) = &H2020
                    Case 1
                        ModConfig(str_Num + i) = &H2020
                    Case Else
                        IndataConfig(str_Num + i) = &H2020
                End Select
            Next

        End If


    End Sub

    ''' <summary>
    ''' Returns Name_Custom keeping characters with codes 0..128 and other characters found in
    ''' StrWord. All other characters are dropped and listed in one message box unless Display_Bool
    ''' is False.
    ''' </summary>
    Public Function Str_sd(ByVal Name_Custom As String, Optional ByVal Display_Bool As Boolean = True) As String
        Dim i As Integer
        Dim Tmp_Sstr As String = ""
        Dim Err_str As String = ""
        Str_sd = ""
        For i = 1 To Len(Name_Custom)
            Tmp_Sstr = Mid(Name_Custom, i, 1)
            If Tmp_Sstr = "" Then Continue For

            If Asc(Tmp_Sstr) < 0 Or Asc(Tmp_Sstr) > 128 Then
                If InStr(StrWord, Tmp_Sstr, CompareMethod.Text) = 0 Then
                    Err_str = Err_str + Tmp_Sstr
                Else
                    Str_sd &= Tmp_Sstr
                End If
            Else
                Str_sd &= Tmp_Sstr
            End If

        Next
        If Len(Err_str) > 0 And Display_Bool = True Then
            MsgBox(" <" & Err_str & ">" & Info(ParaSet.info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)
        End If
    End Function

    ''' <summary>
    ''' Keeps digits, and "+" only when it is the first character; a later "+" is dropped without
    ''' being reported. For example, "+86-10+5" gives "+86105", and the message lists "-".
    ''' </summary>
    Public Function Str_Tel(ByVal Name_Custom As String, Optional ByVal Display_Bool As Boolean = True) As String
        Dim Str As String
        Str = "0123456789+"
        Dim i As Integer
        Dim Tmp_Sstr As String = ""
        Dim Err_str As String = ""
        Str_Tel = ""
        For i = 1 To Len(Name_Custom)
            Tmp_Sstr = Mid(Name_Custom, i, 1)
            If Tmp_Sstr = "" Then Continue For
            If InStr(Str, Tmp_Sstr, CompareMethod.Text) = 0 Then
                Err_str = Err_str + Tmp_Sstr
            Else
                If i > 1 And Tmp_Sstr = "+" Then
                    Continue For
                End If
                Str_Tel &= Tmp_Sstr
            End If

        Next
        If Len(Err_str) > 0 And Display_Bool = True Then
            MsgBox(" <" & Err_str & ">" & Info(ParaSet.info_Text.字符不存在_请选用其它字符), MsgBoxStyle.Information)
        End If
    End Function

    '将传感器数据转换为显示用的字符串
    Public Function Get_Sensor_DisData(ByVal Config_Sensor_Num As UInt16, ByVal Data_Num As UInt16) As String
        ' The values 32767 and 32766 are shown as placeholder strings instead of numbers. Type 1
        ' is signed °C with °F = 32 + 1.8C, so 65526 gives "-10°C,14°F". Type 2 gives kPa, Bar
        ' (/100) and Psi (×0.145), so 350 gives "350kPa,3.50Bar,50.75Psi". Type 3 is a percent and
        ' type 5 is the raw value. Types 6 and 7 show tenths and hundredths, and any other type
        ' gives "".
        Select Case Config_Sensor_Num
            Case 1
                If Data_Num = 32767 Then
                    Get_Sensor_DisData = "++++" & ChrW(176) & "C,++++" & ChrW(176) & "F"
                ElseIf Data_Num = 32766 Then
                    Get_Sensor_DisData = "####" & ChrW(176) & "C,####" & ChrW(176) & "F"
                Else
                    Get_Sensor_DisData = Cint16(Data_Num) & ChrW(176) & "C,"
                    Get_Sensor_DisData &= Format(32 + Cint16(Data_Num) * 1.8, "###") & ChrW(176) & "F"
                End If
            Case 2
                If Data_Num = 32767 Then
                    Get_Sensor_DisData = "++++kPa,++++Bar,++++Psi"
                ElseIf Data_Num = 32766 Then
                    Get_Sensor_DisData = "####kPa,####Bar,####Psi"
                Else
                    Get_Sensor_DisData = Data_Num & "kPa,"
                    Get_Sensor_DisData &= Format(Data_Num / 100, "0.00") & "Bar,"
                    Get_Sensor_DisData &= Format(Data_Num * 0.145, "0.00") & "Psi"
                End If
            Case 3
                If Data_Num = 32767 Then
                    Get_Sensor_DisData = "++++%"
                ElseIf Data_Num = 32766 Then
                    Get_Sensor_DisData = "####%"
                Else
                    Get_Sensor_DisData = Data_Num & "%"
                End If
            Case 5
                If Data_Num = 32767 Then
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = 32766 Then
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = Data_Num
                End If
            Case 6
                If Data_Num = 32767 Then
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = 32766 Then
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = Format(Data_Num / 10, "#0.0")
                End If
            Case 7
                If Data_Num = 32767 Then
                    Get_Sensor_DisData = "+ + +"
                ElseIf Data_Num = 32766 Then
                    Get_Sensor_DisData = "x x x"
                Else
                    Get_Sensor_DisData = Format(Data_Num / 100, "#0.00")
                End If
            Case Else
                Get_Sensor_DisData = ""
        End Select
    End Function

    ''' <summary>
    ''' Val is already signed. Types 0, 1 and any unlisted type format a temperature, so 100 gives
    ''' "100°C(212°F)". Type 2 lists Psi before Bar, and type 3 is a percent.
    ''' </summary>
    Public Function Unit_Signed(ByVal i As Integer, ByVal Val As Integer) As String  '带符号的值单位
        Select Case i
            Case 0, 1
                Unit_Signed = Val & ChrW(176) & "C(" & Format(32 + Val * 1.8, "###") & ChrW(176) & "F)"
            Case 2
                Unit_Signed = Val & "kPa(" & Format(Val * 0.145, "0.00") & "Psi," & Format(Val / 100, "0.00") & "Bar)"
            Case 3
                Unit_Signed = Val & "%"
            Case Else
                Unit_Signed = Val & ChrW(176) & "C(" & Format(32 + Val * 1.8, "###") & ChrW(176) & "F)"
        End Select
    End Function

    ''' <summary>
    ''' Returns 7 when ModConfig(Addr) is 1 and 6 otherwise; in Get_Sensor_DisData these select the
    ''' two-decimal and one-decimal formats.
    ''' </summary>
    Public Function Get_Sensor_Num(ByVal Addr As UInt32) As UInt16 'CS高报警开关 根据模块的地址
        If ModConfig(Addr) = 1 Then Return 7 Else Return 6
    End Function

    ''' <summary>
    ''' The custom name read from the 10 words at Data_Num is used only when
    ''' ModConfig(Config_I0_Num) is 1, the name is not empty and Dis_str is True. Otherwise it falls
    ''' back to the input table entry indexed by that ModConfig value.
    ''' </summary>
    Public Function Get_Input_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        Dim TmpStr1 As String
        TmpStr1 = Get_Str_Name(Data_Num, 1)
        If ModConfig(Config_I0_Num) = 1 And Len(TmpStr1) <> 0 And Dis_str = True Then
            Get_Input_String = TmpStr1
        Else
            If InitValue(1) = 0 Then
                Get_Input_String = ParaSet.Input_C(ModConfig(Config_I0_Num))
            Else
                Get_Input_String = ParaSet.Input_E(ModConfig(Config_I0_Num))
            End If
        End If
    End Function

    ''' <summary>
    ''' Bit 15 of the configured value is masked off before it indexes the output table.
    ''' </summary>
    Public Function Get_Output_String(ByVal Config_I0_Num As UInt16, ByVal Data_Num As UInt16, Optional ByVal Dis_str As Boolean = True) As String
        If InitValue(1) = 0 Then
            Get_Output_String = ParaSet.Output_C(ModConfig(Config_I0_Num) And &H7FFF)
        Else
            Get_Output_String = ParaSet.Output_E(ModConfig(Config_I0_Num) And &H7FFF)
        End If
    End Function

    '传感器树显示
    Public Sub Sensor_Tree_display()

    End Sub

    ''' <summary>
    ''' Only the tag &amp;H102200 gives "Hz"; every other tag gives "V".
    ''' </summary>
    Public Function Gen_DIS_Unit_String(ByVal Tag_treeview_temp As Integer) As String
        If Tag_treeview_temp = &H102200 Then
            Return "Hz"
        Else
            Return "V"
        End If
    End Function

End Module
