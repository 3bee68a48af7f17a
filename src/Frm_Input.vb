''' <summary>
''' Edits the settings of four inputs, moving values between this form's controls and
''' Define.IndataConfig, with each input's name kept in the store behind Common.Get_Str_Name and
''' Common.Set_Str_Name. Each input owns five combo boxes (name, type, Av, range, action) and a
''' track bar. Load fills the item lists for the active language and then calls ReadValue, which
''' unpacks the stored words into the controls; WriteValue packs them back. Define.ReadWriteFlag
''' decides on each EnabledChanged whether to refresh (1) or save (2), and closing the form always
''' saves. Changing an input's type writes it at once, shows or hides that input's other controls,
''' and JC_ITEM rejects a type index above 1 that is already taken.
''' </summary>
Friend Class Frm_Input
    ''' <summary>
    ''' Fifty slots (0 to 49) indexed by Define.Input_Frm_Num - 1 plus the input number; JC_ITEM
    ''' compares a new type choice against every slot except the caller's own.
    ''' </summary>
    Dim selectindex(49) As UInteger 'ALC708处理选择列表的正确性
    ''' <summary>
    ''' Index in Define.IndataConfig of the first of four packed words, one per input; it is set in
    ''' Load and read by ReadValue, WriteValue and the type handler, so it stays 0 until Load runs.
    ''' </summary>
    Dim Add_Start As UInteger
