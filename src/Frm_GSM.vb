''' <summary>
''' Edits a block of the shared IndataConfig array: an enable flag with five phone numbers, a timer
''' mode with a day and two times, and sixteen day/start/end schedule entries. ReadValue fills the
''' controls from the array and WriteValue packs them back. Both run when Enabled changes with
''' ReadWriteFlag set to 1 or 2, and WriteValue also runs on close. Phone numbers use four array
''' slots each, one 4-bit nibble per character. Times are stored as hour in the high byte and minute
''' in the low byte. Choosing a timer mode changes which panels show and what Comb_Week lists.
''' </summary>
Public Class Frm_GSM
    Const charSet = "0123456789+"
    ''' <summary>
    ''' Stays True until Load finishes, so the mode handler does not reset the day choice while Load
    ''' is still filling the controls.
    ''' </summary>
    Dim First_load As Boolean = True
    ''' <summary>
    ''' ReadWriteFlag is set outside this form: 1 reloads the controls from the array, 2 stores them
    ''' into it. It is cleared afterwards so the next Enabled toggle does nothing until the flag is
    ''' set again.
    ''' </summary>
    Private Sub Frm_GSM_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        If ReadWriteFlag = 1 Then
            ReadValue()
        ElseIf ReadWriteFlag = 2 Then
            WriteValue()
        End If
        ReadWriteFlag = 0
    End Sub


    ''' <summary>
    ''' Closing always stores the current control values into the array, even if nothing was edited.
    ''' </summary>
    Private Sub Frm_GSM_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        WriteValue()
    End Sub

    Private Sub Frm_GSM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' InitValue(1) = 0 selects the _C item lists and any other value selects the _E lists, for
        ' the mode combo and all seventeen day combos alike.
        If InitValue(1) = 0 Then
            Comb_Timer_Mode_Select.Items.AddRange(ParaSet.Timer_Mode_Select_C)
            Comb_Week.Items.AddRange(ParaSet.Week_C)
            Comb_Week1.Items.AddRange(ParaSet.Week_C)
            Comb_Week2.Items.AddRange(ParaSet.Week_C)
            Comb_Week3.Items.AddRange(ParaSet.Week_C)
            Comb_Week4.Items.AddRange(ParaSet.Week_C)
            Comb_Week5.Items.AddRange(ParaSet.Week_C)
            Comb_Week6.Items.AddRange(ParaSet.Week_C)
            Comb_Week7.Items.AddRange(ParaSet.Week_C)
            Comb_Week8.Items.AddRange(ParaSet.Week_C)
            Comb_Week9.Items.AddRange(ParaSet.Week_C)
            Comb_Week10.Items.AddRange(ParaSet.Week_C)
            Comb_Week11.Items.AddRange(ParaSet.Week_C)
            Comb_Week12.Items.AddRange(ParaSet.Week_C)
            Comb_Week13.Items.AddRange(ParaSet.Week_C)
            Comb_Week14.Items.AddRange(ParaSet.Week_C)
            Comb_Week15.Items.AddRange(ParaSet.Week_C)
            Comb_Week16.Items.AddRange(ParaSet.Week_C)
        Else
            Comb_Timer_Mode_Select.Items.AddRange(ParaSet.Timer_Mode_Select_E)
            Comb_Week.Items.AddRange(ParaSet.Week_E)
            Comb_Week1.Items.AddRange(ParaSet.Week_E)
            Comb_Week2.Items.AddRange(ParaSet.Week_E)
            Comb_Week3.Items.AddRange(ParaSet.Week_E)
            Comb_Week4.Items.AddRange(ParaSet.Week_E)
            Comb_Week5.Items.AddRange(ParaSet.Week_E)
            Comb_Week6.Items.AddRange(ParaSet.Week_E)
            Comb_Week7.Items.AddRange(ParaSet.Week_E)
            Comb_Week8.Items.AddRange(ParaSet.Week_E)
            Comb_Week9.Items.AddRange(ParaSet.Week_E)
            Comb_Week10.Items.AddRange(ParaSet.Week_E)
            Comb_Week11.Items.AddRange(ParaSet.Week_E)
            Comb_Week12.Items.AddRange(ParaSet.Week_E)
            Comb_Week13.Items.AddRange(ParaSet.Week_E)
            Comb_Week14.Items.AddRange(ParaSet.Week_E)
            Comb_Week15.Items.AddRange(ParaSet.Week_E)
            Comb_Week16.Items.AddRange(ParaSet.Week_E)
        End If
        Comb_Week.SelectedIndex = 0
        ' GroupBox2 is shown only when InitValue(0) equals "ALC708".
        If InitValue(0) = "ALC708" Then
            GroupBox2.Visible = True
        Else
            GroupBox2.Visible = False
        End If

        ReadValue()
        ' These indexes replace whatever ReadValue loaded into the first seven schedule day
        ' combos, the same as at the end of ReadValue.
        Comb_Week1.SelectedIndex = 0
        Comb_Week2.SelectedIndex = 1
        Comb_Week3.SelectedIndex = 2
        Comb_Week4.SelectedIndex = 3
        Comb_Week5.SelectedIndex = 4
        Comb_Week6.SelectedIndex = 5
        Comb_Week7.SelectedIndex = 6
        ' With the input method disabled, keystrokes reach the phone boxes as plain characters.
        TextBox1.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox2.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox3.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox4.ImeMode = Windows.Forms.ImeMode.Disable
        TextBox5.ImeMode = Windows.Forms.ImeMode.Disable
        First_load = False
    End Sub

    Sub ReadValue()
        ' Any exception, such as an out-of-range combo index or an hour or minute that Date
        ' rejects, shows the form title with the read-error text. Controls already filled keep
        ' their new values and the rest stay unchanged.
        Try
            ' Schedule entry i uses aryWeek(i) for its day, aryTime(2i) for its start and
            ' aryTime(2i+1) for its end.
            Dim aryWeek As ComboBox() = _
                         {Comb_Week1, Comb_Week2, Comb_Week3, Comb_Week4, Comb_Week5, Comb_Week6, Comb_Week7, Comb_Week8, _
                         Comb_Week9, Comb_Week10, Comb_Week11, Comb_Week12, Comb_Week13, Comb_Week14, Comb_Week15, Comb_Week16}
            Dim aryTime As DateTimePicker() = _
                         {DateTimePicker1, DateTimePicker2, DateTimePicker3, DateTimePicker4, DateTimePicker5, DateTimePicker6, DateTimePicker7, DateTimePicker8, _
                         DateTimePicker9, DateTimePicker10, DateTimePicker11, DateTimePicker12, DateTimePicker13, DateTimePicker14, DateTimePicker15, DateTimePicker16, _
                          DateTimePicker17, DateTimePicker18, DateTimePicker19, DateTimePicker20, DateTimePicker21, DateTimePicker22, DateTimePicker23, DateTimePicker24, _
                         DateTimePicker25, DateTimePicker26, DateTimePicker27, DateTimePicker28, DateTimePicker29, DateTimePicker30, DateTimePicker31, DateTimePicker32}
            Dim Read_C As Integer

            CheckBox2.Checked = IndataConfig(205)
            Panel2.Enabled = CheckBox2.Checked
            ' Each number uses four consecutive slots, so the five numbers cover slots 226 to 245.
            ReadValue(TextBox1, 226, 4)
            ReadValue(TextBox2, 230, 4)
            ReadValue(TextBox3, 234, 4)
            ReadValue(TextBox4, 238, 4)
            ReadValue(TextBox5, 242, 4)

            ' Timer modes are offered only when RealTimeData(68) is above 12. Otherwise mode and
            ' day are forced to 0 in both the array and the combos, and the mode combo is
            ' disabled.
            If RealTimeData(68) > 12 Then
                ' Setting this index raises the mode handler, which rebuilds Comb_Week's items for
                ' modes 1 and 2 before the day index is set below.
                Comb_Timer_Mode_Select.SelectedIndex = IndataConfig(200)
                If IndataConfig(200) = 1 Then
                    ' Mode 1 lists seven day names, so valid indexes are 0 to 6. Mode 2 lists 1 to
                    ' 31, so valid indexes are 0 to 30. An out-of-range stored day is reset to 0
                    ' in the array too.
                    If IndataConfig(201) > 6 Then
                        IndataConfig(201) = 0
                        Comb_Week.SelectedIndex = 0
                    Else
                        Comb_Week.SelectedIndex = IndataConfig(201)
                    End If
                ElseIf IndataConfig(200) = 2 Then
                    If IndataConfig(201) > 30 Then
                        IndataConfig(201) = 0
                        Comb_Week.SelectedIndex = 0
                    Else
                        Comb_Week.SelectedIndex = IndataConfig(201)
                    End If
                Else
                    IndataConfig(201) = 0
                    Comb_Week.SelectedIndex = 0
                End If
                Comb_Timer_Mode_Select.Enabled = True
            Else
                Comb_Timer_Mode_Select.SelectedIndex = 0
                IndataConfig(200) = 0
                Comb_Timer_Mode_Select.Enabled = False
                IndataConfig(201) = 0
                Comb_Week.SelectedIndex = 0
            End If


            ' Only the time part matters; the fixed date just carries it. For example, 2590 gives
            ' hour 2590 >> 8 = 10 and minute 2590 And 255 = 30, which is 10:30.
            DateTimePicker33.Value = New Date(2013, 9, 8, IndataConfig(202) >> 8 And 255, IndataConfig(202) And 255, 0)
            DateTimePicker34.Value = New Date(2013, 9, 8, IndataConfig(203) >> 8 And 255, IndataConfig(203) And 255, 0)

           
            ' Entry i reads slots 343+3i (day), 344+3i (start) and 345+3i (end), so the sixteen
            ' entries span slots 343 to 390.
            For Read_C = 0 To 15
                aryWeek(Read_C).SelectedIndex = IndataConfig(343 + 3 * Read_C)
                aryTime(Read_C * 2).Value = New Date(2013, 9, 8, IndataConfig(344 + 3 * Read_C) >> 8 And 255, IndataConfig(344 + 3 * Read_C) And 255, 0)
                aryTime(Read_C * 2 + 1).Value = New Date(2013, 9, 8, IndataConfig(345 + 3 * Read_C) >> 8 And 255, IndataConfig(345 + 3 * Read_C) And 255, 0)
            Next
            Comb_Week1.SelectedIndex = 0
            Comb_Week2.SelectedIndex = 1
            Comb_Week3.SelectedIndex = 2
            Comb_Week4.SelectedIndex = 3
            Comb_Week5.SelectedIndex = 4
            Comb_Week6.SelectedIndex = 5
            Comb_Week7.SelectedIndex = 6
        Catch ex As Exception
            MsgBox(Text & "   " & Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub

    ''' <summary>
    ''' Each slot holds four nibbles, read from high to low. A top nibble of 11 becomes "+", and 10
    ''' in any position is padding that adds nothing. Other values are added as decimal text, so 12
    ''' would appear as "12". For example, slots B861, 3AAA, AAAA, AAAA (hex) read back as "+8613".
    ''' </summary>
    Sub ReadValue(ByRef text As TextBox, ByVal TelIndex As Integer, ByVal bitnum As Integer)
        Dim index As Byte
        text.Text = ""
        For index = 0 To 3
            If (IndataConfig(TelIndex + index) >> 12 And 15) = 11 Then
                text.Text &= "+"
            ElseIf (IndataConfig(TelIndex + index) >> 12 And 15) = 10 Then
                text.Text &= ""
            Else
                text.Text &= Trim(Str(IndataConfig(TelIndex + index) >> 12 And 15))
            End If
            If (IndataConfig(TelIndex + index) >> 8 And 15) = 10 Then
                text.Text &= ""
            Else
                text.Text &= Trim(Str(IndataConfig(TelIndex + index) >> 8 And 15))

            End If
            If (IndataConfig(TelIndex + index) >> 4 And 15) = 10 Then
                text.Text &= ""
            Else
                text.Text &= Trim(Str(IndataConfig(TelIndex + index) >> 4 And 15))

            End If
            If (IndataConfig(TelIndex + index) And 15) = 10 Then
                text.Text &= ""
            Else
                text.Text &= Trim(Str(IndataConfig(TelIndex + index) And 15))
            End If
        Next
        text.Text = Trim(text.Text)
    End Sub

    ''' <summary>
    ''' Unlike ReadValue, this has no Try, so an exception here reaches the caller.
    ''' </summary>
    Sub WriteValue()
        Dim aryWeek As ComboBox() = _
                     {Comb_Week1, Comb_Week2, Comb_Week3, Comb_Week4, Comb_Week5, Comb_Week6, Comb_Week7, Comb_Week8, _
                     Comb_Week9, Comb_Week10, Comb_Week11, Comb_Week12, Comb_Week13, Comb_Week14, Comb_Week15, Comb_Week16}
        Dim aryTime As DateTimePicker() = _
                     {DateTimePicker1, DateTimePicker2, DateTimePicker3, DateTimePicker4, DateTimePicker5, DateTimePicker6, DateTimePicker7, DateTimePicker8, _
                     DateTimePicker9, DateTimePicker10, DateTimePicker11, DateTimePicker12, DateTimePicker13, DateTimePicker14, DateTimePicker15, DateTimePicker16, _
                      DateTimePicker17, DateTimePicker18, DateTimePicker19, DateTimePicker20, DateTimePicker21, DateTimePicker22, DateTimePicker23, DateTimePicker24, _
                     DateTimePicker25, DateTimePicker26, DateTimePicker27, DateTimePicker28, DateTimePicker29, DateTimePicker30, DateTimePicker31, DateTimePicker32}
        Dim Write_C As Integer
        
      
        ' The flag and all five numbers are always stored, whatever the timer mode.
        IndataConfig(205) = IIf(CheckBox2.Checked, 1, 0)
        WriteValue(TextBox1, 226, 4)
        WriteValue(TextBox2, 230, 4)
        WriteValue(TextBox3, 234, 4)
        WriteValue(TextBox4, 238, 4)
        WriteValue(TextBox5, 242, 4)

        IndataConfig(200) = Comb_Timer_Mode_Select.SelectedIndex
        IndataConfig(201) = Comb_Week.SelectedIndex
        ' For example, 10:30 packs as 10 << 8 Or 30 = 2590, which ReadValue unpacks back to the
        ' same time.
        IndataConfig(202) = DateTimePicker33.Value.Hour << 8 Or DateTimePicker33.Value.Minute
        IndataConfig(203) = DateTimePicker34.Value.Hour << 8 Or DateTimePicker34.Value.Minute


            ' The sixteen schedule entries are stored only in mode 3. In other modes the array
            ' keeps its previous schedule values.
            If IndataConfig(200) = 3 Then
                For Write_C = 0 To 15
                    IndataConfig(343 + 3 * Write_C) = aryWeek(Write_C).SelectedIndex
                    IndataConfig(344 + 3 * Write_C) = aryTime(Write_C * 2).Value.Hour << 8 Or aryTime(Write_C * 2).Value.Minute
                    IndataConfig(345 + 3 * Write_C) = aryTime(Write_C * 2 + 1).Value.Hour << 8 Or aryTime(Write_C * 2 + 1).Value.Minute
                Next
            End If


    End Sub

    ''' <summary>
    ''' The four slots are zeroed first, then each of the 16 character positions adds its nibble.
    ''' Position index goes to slot index \ 4, shifted left by 4 * (3 - index Mod 4), so position 0
    ''' fills the highest nibble. For example, "+8613" becomes B861, 3AAA, AAAA, AAAA (hex).
    ''' </summary>
    Sub WriteValue(ByVal text As TextBox, ByVal TelIndex As Integer, ByVal bitint As Integer)
        IndataConfig(TelIndex) = 0
        IndataConfig(TelIndex + 1) = 0
        IndataConfig(TelIndex + 2) = 0
        IndataConfig(TelIndex + 3) = 0
        ' Trimming keeps leading and trailing spaces from using up positions. Characters past the
        ' sixteenth are dropped.
        text.Text = Trim(text.Text)
        Dim index As Byte
        For index = 0 To 15
            If index < Len(text.Text) Then
                ' Only a "+" in position 0 stores 11. Any other non-digit character goes through
                ' Val and stores 0.
                If ((text.Text.Substring(0, 1)) = "+") And index = 0 Then
                    IndataConfig(TelIndex + index \ 4) = IndataConfig(TelIndex + index \ 4) + (11 << (4 * (3 - index Mod 4)))
                Else
                    IndataConfig(TelIndex + index \ 4) = IndataConfig(TelIndex + index \ 4) + (Val(text.Text.Substring(index, 1)) << (4 * (3 - index Mod 4)))
                End If
            Else
                ' Positions past the end of the text are padded with 10, which ReadValue skips.
                IndataConfig(TelIndex + index \ 4) = IndataConfig(TelIndex + index \ 4) + (10 << (4 * (3 - index Mod 4)))
            End If
        Next
    End Sub
 
    ''' <summary>
    ''' On every key release in any of the five phone boxes, the box text is replaced by the result
    ''' of Str_Tel.
    ''' </summary>
    Private Sub TextBox1_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox4.KeyUp, TextBox5.KeyUp, TextBox3.KeyUp, TextBox2.KeyUp, TextBox1.KeyUp
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        tb.Text = Str_Tel(tb.Text, True)
    End Sub

    ''' <summary>
    ''' A mouse release applies the same Str_Tel replacement as a key release.
    ''' </summary>
    Private Sub TextBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox4.MouseUp, TextBox5.MouseUp, TextBox3.MouseUp, TextBox2.MouseUp, TextBox1.MouseUp
        Dim tb As TextBox
        tb = CType(sender, TextBox)
        tb.Text = Str_Tel(tb.Text, True)
    End Sub

    Private Sub CheckBox2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Panel2.Enabled = CheckBox2.Checked
    End Sub

    ''' <summary>
    ''' Mode 0 hides the day panel, Panel7. Modes 1 and 2 show it with day names or with numbers 1
    ''' to 31. Mode 3 makes GroupBox3 taller and swaps Panel5 for the schedule panel, Panel3.
    ''' </summary>
    Private Sub Comb_Timer_Mode_Select_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comb_Timer_Mode_Select.SelectedIndexChanged
        If Comb_Timer_Mode_Select.SelectedIndex = 0 Then
            GroupBox3.Height = 120
            Panel3.Visible = False
            Panel5.Visible = True
            Panel7.Visible = False
            Panel6.Left = 225
        ElseIf Comb_Timer_Mode_Select.SelectedIndex = 1 Then
            ' Clearing the items drops the current selection. After Load it is reset to the first
            ' day; during Load, ReadValue sets the day afterwards.
            Comb_Week.Items.Clear()
            If InitValue(1) = 0 Then
                Comb_Week.Items.AddRange(ParaSet.Week_C)
            Else
                Comb_Week.Items.AddRange(ParaSet.Week_E)
            End If
            If Not First_load Then
                Comb_Week.SelectedIndex = 0
            End If
            GroupBox3.Height = 120
            Panel3.Visible = False
            Panel5.Visible = True
            Panel7.Visible = True
            Panel6.Left = 276
        ElseIf Comb_Timer_Mode_Select.SelectedIndex = 2 Then
            Comb_Week.Items.Clear()
            Dim idx As Byte
            ' These 31 items match the 0 to 30 index range that ReadValue accepts for mode 2.
            For idx = 1 To 31
                Comb_Week.Items.Add(idx)
            Next
            If Not First_load Then
                Comb_Week.SelectedIndex = 0
            End If
            Panel5.Visible = True
            Panel3.Visible = False
            GroupBox3.Height = 120
            Panel7.Visible = True
            Panel6.Left = 276
        ElseIf Comb_Timer_Mode_Select.SelectedIndex = 3 Then
            GroupBox3.Height = 310
            Panel3.Visible = True
            Panel5.Visible = False
        End If

    End Sub

End Class
