''' <summary>
''' Shows the device's date, time, run time, run count and energy total on a timer, and queues
''' writes that set each of them. Each tick reads the shared RealTimeData and JZSJData arrays. When
''' ComData_Err or Com_Err is set, the tick shows placeholders and disables the write buttons. Each
''' Set handler first checks that ComCmd.WriteJZData is zero, so only one write is queued at a time.
''' It then fills JZDataBuf, stores the command code and sets WorkNum to 8.
''' </summary>
Public Class Frm_Calibrate_DateTime

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim strTmp As String


        If ComData_Err Or Com_Err Then
            Date_Label.Text = "XX-XX-XX"
            Time_Label.Text = "XX:XX:XX"
            _Run_Label_0.Text = "XX:XX:XX"
            _Run_Label_1.Text = "---"

            TimeSet_Command.Enabled = False
            PCTime_Command.Enabled = False

            RuntimeSet_Command.Enabled = False
            RunNumSet_Command.Enabled = False
            Run_kWh_Command.Enabled = False
            Return
        End If

        ' The device stores a two-digit year, so "20" is added in front when the date is shown.
        strTmp = Format(RealTimeData(49), "00")
        strTmp &= "-" & Format(RealTimeData(50), "00")
        strTmp &= "-" & Format(RealTimeData(51), "00")

        Date_Label.Text = "20" & strTmp


        strTmp = Format(RealTimeData(52), "00")
        strTmp &= ":" & Format(RealTimeData(53), "00")
        strTmp &= ":" & Format(RealTimeData(54), "00")

        Time_Label.Text = strTmp


        ' Run time is read in reverse slot order, hours from 27 down to seconds in 25, and the
        ' hours are not padded, so they can grow past two digits.
        strTmp = Format(JZSJData(27), "#0")
        strTmp &= ":" & Format(JZSJData(26), "00")
        strTmp &= ":" & Format(JZSJData(25), "00")

        _Run_Label_0.Text = strTmp

        _Run_Label_1.Text = JZSJData(28)

        ' Energy is two 16-bit words in tenths. For example, low 5 and high 1 give 5 + 65536 =
        ' 65541, which shows as 6554.1.
        Label6.Text = Format((JZSJData(29) + (CInt(JZSJData(30)) << 16)) / 10, "#0.0")

        TimeSet_Command.Enabled = True
        PCTime_Command.Enabled = True

        RuntimeSet_Command.Enabled = True
        RunNumSet_Command.Enabled = True
        Run_kWh_Command.Enabled = True
    End Sub

    Private Sub Frm_Calibrate_DateTime_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The timer is stopped so that ticks no longer touch this form's controls after it closes.
        Timer1.Enabled = False
        WorkNum = 2
    End Sub

    Private Sub Frm_Calibrate_DateTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadData()
    End Sub

    Private Sub LoadData()
        ' Both pickers start at the current time, so the Set button defaults to "now".
        DateTimePicker1.Value = Now()
        DateTimePicker2.Value = Now()

        Timer1.Enabled = True

    End Sub

    Private Sub TimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimeSet_Command.Click

        ' A nonzero code means an earlier write is still pending, so the click does nothing.
        If ComCmd.WriteJZData <> &H0 Then
            Exit Sub
        End If

        ReDim JZDataBuf(5)
        ' Only the last two digits of the year are kept, so "2024".Substring(2) gives 24.
        JZDataBuf(0) = CInt(Val(DateTimePicker1.Value.Year.ToString.Substring(2)))
        JZDataBuf(1) = DateTimePicker1.Value.Month
        JZDataBuf(2) = DateTimePicker1.Value.Day
        JZDataBuf(3) = DateTimePicker2.Value.Hour
        JZDataBuf(4) = DateTimePicker2.Value.Minute
        JZDataBuf(5) = DateTimePicker2.Value.Second

        ' The command code is stored only after the whole buffer is filled.
        ComCmd.WriteJZData = &HA

        WorkNum = 8

    End Sub

    Private Sub PCTime_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PCTime_Command.Click

        If ComCmd.WriteJZData <> &H0 Then
            Exit Sub
        End If


        ReDim JZDataBuf(5)
        ' Now is read once, so all six fields come from one instant and cannot split across a
        ' minute or day rollover.
        Dim PcTime As Date = Now
        JZDataBuf(0) = CInt(Val(PcTime.Year.ToString.Substring(2)))
        JZDataBuf(1) = PcTime.Month
        JZDataBuf(2) = PcTime.Day
        JZDataBuf(3) = PcTime.Hour
        JZDataBuf(4) = PcTime.Minute
        JZDataBuf(5) = PcTime.Second

        PC_Time_Flag = True
        ComCmd.WriteJZData = &HA

        WorkNum = 8

    End Sub

    Private Sub RuntimeSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RuntimeSet_Command.Click
        '运行时间  =》 参数  2d8
        If ComCmd.WriteJZData <> &H0 Then
            Exit Sub
        End If

        ReDim JZDataBuf(2)

        ' Slot 0 is written as zero, slot 1 holds the first box modulo 60 (75 becomes 15), and
        ' slot 2 holds the second box cut to 16 bits.
        JZDataBuf(0) = 0
        JZDataBuf(1) = CType(NumericUpDown6.Value Mod 60, UInt16)
        JZDataBuf(2) = CType(NumericUpDown5.Value Mod &H10000, UInt16)

        ComCmd.WriteJZData = &H2D8

        WorkNum = 8

    End Sub

    Private Sub RunNumSet_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RunNumSet_Command.Click
        If ComCmd.WriteJZData <> &H0 Then
            Exit Sub
        End If

        ReDim JZDataBuf(0)
        JZDataBuf(0) = CType(NumericUpDown1.Value Mod &H10000, UInt16)

        ComCmd.WriteJZData = &H2DB

        WorkNum = 8
    End Sub

    Private Sub Run_kWh_Command_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Run_kWh_Command.Click

        If ComCmd.WriteJZData <> &H0 Then
            Exit Sub
        End If

        ReDim JZDataBuf(1)

        ' This is the reverse of the display. 6554.1 becomes 65541, which splits into low word 5
        ' and high word 1.
        JZDataBuf(0) = CType((NumericUpDown4.Value * 10) Mod &H10000, UInt16)
        JZDataBuf(1) = CType((NumericUpDown4.Value * 10) \ &H10000, UInt16)

        ComCmd.WriteJZData = &H2DC

        WorkNum = 8

    End Sub

    ''' <summary>
    ''' Takes the typed number into Value, within Minimum..Maximum, before a Set button reads it:
    ''' Mono's NumericUpDown keeps the old Value for every other typed entry. An emptied box keeps
    ''' its Value, as on Windows.
    ''' </summary>
    Private Sub NumericUpDown_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles NumericUpDown1.Validating, NumericUpDown4.Validating, NumericUpDown5.Validating, NumericUpDown6.Validating
        Dim Box As NumericUpDown = sender
        If Box.Text <> "" Then Box.Value = Math.Min(Math.Max(CDec(Val(Box.Text)), Box.Minimum), Box.Maximum)
    End Sub
End Class
