' Program-wide shared state for a serial-connected controller: the serial port, password values,
' configuration and data buffers, the current controller objects, and offsets into a parameter
' table. Everything is public module-level, so all code uses the same arrays.
Imports NorleNix
Imports System.IO.Ports

Public Module Define
    Public IFWriteContrPassword As Boolean '是否写控制器密码

    Public SoftPassword As UInt16 = &H13E
    Public ContrPassword As UInt16

    Public InitStr() As String = New String() {"模块", "语言", "端口", "技术员1", "技术员2", "工程师", "Update"}
    ''' <summary>
    ''' Seven slots, indices 0 to 6, one for each entry of InitStr.
    ''' </summary>
    Public InitValue(6) As String

    Public WithEvents CurrentContr As Common
    Public WithEvents CurrentMonitorContr As New Common

    Public RunTimeH, RunTimeM As UInt16 '运行时间
    Public ComTimerLastTime As DateTime
    Public ReadModdataCount As Integer

    Public InitConfig() As UInt16
    Public IndataConfig() As UInt16
    Public ModConfig() As UInt16
    Public RealTimeData(249) As UInt16 '实时采集数据
    Public BitData(10) As UInt16 '状态显示

    Public GetName() As String '可编程定义参数名字
    Public COM As New SerialPort
    Public InData() As UInt16
    'cancelflag==1 can not send rz/ff data
    Public CancelFlag As Byte = 1 'cancelflag==0,can send data
    Public JZCSData(41) As UInt16 '机组参数采集
    Public JZSJData() As UInt16
    Public JZDataBuf() As UInt16
    Public WriteModaddr As Byte = 0

    ''' <summary>
    ''' Each offset is the previous one plus that section's length, so sections sit back to back,
    ''' e.g. PY_ATS = 35, PY_Gens = 72, PY_Total = 342.
    ''' </summary>
    Public Const PY_ACVolt = 0
    Public Const PY_ATS = PY_ACVolt + 35
    Public Const PY_Gens = PY_ATS + 37
    Public Const PY_Timer = PY_Gens + 21
    Public Const PY_Load = PY_Timer + 23
    Public Const PY_Input = PY_Load + 31
    Public Const PY_Output = PY_Input + 24
    Public Const PY_Module = PY_Output + 60
    Public Const PY_Net = PY_Module + 45
    Public Const PY_Total = PY_Net + 66

    Structure _Config_string
        Dim 控制器描述1 As String
        Dim 控制器描述2 As String
        Dim 控制器描述3 As String
    End Structure
    Public Config_string As _Config_string

End Module
