''' <summary>
''' The controller base class. A model (HGM6100N and the regulators) inherits it and overrides the
''' tree, the page switching, the parameter files and the work cycle. The link and command state is
''' Shared: the host form, the modules and the pages read and write it directly.
''' </summary>
Public Class Common
    Inherits SharedFun

    ''' <summary>
    ''' One enum for the language setting: 0 simplified Chinese, 1 English, 2 traditional Chinese.
    ''' The parts spell the members differently, so each value carries all its names.
    ''' </summary>
    Public Enum _Language
        简体中文 = 0
        Chinese = 0
        CH = 0
        CN = 0
        CHN = 0
        Chinese_S = 0
        CommonChinese = 0
        LCID_C = 0
        SimpChinese = 0
        中体 = 0
        中文 = 0
        English = 1
        EN = 1
        繁体中文 = 2
        繁體中文 = 2
        繁体 = 2
        TW = 2
        Traditional = 2
        TraditionalChinese = 2
        TradChinese = 2
        TradChines = 2
        TradChin = 2
        Chinese_T = 2
        CHT = 2
        LanguageTw = 2
        LCID_TW = 2
        TaiWan = 2
        tai_wan = 2
    End Enum

    ''' <summary>The link in ComStyle, under the names HVR uses.</summary>
    Public Enum _ComType
        COM = 1
        USB = 2
        TCP = 3
        Cloud = 4
    End Enum

    ''' <summary>The link in ComStyle, under the names HGM6100N uses.</summary>
    Public Enum ComStyleType
        RS232 = 1
        USB_HID = 2
        TCPIPClient = 3
        HTTP = 4
    End Enum

    Public Enum _AlarmType
        Null
        Shutdown
        Major
    End Enum

    ''' <summary>
    ''' The commands that the work cycle carries out: a Boolean asks for a job and the cycle clears
    ''' it when done. WriteJZData holds (ModAddr &lt;&lt; 16) + register, -1 (&amp;HFFFFFFFF) for all.
    ''' </summary>
    Public Structure _ComCmd
        Public RConfig As Boolean
        Public WConfig As Boolean
        Public ReadEventLog As Boolean
        Public ClrEventLog As Boolean
        Public ReadMonitorData As Boolean
        Public RModeConfig As Boolean
        Public WritePicture As Boolean
        Public ReadJZData As Boolean
        Public RLCDDisPlay As Boolean
        Public ClrMoreEventLog As Boolean
        Public ReadMoreEventLog_Big As Boolean
        Public ReadMoreEventLog_Small As Boolean
        Public RemoteControl As Byte
        Public RData As Byte
        Public WriteJZData As Integer
    End Structure

    Public Shared Language As _Language
    ''' <summary>1 serial port, 2 USB, 3 Modbus TCP, 4 cloud (see _ComType and ComStyleType).</summary>
    Public Shared ComStyle As Byte
    Public Shared TCPClient As ModbusTCP
    Public Shared TCPCloudClient As Cloud.TCPClient
    Public Shared USB_Com As Boolean
    Public Shared Com_Err As Boolean
    Public Shared Com_Hold As Boolean
    Public Shared ComData_Err As Boolean
    Public Shared Com_Refresh As Boolean
    Public Shared CancelFlag As Boolean
    Public Shared ReadContrName As Boolean
    Public Shared Tmr_Rxd_Flag As Boolean
    ''' <summary>Rolling code of the USB frames, 1..255.</summary>
    Public Shared YzCode As Byte
    ''' <summary>Rolling code of the cloud requests, 1..250.</summary>
    Public Shared TCPYzCode As Integer
    Public Shared ModAddr As Integer
    Public Shared CurrentDiffName As String = ""
    Public Shared ContrConfigName As String = ""
    Public Shared ContrMonitorName As String = ""
    ''' <summary>The host form's progress bar, cancel button and title, and the page open in it.</summary>
    Public Shared ProgressBar As ProgressBar
    Public Shared BtnCancel As Button
    Public Shared TopLable As Label
    Public Shared fr As Form
    Public Shared AlarmType As _AlarmType
    Public Shared ComCmd As _ComCmd

    ''' <summary>The controller whose pages are open: the one created last.</summary>
    Public Shared Current As Common

    Public Sub New()
        Current = Me
    End Sub

    Public Overridable Sub LoadTree(ByRef TV As TreeView)
    End Sub

    Public Overridable Sub TreeViewEvents(ByVal e As TreeViewEventArgs)
    End Sub

    Public Overridable Function SaveFile(ByVal FileName As String) As Boolean
        Return False
    End Function

    Public Overridable Function LoadFile(ByVal FileName As String) As Boolean
        Return False
    End Function

    ''' <summary>One pass of the work cycle, run by the host's timer.</summary>
    Public Overridable Sub Main_Cycle()
    End Sub

    ''' <summary>The names of the sensor types of one sensor (Frm_TC_Template.eSensorType).</summary>
    Public Overridable Function SensorTypeNames(ByVal kind As Integer) As String()
        Return New String() {}
    End Function

    ''' <summary>The sensor's type and the eight points of its user curve.</summary>
    Public Overridable Sub ReadSensorCurve(ByVal kind As Integer, ByRef type As Integer, ByVal x() As Integer, ByVal y() As Integer)
    End Sub

    Public Overridable Sub WriteSensorCurve(ByVal kind As Integer, ByVal type As Integer, ByVal x() As Integer, ByVal y() As Integer)
    End Sub

    ''' <summary>Fills the points of a type that has a curve of its own; False for a user curve.</summary>
    Public Overridable Function DefaultSensorCurve(ByVal kind As Integer, ByVal type As Integer, ByVal x() As Integer, ByVal y() As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' The controller's register I/O on the open link, for the modules of a model's part: Count
    ''' registers read from StartAddr (Nothing when the device does not answer), one register written.
    ''' </summary>
    Public Overridable Function ReadRegisters(ByVal StartAddr As UShort, ByVal Count As UShort) As UShort()
        Return Nothing
    End Function

    Public Overridable Function WriteRegister(ByVal Addr As UShort, ByVal Value As UShort) As Boolean
        Return False
    End Function

    Public Overridable Function ConvertConfigFile(ByVal Filename As String, ByVal tempStr As String) As Boolean
        Return False
    End Function
End Class
