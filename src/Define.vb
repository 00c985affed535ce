' Holds the program-wide shared state for talking to a module over a serial port. That state
' covers the selected model and language, one SerialPort, a Cmd structure of request flags and
' values, unsized UInt16 buffers for configuration, real-time, bit and calibration data,
' communication error flags, and the PY_ offset constants. Everything is Public in a Module, so
' any form or routine reads and writes the same single copy of each value.
Imports System.IO.Ports

Module Define
    Public Enum Model
        HLS300 = 0
        HLS300_S01 = 1
        HLS300_S02 = 2
        HLS300A = 3
    End Enum
    Public ModelType As Model
    Public RunTimeH As UInt16
    Public RunTimeM As UInt16

    ''' <summary>
    ''' WithEvents is needed so the Handles clause on Fr_MouseEnter can attach to this form.
    ''' </summary>
    Public WithEvents fr As New Form
    ''' <summary>
    ''' Moving the pointer over fr puts focus back on FrmMain.TreeView1.
    ''' </summary>
    Public Sub Fr_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs) Handles fr.MouseEnter
        FrmMain.TreeView1.Focus()
    End Sub

    Public ModAddr As Byte

    Public ModName As String = "HLS300"
    Public Enum Language
        简体中文 = 0
        英文 = 1
        其它 = 2
    End Enum
    Public LanguageSoft As Language


    ''' <summary>
    ''' Cmd is a value type, so copying ComCmd into another variable copies its fields, and changes
    ''' must be made on ComCmd itself to be seen elsewhere. The Boolean members hold on or off
    ''' states, while RemoteControl, RData, WriteJZData and WriteJZDataConfig hold numbers.
    ''' </summary>
    Public Structure Cmd
        Dim RConfig As Boolean '浏览模块配置信息
        Dim WConfig As Boolean '设置模块配置信息
        Dim RemoteControl As Byte
        Dim RData As Byte
        Dim RModeConfig As Boolean
        Dim RLCDDisPlay As Boolean

        Dim ClrEventLog As Boolean '清除事件日志
        Dim ReadEventLog As Boolean '读事件日志纪录
        Dim ReadJZData As Boolean
        Dim WriteJZData As UInt32
        Dim RMonitorConfig As Boolean '浏览模块监测数据
        Dim WriteJZDataConfig As UInt32
    End Structure
    Public ComPort As String
    ''' <summary>
    ''' Upper bounds of 1 give a 2 by 2 array, with indices 0 and 1 in each dimension.
    ''' </summary>
    Public OperatePW(1, 1) As String
    Public OperatePower As Byte

    ''' <summary>
    ''' These arrays start as Nothing, so each needs ReDim or an assignment before it is indexed, or
    ''' a NullReferenceException is thrown.
    ''' </summary>
    Public InitConfig() As UInt16
    Public IndataConfig() As UInt16 '已输入的配置数据

    Public ModConfig() As UInt16
    Public RealTimeData() As UInt16
    Public BitData() As UInt16
    Public GetName() As String

    Public Tmr_Rxd_Flag As Boolean
    Public Com_Hold As Boolean
    ''' <summary>
    ''' Both error flags start True, unlike the other Booleans here, which default to False.
    ''' </summary>
    Public Com_Err As Boolean = True
    Public ComData_Err As Boolean = True

    ''' <summary>
    ''' The port object is created when the module initialises but is not opened, so its port name
    ''' and settings can still be set before Open.
    ''' </summary>
    Public COM As New SerialPort '串口
    Public CRCL As Byte, CRCH As Byte

    Public USB_Com As Boolean
    Public YzCode As Byte
    Public InData() As UInt16
    Public ComCmd As Cmd
    Public ReadWriteFlag As Boolean

    Public WorkNum As Byte
    Public CancelFlag As Byte = 1

    Public JZCSData() As UInt16
    Public JZSJData() As UInt16
    Public JZDataBuf() As UInt16

    Public JZCSFlag As Boolean = False

    ''' <summary>
    ''' Each PY_ value is the previous one plus the 总数 of the matching Config_ enum, in the order
    ''' Timers, GenAC, LOAD, LoadAllocate, Module, Output. That gives 0, then 0+1=1, 1+24=25,
    ''' 25+22=47, 47+32=79, 79+5=84, and 84+10=94 for PY_Total.
    ''' </summary>
    Public Const PY_Timers As Integer = 0
    Public Const PY_GenAC As Integer = 1
    Public Const PY_LOAD As Integer = 25
    Public Const PY_LOADALLOCATE As Integer = 47
    Public Const PY_Module As Integer = 79
    Public Const PY_Output As Integer = 84
    Public Const PY_Total As Integer = 94

    Public FirstConnect As Boolean
End Module
