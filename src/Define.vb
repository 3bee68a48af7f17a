' Holds the program's shared global state in one module, so any form or routine can read and write
' it without passing it around. It covers the settings table (names and values), the serial port
' object and communication status flags, raw UInt16 buffers for configuration and real-time data,
' fixed-size byte tables, and a command structure of request flags. Because everything is a shared
' field, values persist between calls, and every user sees the same serial port and buffers.
Imports System.IO.Ports
Module Define
#Region "数组设置"
    ''' <summary>
    ''' Values are fixed explicitly at 0 and 1, so they can be stored or compared as plain integers.
    ''' </summary>
    Enum Language
        简体中文 = 0
        英文 = 1
    End Enum

    ''' <summary>
    ''' 自定义变量
    ''' </summary>
    Public InitStr() As String = New String() {"模块", "语言", "端口", "波特率", "技术员1", "技术员2", "工程师", "城市名称", "城市经度", "城市经度分", "城市纬度", "城市纬度分", "城市时区"}
    ''' <summary>
    ''' Upper bound 12 gives 13 slots, one per entry of InitStr, matched by index.
    ''' </summary>
    Public InitValue(12) As String
    ''' <summary>
    ''' A 2-by-2 array, indices 0 and 1 in each dimension.
    ''' </summary>
    Public OperatePW(1, 1) As String

    ''' <summary>
    ''' Holds 88 bytes (indices 0 to 87); LCD_Buffer_index is a Byte, which covers this range.
    ''' </summary>
    Public LCD_Buffer(87) As Byte
    ''' <summary>
    ''' VB bounds are inclusive: 1024 rows of 24 bytes here, 246×12, 512×24 and 512×12 in the tables
    ''' that follow.
    ''' </summary>
    Public Hzk(1023, 23) As Byte
    Public Ezk(245, 11) As Byte
    Public Tzk(511, 23) As Byte

    Public Qzk(511, 11) As Byte

    Public InitConfig() As UInt16 '尚未有用到

    Public IndataConfig() As UInt16 '读取配置
    Public Const Mode_Version As UInt16 = 10     '模式版本
    Public ModConfig() As UInt16 '模式设置
    Public RealTimeData() As UInt16 '实时数据
    Public BitData() As UInt16


    Public Curve_Type As Byte
    Public Curve_Caption As String
    Public Curve_CommBox As ComboBox

    Public ReadWriteFlag As Byte

    Public CRCL As Byte
    Public CRCH As Byte
 
    ''' <summary>
    ''' Created once when the module loads, so every caller shares the same port instance and its
    ''' open state.
    ''' </summary>
    Public COM As New SerialPort()
    Public InData() As UInt16
    Public ModAddr As Byte '表头数 面板地址
    Public Tmr_Rxd_Flag As Boolean '1ms中断
    Public Com_Hold As Boolean '通讯设置标志
    Public Com_Err As Boolean
    Public ComData_Err As Boolean


    Public LCD_Buffer_index As Byte '对应LCD液晶的索引值
#End Region

#Region ""
    ''' <summary>
    ''' 变量
    ''' </summary>
    Public OtherStrWord As String
    Public OtherStrAsc As String
    Public LabelStrWord As String
    Public MenuString As String
    Public OtherStrWordUcode As String
    Public OtherStrAscUcode As String
    Public LabelStrWordUcode As String

    Public StrWordUcode As String

    Public StrWord As String
    Public WorkNum As Byte

    Public DelayDisplayTime As Byte


    Public PC_Time_Flag As Boolean 'PC起一时的标志，

    Public Tag_treeview As Integer

#End Region

#Region "全局变量"
    Public ZK_Num_HZ As Integer
    Public ZK_Num_OHZ As Integer
    Public ZK_Num_OASC As Integer
    Public ZK_Num_Label As Integer

    Public EventLog(,) As String
    Public GetName() As String
    Public GetActionName() As String
    Public GetValue() As String


#End Region


    Public LcdBackColor As New SolidBrush(Color.GreenYellow)
    Public LcdFontColor As New SolidBrush(Color.Black)

    Public Display_Str As Boolean
    Public Display_Output_Custom As Boolean

    ''' <summary>
    ''' Cmd is a Structure, so copying ComCmd into a local variable copies it; set flags on ComCmd
    ''' itself for the change to be visible elsewhere.
    ''' </summary>
    Public ComCmd As Cmd
    Public JZSJData() As UInt16
    Public JZDataBuf() As UInt16
    Public Const ALC700_PY1 As Integer = 447
    Public Const JZ_PY1 As Integer = 32

    Public Const RealData_PY1 As Integer = 73

    Public OperatePower As Byte '编程密码\0:保护  1:设置 
    Public CloseForm As String
    Public USB_Com As Boolean
    Public YzCode As Byte '验证码

    Public KeyName As String


    Public ControlType As UInt16 '当前控制类型

    Public ActionType() As String

    Public SensorIndex As Byte  '传感器显示索引
    Public InputIndex As Byte
    Public Output_Frm_Num As Byte
    Public Input_Frm_Num As Byte
    Public Relay_define_Num As Byte
    Public Sensor_Frm_Num As Byte
    Public Bat_Frm_Num As Byte
    Public Sensor_Addr As UInteger
    Public Sensor_Addr1 As UInteger

    Public WStrWordUcodeFlag As Boolean
    Public SpeedFlag As Boolean = True

    ''' <summary>
    ''' Members count up from 0; 总数 equals 5, the count of the members before it, so it can serve as
    ''' an array size or loop limit.
    ''' </summary>
    Enum Action As Byte
        报警停机
        跳闸停机
        不停机
        警告
        指示
        总数
    End Enum

    Public RemoteControlFlag As Byte = 1
    Public CancelFlag As Byte = 1

#Region "指令设置"
    Public Structure Cmd '命令
        Public RConfig As Boolean '设置读取
        Public WConfig As Boolean '参数写入

        Public RemoteControl As Byte '远程控制

        Public RData As Boolean '读取数据
        Public RModeConfig As Boolean '模式设置
        Public ClrEventLog As Boolean '清除事件记录
        Public ReadEventLog As Boolean

        Public WriteJZData As UInt32 '记录写入
    End Structure

    Public Wi As Int16 = 0
    Public Si As Int16 = 0
    Public Oi As Int16 = 0
    Public Qi As Int16 = 0

    Public ByteNum As String = ""

#End Region

End Module