#Region "form活动的事件"
    Private Sub Frm_Input_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.EnabledChanged
        ' The flag is a one-shot request: it is cleared at the end whatever its value, so a later
        ' enable change does nothing unless the flag is set again.
        If Define.ReadWriteFlag = 1 Then
            Dim colcombo() As ComboBox = New ComboBox() {ComboBox1, ComboBox6, ComboBox11, ComboBox31}
            ReadValue() '刷新窗体数据
            For Each combox1 As ComboBox In colcombo
                ' ReadValue may load an empty name, so the grey placeholder is put back into any
                ' name box left blank.
                If (Len(Trim(combox1.Text))) = 0 Then
                    combox1.Text = Common.Info(ParaSet.info_Text.输入显示内容)
                    combox1.ForeColor = Color.FromArgb(124, 124, 124)
                End If
            Next
        ElseIf Define.ReadWriteFlag = 2 Then
            WriteValue()

        End If
        Define.ReadWriteFlag = 0
    End Sub

    Private Sub Frm_Input_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        WriteValue()
    End Sub
    ''' <summary>
    ''' Item lists must be filled before ReadValue sets SelectedIndex, or the index falls outside
    ''' the list and ReadValue's Try block stops early with its error message.
    ''' </summary>
    Private Sub Frm_Input_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim k As Integer = 0

        Dim Frm_N() As ComboBox = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, _
                  ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, ComboBox6, _
                  ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15}
        Dim Frm_NB() As ComboBox = New ComboBox() {ComboBox16, ComboBox18, ComboBox20, ComboBox19, ComboBox17, ComboBox21, ComboBox23, ComboBox22}

        ' Frm_N holds four groups of five boxes, so k Mod 5 gives each box's role: 0 name, 1 type,
        ' 2 Av, 3 range, 4 action.
        For Each combox As ComboBox In Frm_N
            ' Define.InitValue(1) picks the _C lists (0) or the _E lists (1); any other value
            ' leaves every list empty.
            If Define.InitValue(1) = 0 Then
                If k Mod 5 = 0 Then
                    ' The name box's length limit follows the list set: 10 characters with the _C
                    ' lists, 20 with the _E lists.
                    combox.MaxLength = 10
                    combox.Items.AddRange(ParaSet.Input_define_C)
                End If
                If k Mod 5 = 1 Then combox.Items.AddRange(ParaSet.Input_C)
                If k Mod 5 = 2 Then combox.Items.AddRange(ParaSet.InputAv_C)
                If k Mod 5 = 3 Then combox.Items.AddRange(ParaSet.InputRange_C)
                If k Mod 5 = 4 Then combox.Items.AddRange(ParaSet.Action_C)
            ElseIf Define.InitValue(1) = 1 Then
                If k Mod 5 = 0 Then
                    combox.MaxLength = 20
                    combox.Items.AddRange(ParaSet.Input_define_E)
                End If
                If k Mod 5 = 1 Then combox.Items.AddRange(ParaSet.Input_E)
                If k Mod 5 = 2 Then combox.Items.AddRange(ParaSet.InputAv_E)
                If k Mod 5 = 3 Then combox.Items.AddRange(ParaSet.InputRange_E)
                If k Mod 5 = 4 Then combox.Items.AddRange(ParaSet.Action_E)
            End If
            k += 1
        Next
        For Each combox As ComboBox In Frm_NB
            ' The eight OR-gate boxes share the Av list, but WriteValue keeps only bit 0 of each
            ' selection.
            If Define.InitValue(1) = 0 Then combox.Items.AddRange(ParaSet.InputAv_C) Else combox.Items.AddRange(ParaSet.InputAv_E)
        Next
        If Define.InitValue(1) = 0 Then ComboBox24.Items.AddRange(ParaSet.LInput_Select_C) Else ComboBox24.Items.AddRange(ParaSet.LInput_Select_E)

        ' Must be set before ReadValue below, which reads the packed words at this base.
        Add_Start = &H99
        '是否显示ALC708
        If Define.InitValue(0) = "ALC708" Then
            Panel2.Visible = True
        Else
            Panel2.Visible = False
        End If
        '是否使能逻辑
        If Define.RealTimeData(68) > 12 Then
            Panel3.Enabled = True
        Else
            Panel3.Enabled = False
        End If
        ' Setting SelectedIndex here also fires ComboBoxNum_SelectedIndexChanged for the four type
        ' boxes, so their visibility and duplicate checks run during load.
        ReadValue() '刷新窗体数据
    End Sub
    Private Sub ReadValue()
        Dim k As Byte = 0
        '输入输出数据
        Dim Frm_N As ComboBox() = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, _
                   ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, ComboBox6, _
                   ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15}
        Dim Frm_T As TrackBar() = New TrackBar() {TrackBar1, TrackBar7, TrackBar2, TrackBar3}

        Dim IK1 As Byte
        Dim J1 As Byte
        ' Any stored value outside a box's item range throws; the catch shows one message and the
        ' controls after the failing one keep their old values.
        Try
            For Each combox As ComboBox In Frm_N  '循环处理数据
                IK1 = k Mod 5 '定位模块
                ' Integer division gives the input number: boxes 0 to 4 give 0, boxes 15 to 19
                ' give 3.
                J1 = k \ 5  '定位模块内
                If IK1 = 1 Then 'Input
                    combox.SelectedIndex = Define.IndataConfig(&HA5 + J1)
                ElseIf IK1 = 2 Then 'Av
                    ' Packed word layout: bits 4-7 Av, bits 8-11 action, bits 12-15 range; for
                    ' &H3250 this gives Av 5, action 2, range 3.
                    combox.SelectedIndex = (Define.IndataConfig(Add_Start + J1) >> 4) And &HF
                ElseIf IK1 = 3 Then ' ragne
                    combox.SelectedIndex = (Define.IndataConfig(Add_Start + J1) >> 12) And &HF
                ElseIf IK1 = 4 Then 'act
                    combox.SelectedIndex = (Define.IndataConfig(Add_Start + J1) >> 8) And &HF
                Else 'select
                    ' Names sit 10 apart starting at 303, so input 2 reads from 323.
                    combox.Text = Trim(Common.Get_Str_Name(303 + J1 * 10, 2, 9))
                End If
                k += 1
            Next

            J1 = 0
            For Each trackbar As TrackBar In Frm_T  '循环处理数据
                ' Four consecutive entries from &HAF, in the order TrackBar1, TrackBar7,
                ' TrackBar2, TrackBar3, which matches the input order of Frm_N.
                trackbar.Value = Define.IndataConfig(&HAF + J1)
                J1 += 1
            Next
            '或门初始化
            ComboBox16.SelectedIndex = (Define.IndataConfig(&HCC) >> 0) And &H1
            ComboBox18.SelectedIndex = (Define.IndataConfig(&HCC) >> 1) And &H1
            ComboBox20.SelectedIndex = (Define.IndataConfig(&HCC) >> 2) And &H1
            ComboBox19.SelectedIndex = (Define.IndataConfig(&HCC) >> 3) And &H1

            ComboBox17.SelectedIndex = (Define.IndataConfig(&HCC) >> 4) And &H1
            ComboBox21.SelectedIndex = (Define.IndataConfig(&HCC) >> 5) And &H1
            ComboBox23.SelectedIndex = (Define.IndataConfig(&HCC) >> 6) And &H1
            ComboBox22.SelectedIndex = (Define.IndataConfig(&HCC) >> 7) And &H1
            'Latchl选择开关
            ComboBox24.SelectedIndex = Define.IndataConfig(&H187)
        Catch ex As Exception
            MsgBox(Me.Text & "   " & Common.Info(ParaSet.info_Text.读取配置数据错误))
        End Try
    End Sub
    Private Sub ReadValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer)
        ComBox.Text = Trim("")
    End Sub
    ''' <summary>
    ''' Reverse of ReadValue using the same addresses and bit layout, so a read followed by a write
    ''' leaves the stored data unchanged.
    ''' </summary>
    Public Sub WriteValue()
        Dim k As Integer = 0
        Dim Frm_N As ComboBox() = New ComboBox() {ComboBox1, ComboBox2, ComboBox3, ComboBox4, ComboBox5, _
                   ComboBox31, ComboBox32, ComboBox33, ComboBox34, ComboBox35, ComboBox6, _
                   ComboBox7, ComboBox8, ComboBox9, ComboBox10, ComboBox11, ComboBox12, ComboBox13, ComboBox14, ComboBox15}
        Dim Frm_T As TrackBar() = New TrackBar() {TrackBar1, TrackBar7, TrackBar2, TrackBar3}
        Dim I1 As Byte
        Dim J1 As Byte
        Try
            ' I1 steps 0, 5, 10, 15 to the name box of each group, while k counts the inputs 0 to
            ' 3.
            For I1 = 0 To Frm_N.Length - 1 Step 5 '循环处理数据
                ' Example: Av 5, range 3, action 2 gives 80 + 12288 + 512 = 12880 (&H3250); an
                ' empty selection (-1) masked with &HF stores 15.
                Define.IndataConfig(Add_Start + k) = (((Frm_N(I1 + 2).SelectedIndex) And &HF) << 4) + _
                                   (((Frm_N(I1 + 3).SelectedIndex) And &HF) << 12) + _
                                   (((Frm_N(I1 + 4).SelectedIndex) And &HF) << 8)
                Define.IndataConfig(&HA5 + k) = Frm_N(I1 + 1).SelectedIndex
                ' The placeholder in either list language is cleared, so a blank name is stored
                ' rather than the placeholder, and the box is left showing empty text.
                If Frm_N(I1).Text = ParaSet.info_Text_C(ParaSet.info_Text.输入显示内容) Or Frm_N(I1).Text = ParaSet.info_Text_E(ParaSet.info_Text.输入显示内容) Then Frm_N(I1).Text = ""
                Common.Set_Str_Name(303 + k * 10, Frm_N(I1).Text, 2)
                k += 1
            Next
            J1 = 0
            For Each trackbar As TrackBar In Frm_T  '循环处理数据
                Define.IndataConfig(&HAF + J1) = trackbar.Value
                J1 += 1
            Next
            '或门初始化
            Define.IndataConfig(&HCC) = (((ComboBox16.SelectedIndex) And &H1) << 0) + _
                                       (((ComboBox18.SelectedIndex) And &H1) << 1) + _
                                       (((ComboBox20.SelectedIndex) And &H1) << 2) + _
                                       (((ComboBox19.SelectedIndex) And &H1) << 3) + _
                                       (((ComboBox17.SelectedIndex) And &H1) << 4) + _
                                       (((ComboBox21.SelectedIndex) And &H1) << 5) + _
                                       (((ComboBox23.SelectedIndex) And &H1) << 6) + _
                                       (((ComboBox22.SelectedIndex) And &H1) << 7)
            'Latchl选择开关
            Define.IndataConfig(&H187) = ComboBox24.SelectedIndex
        Catch ex As Exception
            ' Unlike ReadValue, a failure here shows the full exception text, and entries after
            ' the failing one are not written.
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Trims the box's text in place unless it shows the placeholder in either language; Str1 is
    ''' not stored anywhere else.
    ''' </summary>
    Private Sub WriteValue(ByRef ComBox As ComboBox, ByVal inputindex As Integer)
        Dim Str1 As String
        If (ComBox.Text <> ParaSet.info_Text_C(ParaSet.info_Text.输入显示内容)) And (ComBox.Text <> ParaSet.info_Text_E(ParaSet.info_Text.输入显示内容)) Then
            Str1 = Trim(ComBox.Text)
            ComBox.Text = Str1
        Else
            Str1 = ""
        End If
    End Sub
