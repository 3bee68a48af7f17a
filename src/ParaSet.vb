' Holds the program's fixed lookup tables: paired Chinese (_C) and English (_E) string arrays
' whose positions line up, so one index yields the same item's text in either language, plus a
' per-city table of Short values, point structures, and enums that give names to message and
' status-bit positions. Nothing here runs on its own; the arrays are Public fields of a Module and
' none is ReadOnly, so other code reads them directly by index and can also reassign or change
' them. The info_Text enum indexes info_Text_C and info_Text_E, so its member order and the order
' of those two arrays must stay in step. The import of System.Drawing.Point brings that
' structure's shared members into scope without qualification.
Imports System.Drawing.Point

''' <summary>
''' Being a Module, it needs no instance, and there is a single copy of each table shared by all
''' callers.
''' </summary>
Module ParaSet

    '市电
    Public MainsType_C() As String = New String() {"三相四线(3P4W)", "三相三线(3P3W)", "单相(1P2W)", "两相三线(2P3W)", "直流供电"}
    ''' <summary>
    ''' Both supply-type lists have five entries, so an index such as 2 picks single phase in either
    ''' language; a new supply type must go in at the same position in both arrays.
    ''' </summary>
    Public MainsType_E() As String = New String() {"3 phase,4 wire(3P4W)", "3 phase,3 wire(3P3W)", "Single phase,2 wire(1P2W)", "2 phase,3 wire(2P3W)", "DC Power"}
    '保护动作
    Public Action_C() As String = New String() {"指示", "警告", "报警停机", "跳闸停机"}
    ''' <summary>
    ''' Protection actions are 0 indication, 1 warning, 2 shutdown, and 3 trip and shutdown, with
    ''' the _C and _E texts at each index naming the same action.
    ''' </summary>
    Public Action_E() As String = New String() {"Indication", "Warn", "Shutdown", "ELE Trip"}
    '上电模式
    Public ShangDianModule_C() As String = New String() {"停机模式", "手动模式", "自动定时开机模式", "自动短信开机模式", "自动日出日落开机模式", "自动远程开机模式"}
    ''' <summary>
    ''' The six power-up modes run from 0 (stop) and 1 (manual) to 2–5, the automatic starts, which
    ''' differ only by trigger: timer, SMS, sunrise/sunset, or remote.
    ''' </summary>
    Public ShangDianModule_E() As String = New String() {"Stop Mode", "Manual Mode", " Auto Timer Mode", "Auto SMS Mode", "Auto SunRise/Set Mode", "Auto Remote Mode"}
    '监视模式
    Public JianShiModule_C() As String = New String() {"监控模式", "监视模式"}
    ''' <summary>
    ''' There are two entries: index 0 is the monitoring mode and index 1 is the watch mode.
    ''' </summary>
    Public JianShiModule_E() As String = New String() {"Monitor  Mode", "Watch Mode"}

    '语言
    Public Language_C() As String = New String() {"简体中文", "英文"}
    ''' <summary>
    ''' In the language list, 0 is Chinese and 1 is English; the _C copy holds those two names
    ''' written in Chinese.
    ''' </summary>
    Public Language_E() As String = New String() {"Chinese", "English"}

    '通讯
    Public Com_C() As String = New String() {"2400", "4800", "9600", "19200", "38400"}

    '延时方式
    Public DelayType_C() As String = New String() {"定时限延时", "反时限延时"}
    ''' <summary>
    ''' In the Chinese list, index 0 is the definite-time delay and index 1 is the inverse-time
    ''' delay; the English list labels the same two positions Unchange and Multiply.
    ''' </summary>
    Public DelayType_E() As String = New String() {"Unchange", "Multiply"}

    '带载
    Public DaiZai_C() As String = New String() {"不带载", "带载"}
    ''' <summary>
    ''' Index 0 means without load and index 1 means with load.
    ''' </summary>
    Public DaiZai_E() As String = New String() {"Not-Load", "Load"}

    '循环类型
    Public Cycle_C() As String = New String() {"每天", "每周", "每月", "自定义星期"}
    ''' <summary>
    ''' The repeat cycles are 0 daily, 1 weekly, 2 monthly, and 3 a custom set of weekdays.
    ''' </summary>
    Public Cycle_E() As String = New String() {"Daily", "Weekly", "Monthly", "Custom Week"}

    ''' <summary>
    ''' This pair holds exactly the same four entries, in the same order, as Cycle_C and Cycle_E, so
    ''' an index means the same cycle in whichever list is used; the lists are separate arrays, so a
    ''' change to one is not reflected in the other.
    ''' </summary>
    Public Timer_Mode_Select_C() As String = New String() {"每天", "每周", "每月", "自定义星期"}
    Public Timer_Mode_Select_E() As String = New String() {"Daily", "Weekly", "Monthly", "Custom Week"}


    '灯控制输入
    Public LInput_Select_C() As String = New String() {"灯反馈输入", "灯控制输入", "无效", "灯绝对控制输入"}
    ''' <summary>
    ''' In the lamp-input function choices, index 2 is the Invalid entry, which sits between the
    ''' control input and the absolute control input rather than at the end, so stored values depend
    ''' on these exact positions.
    ''' </summary>
    Public LInput_Select_E() As String = New String() {"Feedback input", "Control input", "Invalid", "Absolute Control input"}

    ''' <summary>
    ''' The low-battery start option is 0 invalid, 1 auto mode only, 2 manual mode only, or 3 both;
    ''' value 3 covers the cases of 1 and 2 together.
    ''' </summary>
    Public UBattery_Start_C() As String = New String() {"无效", "自动模式下有效", "手动模式下有效", "手自动模式下有效"}
    Public UBattery_Start_E() As String = New String() {"Invalid", "Auto Mode Active", "Manual Mode Active", "Auto And Manual Mode Active"}

    ''' <summary>
    ''' The seven weekdays start at Sunday, the same order as the DayOfWeek enumeration, whose
    ''' values 0 to 6 can index this array directly; for example, Wednesday = 3 gives 星期三.
    ''' </summary>
    Public Week_C() As String = New String() {"星期日", "星期一", "星期二", "星期三", "星期四", "星期五", "星期六"}
    Public Week_E() As String = New String() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"}

    '输入口功能定义
    Public Input_C() As String = New String() {"00 未使用", "01 用户自定义", "02 报警静音", "03 禁止报警停机", "04 远程开机输入", "05 面板灯测试", "06 面板按键禁止", "07 市电供电输入", "08 仪表模式", "09 保留", "10 保留", "11 保留", "12 保留", "13 保留", "14 保留", "15 保留"}
    ''' <summary>
    ''' There are sixteen digital-input functions, and each two-digit prefix equals the index; for
    ''' example, Input_E(4) is "04 Remote Start". Reserved entries fill positions 9 to 15, so the
    ''' list spans indices 0 to 15.
    ''' </summary>
    Public Input_E() As String = New String() {"00 Not Used", "01 User Configured", "02 Alarm Mute", "03 Alarm inhibit", "04 Remote Start", "05 Lamp Test", "06 Panel lock", "07 Mains Supply", "08 Instrument Mode", "09 Reserved", "10 Reserved", "11 Reserved", "12 Reserved", "13 Reserved", "14 Reserved", "15 Reserved"}

    ''' <summary>
    ''' There are eleven input definitions: index 0 is user configured and indices 1 to 10 have
    ''' fixed meanings. Unlike Input_C, these carry no numeric prefix, so the index is the only
    ''' code.
    ''' </summary>
    Public Input_define_C() As String = New String() {"用户自定义", "水温高输入", "油压低输入", "油温高输入", "箱温高输入", "水位低输入", "油位低输入", "超速输入", "外部报警输入", "电流过流输入", "半油位输入"}
    Public Input_define_E() As String = New String() {"User Configured", "High water temperature", "Low oil pressure", "High oil temperature", "High canopy temperature", "Low water level", "Low oil level", "Overspeed input", "Auxiliary input", "Over current input", "Half Oil level"}

    ''' <summary>
    ''' The input polarity is 0 when the input is active on contact close, or 1 when it is active on
    ''' contact open.
    ''' </summary>
    Public InputAv_C() As String = New String() {"闭合有效", "断开有效"}
    Public InputAv_E() As String = New String() {"Close Activate", "Open Activate"}

    ''' <summary>
    ''' The input check window is 0 never, 1 always, 2 from cranking, or 3 after the safety delay.
    ''' </summary>
    Public InputRange_C() As String = New String() {"无效", "一直有效", "起动开始有效", "安全延时后有效"}
    Public InputRange_E() As String = New String() {"Never", "Always", "From Crank", "From Safety on"}

    ''' <summary>
    ''' The output polarity is 0 for normally open or 1 for normally closed.
    ''' </summary>
    Public OutputAv_C() As String = New String() {"常开输出", "常闭输出"}
    Public OutputAv_E() As String = New String() {"Open", "Close"}

    '输出口
    Public Output_C() As String = New String() {"000 未使用", "001 风门控制", "002 音响报警", "003 电池电压过高", "004 电池电压过低", "005 保留", "006 保留", "007 保留", "008 起动继电器输出", _
                                                "009 燃油继电器输出", "010 自动开机有效", "011 充电失败", "012 保留", "013 保留", "014 保留", "015 保留", "016 公共欠频过频停机报警", _
                                                "017 公共欠频过频警告报警", "018 公共欠压过压停机报警", "019 公共欠压过压警告报警", "020 公共报警", "021 公共跳闸报警", "022 公共停机报警", "023 公共警告报警", "024 高温度警告", _
                                                "025 高温度停机报警", "026 散热延时正在进行", "027 保留", "028 输入口1有效", "029 输入口2有效", "030 输入口3有效", "031 输入口4有效", "032 保留", _
                                                "033 保留", "034 紧急停机报警", "035 得电停机输出", "036 起动失败报警", "037 燃油泵控制", "038 发电有效", "039 发电过频警告", "040 发电过频停机报警", _
                                                "041 发电过压警告", "042 发电过压停机", "043 发电欠频警告", "044 发电欠频停机", "045 发电欠压警告", "046 发电欠压停机", "047 百叶窗控制", "048 低燃油位", _
                                                "049 速度信号丢失", "050 可编程传感器过低停机", "051 可编程传感器过低警告", "052 可编程传感器过高警告", "053 可编程传感器过高停机", "054 可编程传感器开路", "055 低油压警告", "056 低油压停机", _
                                                "057 油压传感器开路", "058 保留", "059 保留", "060 保留", "061 保留", "062 过流警告", "063 过流跳闸", "064 超速警告", _
                                                "065 超速停机报警", "066 预热到起动开始", "067 预热到起动结束", "068 预热到暖机结束", "069 预热到安全运行结束", "070 保留", "071 保留", "072 系统在自动模式", _
                                                "073 系统在手动模式", "074 系统在停机模式", "075 欠速警告", "076 欠速停机", "077 保留", "078 怠速/高速控制", "079 预供油输出", "080 升速输出", _
                                                "081 充磁输出", "082 降速输出", "083 机油预润滑输出", "084 保留", "085 闪光灯输出", "086 声音警告输出", "087 遥控输出口", "088 短信猫电源控制"}
    ''' <summary>
    ''' There are eighty-nine output functions, 000 to 088, and each prefix equals its index; for
    ''' example, Output_E(38) is "038 Generator available". Reserved positions are filled in, so the
    ''' numbering has no gaps. The two arrays break their continuation lines at different places,
    ''' but both end at 088, so any index from 0 to 88 is valid in either.
    ''' </summary>
    Public Output_E() As String = New String() {"000 Not Used", "001 Air flap relay", "002 Audible alarm", "003 Battery high volts", "004 Battery low volts", "005 Reserved", "006 Reserved", "007 Reserved", "008 Start rellay output", _
    "009 Fuel relay output", "010 Calling for scheduled run", "011 Charging alternator failure", "012 Reserved", "013 Reserved", "014 Reserved", "015 Reserved", "016 Common under freq.shutdown", _
    "017 Common under freq.WARN", "018 Common under voltage shutdown", "019 Common under voltage WARN", "020 Common alarm", "021 Common electrical trip alarm", "022 Common shutdown alarm", "023 Common WARN alarm", "024 Coolant temp high pre-alarm", _
    "025 Coolant temp high shutdown", "026 Cooling timer in progress", "027 Reserved", "028 Digital input 1 active", "029 Digital input 2 active", "030 Digital input 3 active", "031 Digital input 4 active", "032 Reserved", _
    "033 Reserved", "034 Emergency Stop", "035 Energise to stop", "036 Fail to start", "037 Fuel pump control", "038 Generator available", "039 Generator high freq pre-alarm", "040 Generator high freq shutdown", _
    "041 Generator high voltage pre-alarm", "042 Generator high voltage shutdown", "043 Generator low freq pre-alarm", "044 Generator low freq shutdown", "045 Generator low voltage pre-alarm", "046 Generator low voltage shutdown", "047 Louvre control", "048 Low fuel level", _
    "049 Loss of speed", "050 Config sensor lower limit shutdown", "051 Config sensor lower limit warn", "052 Config sensor Upper limit warn", "053 Config sensor Upper limit shutdown", "054 Config sensor open circuit", "055 Oil pressure low pre-alarm", "056 Oil pressure low shutdown", _
    "057 Oil pressure sender open circuit", "058 Reserved", "059 Reserved", "060 Reserved", "061 Reserved", "062 Overcurrent pre-alarm", "063 Overcurrent trip", "064 Overspeed pre-alarm", _
    "065 Overspeed shutdown", "066 Preheat (during pre-heat timer)", "067 Preheat (until end of crank)", "068 Preheat (until end of WARM timer)", "069 Preheat (until safety on)", "070 Reserved", "071 Reserved", "072 System in auto mode", _
    "073 System in manual mode", "074 System in stop mode", "075 Underspeed pre-alarm", "076 Underspennd shutdown", "077 Waiting for manual restore", "078 Idle control", "079 Reserve", "080 Raise speed enegised", _
    "081 Excite generator", "082 Drop speed enegised", "083 Preset to lubricate", "084 Reserve", "085 Strobe light", "086 Audible warn", "087 Remote PC Output", "088 SMS Power"}


    ''' <summary>
    ''' For this two-state contact choice, the Chinese texts describe closing when invalid (0) or
    ''' closing when valid (1); the English list names the same positions Invalid and Valid.
    ''' </summary>
    Public Av_C() As String = New String() {"无效时闭合", "有效时闭合"}
    Public Av_E() As String = New String() {"Invalid", "Valid"}
    '传感器
    Public SensorType_C() As String = New String() {"不使用", "温度传感器", "压力传感器", "液位传感器"}
    ''' <summary>
    ''' The sensor kinds are 0 not used, 1 temperature, 2 pressure, and 3 level; the Temperature,
    ''' Pressure and Percentage lists below hold the sender choices for those three kinds.
    ''' </summary>
    Public SensorType_E() As String = New String() {"Not Used", "Temperature Sensor", "Oil Pressure Sensor", "Fuel Level Sensor"}

    '温度
    Public Temperature_C() As String = New String() {"0 不使用", "1 数字输入低有效", "2 数字输入高有效", "3 VDO 120 degrees C", "4 Datcon high", "5 Datcon low", "6 SGX 120 degrees C", "7 Cummins", "8 SGH 120 degrees C", "9 Curtis", "10 SGD 120 degrees C", "11 Pt100", "12 用户自定义"}

    ''' <summary>
    ''' The temperature sender list runs from 0 to 12, and each numeric prefix equals its index.
    ''' Index 0 is unused, 1 and 2 are the digital switch options, 3 to 11 are named sender curves,
    ''' and 12, the last entry, is user defined.
    ''' </summary>
    Public Temperature_E() As String = New String() {"0 Not Used", "1 Digital closed for high temperature", "2 Digital open for high temperature", "3 VDO 120 degrees C", "4 Datcon high", "5 Datcon low", "6 SGX 120 degrees C", "7 Cummins", "8 SGH 120 degrees C", "9 Curtis", "10 SGD 120 degrees C", "11 Pt100", "12 User defined"}
    '压力传感器
    Public Pressure_C() As String = New String() {"0 不使用", "1 数字输入低有效", "2 数字输入高有效", "3 VDO 5 bar", "4 VDO 10 bar", "5 Datcon 5 bar", "6 Datcon 10 bar", "7 Datcon 7 bar", "8 SGX 10 bar", "9 CMB812", "10 SGH 10 bar", "11 Curtis", "12 SGD 10 bar", "13 用户自定义"}

    ''' <summary>
    ''' The pressure sender list runs from 0 to 13 with the same layout: 0 unused, 1 and 2 digital,
    ''' then named senders, and user defined last at 13, one position later than in the temperature
    ''' list.
    ''' </summary>
    Public Pressure_E() As String = New String() {"0 Not Used", "1 Digital closed for low pressure", "2 Digital open for low pressure", "3 VDO 5 bar", "4 VDO 10 bar", "5 Datcon 5 bar", "6 Datcon 10 bar", "7 Datcon 7 bar", "8 SGX 10 bar", "9 CMB812", "10 SGH 10 bar", "11 Curtis", "12 SGD 10 bar", "13 User defined"}


    '液位
    Public Percentage_C() As String = New String() {"0 不使用", "1 数字输入低有效", "2 数字输入高有效", "3 VDO Ohm range (10-180)", "4 VDO Tube type (90-0)", "5 US Ohm range (240-33)", "6 GM Ohm range (0-90)", "7 GM Ohm range Ohm range (0-30)", "8 Ford (73-10)", "9 NKZR12/24-1-04 Ohm range (100-0)", "10 用户自定义"}

    ''' <summary>
    ''' The level sender list runs from 0 to 10 with the same layout again, with user defined at 10;
    ''' the ranges in parentheses are part of the display text.
    ''' </summary>
    Public Percentage_E() As String = New String() {"0 Not Used", "1 Digital close for low fuel level", "2 Digital open for low fuel level", "3 VDO Ohm range (10-180)", "4 VDO Tube type (90-0)", "5 US Ohm range (240-33)", "6 GM Ohm range (0-90)", "7 GM Ohm range Ohm range (0-30)", "8 Ford (73-10)", "9 NKZR12/24-1-04 Ohm range (100-0)", "10 User defined"}


    ''' <summary>
    ''' These fifty-seven messages are indexed by the info_Text enum members (0 to 56). Several
    ''' entries embed vbCrLf, so the message spans more than one line, and entries 15 to 17 and 46
    ''' are padded with spaces around the words.
    ''' </summary>
    Public info_Text_C() As String = New String() {"通讯失败!", "读取数据失败!", "写入数据失败!", "文件类型错误!", "打开文件时出错!", _
                                                    "提示", "警告", "错误", "读取配置完成!", "模块配置写入完成!", _
                                                    "通讯故障", "已连接", "此次操作将会从模块中彻底删除所" & vbCrLf & "有的事件日志,你确信这样做吗?", "字符不存在,请选用其它字符!", "误差太大,不能写入!", _
                                                    " 警 告 报 警 ", " 停 机 报 警 ", " 跳 闸 停 机 ", "关于", "同样的设置已经存在输入口", _
                                                    "确认将配置写入模块?非专业人员请勿操作!", "清除历史记录失败", "清除历史记录成功", "读取配置数据错误", "初始化配置文件不存在,请与厂家联系!", _
                                                    "修改", "的默认配置后再重新起动!", "初始化错误", "保存", "文件保存成功!", _
                                                    "文件不存在", "缺少字库文件,请与厂家联系!", "保存历史记录成功", "没有要保存的内容", "此次操作将新建模块,你确信这样做吗?", _
                                                    "密码输入不一致!", "密码错误或无权操作!", "跳闸不停机", "字库不正确,请与厂家联系!", "确定要取消?", _
                                                     "读历史记录成功", "读历史记录失败", "开停机事件", "停机报警", _
                                                    "跳闸停机报警", "网络检测失败!", " 分 闸 报 警 ", "输入显示内容,如：温度高警告", "输入站点信息,如：北城区2号机组.", _
                                                    "你确信要退出吗?", "输入传感器名称,如：温度传感器2", "已经打开此程序!", "打印完毕!", "打印发生错误!", "用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替", _
                                                "(自定义)", "日出日落信息写入完成!"}
    ''' <summary>
    ''' This is the English twin of info_Text_C, with the same 57 positions. For example,
    ''' info_Text.跳闸不停机 is 37, which selects "Trip not Stop" here and "跳闸不停机" in the Chinese list.
    ''' The embedded line breaks fall at different points than in the Chinese texts.
    ''' </summary>
    Public info_Text_E() As String = New String() {"The communication failure!", "Read data failure!", "The download data failure!", "Document type mistake!", "Open the document come amiss!", _
                                        "Info", "Warn", "Error", "The data reads to complete!", "The data writes in to complete!", _
                                        "COM Err", "COM OK", "This time operation will from delete all " & vbCrLf & "clearance logs thoroughly in the module, " & vbCrLf & "do you make sure to do like this?", "Character does not exist, please choose other characters!", "The error is too big so it can not write!", _
                                        " WARNING ", " SHUTDOWN ", " ELRCTRICAL TRIP ", "About", "The options of the same hases already exist to input.", _
                                        "You make sure config to write in the module? " & vbCrLf & "The not professional personnel pleases not the operation!", "Clear eventLog failure!", "Clear eventLog complete!", "Read config data failure!", "The config docunment doesn't exist,please contact the manufacturer!", _
                                        "After Modify", "Default config restart!", "Initialize err", "Save", "Save complete!", _
                                        "The document doesn't exist", "The GB document doesn't exist,please contact the manufacturer!", "Save eventLog complete", "Nothing to save!", "This operation will make new module,do you make sure to do like this?", _
                                        "Two input anticoincidence!", "The password err or no power to operate!", "Trip not Stop", "The fonts err,please contact the manufacturer!", "Are you make sure to cancel?", _
                                        "Read event log complete!", "Read event log failure!", "Start Stop", "Shutdowm Alarm", _
                                        "Electrical trip alarm", "Network detect is failed!", " ELRCTRICAL TRIP NOT SHUTDOWN", "Input display string as:High Tempreture Warn.", "Input description as:North Urban Area Generator Set Two.", _
                                        "Do you make sure to exit the software?", "Input config sensor name as:Tempreture2.", "A previous instance of this application is already opened!", "Print Success!", "Print Error!", "User defined labels of the following new characters, you can write " & vbCrLf & "through USB connection, or you choose another character instead of.", _
                                                "(Custom)", "The data writes in to complete!"}

    ''' <summary>
    ''' This is a single shared curve whose Points array starts as Nothing, so an array must be
    ''' assigned before Points.Length or any element is read, or a NullReferenceException follows.
    ''' </summary>
    Public DisCurve As Curve

    ''' <summary>
    ''' Curve wraps a variable-length array of points. As a structure, it is copied on assignment,
    ''' but the copy refers to the same array object, so changing an element through one copy shows
    ''' in the other.
    ''' </summary>
    Structure Curve
        Public Points() As Point
    End Structure

    ''' <summary>
    ''' This structure holds a coordinate pair as two 16-bit signed values, so each coordinate
    ''' ranges from -32768 to 32767; it is a separate type from the Point used inside Curve.
    ''' </summary>
    Structure Points
        Public X As Short
        Public Y As Short
    End Structure

    ''' <summary>
    ''' Members take implicit values from 0 upwards in declaration order, so each value is the index
    ''' of its message in info_Text_C and info_Text_E. Inserting or removing a member shifts every
    ''' later value and needs the same change at the same position in both arrays. Some member names
    ''' differ from the text they pick: for example, 未连接 (10) selects "通讯故障" and "COM Err", and 新建
    ''' (34) selects the new-module confirmation.
    ''' </summary>
    Enum info_Text
        通讯失败    '"通讯失败!" "The communication failure!"
        读取数据失败    '"读取数据失败!", "Read data failure!"
        写入数据失败    '"写入数据失败!", "The download data failure!"
        文件类型错误    '"文件类型错误!", "Document type mistake!"
        打开文件时出错  ',"打开文件时出错!" 
        '"Open the document come amiss!"

        提示
        警告
        错误

        读取配置完成    '读取配置完成!    "The data reads to complete!", 
        模块配置写入完成    '模块配置写入完成!  "The data writes in to complete!"
        未连接
        已连接
        清除历史记录提示   '此次操作将会从模块中彻底删除所有的事件日志,你确信这样做吗? vbCrLf & "do you make sure to do like this?"
        字符不存在_请选用其它字符  ',"字符不存在,请选用其它字符!"  "Character does not exist, please choose other characters!", 

        误差太大_不能写入  ',"误差太大,不能写入!"  "The error is too big so it can not write!",

        警告报警
        停机报警
        跳闸停机
        关于   '"关于",         "About",
        同样的设置已经存在输入口  ';"同样的设置已经存在输入口",        "The options of the same hases already exist to input.",
        确认将配置写入模块_非专业人员请勿操作 ',"确认将配置写入模块?非专业人员请勿操作!"  "You make sure config to write in the module? " vbCrLf "The not professional personnel pleases not the operation!"
        清除历史记录失败  ';"清除历史记录失败",    "Clear eventLog failure!", 
        清除历史记录成功  ',"清除历史记录成功",    "Clear eventLog complete!",

        读取配置数据错误  ',"读取配置数据错误", "Read config data failure!",

        初始化配置文件不存在_请与厂家联系  ',"初始化配置文件不存在,请与厂家联系!",    "The config docunment doesn't exist,please contact the manufacturer!",
        修改 ',"修改",
        的默认配置后再重新起动 ',"的默认配置后再重新起动!", "Default config restart!",
        初始化错误  ',"初始化错误",    "Initialize err", 
        保存 ',"保存",
        文件保存成功    '"文件保存成功!",     "Save complete!", 
        文件不存在  ',"文件不存在",    "The document doesn't exist", 
        缺少字库文件_请与厂家联系  ',"缺少字库文件,请与厂家联系!", "The GB document doesn't exist,please contact the manufacturer!",
        保存历史记录成功
        没有要保存的内容    ',"没有要保存的内容",  "Nothing to save!", 
        新建    ',"此次操作将新建模块,你确信这样做吗?", "This operation will make new module,do you make sure to do like this?"
        密码输入不一致
        密码错误或无权操作  ',"密码错误或无权操作!"    "The password err or no power to operate!",
        跳闸不停机  ',"跳闸不停机", 
        字库不正确_请与厂家联系    ',"字库不正确,请与厂家联系!"   "The fonts err,please contact the manufacturer!", 
        确定要取消  ',"确定要取消?", "Are you make sure to cancel?",
        读历史记录成功
        读历史记录失败  ',"读历史记录失败",    "Read event log failure!",

        开停机事件  ',"开停机事件" "Start Stop"

        停机报警事件    ',"停机报警",     "Shutdowm Alarm", 
        跳闸停机报警    ',"跳闸停机报警",   "Electrical trip alarm", 
        网络检测失败  ',"网络检测失败!" "Network detect is failed!"
        分闸报警
        输入显示内容    '输入显示内容,如：温度高警告   "Input display string as:High Tempreture Warn."
        输入站点信息    '输入站点信息,如：北城区2号机组. "Input description as:North Urban Area Generator Set Two."
        退出
        输入传感器名称  ',"输入传感器名称,如：温度传感器2"  "Input config sensor name as:Tempreture2."
        是否打开此应用程序  ',"已经打开此程序!" "A previous instance of this application is already opened!"
        打印完毕    ',"打印完毕!"  "Print Success!",
        打印发生错误    ',"打印发生错误!" "Print Error!",
        用户自定标签中存在以下新的字符_您可以通过USB连接后写入_或者您选择其它字符代替    ',"用户自定标签中存在以下新的字符,您可以通过USB连接后写入，或者您选择其它字符代替"
        自定义  ',"(自定义)" "(Custom)"
        日出日落信息写入完成   ',"日出日落信息写入完成!"  "The data writes in to complete!"

    End Enum

    '运行状态

    Public EngState_C() As String = New String() {"不使用", "待机", "预热", "燃油输出", "起动", _
                                                  "起动间隔", "安全延时", "开机怠速", "高速暖机", "准备带载", _
                                                  "正常运行", "高速散热", "停机怠速", "得电停机", "等待停稳", _
                                                  "等待静止", "停机失败"}
    ''' <summary>
    ''' There are seventeen engine states in start-then-stop order: 0 unused, 1 standby through 10
    ''' normal running while starting, and 11 to 16 while stopping, ending at stop failure. Both
    ''' lists have the same length, so any state index has text in either language.
    ''' </summary>
    Public EngState_E() As String = New String() {"No Used", "Standby", "Pre-heating", "Fuel On", "Crank", _
                                                "Crank Rest", "Safety On", "Start Idle", "Warming Up", "Wait For Load", _
                                                "Working Order", "Cooling Down", "Stop Idle", "ETS Hold", "Wait For Stop", _
                                                 "Wait For Rest", "Stop Failure"}

    ''' <summary>
    ''' The remote start command state is 0 none, 1 start, or 2 stop.
    ''' </summary>
    Public RemoteStartState_C() As String = New String() {"无", "开机", "停机"}
    Public RemoteStartState_E() As String = New String() {"No", "Start", "Stop"}

    '市电状态
    Public ATSState_C() As String = New String() {"负载断开", "负载合闸延时", "负载合闸", "负载合闸失败", "负载分闸延时", _
                                                "负载分闸", "负载分闸失败"}
    ''' <summary>
    ''' The load switch states run from 0 to 6: 0 is disconnected, 1 to 3 follow the close path
    ''' (delay, closed, failed), and 4 to 6 follow the open path (delay, opened, failed).
    ''' </summary>
    Public ATSState_E() As String = New String() {"Load Disconnected", "Wait Load Close", "Load Breaker Closed", "Fail To Close", "Wait Load Open", _
                                                "Load Breaker Opend", "Fail To Open"}
    '按键输出口功能定义口
    Public Key_Output_C() As String = New String() {"0 不使用", "1 起动按键", "2 停机按键", "3 复位按键", "4 消音按键", _
                                                    "5 机旁模式按键", "6 遥控模式按键"}
    ''' <summary>
    ''' The key functions run from 0 to 6 with the index as each prefix, and 0 means unused.
    ''' </summary>
    Public Key_Output_E() As String = New String() {"0 No Used", "1 Start Key", "2 Stop Key", "3 Closed Key", "4 Silencer Key", _
                                                    "5 Locale Mode Key", "6 Remote Mode Key"}


    '输入口显示内容
    Public Inupt_String_C() As String = New String(3) {}
    ''' <summary>
    ''' New String(3) sets the upper bound, so each array has four slots, 0 to 3, all holding
    ''' Nothing until the input display texts are stored.
    ''' </summary>
    Public Inupt_String_E() As String = New String(3) {}

    '传感器名称
    Public Sensor_String_C() As String = New String(3) {}
    ''' <summary>
    ''' There are four sensor-name slots, indices 0 to 3, which likewise hold Nothing until
    ''' assigned.
    ''' </summary>
    Public Sensor_String_E() As String = New String(3) {}

    'LED灯组名称
    Public LED_C() As String = New String() {"绿灯", "红灯", "黄灯"}
    ''' <summary>
    ''' The three LED group names are 0 green, 1 red, and 2 yellow.
    ''' </summary>
    Public LED_E() As String = New String() {"Green LED", "Red LED", "Yellow LED"}

    ''' <summary>
    ''' These are four labels, "1" to "4", with no English twin; entry i holds the text of i + 1.
    ''' </summary>
    Public SPN_C() As String = New String() {"1", "2", "3", "4"}

    ''' <summary>
    ''' There are twenty-seven city names: index 0 is the user-defined city and 1 to 26 are fixed
    ''' cities. They match City_E and the rows of City_Info position for position.
    ''' </summary>
    Public City_C() As String = New String() {"自定义城市", _
                                              "北京", "平壤", "首尔", "东京", "曼谷", _
                                              "新德里", "德黑兰", "巴格达", "耶路撒冷", "巴西利亚", _
                                              "布宜诺斯艾利斯", "渥太华", "华盛顿", "墨西哥城", "堪培拉", _
                                              "惠灵顿", "开罗", "阿尔及利亚", "金沙萨", "比勒陀利亚", _
                                              "罗马", "巴黎", "伦敦", "柏林", "莫斯科", "马德里"}

    ''' <summary>
    ''' The English names follow the same order as City_C, so City_E(k) and City_C(k) always name
    ''' the same city.
    ''' </summary>
    Public City_E() As String = New String() {"User", _
                                              "Beijing", "Pyongyang", "Seoul", "Tokyo", "Bangkok", _
                                              "New Delhi", "Teheran", "Baghdad ", "Jerusalem", "Brasilia", _
                                              "Buenos Aires", "Ottawa", "Washington", "Mexiko City", "Canberra", _
                                              "Wellington", "Cairo", "Algeria ", "Kinshasa", "Pretoria", _
                                              "Rome", "Paris", "London", "Berlin", "Moscow", "Madrid"}

    ''' <summary>
    ''' There is one row of five Short values per city, and row k belongs to City_C(k) and
    ''' City_E(k). The bounds (26, 4) give 27 rows and 5 columns, and Visual Basic requires the
    ''' initializer to match them exactly, so adding a city means adding a row here and a name in
    ''' both name lists. Row 0, the user-defined entry, holds the same values as row 1. Several
    ''' values are negative, so the element type must stay signed.
    ''' </summary>
    Public City_Info(,) As Short = New Short(26, 4) { _
                                                        {116, 23, 39, 54, 80}, _
                                                        {116, 23, 39, 54, 80}, _
                                                        {125, 47, 39, 0, 90}, _
                                                        {127, 3, 37, 35, 90}, _
                                                        {139, 44, 35, 41, 90}, _
                                                        {100, 29, 13, 5, 70}, _
                                                        {77, 13, 28, 37, 55}, _
                                                        {51, 3, 35, 45, 35}, _
                                                        {44, 22, 33, 14, 30}, _
                                                        {35, 13, 31, 47, 20}, _
                                                        {-47, 57, -15, 45, -30}, _
                                                        {-58, 3, -34, 2, -30}, _
                                                        {-75, 43, 45, 25, -50}, _
                                                        {-77, 2, 38, 53, -50}, _
                                                        {-99, 9, 19, 28, -60}, _
                                                        {149, 8, -35, 18, 100}, _
                                                        {174, 47, -41, 17, 120}, _
                                                        {31, 37, 30, 0, 20}, _
                                                        {3, 13, 36, 42, 10}, _
                                                        {15, 18, -4, 18, 10}, _
                                                        {28, 11, -25, 43, 20}, _
                                                        {12, 37, 41, 52, 10}, _
                                                        {2, 2, 48, 51, 10}, _
                                                        {0, -7, 51, 3, 0}, _
                                                        {13, 2, 52, 31, 10}, _
                                                        {37, 37, 55, 45, 30}, _
                                                        {-3, 42, 40, 26, 10} _
                                                    }

    '状态位 16 至 143 的中文名称，每组 16 个，AlarmName 按成员序号取名
    Enum JianKong2   '状态位 16 至 31
        油压传感器开路
        数字输入1
        数字输入2
        数字输入3
        数字输入4
        数字输入5
        可编程传感器高报警停机
        燃油位低
        保留1
        保留2
        保留3
        保留4
        保留5
        可编程传感器开路
        可编程传感器低报警停机
        温度传感器开路
    End Enum
    ''' <summary>
    ''' Each JianKong enum covers 16 status bits with members numbered 0 to 15, so status bit N
    ''' belongs to JianKongM where M = N \ 16 + 1, and it is member N Mod 16. For example, bit 40
    ''' gives 40 \ 16 + 1 = 3 and 40 Mod 16 = 8, which is the 过流 member here. Reserved members have
    ''' numbers appended because names must be unique within one enum.
    ''' </summary>
    Enum JianKong3   '状态位 32 至 47
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        过流
        数字输入1
        数字输入2
        数字输入3
        数字输入4
        保留9
        保留10
        保留11
    End Enum
    ''' <summary>
    ''' Bits 48 to 63 are covered here: bit 50 is member 2, 超速, and bit 63 is member 15, 数字输入1. The
    ''' digital-input numbering continues into JianKong5 at bit 64.
    ''' </summary>
    Enum JianKong4   '状态位 48 至 63
        高水温
        低油压
        超速
        欠速
        速度信号丢失
        发电过频
        发电欠频
        发电过压
        发电欠压
        过流警告
        停机失败
        燃油位低
        充电失败
        电池欠压
        电池过压
        数字输入1
    End Enum
    ''' <summary>
    ''' Bits 64 to 79 are covered here: members 0 to 4 carry on the digital inputs 2 to 6 from the
    ''' last member of JianKong4, and bits 73 to 79 (members 9 to 15) are reserved.
    ''' </summary>
    Enum JianKong5   '状态位 64 至 79
        数字输入2
        数字输入3
        数字输入4
        数字输入5
        数字输入6
        可编程传感器低警告
        可编程传感器高警告
        电池欠压开机
        电池欠压开机警告
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
    End Enum
    ''' <summary>
    ''' Bits 80 to 95 are covered here: bits 80 to 82 name the auto timer, auto SMS and remote start
    ''' modes, bit 86 is mains supply, and bits 87 to 91 are digital inputs 1 to 5.
    ''' </summary>
    Enum JianKong6   '状态位 80 至 95
        自动定时模式
        自动短信模式
        远程开机模式
        保留1
        保留2
        保留3
        市电供电
        数字输入1
        数字输入2
        数字输入3
        数字输入4
        数字输入5
        保留4
        保留5
        保留6
        保留7
    End Enum
    ''' <summary>
    ''' Bits 96 to 111 are all reserved; the members fill all 16 positions, so the member number
    ''' equals N Mod 16 for every bit in the group.
    ''' </summary>
    Enum JianKong7   '状态位 96 至 111
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        保留9
        保留10
        保留11
        保留12
        保留13
        保留14
        保留15
        保留16
    End Enum
    ''' <summary>
    ''' Bits 112 to 127 are covered here: lamp inputs 1 to 8 are members 4 to 11, which are bits 116
    ''' to 123, so lamp input k is bit 115 + k.
    ''' </summary>
    Enum JianKong8   '状态位 112 至 127
        保留1
        保留2
        保留3
        保留4
        灯输入1
        灯输入2
        灯输入3
        灯输入4
        灯输入5
        灯输入6
        灯输入7
        灯输入8
        保留5
        保留6
        保留7
        保留8
    End Enum
    ''' <summary>
    ''' Bits 128 to 143 form the last group: lamp outputs 1 to 8 are members 8 to 15, which are bits
    ''' 136 to 143, so lamp output k is bit 135 + k.
    ''' </summary>
    Enum JianKong9   '状态位 128 至 143
        保留1
        保留2
        保留3
        保留4
        保留5
        保留6
        保留7
        保留8
        灯输出1
        灯输出2
        灯输出3
        灯输出4
        灯输出5
        灯输出6
        灯输出7
        灯输出8
    End Enum

End Module
