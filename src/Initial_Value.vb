''' <summary>
''' Builds the module-level lookup tables for a controller's settings and alarms: text for 144 alarm
''' and event entries (GetActionName), a name for every parameter slot (GetName), the factory
''' default of every slot (InitConfig), and a category number per action index (ActionType).
''' AlarmName and Fun_Name_init pick Chinese text when InitValue(1) is 0 and English when it is 1,
''' while InitConfig_Init also picks some defaults by comparing InitValue(0) with "ALC708". GetName
''' and InitConfig are both sized from ALC700_PY1 and filled by position, so the name at index N
''' describes the default at index N. AlarmName and InitConfig_Init reach label text through
''' Get_Input_String, Get_Str_Name and Set_Str_Name, using start indices from that same slot space,
''' such as 293 and 303. Every routine rebuilds its array with ReDim, dropping whatever it held
''' before.
''' </summary>
Module Initial_Value


    ''' <summary>
    ''' Fills GetActionName in blocks of 16. The Chinese branch writes fixed text for the first
    ''' block, fills the rest from the JianKong2 to JianKong9 enum member names, then overwrites
    ''' chosen slots with label-driven text. The English branch spells out every slot and uses
    ''' Reserved for unused ones. In both branches the label-driven slots sit at the same indices:
    ''' 17 to 20, 22, 29, 30, 41 to 44, 63 to 66, 69, 70 and 87 to 90.
    ''' </summary>
    Public Sub AlarmName()
        Dim i As Integer = 0
        ' Upper bound 143 gives 144 slots, exactly nine blocks of 16 (0 to 143). ReDim without
        ' Preserve resets every slot to Nothing, so when InitValue(1) is neither 0 nor 1 neither
        ' branch runs and the whole table stays Nothing.
        ReDim GetActionName(143)
        ' 0 selects the Chinese text; the English branch below handles 1.
        If InitValue(1) = 0 Then
            Dim j As Integer
            ' Block 0 (slots 0 to 15) is the only block this branch writes with literal text
            ' first; every other slot starts out from the enum loop below.
            GetActionName(0) = "公共报警"
            GetActionName(1) = "公共警告报警"
            GetActionName(2) = "公共停机报警"
            GetActionName(3) = "公共跳闸停机报警"
            GetActionName(4) = "紧急停机停机"
            GetActionName(5) = "高水温报警停机"
            GetActionName(6) = "低油压报警停机"
            GetActionName(7) = "发电超速报警停机"
            GetActionName(8) = "发电欠速停机"
            GetActionName(9) = "速度信号丢失报警"
            GetActionName(10) = "发电过频报警停机"
            GetActionName(11) = "发电欠频停机"
            GetActionName(12) = "发电过压停机"
            GetActionName(13) = "发电欠压停机"
            GetActionName(14) = "发电过流停机"
            GetActionName(15) = "起动失败报警"
            ' 16 is the block width; the loop below multiplies it by 1 to 8 to get the base of
            ' each later block.
            i = 16
            ' Each pass fills one slot in each of the eight later blocks. For example j = 5 writes
            ' JianKong4 member 5 to 16 * 3 + 5 = 53 and JianKong9 member 5 to 16 * 8 + 5 = 133, so
            ' JianKong2 covers 16 to 31 and JianKong9 covers 128 to 143.
            For j = 0 To 15
                ' Enum.GetName returns Nothing when the enum has no member with value j, so a gap
                ' in any JianKong enum leaves that slot Nothing unless a later line overrides it.
                GetActionName(i * 1 + j) = [Enum].GetName(GetType(JianKong2), j)
                GetActionName(i * 2 + j) = [Enum].GetName(GetType(JianKong3), j)
                GetActionName(i * 3 + j) = [Enum].GetName(GetType(JianKong4), j)
                GetActionName(i * 4 + j) = [Enum].GetName(GetType(JianKong5), j)
                GetActionName(i * 5 + j) = [Enum].GetName(GetType(JianKong6), j)
                GetActionName(i * 6 + j) = [Enum].GetName(GetType(JianKong7), j)
                GetActionName(i * 7 + j) = [Enum].GetName(GetType(JianKong8), j)
                GetActionName(i * 8 + j) = [Enum].GetName(GetType(JianKong9), j)
            Next
            ' Slot 72 is 64 + 8, inside the JianKong6 range; this write must come after the loop,
            ' or the enum name would replace it.
            GetActionName(72) = "电池欠压开机警告"
            ' i goes back to the block-1 base. Every write from here on runs after the enum loop,
            ' so it replaces the enum name at that index.
            i = 16
            ' Inputs 1 to 4 are named through Get_Input_String with two slot indices. The first,
            ' 165 to 168, is one of the four slots Fun_Name_init names as input settings. The
            ' second, 303, 313, 323 or 333, is the first of that input's ten label slots.
            GetActionName(i + 1) = Get_Input_String(165, 303, True)
            GetActionName(i + 2) = Get_Input_String(166, 313, True)
            GetActionName(i + 3) = Get_Input_String(167, 323, True)
            GetActionName(i + 4) = Get_Input_String(168, 333, True)
            ' 293 is the first of the ten programmable-sensor label slots named in Fun_Name_init;
            ' the fixed suffix is appended to whatever Get_Str_Name returns for it.
            GetActionName(i + 6) = Get_Str_Name(293, 1, 9) & "高报警停机"
            GetActionName(i + 13) = Get_Str_Name(293, 1, 9) & "开路报警停机"
            GetActionName(i + 14) = Get_Str_Name(293, 1, 9) & "低报警停机"
            ' Block 2, slots 32 to 47; only 41 to 44 are overridden here.
            i = i + 16
            GetActionName(i + 9) = Get_Input_String(165, 303, True)
            GetActionName(i + 10) = Get_Input_String(166, 313, True)
            GetActionName(i + 11) = Get_Input_String(167, 323, True)
            GetActionName(i + 12) = Get_Input_String(168, 333, True)
            ' Block 3, slots 48 to 63; input 1 lands on its last slot, 63.
            i = i + 16
            GetActionName(i + 15) = Get_Input_String(165, 303, True)
            ' Block 4, slots 64 to 79. Inputs 2 to 4 continue at 64 to 66, so the four input
            ' entries of this group straddle the 63/64 block boundary. Slots 69 and 70 take the
            ' sensor label with low and high warning suffixes.
            i = i + 16
            GetActionName(i + 0) = Get_Input_String(166, 313, True)
            GetActionName(i + 1) = Get_Input_String(167, 323, True)
            GetActionName(i + 2) = Get_Input_String(168, 333, True)
            GetActionName(i + 5) = Get_Str_Name(293, 1, 9) & "低警告"
            GetActionName(i + 6) = Get_Str_Name(293, 1, 9) & "高警告"
            ' Block 5, slots 80 to 95; inputs 1 to 4 occupy 87 to 90.
            i = i + 16
            GetActionName(i + 7) = Get_Input_String(165, 303, True)
            GetActionName(i + 8) = Get_Input_String(166, 313, True)
            GetActionName(i + 9) = Get_Input_String(167, 323, True)
            GetActionName(i + 10) = Get_Input_String(168, 333, True)
        ElseIf InitValue(1) = 1 Then
            ' Base restarts at 0; each later i = i + 16 moves to the next block, reaching 128 for
            ' the last one.
            i = 0
            GetActionName(0) = "Common Alarm"
            GetActionName(1) = "Common Warn Alarm"
            GetActionName(2) = "Common Shutdown Alarm"
            GetActionName(3) = "Common Trip Warn"
            GetActionName(4) = "Emergency stop"
            GetActionName(5) = "High engine temperature"
            GetActionName(6) = "Low oil pressure"
            GetActionName(7) = "Over speed"
            GetActionName(8) = "Under speed"
            GetActionName(9) = "Loss of speed"
            GetActionName(10) = "Genertor high frequency"
            GetActionName(11) = "Generator low frequency"
            GetActionName(12) = "Generator high voltage"
            GetActionName(13) = "Generator low voltage"
            GetActionName(14) = "Generator over current"
            GetActionName(15) = "Fail to start"
            ' Block 1, 16 to 31. The label-driven slots 17 to 20, 22, 29 and 30 match the indices
            ' the Chinese branch overrides.
            i = i + 16
            GetActionName(i + 0) = "Oil pressure sensor open circuit"
            GetActionName(i + 1) = Get_Input_String(165, 303, True)
            GetActionName(i + 2) = Get_Input_String(166, 313, True)
            GetActionName(i + 3) = Get_Input_String(167, 323, True)
            GetActionName(i + 4) = Get_Input_String(168, 333, True)
            GetActionName(i + 5) = "Digital input 5"
            GetActionName(i + 6) = Get_Str_Name(293, 1, 9) & " high shutdown"
            GetActionName(i + 7) = "Low fuel level"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = Get_Str_Name(293, 1, 9) & " open circuit"
            GetActionName(i + 14) = Get_Str_Name(293, 1, 9) & " low shutdown"
            GetActionName(i + 15) = "Engine temperature sensor open circuit"
            ' Block 2, 32 to 47; 41 to 44 hold inputs 1 to 4.
            i = i + 16
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Over current"
            GetActionName(i + 9) = Get_Input_String(165, 303, True)
            GetActionName(i + 10) = Get_Input_String(166, 313, True)
            GetActionName(i + 11) = Get_Input_String(167, 323, True)
            GetActionName(i + 12) = Get_Input_String(168, 333, True)
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"
            ' Block 3, 48 to 63. The last slot, 63, holds input 1, and inputs 2 to 4 follow at the
            ' start of the next block.
            i = i + 16
            GetActionName(i + 0) = "High engine temperature"
            GetActionName(i + 1) = "Low oil pressure"
            GetActionName(i + 2) = "Over speed"
            GetActionName(i + 3) = "Under speed"
            GetActionName(i + 4) = "Loss of speed"
            GetActionName(i + 5) = "Generator high frequency"
            GetActionName(i + 6) = "Generator low frequency"
            GetActionName(i + 7) = "Generator high voltage"
            GetActionName(i + 8) = "Generator low voltage"
            GetActionName(i + 9) = "Over current warn"
            GetActionName(i + 10) = "Failed to stop"
            GetActionName(i + 11) = "Low fuel level"
            GetActionName(i + 12) = "Charge fail"
            GetActionName(i + 13) = "Low battery voltage"
            GetActionName(i + 14) = "High battery voltage"
            GetActionName(i + 15) = Get_Input_String(165, 303, True)
            ' Block 4, 64 to 79. Slots 71 and 72 carry the same text, and 72 is the slot the
            ' Chinese branch sets after its enum loop.
            i = i + 16
            GetActionName(i + 0) = Get_Input_String(166, 313, True)
            GetActionName(i + 1) = Get_Input_String(167, 323, True)
            GetActionName(i + 2) = Get_Input_String(168, 333, True)
            GetActionName(i + 3) = "Digital input 5"
            GetActionName(i + 4) = "Digital input 6"
            GetActionName(i + 5) = Get_Str_Name(293, 1, 9) & " low warn"
            GetActionName(i + 6) = Get_Str_Name(293, 1, 9) & " high warn"
            GetActionName(i + 7) = "Battery Low Voltage Start"
            GetActionName(i + 8) = "Battery Low Voltage Start"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"
            ' Block 5, 80 to 95; 87 to 90 hold inputs 1 to 4.
            i = i + 16
            GetActionName(i + 0) = "AUTO TIMER MODE"
            GetActionName(i + 1) = "AUTO SMS MODE"
            GetActionName(i + 2) = "REMOTE START MODE"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Mains Supply"
            GetActionName(i + 7) = Get_Input_String(165, 303, True)
            GetActionName(i + 8) = Get_Input_String(166, 313, True)
            GetActionName(i + 9) = Get_Input_String(167, 323, True)
            GetActionName(i + 10) = Get_Input_String(168, 333, True)
            GetActionName(i + 11) = "Digital input 5"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"
            ' Block 6, 96 to 111, all Reserved.
            i = i + 16
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Reserved"
            GetActionName(i + 9) = "Reserved"
            GetActionName(i + 10) = "Reserved"
            GetActionName(i + 11) = "Reserved"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"
            ' Block 7, 112 to 127; light inputs 1 to 8 occupy 116 to 123.
            i = i + 16
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Light Input 1"
            GetActionName(i + 5) = "Light Input 2"
            GetActionName(i + 6) = "Light Input 3"
            GetActionName(i + 7) = "Light Input 4"
            GetActionName(i + 8) = "Light Input 5"
            GetActionName(i + 9) = "Light Input 6"
            GetActionName(i + 10) = "Light Input 7"
            GetActionName(i + 11) = "Light Input 8"
            GetActionName(i + 12) = "Reserved"
            GetActionName(i + 13) = "Reserved"
            GetActionName(i + 14) = "Reserved"
            GetActionName(i + 15) = "Reserved"
            ' Block 8, 128 to 143, the last block. 143 is the highest index the ReDim above
            ' allows, so adding a block needs a larger bound there.
            i = i + 16
            GetActionName(i + 0) = "Reserved"
            GetActionName(i + 1) = "Reserved"
            GetActionName(i + 2) = "Reserved"
            GetActionName(i + 3) = "Reserved"
            GetActionName(i + 4) = "Reserved"
            GetActionName(i + 5) = "Reserved"
            GetActionName(i + 6) = "Reserved"
            GetActionName(i + 7) = "Reserved"
            GetActionName(i + 8) = "Light Output 1"
            GetActionName(i + 9) = "Light Output 2"
            GetActionName(i + 10) = "Light Output 3"
            GetActionName(i + 11) = "Light Output 4"
            GetActionName(i + 12) = "Light Output 5"
            GetActionName(i + 13) = "Light Output 6"
            GetActionName(i + 14) = "Light Output 7"
            GetActionName(i + 15) = "Light Output 8"
        End If
    End Sub

    ''' <summary>
    ''' Fills GetName with one name per parameter slot, in the same index order InitConfig_Init uses
    ''' for the defaults. Both branches name the same slots. Groups of related slots are laid out by
    ''' loops, so each loop's start offset and count fix where the next group begins.
    ''' </summary>
    Public Sub Fun_Name_init()
        Dim i As Integer = 0
        ' Same bound as InitConfig, so the two arrays have equal length. The last loop writes
        ' index 446, which must therefore lie within ALC700_PY1 - 1.
        ReDim GetName(ALC700_PY1 - 1)
        ' 0 selects the Chinese names and 1 the English ones; any other value leaves every slot
        ' Nothing after the ReDim.
        If InitValue(1) = 0 Then
            ' i stays 0 for the whole branch, so every offset written as i + N is the absolute
            ' slot index N.
            i = 0
            GetName(i + 0) = "模块地址"
            GetName(i + 1) = "油压低警告阈值"
            GetName(i + 2) = "油压低停机阈值"
            GetName(i + 3) = "温度高警告阈值"
            GetName(i + 4) = "温度高停机阈值"
            GetName(i + 5) = "燃油位低警告阈值"
            GetName(i + 6) = "开机延时"
            GetName(i + 7) = "预热时间"
            GetName(i + 8) = "起动时间"
            GetName(i + 9) = "起动间隔时间"
            GetName(i + 10) = "安全运行时间"
            GetName(i + 11) = "超速停机延时"
            GetName(i + 12) = "开机怠速时间"
            GetName(i + 13) = "高速暖机时间"
            GetName(i + 14) = "燃油位低停机阈值"
            GetName(i + 15) = "音箱报警时间"
            GetName(i + 16) = "高速散热时间"
            GetName(i + 17) = "停机怠速时间"
            GetName(i + 18) = "得电停机时间"
            GetName(i + 19) = "机组停稳时间"
            GetName(i + 20) = "发电瞬变延时"
            GetName(i + 21) = "灯塔总数"
            GetName(i + 22) = "灯输出间隔时间"
            GetName(i + 23) = "发动机额定转速"
            GetName(i + 24) = "发电额定频率"
            GetName(i + 25) = "发电额定电压"
            GetName(i + 26) = "发电欠压停机阈值"
            GetName(i + 27) = "发电欠压警告阈值"
            GetName(i + 28) = "发电过压警告阈值"
            GetName(i + 29) = "发电过压停机阈值"
            GetName(i + 30) = "发电欠频停机阈值"
            GetName(i + 31) = "发电欠频警告阈值"
            GetName(i + 32) = "发电过频警告阈值"
            GetName(i + 33) = "发电过频停机阈值"
            GetName(i + 34) = "发电过流百分比"
            GetName(i + 35) = "发动机齿数"
            GetName(i + 36) = "欠速停机阈值"
            GetName(i + 37) = "欠速警告阈值"
            GetName(i + 38) = "超速警告阈值"
            GetName(i + 39) = "超速停机阈值"
            GetName(i + 40) = "超速过冲比"
            GetName(i + 41) = "电池欠压警告阈值"
            GetName(i + 42) = "电池过压警告阈值"
            GetName(i + 43) = "充电失败警告阈值"
            GetName(i + 44) = "语言选择"
            GetName(i + 45) = "口令设置"
            GetName(i + 46) = "发电机极数"
            GetName(i + 47) = "发电类型"
            GetName(i + 48) = "电压互感器初级电压"
            GetName(i + 49) = "电压互感器次级电压"
            GetName(i + 50) = "起动成功直流电压"
            GetName(i + 51) = "起动次数"
            GetName(i + 52) = "快速带载使能"
            GetName(i + 53) = "电池额定电压"
            GetName(i + 54) = "油压传感器曲线类型"
            Dim j As Integer
            ' Each sensor curve takes 33 slots: a curve-type slot, 16 value points, then 16
            ' resistance points. Here j = 0 writes point 0 to slots 55 and 71, and j = 15 writes
            ' 70 and 86. The Chinese point labels count from 0.
            For j = 0 To 15
                GetName(i + 55 + j) = "油压传感器第" & j & "点压力值"
                GetName(i + 71 + j) = "油压传感器第" & j & "点电阻值"
            Next
            ' The next curve starts at 54 + 33 = 87. The fuel curve below starts at 87 + 33 = 120,
            ' and its resistance points end at 152.
            GetName(i + 87) = "温度传感器曲线类型"
            Dim k As Integer
            For k = 0 To 15
                GetName(i + 88 + k) = "温度传感器第" & k & "点温度值"
                GetName(i + 104 + k) = "温度传感器第" & k & "点电阻值"
            Next
            GetName(i + 120) = "燃油位传感器曲线类型"
            Dim m As Integer
            For m = 0 To 15
                GetName(i + 121 + m) = "燃油位传感器第" & m & "点液位值"
                GetName(i + 137 + m) = "燃油位传感器第" & m & "点电阻值"
            Next
            ' 153 to 158 and 159 to 164 are six input and six output configuration slots.
            GetName(i + 153) = "输入口1配置"
            GetName(i + 154) = "输入口2配置"
            GetName(i + 155) = "输入口3配置"
            GetName(i + 156) = "输入口4配置"
            GetName(i + 157) = "输入口5配置"
            GetName(i + 158) = "输入口6配置"
            GetName(i + 159) = "输出口1配置"
            GetName(i + 160) = "输出口2配置"
            GetName(i + 161) = "输出口3配置"
            GetName(i + 162) = "输出口4配置"
            GetName(i + 163) = "输出口5配置"
            GetName(i + 164) = "输出口6配置"
            ' 165 to 168 are the slots AlarmName passes as the first argument to Get_Input_String.
            GetName(i + 165) = "输入口1配置内容"
            GetName(i + 166) = "输入口2配置内容"
            GetName(i + 167) = "输入口3配置内容"
            GetName(i + 168) = "输入口4配置内容"
            GetName(i + 169) = "油压警告返回值"
            GetName(i + 170) = "温度警告返回值"
            GetName(i + 171) = "电池欠压延时值"
            GetName(i + 172) = "电池过压延时值"
            GetName(i + 173) = "燃油位低警告返回值"
            GetName(i + 174) = "开关分闸脉冲时间"
            GetName(i + 175) = "输入口1延时"
            GetName(i + 176) = "输入口2延时"
            GetName(i + 177) = "输入口3延时"
            GetName(i + 178) = "输入口4延时"
            GetName(i + 179) = "发电带载电压值"
            GetName(i + 180) = "发电过压正常返回值"
            GetName(i + 181) = "发电带载频率值"
            GetName(i + 182) = "发电过频正常返回值"
            GetName(i + 183) = "电流互感器变比"
            GetName(i + 184) = "发电额定电流"
            GetName(i + 185) = "过流延时倍率"
            GetName(i + 186) = "过流动作类型"
            GetName(i + 187) = "起动成功频率"
            GetName(i + 188) = "起动成功转速"
            GetName(i + 189) = "起动成功油压"
            GetName(i + 190) = "欠速正常返回值"
            GetName(i + 191) = "超速正常返回值"
            GetName(i + 192) = "转速信号丢失动作"
            GetName(i + 193) = "电池欠压正常返回值"
            GetName(i + 194) = "电池过压正常返回值"
            GetName(i + 195) = "起动成功条件"
            GetName(i + 196) = "控制器类型"
            GetName(i + 197) = "起动油压检测使能"
            GetName(i + 198) = "燃油泵开液位值"
            GetName(i + 199) = "燃油泵关液位值"
            GetName(i + 200) = "定时开机模式选择"
            GetName(i + 201) = "定时开机日"
            GetName(i + 202) = "定时开始时间"
            GetName(i + 203) = "定时持续运行时间"
            GetName(i + 204) = "灯输入口配置"
            GetName(i + 205) = "短信模块使能"
            Dim l As Integer
            ' l runs from 1 to 20 so the label number starts at 1, while l - 1 keeps the slots at
            ' 206 to 225.
            For l = 1 To 20
                GetName(i + 206 + l - 1) = "机组描述字符串" & l
            Next
            ' Five numbers of four slots each, 226 to 245.
            GetName(i + 226) = "报警电话号码1_1"
            GetName(i + 227) = "报警电话号码1_2"
            GetName(i + 228) = "报警电话号码1_3"
            GetName(i + 229) = "报警电话号码1_4"
            GetName(i + 230) = "报警电话号码2_1"
            GetName(i + 231) = "报警电话号码2_2"
            GetName(i + 232) = "报警电话号码2_3"
            GetName(i + 233) = "报警电话号码2_4"
            GetName(i + 234) = "报警电话号码3_1"
            GetName(i + 235) = "报警电话号码3_2"
            GetName(i + 236) = "报警电话号码3_3"
            GetName(i + 237) = "报警电话号码3_4"
            GetName(i + 238) = "报警电话号码4_1"
            GetName(i + 239) = "报警电话号码4_2"
            GetName(i + 240) = "报警电话号码4_3"
            GetName(i + 241) = "报警电话号码4_4"
            GetName(i + 242) = "报警电话号码5_1"
            GetName(i + 243) = "报警电话号码5_2"
            GetName(i + 244) = "报警电话号码5_3"
            GetName(i + 245) = "报警电话号码5_4"
            ' The programmable sensor repeats the 33-slot curve layout, from 246 to 278.
            GetName(i + 246) = "可编程传感器曲线类型"
            Dim n As Integer
            For n = 0 To 15
                GetName(i + 247 + n) = "可编程传感器第" & n & "点数值"
                GetName(i + 263 + n) = "可编程传感器第" & n & "点电阻值"
            Next
            GetName(i + 279) = "可编程传感器下限警告值"
            GetName(i + 280) = "可编程传感器下限停机阈值"
            GetName(i + 281) = "可编程传感器下限警告返回值"
            GetName(i + 282) = "可编程传感器上限警告值"
            GetName(i + 283) = "可编程传感器上限停机阈值"
            GetName(i + 284) = "可编程传感器上限警告返回值"
            GetName(i + 285) = "可编程传感器类型"
            GetName(i + 286) = "城市选择"
            GetName(i + 287) = "日出日落时间延时"
            GetName(i + 288) = "城市经度(°)"
            GetName(i + 289) = "城市经度(')"
            GetName(i + 290) = "城市纬度(°)"
            GetName(i + 291) = "城市纬度(')"
            GetName(i + 292) = "城市时区"
            Dim o As Integer
            ' Five groups of ten label slots run from 293 to 342; 293, 303, 313, 323 and 333 are
            ' the start indices used with Get_Str_Name, Get_Input_String and Set_Str_Name. In VB,
            ' + binds tighter than &, so o + 1 is added before concatenation: o = 0 yields a name
            ' ending in 1, not 01.
            For o = 0 To 9
                GetName(i + 293 + o) = "可编程传感器字符串" & o + 1
                GetName(i + 303 + o) = "输入口1字符串" & o + 1
                GetName(i + 313 + o) = "输入口2字符串" & o + 1
                GetName(i + 323 + o) = "输入口3字符串" & o + 1
                GetName(i + 333 + o) = "输入口4字符串" & o + 1
            Next
            Dim p As Integer
            ' Three slots per entry: p = 0 writes 343 to 345 and p = 15 writes 388 to 390, leaving
            ' 391 as the next free slot.
            For p = 0 To 15
                GetName(i + 343 + p * 3) = "自定义开机日" & p + 1
                GetName(i + 344 + p * 3) = "自定义开机时间" & p + 1
                GetName(i + 345 + p * 3) = "自定义运行时间" & p + 1
            Next
            GetName(i + 391) = "灯输入口工作模式"
            GetName(i + 392) = "电池欠压开机模式"
            GetName(i + 393) = "电池欠压开机阈值"
            GetName(i + 394) = "电池欠压开机时间"
            GetName(i + 395) = "蓄电池组欠压开机模式"
            GetName(i + 396) = "蓄电池组欠压开机阈值"
            GetName(i + 397) = "蓄电池组正常停机阈值"
            GetName(i + 398) = "模块上电模式"
            Dim q As Integer
            ' q starts at 4 because 395 + 0 to 395 + 3 (slots 395 to 398) already hold named
            ' entries; q = 4 to 51 marks 399 to 446 as reserved.
            For q = 4 To 51
                GetName(i + 395 + q) = "保留"
            Next
        ElseIf InitValue(1) = 1 Then
            GetName(i + 0) = "Module ID"
            GetName(i + 1) = "Low Oil Pressure Warn Setval(kPa)"
            GetName(i + 2) = "Low Oil Pressure Shutdown Setval(kPa)"
            GetName(i + 3) = "High Temperature Warn Setval(°C)"
            GetName(i + 4) = "High Temperature Shutdown Setval(°C)"
            GetName(i + 5) = "Low Fuel Level Warn Setval(%)"
            GetName(i + 6) = "Start Delay(s)"
            GetName(i + 7) = "Pre-heating Delay(s)"
            GetName(i + 8) = "Crank Time(s)"
            GetName(i + 9) = "Crank Reset Time(s)"
            GetName(i + 10) = "Safe Time(s)"
            GetName(i + 11) = "Over Speed Shutdown Setval(s)"
            GetName(i + 12) = "Start Idle Time(s)"
            GetName(i + 13) = "Warm Up Time(s)"
            GetName(i + 14) = "Low Fuel Level Shutdown Setval(%)"
            GetName(i + 15) = "Audible Alarm Time(s)"
            GetName(i + 16) = "Cool Time(s)"
            GetName(i + 17) = "Stop Idle Time(s)"
            GetName(i + 18) = "ETS Hold Time(s)"
            GetName(i + 19) = "Wait Stop Time(s)"
            GetName(i + 20) = "Gen.transient delay(s)"
            GetName(i + 21) = "Light Num(s)"
            GetName(i + 22) = "Lights On Interval(s)"
            GetName(i + 23) = "Engine Rated Speed(r/min)"
            GetName(i + 24) = "Gen Rated Frequency(Hz)"
            GetName(i + 25) = "Gen Rated Voltage(V)"
            GetName(i + 26) = "Under Voltage Shutdown(V)"
            GetName(i + 27) = "Under Voltage Warn(V)"
            GetName(i + 28) = "Over Voltage Warn(V)"
            GetName(i + 29) = "Over Voltage Shutdown(V)"
            GetName(i + 30) = "Under Frequency Shutdown(Hz)"
            GetName(i + 31) = "Under Frequency Warn(Hz)"
            GetName(i + 32) = "Over Frequency Warn(Hz)"
            GetName(i + 33) = "Over Frequency Shutdown(Hz)"
            GetName(i + 34) = "Over Current(%)"
            GetName(i + 35) = "Flywheel Teeth"
            GetName(i + 36) = "Under Speed Shutdown SetVal(%)"
            GetName(i + 37) = "Under Speed Warn SetVal(%)"
            GetName(i + 38) = "Over Speed Warn SetVal(%)"
            GetName(i + 39) = "Over Speed Shutdown SetVal(%)"
            GetName(i + 40) = "OverSpeed OverShoot(%)"
            GetName(i + 41) = "Battery Under Voltage Warn SetVal(%)"
            GetName(i + 42) = "Battery Over Voltage Warn SetVal(%)"
            GetName(i + 43) = "Charge Fail SetVal(%)"
            GetName(i + 44) = "Language Select"
            GetName(i + 45) = "Password"
            GetName(i + 46) = "Poles"
            GetName(i + 47) = "Generator Type"
            GetName(i + 48) = "PT Primary(V)"
            GetName(i + 49) = "PT Secondary(V)"
            GetName(i + 50) = "Disconnect DC Voltage(V)"
            GetName(i + 51) = "Crank Num"
            GetName(i + 52) = "Enable fast loading feature"
            GetName(i + 53) = "Battery Rated Voltage(V)"
            GetName(i + 54) = "Oil Pressure Sensor Curve Type"
            Dim j As Integer
            ' Same 55 to 86 layout as the Chinese loop, with Y for the value points and X for the
            ' resistance points.
            For j = 0 To 15
                GetName(i + 55 + j) = "Oil Pressure Y" & j & " resistance"
                GetName(i + 71 + j) = "Oil Pressure X" & j & " resistance"
            Next
            GetName(i + 87) = "Engine Temperature Sensor Curve Type"
            Dim k As Integer
            For k = 0 To 15
                GetName(i + 88 + k) = "Engine Temperature Y" & k & " resistance"
                GetName(i + 104 + k) = "Engine Temperature X" & k & " resistance"
            Next
            GetName(i + 120) = "Fuel Level Sensor Curve Type"
            Dim m As Integer
            For m = 0 To 15
                GetName(i + 121 + m) = "Fuel Level Y" & m & " resistance"
                GetName(i + 137 + m) = "Fuel Level X" & m & " resistance"
            Next
            ' Slots 157, 158, 163 and 164 are Reserved here, while the Chinese branch names them
            ' as inputs 5 and 6 and outputs 5 and 6.
            GetName(i + 153) = "Inpute Config 1"
            GetName(i + 154) = "Inpute Config 2"
            GetName(i + 155) = "Inpute Config 3"
            GetName(i + 156) = "Inpute Config 4"
            GetName(i + 157) = "Reserved"
            GetName(i + 158) = "Reserved"
            GetName(i + 159) = "Outpute Config 1"
            GetName(i + 160) = "Outpute Config 2"
            GetName(i + 161) = "Outpute Config 3"
            GetName(i + 162) = "Outpute Config 4"
            GetName(i + 163) = "Reserved"
            GetName(i + 164) = "Reserved"
            GetName(i + 165) = "Inpute Settings 1"
            GetName(i + 166) = "Inpute Settings 2"
            GetName(i + 167) = "Inpute Settings 3"
            GetName(i + 168) = "Inpute Settings 4"
            GetName(i + 169) = "Low Oil Pressure Warn Return(kPa)"
            GetName(i + 170) = "High Engine Temperature Warn Return(°C)"
            GetName(i + 171) = "Battery Under Voltage Warn Delay(s)"
            GetName(i + 172) = "Battery Over Voltage Warn Delay(s)"
            GetName(i + 173) = "Low Fuel Level Warn Return(%)"
            GetName(i + 174) = "Reserved"
            GetName(i + 175) = "Inpute 1 Delay"
            GetName(i + 176) = "Inpute 2 Delay"
            GetName(i + 177) = "Inpute 3 Delay"
            GetName(i + 178) = "Inpute 4 Delay"
            GetName(i + 179) = "Gen Voltage On Load(V)"
            GetName(i + 180) = "Over Voltage Warn Return(V)"
            GetName(i + 181) = "Gen Frequency On Load(Hz)"
            GetName(i + 182) = "Over Frequency Warn Return(Hz)"
            GetName(i + 183) = "Current Transform"
            GetName(i + 184) = "Gen Rated Current"
            GetName(i + 185) = "Over Current Multiply"
            GetName(i + 186) = "Over Current Action"
            GetName(i + 187) = "Disconnect Frequency(Hz)"
            GetName(i + 188) = "Disconnect Speed(%)"
            GetName(i + 189) = "Disconnect Oil Pressure(kPa)"
            GetName(i + 190) = "Under Speed Warn Return(%)"
            GetName(i + 191) = "Over Speed Warn Return(%)"
            ' The doubled quote is VB's escape, so this name ends with one literal quote
            ' character.
            GetName(i + 192) = "Lost Speed Act"""
            GetName(i + 193) = "Battery Under Voltage Warn Return(%)"
            GetName(i + 194) = "Battery Over Voltage Warn Return(%)"
            GetName(i + 195) = "Disconnect Condition"
            GetName(i + 196) = "Moudel Type"
            GetName(i + 197) = "Disconnect Oil Pressure Checked"
            GetName(i + 198) = "Fuel contorl work setval(%)"
            GetName(i + 199) = "Fuel contorl rest setval(%)"
            GetName(i + 200) = "Timer Start Mode Select"
            GetName(i + 201) = "The Day Of Timer Start"
            GetName(i + 202) = "Timer Start"
            GetName(i + 203) = "Run duration"
            GetName(i + 204) = "Light Config"
            GetName(i + 205) = "Enable SMS"
            Dim l As Integer
            For l = 1 To 20
                GetName(i + 206 + l - 1) = "Gen Label" & l
            Next
            GetName(i + 226) = "Telephone Number 1_1"
            GetName(i + 227) = "Telephone Number 1_2"
            GetName(i + 228) = "Telephone Number 1_3"
            GetName(i + 229) = "Telephone Number 1_4"
            GetName(i + 230) = "Telephone Number 2_1"
            GetName(i + 231) = "Telephone Number 2_2"
            GetName(i + 232) = "Telephone Number 2_3"
            GetName(i + 233) = "Telephone Number 2_4"
            GetName(i + 234) = "Telephone Number 3_1"
            GetName(i + 235) = "Telephone Number 3_2"
            GetName(i + 236) = "Telephone Number 3_3"
            GetName(i + 237) = "Telephone Number 3_4"
            GetName(i + 238) = "Telephone Number 4_1"
            GetName(i + 239) = "Telephone Number 4_2"
            GetName(i + 240) = "Telephone Number 4_3"
            GetName(i + 241) = "Telephone Number 4_4"
            GetName(i + 242) = "Telephone Number 5_1"
            GetName(i + 243) = "Telephone Number 5_2"
            GetName(i + 244) = "Telephone Number 5_3"
            GetName(i + 245) = "Telephone Number 5_4"
            GetName(i + 246) = "Config Sensor"
            Dim n As Integer
            For n = 0 To 15
                GetName(i + 247 + n) = "Config sensor Y" & n & " resistance"
                GetName(i + 263 + n) = "Config sensor X" & n & " resistance"
            Next
            GetName(i + 279) = "Config sensor low warn"
            GetName(i + 280) = "Config sensor low shutdown"
            GetName(i + 281) = "Config sensor low warn return"
            GetName(i + 282) = "Config sensor high warn"
            GetName(i + 283) = "Config sensor high shutdown"
            GetName(i + 284) = "Config sensor high warn return"
            GetName(i + 285) = "Config sensor type"
            GetName(i + 286) = "City Select"
            GetName(i + 287) = "Sunrise/set Delay(s)"
            GetName(i + 288) = "Longitude(°)"
            GetName(i + 289) = "Longitude:(')"
            GetName(i + 290) = "Latitude(°)"
            GetName(i + 291) = "Latitude(')"
            GetName(i + 292) = "Timezone"
            Dim o As Integer
            ' o runs from 1 to 10 with o - 1 in the index, which fills the same 293 to 342 slots
            ' as the Chinese loop over 0 to 9.
            For o = 1 To 10
                GetName(i + 293 + o - 1) = "Config Sensor Label " & o
                GetName(i + 303 + o - 1) = "Input 1 Label " & o
                GetName(i + 313 + o - 1) = "Input 2 Label " & o
                GetName(i + 323 + o - 1) = "Input 3 Label " & o
                GetName(i + 333 + o - 1) = "Input 4 Label " & o
            Next
            Dim p As Integer
            For p = 0 To 15
                GetName(i + 343 + p * 3) = "Custom Start Day " & p + 1
                GetName(i + 344 + p * 3) = "Custom Start Time " & p + 1
                GetName(i + 345 + p * 3) = "Custom Run Time " & p + 1
            Next
            GetName(i + 391) = "Light Input Work Mode"
            GetName(i + 392) = "Battery Low Voltage Start Mode"
            GetName(i + 393) = "Battery Low Voltage SetVal"
            GetName(i + 394) = "Run Time"
            GetName(i + 395) = "Battery Bank Low Voltage Start Mode"
            GetName(i + 396) = "Battery Bank Low Voltage Start SetVal"
            GetName(i + 397) = "Battery Bank Normal Stop SetVal"
            GetName(i + 398) = "Module Power On Mode"
            Dim q As Integer
            ' Same 399 to 446 reserved range as the Chinese branch.
            For q = 4 To 51
                GetName(i + 395 + q) = "Reserved"
            Next
        End If
    End Sub

    ''' <summary>
    ''' i is incremented before it is returned, so InitConfig(ADD_SELF(i)) writes the slot after the
    ''' previous one. InitConfig(0) is written directly first, so the Nth call lands on index N.
    ''' Returning the old value instead would overwrite index 0 and put every default one slot low.
    ''' </summary>
    Public Function ADD_SELF(ByRef i As Integer) As Integer
        ' i is ByRef, so every InitConfig(ADD_SELF(i)) line shares one running counter in the
        ' caller. With ByVal, each call would return 1 and keep overwriting slot 1.
        i = i + 1
        Return i
    End Function
    ''' <summary>
    ''' Writes the factory default of every InitConfig slot purely by position: each
    ''' InitConfig(ADD_SELF(i)) line takes the next index, so the value at index N lines up with
    ''' GetName(N). For example, the 45th ADD_SELF write stores 1234 in the slot named Password, and
    ''' the write that stores 708 or 704 fills controller-type slot 196. Inserting or deleting one
    ''' line shifts every later default. Each model-dependent If/Else must write exactly one value
    ''' in either branch to keep that alignment.
    ''' </summary>
    Public Sub InitConfig_Init()
        Dim i As Integer = 0
        ' Same size as GetName; the table below writes every index from 0 to 446.
        ReDim InitConfig(ALC700_PY1 - 1)
        InitConfig(i) = 1
        ' First ADD_SELF write, index 1: 124 under the low oil pressure warning name. Writes run
        ' straight on up to index 20.
        InitConfig(ADD_SELF(i)) = 124
        InitConfig(ADD_SELF(i)) = 103
        InitConfig(ADD_SELF(i)) = 90
        InitConfig(ADD_SELF(i)) = 95
        InitConfig(ADD_SELF(i)) = 10
        InitConfig(ADD_SELF(i)) = 5
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 5
        InitConfig(ADD_SELF(i)) = 10
        InitConfig(ADD_SELF(i)) = 10
        InitConfig(ADD_SELF(i)) = 2
        InitConfig(ADD_SELF(i)) = 10
        InitConfig(ADD_SELF(i)) = 30
        InitConfig(ADD_SELF(i)) = 32773
        InitConfig(ADD_SELF(i)) = 30
        InitConfig(ADD_SELF(i)) = 60
        InitConfig(ADD_SELF(i)) = 10
        InitConfig(ADD_SELF(i)) = 20
        InitConfig(ADD_SELF(i)) = 30
        InitConfig(ADD_SELF(i)) = 50
        ' Index 21, the light count slot: 8 when InitValue(0) is "ALC708", otherwise 4.
        If InitValue(0) = "ALC708" Then
            InitConfig(ADD_SELF(i)) = 8
        Else
            InitConfig(ADD_SELF(i)) = 4
        End If
        ' Index 22. The next write, 1500, is the rated engine speed at 23, and the 220 two writes
        ' later is the rated voltage at 25.
        InitConfig(ADD_SELF(i)) = 2
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 500
        InitConfig(ADD_SELF(i)) = 220
        InitConfig(ADD_SELF(i)) = 84
        InitConfig(ADD_SELF(i)) = 89
        InitConfig(ADD_SELF(i)) = 120
        InitConfig(ADD_SELF(i)) = 124
        InitConfig(ADD_SELF(i)) = 80
        InitConfig(ADD_SELF(i)) = 84
        InitConfig(ADD_SELF(i)) = 110
        InitConfig(ADD_SELF(i)) = 114
        InitConfig(ADD_SELF(i)) = 100
        InitConfig(ADD_SELF(i)) = 118
        InitConfig(ADD_SELF(i)) = 85
        InitConfig(ADD_SELF(i)) = 32858
        InitConfig(ADD_SELF(i)) = 32878
        InitConfig(ADD_SELF(i)) = 114
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 33
        InitConfig(ADD_SELF(i)) = 138
        InitConfig(ADD_SELF(i)) = 60
        InitConfig(ADD_SELF(i)) = 0
        ' Index 45, the password slot.
        InitConfig(ADD_SELF(i)) = 1234
        InitConfig(ADD_SELF(i)) = 4
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 100
        InitConfig(ADD_SELF(i)) = 100
        InitConfig(ADD_SELF(i)) = 20
        InitConfig(ADD_SELF(i)) = 3
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 240
        ' Index 54, the oil pressure curve type. The next 16 writes are its value points at 55 to
        ' 70, rising from 0 to 1500.
        InitConfig(ADD_SELF(i)) = 4
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 260
        InitConfig(ADD_SELF(i)) = 350
        InitConfig(ADD_SELF(i)) = 490
        InitConfig(ADD_SELF(i)) = 610
        InitConfig(ADD_SELF(i)) = 730
        InitConfig(ADD_SELF(i)) = 870
        InitConfig(ADD_SELF(i)) = 1020
        InitConfig(ADD_SELF(i)) = 1180
        InitConfig(ADD_SELF(i)) = 1360
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        ' Resistance points 71 to 86 run from 0 to 240 in steps of 16; each pairs with the value
        ' point written 16 writes earlier.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 16
        InitConfig(ADD_SELF(i)) = 32
        InitConfig(ADD_SELF(i)) = 48
        InitConfig(ADD_SELF(i)) = 64
        InitConfig(ADD_SELF(i)) = 80
        InitConfig(ADD_SELF(i)) = 96
        InitConfig(ADD_SELF(i)) = 112
        InitConfig(ADD_SELF(i)) = 128
        InitConfig(ADD_SELF(i)) = 144
        InitConfig(ADD_SELF(i)) = 160
        InitConfig(ADD_SELF(i)) = 176
        InitConfig(ADD_SELF(i)) = 192
        InitConfig(ADD_SELF(i)) = 208
        InitConfig(ADD_SELF(i)) = 224
        InitConfig(ADD_SELF(i)) = 240
        ' Index 87, the temperature curve type. The 16 values that follow (88 to 103) fall from
        ' 163 to 35.
        InitConfig(ADD_SELF(i)) = 3
        InitConfig(ADD_SELF(i)) = 163
        InitConfig(ADD_SELF(i)) = 110
        InitConfig(ADD_SELF(i)) = 85
        InitConfig(ADD_SELF(i)) = 73
        InitConfig(ADD_SELF(i)) = 64
        InitConfig(ADD_SELF(i)) = 56
        InitConfig(ADD_SELF(i)) = 53
        InitConfig(ADD_SELF(i)) = 48
        InitConfig(ADD_SELF(i)) = 44
        InitConfig(ADD_SELF(i)) = 41
        InitConfig(ADD_SELF(i)) = 39
        InitConfig(ADD_SELF(i)) = 37
        InitConfig(ADD_SELF(i)) = 36
        InitConfig(ADD_SELF(i)) = 35
        InitConfig(ADD_SELF(i)) = 35
        InitConfig(ADD_SELF(i)) = 35
        ' Temperature resistance points 104 to 119 run from 0 to 480 in steps of 32.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 32
        InitConfig(ADD_SELF(i)) = 64
        InitConfig(ADD_SELF(i)) = 96
        InitConfig(ADD_SELF(i)) = 128
        InitConfig(ADD_SELF(i)) = 160
        InitConfig(ADD_SELF(i)) = 192
        InitConfig(ADD_SELF(i)) = 224
        InitConfig(ADD_SELF(i)) = 256
        InitConfig(ADD_SELF(i)) = 288
        InitConfig(ADD_SELF(i)) = 320
        InitConfig(ADD_SELF(i)) = 352
        InitConfig(ADD_SELF(i)) = 384
        InitConfig(ADD_SELF(i)) = 416
        InitConfig(ADD_SELF(i)) = 448
        InitConfig(ADD_SELF(i)) = 480
        ' Index 120, the fuel level curve type; its values sit at 121 to 136, rising from 0 to
        ' 255.
        InitConfig(ADD_SELF(i)) = 3
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 14
        InitConfig(ADD_SELF(i)) = 32
        InitConfig(ADD_SELF(i)) = 51
        InitConfig(ADD_SELF(i)) = 69
        InitConfig(ADD_SELF(i)) = 88
        InitConfig(ADD_SELF(i)) = 107
        InitConfig(ADD_SELF(i)) = 126
        InitConfig(ADD_SELF(i)) = 145
        InitConfig(ADD_SELF(i)) = 163
        InitConfig(ADD_SELF(i)) = 182
        InitConfig(ADD_SELF(i)) = 201
        InitConfig(ADD_SELF(i)) = 220
        InitConfig(ADD_SELF(i)) = 239
        InitConfig(ADD_SELF(i)) = 255
        InitConfig(ADD_SELF(i)) = 255
        ' Fuel resistance points 137 to 152 use the same 0 to 480 steps as the temperature curve.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 32
        InitConfig(ADD_SELF(i)) = 64
        InitConfig(ADD_SELF(i)) = 96
        InitConfig(ADD_SELF(i)) = 128
        InitConfig(ADD_SELF(i)) = 160
        InitConfig(ADD_SELF(i)) = 192
        InitConfig(ADD_SELF(i)) = 224
        InitConfig(ADD_SELF(i)) = 256
        InitConfig(ADD_SELF(i)) = 288
        InitConfig(ADD_SELF(i)) = 320
        InitConfig(ADD_SELF(i)) = 352
        InitConfig(ADD_SELF(i)) = 384
        InitConfig(ADD_SELF(i)) = 416
        InitConfig(ADD_SELF(i)) = 448
        InitConfig(ADD_SELF(i)) = 480
        ' Indices 153 to 158, the six input configuration slots.
        InitConfig(ADD_SELF(i)) = 12800
        InitConfig(ADD_SELF(i)) = 12800
        InitConfig(ADD_SELF(i)) = 12800
        InitConfig(ADD_SELF(i)) = 4352
        InitConfig(ADD_SELF(i)) = 4608
        InitConfig(ADD_SELF(i)) = 4608
        ' Indices 159 to 164, the six output configuration slots.
        InitConfig(ADD_SELF(i)) = 66
        InitConfig(ADD_SELF(i)) = 20
        InitConfig(ADD_SELF(i)) = 85
        InitConfig(ADD_SELF(i)) = 86
        InitConfig(ADD_SELF(i)) = 12
        InitConfig(ADD_SELF(i)) = 32782
        ' Indices 165 to 168, the four input settings slots that AlarmName reads through
        ' Get_Input_String.
        InitConfig(ADD_SELF(i)) = 4
        InitConfig(ADD_SELF(i)) = 1
        InitConfig(ADD_SELF(i)) = 1
        InitConfig(ADD_SELF(i)) = 1
        ' From index 169 on come warning return values, delays and start-success settings, through
        ' index 195.
        InitConfig(ADD_SELF(i)) = 138
        InitConfig(ADD_SELF(i)) = 88
        InitConfig(ADD_SELF(i)) = 60
        InitConfig(ADD_SELF(i)) = 60
        InitConfig(ADD_SELF(i)) = 15
        InitConfig(ADD_SELF(i)) = 5
        InitConfig(ADD_SELF(i)) = 20
        InitConfig(ADD_SELF(i)) = 20
        InitConfig(ADD_SELF(i)) = 20
        InitConfig(ADD_SELF(i)) = 20
        InitConfig(ADD_SELF(i)) = 94
        InitConfig(ADD_SELF(i)) = 115
        InitConfig(ADD_SELF(i)) = 90
        InitConfig(ADD_SELF(i)) = 104
        InitConfig(ADD_SELF(i)) = 500
        InitConfig(ADD_SELF(i)) = 500
        InitConfig(ADD_SELF(i)) = 36
        InitConfig(ADD_SELF(i)) = 2
        InitConfig(ADD_SELF(i)) = 30
        InitConfig(ADD_SELF(i)) = 30
        InitConfig(ADD_SELF(i)) = 32968
        InitConfig(ADD_SELF(i)) = 32860
        InitConfig(ADD_SELF(i)) = 32876
        InitConfig(ADD_SELF(i)) = 1
        InitConfig(ADD_SELF(i)) = 38
        InitConfig(ADD_SELF(i)) = 133
        InitConfig(ADD_SELF(i)) = 3
        ' Index 196, the controller type slot: 708 when InitValue(0) is "ALC708", otherwise 704.
        If InitValue(0) = "ALC708" Then
            InitConfig(ADD_SELF(i)) = 708
        Else
            InitConfig(ADD_SELF(i)) = 704
        End If
        ' Index 197, the start oil pressure check enable; 198 and 199 hold the fuel pump on and
        ' off levels.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 32793
        InitConfig(ADD_SELF(i)) = 32843
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 1
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        InitConfig(ADD_SELF(i)) = 0
        ' Index 205, the SMS enable slot: 1 for "ALC708", 0 otherwise.
        If InitValue(0) = "ALC708" Then
            InitConfig(ADD_SELF(i)) = 1
        Else
            InitConfig(ADD_SELF(i)) = 0
        End If
        ' Indices 206 to 225, the twenty description-label slots, all given the same word 8224.
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        ' Indices 226 to 245, the twenty telephone number slots, all given 43690.
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        InitConfig(ADD_SELF(i)) = 43690
        ' Index 246, the programmable sensor curve type, set to 0. Its value points at 247 to 262
        ' and resistance points at 263 to 278 repeat the oil pressure curve defaults exactly.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 260
        InitConfig(ADD_SELF(i)) = 350
        InitConfig(ADD_SELF(i)) = 490
        InitConfig(ADD_SELF(i)) = 610
        InitConfig(ADD_SELF(i)) = 730
        InitConfig(ADD_SELF(i)) = 870
        InitConfig(ADD_SELF(i)) = 1020
        InitConfig(ADD_SELF(i)) = 1180
        InitConfig(ADD_SELF(i)) = 1360
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 1500
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 16
        InitConfig(ADD_SELF(i)) = 32
        InitConfig(ADD_SELF(i)) = 48
        InitConfig(ADD_SELF(i)) = 64
        InitConfig(ADD_SELF(i)) = 80
        InitConfig(ADD_SELF(i)) = 96
        InitConfig(ADD_SELF(i)) = 112
        InitConfig(ADD_SELF(i)) = 128
        InitConfig(ADD_SELF(i)) = 144
        InitConfig(ADD_SELF(i)) = 160
        InitConfig(ADD_SELF(i)) = 176
        InitConfig(ADD_SELF(i)) = 192
        InitConfig(ADD_SELF(i)) = 208
        InitConfig(ADD_SELF(i)) = 224
        InitConfig(ADD_SELF(i)) = 240
        ' Indices 279 to 285 hold low warn, low shutdown, low return, high warn, high shutdown and
        ' high return, then sensor type 0.
        InitConfig(ADD_SELF(i)) = 124
        InitConfig(ADD_SELF(i)) = 103
        InitConfig(ADD_SELF(i)) = 138
        InitConfig(ADD_SELF(i)) = 110
        InitConfig(ADD_SELF(i)) = 115
        InitConfig(ADD_SELF(i)) = 105
        InitConfig(ADD_SELF(i)) = 0
        ' Indices 286 to 292 hold the city, sunrise/sunset delay, longitude, latitude and time
        ' zone defaults.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 116
        InitConfig(ADD_SELF(i)) = 23
        InitConfig(ADD_SELF(i)) = 39
        InitConfig(ADD_SELF(i)) = 54
        InitConfig(ADD_SELF(i)) = 80
        ' Indices 293 to 302, the programmable sensor label block whose start index Set_Str_Name
        ' receives at the end of this method.
        InitConfig(ADD_SELF(i)) = 39040
        InitConfig(ADD_SELF(i)) = 39296
        InitConfig(ADD_SELF(i)) = 39552
        InitConfig(ADD_SELF(i)) = 8241
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        ' Indices 303 to 312, the input 1 label block, all 8224.
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        ' Indices 313 to 322, the input 2 label block.
        InitConfig(ADD_SELF(i)) = 2944
        InitConfig(ADD_SELF(i)) = 3200
        InitConfig(ADD_SELF(i)) = 13184
        InitConfig(ADD_SELF(i)) = 9344
        InitConfig(ADD_SELF(i)) = 9600
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        ' Indices 323 to 332, the input 3 label block.
        InitConfig(ADD_SELF(i)) = 3456
        InitConfig(ADD_SELF(i)) = 3712
        InitConfig(ADD_SELF(i)) = 10368
        InitConfig(ADD_SELF(i)) = 9344
        InitConfig(ADD_SELF(i)) = 9600
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        ' Indices 333 to 342, the input 4 label block.
        InitConfig(ADD_SELF(i)) = 2944
        InitConfig(ADD_SELF(i)) = 4224
        InitConfig(ADD_SELF(i)) = 10368
        InitConfig(ADD_SELF(i)) = 9344
        InitConfig(ADD_SELF(i)) = 9600
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        InitConfig(ADD_SELF(i)) = 8224
        ' Indices 343 to 390 hold 16 custom start entries of three slots each (day, time, run
        ' time). The first seven get day numbers 0 to 6 with 4638 and 3072; the remaining nine are
        ' zeroed.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        InitConfig(ADD_SELF(i)) = 1
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        InitConfig(ADD_SELF(i)) = 2
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        InitConfig(ADD_SELF(i)) = 3
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        InitConfig(ADD_SELF(i)) = 4
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        InitConfig(ADD_SELF(i)) = 5
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        InitConfig(ADD_SELF(i)) = 6
        InitConfig(ADD_SELF(i)) = 4638
        InitConfig(ADD_SELF(i)) = 3072
        ' Zeros fill 364 to 392: the last nine custom entries (364 to 390), then the light input
        ' work mode (391) and the battery low voltage start mode (392).
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        ' Index 393, the battery low voltage start threshold; the next write, 40, is its run time
        ' at 394.
        InitConfig(ADD_SELF(i)) = 80
        InitConfig(ADD_SELF(i)) = 40
        ' Indices 395 to 398 hold the battery bank start mode (0), bank start threshold (440),
        ' bank stop threshold (540) and power-on mode (1).
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 440
        InitConfig(ADD_SELF(i)) = 540
        InitConfig(ADD_SELF(i)) = 1
        ' Slots 399 to 446 are all zero. The last line of the table writes index 446, the highest
        ' slot ReDim InitConfig(ALC700_PY1 - 1) allows.
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0
        InitConfig(ADD_SELF(i)) = 0

        ' Default label text: 0 takes the Chinese strings, and any other value, not just 1, takes
        ' the English ones, unlike the two name routines above.
        If InitValue(1) = 0 Then
            ' Only the fourth sensor name is handed to Set_Str_Name; the first three are only
            ' stored in ParaSet.
            ParaSet.Sensor_String_C(0) = "发动机温度"
            ParaSet.Sensor_String_C(1) = "机油压力"
            ParaSet.Sensor_String_C(2) = "燃油位"
            ParaSet.Sensor_String_C(3) = "传感器1"
            ' 293 is the start of the programmable sensor label block; this call runs after the
            ' table has already written 293 to 302.
            Set_Str_Name(293, ParaSet.Sensor_String_C(3), 0)
            ' Input 1 gets an empty label, while inputs 2 to 4 get text.
            ParaSet.Inupt_String_C(0) = ""
            ParaSet.Inupt_String_C(1) = "水温高输入"
            ParaSet.Inupt_String_C(2) = "油压低输入"
            ParaSet.Inupt_String_C(3) = "水位低输入"
            ' 303, 313, 323 and 333 are the starts of the four input label blocks, the same values
            ' AlarmName passes as Get_Input_String's second argument.
            Set_Str_Name(303, ParaSet.Inupt_String_C(0), 0)
            Set_Str_Name(313, ParaSet.Inupt_String_C(1), 0)
            Set_Str_Name(323, ParaSet.Inupt_String_C(2), 0)
            Set_Str_Name(333, ParaSet.Inupt_String_C(3), 0)
        Else
            ' Same four sensor names and four input labels as the Chinese branch, stored in the _E
            ' arrays.
            ParaSet.Sensor_String_E(0) = "Engine Temperature"
            ParaSet.Sensor_String_E(1) = "Oil Pressure"
            ParaSet.Sensor_String_E(2) = "Fuel Level"
            ParaSet.Sensor_String_E(3) = "Sensor 1"
            Set_Str_Name(293, ParaSet.Sensor_String_E(3), 0)
            ParaSet.Inupt_String_E(0) = ""
            ParaSet.Inupt_String_E(1) = "High water temperature"
            ParaSet.Inupt_String_E(2) = "Low oil pressure"
            ParaSet.Inupt_String_E(3) = "Low water level"
            Set_Str_Name(303, ParaSet.Inupt_String_E(0), 0)
            Set_Str_Name(313, ParaSet.Inupt_String_E(1), 0)
            Set_Str_Name(323, ParaSet.Inupt_String_E(2), 0)
            Set_Str_Name(333, ParaSet.Inupt_String_E(3), 0)
        End If
    End Sub

    ''' <summary>
    ''' Assigns a category number to each action index in contiguous ranges; the boundaries
    ''' &amp;H20, &amp;H30 and &amp;H50 are multiples of 16, the block width used in AlarmName.
    ''' </summary>
    Public Sub HGM_Action_Init()
        ' 96 slots, 0 to 95. The loops write only 0 to 91, so 92 to 95 keep whatever default ReDim
        ' gives the element type.
        ReDim ActionType(95)

        Dim i As Integer = 0
        ' Indices 0 to 31 get 0.
        For i = 0 To &H1F
            ActionType(i) = 0
        Next
        ' Indices 32 to 47 get 1.
        For i = &H20 To &H2F
            ActionType(i) = 1
        Next
        ' Indices 48 to 79, two 16-slot ranges, get 3; no range gets 2.
        For i = &H30 To &H4F
            ActionType(i) = 3
        Next
        ' &H5B is 91, so this range is 80 to 91, twelve slots.
        For i = &H50 To &H5B
            ActionType(i) = 4
        Next
    End Sub
End Module