#End Region
#Region "trackbar comoBox chang"
    ''' <summary>
    ''' Handles ValueChanged, so labels also update when ReadValue sets a value; the value is read
    ''' as tenths of a second, so 25 shows "2.5s".
    ''' </summary>
    Private Sub TrackBarNum_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged, TrackBar2.ValueChanged, TrackBar3.ValueChanged, TrackBar7.ValueChanged
        Dim trb As TrackBar = CType(sender, TrackBar)
        Dim trbname As String = trb.Name
        If trbname = "TrackBar1" Then
            Label19.Text = Format(TrackBar1.Value / 10, "0.0") & "s"
        ElseIf trbname = "TrackBar7" Then
            Label27.Text = Format(TrackBar7.Value / 10, "0.0") & "s"
        ElseIf trbname = "TrackBar2" Then
            Label3.Text = Format(TrackBar2.Value / 10, "0.0") & "s"
        ElseIf trbname = "TrackBar3" Then
            Label5.Text = Format(TrackBar3.Value / 10, "0.0") & "s"
        End If
    End Sub

    ''' <summary>
    ''' Four branches that differ only in the slot (0 to 3) and the controls of that input; the type
    ''' is written to IndataConfig before JC_ITEM checks it.
    ''' </summary>
    Private Sub ComboBoxNum_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged, ComboBox32.SelectedIndexChanged, ComboBox7.SelectedIndexChanged, ComboBox12.SelectedIndexChanged
        Dim ComBox As ComboBox = CType(sender, ComboBox)
        Dim ComBoxName As String = ComBox.Name

        Dim selectAdd As Byte
        If ComBoxName = "ComboBox2" Then
            selectAdd = 0
            Define.IndataConfig(&HA5 + selectAdd) = ComBox.SelectedIndex  '写参数
            ' Only type index 1 keeps the input's name, range and action boxes, track bar and
            ' labels visible; any other index hides them.
            If ComboBox2.SelectedIndex <> 1 Then ' 输入类型，非模拟量
                Label1.Visible = False
                Label19.Visible = False
                TrackBar1.Visible = False
                ComboBox1.Visible = False
                ComboBox4.Visible = False
                ComboBox5.Visible = False
                Label18.Visible = False
            Else
                Label1.Visible = True
                Label19.Visible = True
                TrackBar1.Visible = True
                ComboBox1.Visible = True
                ComboBox4.Visible = True
                ComboBox5.Visible = True
                Label18.Visible = True
            End If
        ElseIf ComBoxName = "ComboBox32" Then
            selectAdd = 1
            Define.IndataConfig(&HA5 + selectAdd) = ComBox.SelectedIndex  '写参数
            If ComboBox32.SelectedIndex <> 1 Then ' 输入类型，非模拟量
                Label25.Visible = False
                Label27.Visible = False
                TrackBar7.Visible = False
                ComboBox31.Visible = False
                ComboBox34.Visible = False
                ComboBox35.Visible = False
                Label26.Visible = False
            Else
                Label25.Visible = True
                Label27.Visible = True
                TrackBar7.Visible = True
                ComboBox31.Visible = True
                ComboBox34.Visible = True
                ComboBox35.Visible = True
                Label26.Visible = True
            End If
        ElseIf ComBoxName = "ComboBox7" Then
            selectAdd = 2
            Define.IndataConfig(&HA5 + selectAdd) = ComBox.SelectedIndex  '写参数
            If ComboBox7.SelectedIndex <> 1 Then ' 输入类型，非模拟量
                Label2.Visible = False
                Label3.Visible = False
                TrackBar2.Visible = False
                ComboBox6.Visible = False
                ComboBox9.Visible = False
                ComboBox10.Visible = False
                Label20.Visible = False
            Else
                Label2.Visible = True
                Label3.Visible = True
                TrackBar2.Visible = True
                ComboBox6.Visible = True
                ComboBox9.Visible = True
                ComboBox10.Visible = True
                Label20.Visible = True
            End If
        ElseIf ComBoxName = "ComboBox12" Then
            selectAdd = 3
            Define.IndataConfig(&HA5 + selectAdd) = ComBox.SelectedIndex  '写参数
            If ComboBox12.SelectedIndex <> 1 Then ' 输入类型，非模拟量
                Label4.Visible = False
                Label5.Visible = False
                TrackBar3.Visible = False
                ComboBox11.Visible = False
                ComboBox14.Visible = False
                ComboBox15.Visible = False
                Label21.Visible = False
            Else
                Label4.Visible = True
                Label5.Visible = True
                TrackBar3.Visible = True
                ComboBox11.Visible = True
                ComboBox14.Visible = True
                ComboBox15.Visible = True
                Label21.Visible = True
            End If
        End If

        ' JC_ITEM may put back the previous index from Tag, which fires this handler again and
        ' rewrites the stored type with that value.
        JC_ITEM(ComBox, Define.Input_Frm_Num - 1 + selectAdd)  '验证输入的合法性，不能出现重复使用的情况
        ' Records, for the duplicate check, the config word found at Add_Start offset by the same
        ' slot.
        selectindex(Define.Input_Frm_Num - 1 + selectAdd) = Define.IndataConfig(Add_Start + Define.Input_Frm_Num - 1 + selectAdd)
        ' Tag keeps the last index accepted, and JC_ITEM restores it when a choice is rejected.
        ComBox.Tag = ComBox.SelectedIndex
    End Sub
    ''' <summary>
    ''' 验证输入的合法性，不能出现重复使用的情况
    ''' </summary>
    Private Sub JC_ITEM(ByRef ComBox1 As ComboBox, ByVal Num_copy As Byte)
        ' k counts selectindex slots in the first loop, and is then reused as the position of
        ' ComBox1 among the four type boxes.
        Dim k As Byte = 0
        Dim frm_all As ComboBox() = New ComboBox() {ComboBox2, ComboBox32, ComboBox7, ComboBox12}
        For Each SlotValue As UInteger In selectindex
            If (ComBox1.SelectedIndex = SlotValue) And (Num_copy <> k) Then
                ' Indices 0 and 1 may repeat across inputs; only higher indices must be unique.
                If (ComBox1.SelectedIndex > 1) Then
                    ' The warning names slots 1 to 18 only; a match in a higher slot still reverts
                    ' the choice, but without a message.
                    If k < 18 Then
                        MsgBox(Common.Info(ParaSet.info_Text.同样的设置已经存在输入口) + " " & (k + 1), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.警告))
                    End If
                    ComBox1.SelectedIndex = ComBox1.Tag
                    Exit Sub
                End If
            End If
            k += 1
        Next
        ' On a match, Exit For leaves k at the box's own position, so the next loop skips
        ' comparing it with itself.
        For k = 0 To 3
            If ComBox1 Is frm_all(k) Then Exit For
        Next k
        For j As Byte = 0 To 3
            If k = j Then Continue For
            ' Example: ComboBox7 (position 2) set to index 3 while ComboBox2 already has 3, so the
            ' warning names input 1 and ComboBox7 goes back to its Tag.
            If ComBox1.SelectedIndex = frm_all(j).SelectedIndex Then
                If ComBox1.SelectedIndex > 1 Then
                    MsgBox(Common.Info(ParaSet.info_Text.同样的设置已经存在输入口) + " " & (j + 1), MsgBoxStyle.Exclamation, Common.Info(ParaSet.info_Text.警告))
                    ComBox1.SelectedIndex = ComBox1.Tag
                    Exit Sub
                End If
            End If
        Next j
        ' Reached only when no conflict was found, so the new index becomes the one to restore
        ' next time.
        ComBox1.Tag = ComBox1.SelectedIndex
    End Sub
#End Region
    ''' <summary>
    ''' Clicking a name box that shows the placeholder, in either language, empties it and switches
    ''' to black text for typing.
    ''' </summary>
    Private Sub ComboBox1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.Click, ComboBox6.Click, ComboBox11.Click, ComboBox31.Click
        Dim ComBox As ComboBox
        ComBox = CType(sender, ComboBox)
        If (ComBox.Text = ParaSet.info_Text_C(ParaSet.info_Text.输入显示内容)) Or (ComBox.Text = ParaSet.info_Text_E(ParaSet.info_Text.输入显示内容)) Then
            ComBox.Text = ""
            ComBox.ForeColor = System.Drawing.Color.Black
        End If
    End Sub
    Private Sub ComboBox1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.LostFocus, ComboBox6.LostFocus, ComboBox11.LostFocus, ComboBox31.LostFocus
        Dim ComBox As ComboBox
        ComBox = CType(sender, ComboBox)
        ' Text that is empty or only spaces is replaced with the grey placeholder, which
        ' WriteValue later saves as an empty name.
        If (Len(Trim(ComBox.Text))) = 0 Then
            ComBox.Text = Common.Info(ParaSet.info_Text.输入显示内容)
            ComBox.ForeColor = Color.FromArgb(124, 124, 124)
        End If
    End Sub
    Private Sub ComboBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ComboBox1.KeyUp, ComboBox6.KeyUp, ComboBox11.KeyUp, ComboBox31.KeyUp
        Dim ComBox As ComboBox
        ComBox = CType(sender, ComboBox)
        ' Re-applies Common.Str_sd to the whole text after each key is released, so the box holds
        ' that function's result while typing.
        ComBox.Text = Common.Str_sd(ComBox.Text, True)
    End Sub
    ''' <summary>
    ''' Same pass as the KeyUp handler, run after a mouse release, which covers text changed with
    ''' the mouse, such as picking a list item.
    ''' </summary>
    Private Sub ComboBox1_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ComboBox1.MouseUp, ComboBox6.MouseUp, ComboBox11.MouseUp, ComboBox31.MouseUp
        Dim ComBox As ComboBox
        ComBox = CType(sender, ComboBox)
        ComBox.Text = Common.Str_sd(ComBox.Text, True)
    End Sub
End Class
