' Declares, without any method bodies, the state and native bindings for a form that configures
' temperature sensors, PWM outputs and fans. The fields are design-time controls, tuning constants
' and private working variables. Every hardware, configuration-file, logging and max-power
' operation is reached through QstTune.dll functions that take an integer index or no argument and
' mostly return a Boolean or a Single. AnimateWindow and GetLastError come from User32 and
' kernel32.
Imports System.Threading
Imports System.Runtime.InteropServices

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Grid text boxes run in lettered rows K1-K6, J1-J8, I1-I8 and H4-H8, 27 boxes in all. VB
    ''' identifiers ignore case, so GridboxH4 is the same name as GridBoxH4. WithEvents lets Handles
    ''' clauses bind to these fields, and assigning another control to a field moves the handlers to
    ''' it.
    ''' </summary>
    Friend WithEvents GridBoxK6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxK5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxK4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxK3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxK2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxK1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxJ1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI5 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI4 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI3 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI2 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxI1 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxH8 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxH7 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxH6 As System.Windows.Forms.TextBox
    Friend WithEvents GridBoxH5 As System.Windows.Forms.TextBox
    Friend WithEvents GridboxH4 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Check boxes do not exclude one another the way radio buttons do, so INIfileYN, INIUpdate,
    ''' MEUpdate and NewINI can be checked in any combination.
    ''' </summary>
    Friend WithEvents INIBrowseButton As System.Windows.Forms.Button
    Friend WithEvents INIFile As System.Windows.Forms.TextBox
    Friend WithEvents INIfileYN As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents INIUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents MEUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents NewINI As System.Windows.Forms.CheckBox
    Friend WithEvents pnlFanSettings As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Fan rows are fixed at eight by the designer: Fan1-Fan8 each get a label, an Enable check box
    ''' and a Use combo box, whatever counts GetFanCount or GetPWMCount report at run time.
    ''' </summary>
    Friend WithEvents Fan8Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan7Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan6Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan5Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan4Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan3Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan8Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan7Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan6Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan5Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan4Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan3Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan2Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan1Enable As System.Windows.Forms.CheckBox
    Friend WithEvents Fan2Label1 As System.Windows.Forms.Label
    Friend WithEvents Fan1Label1 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Fan8Use As System.Windows.Forms.ComboBox
    Friend WithEvents Fan7Use As System.Windows.Forms.ComboBox
    Friend WithEvents Fan6Use As System.Windows.Forms.ComboBox
    Friend WithEvents Fan5Use As System.Windows.Forms.ComboBox
    Friend WithEvents Fan4Use As System.Windows.Forms.ComboBox
    Friend WithEvents Fan3Use As System.Windows.Forms.ComboBox
    Friend WithEvents Fan2Use As System.Windows.Forms.ComboBox
    Friend WithEvents Fan1Use As System.Windows.Forms.ComboBox
    Friend WithEvents Status1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents PLabelLow As System.Windows.Forms.Label
    Friend WithEvents DLabel As System.Windows.Forms.Label
    Friend WithEvents ILabel As System.Windows.Forms.Label
    Friend WithEvents PLabel As System.Windows.Forms.Label
    Friend WithEvents DLabelHigh As System.Windows.Forms.Label
    Friend WithEvents ILabelHigh As System.Windows.Forms.Label
    Friend WithEvents PLabelHigh As System.Windows.Forms.Label
    Friend WithEvents DLabelLow As System.Windows.Forms.Label
    Friend WithEvents ILabelLow As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Field declaration order has no effect on layout or z-order, which come from the control tree
    ''' built at design time.
    ''' </summary>
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel

    ' temperature estimation window size (must have balance between smooth estimation and ability to detect rapid system changes)
    Public Const STABLE_WINDOW_SIZE As Integer = 120
    ''' <summary>
    ''' Sentinel kept apart from normal readings by its large negative value; a value equal to it
    ''' must not be treated as a measurement.
    ''' </summary>
    Public Const READING_UNAVAILABLE As Integer = -1000
    ''' <summary>
    ''' 720 is six times STABLE_WINDOW_SIZE (6 × 120).
    ''' </summary>
    Public Const STABLE_TIMEOUT As Integer = 720
    ''' <summary>
    ''' Temperature and PWM share the same 0.01 slope threshold, but the PWM standard-deviation
    ''' limit of 0.1 is five times tighter than the temperature limit of 0.5.
    ''' </summary>
    Public Const TEMP_STABLE_SLOPE As Single = 0.01
    Public Const TEMP_STABLE_STDEV As Single = 0.5
    Public Const PWM_STABLE_SLOPE As Single = 0.01
    Public Const PWM_STABLE_STDEV As Single = 0.1
    Public Const PSCALE As Integer = 100
    Public Const ISCALE As Integer = 100
    Public Const DSCALE As Integer = 10
    ''' <summary>
    ''' Gain bounds span different ratios: Kp 0.25 to 3.0 is a factor of 12, Ki 1.5 to 15 a factor
    ''' of 10, and Kd 50 to 1200 a factor of 24. They are Single, matching the Single gains passed
    ''' to SetTempKp, SetTempKi and SetTempKd.
    ''' </summary>
    Public Const KPMIN As Single = 0.25
    Public Const KPMAX As Single = 3.0
    Public Const KIMIN As Single = 1.5
    Public Const KIMAX As Single = 15.0
    Public Const KDMIN As Single = 50.0
    Public Const KDMAX As Single = 1200.0


    ''' <summary>
    ''' Dim at class level declares Private fields, so FCCount is the only one of these visible
    ''' outside frmWizard.
    ''' </summary>
    Dim TimerCount As Integer
    Public FCCount As Integer
    Dim SensorCount As Integer
    Dim FanCount As Integer
    Dim CPUSensor As Integer
    Dim CurrentPage As Integer
    Dim OptimalPower As Integer
    Dim Fired As Boolean
    Dim OldText As String
    Dim ScreenSaverState As Boolean
    ''' <summary>
    ''' Three parallel index/position pairs, numbered 1 to 3.
    ''' </summary>
    Dim CursorIndex1 As Integer
    Dim CursorIndex2 As Integer
    Dim CursorIndex3 As Integer
    Dim CursorPosition1 As Integer
    Dim CursorPosition2 As Integer
    Dim CursorPosition3 As Integer
    Dim TLimit As Integer
    Dim CurrentTempBox As Integer

    ''' <summary>
    ''' Being a field, the writer outlives any single method call and stays open until something
    ''' closes it.
    ''' </summary>
    Dim stream As System.IO.StreamWriter


    ''' <summary>
    ''' With SetLastError set to True, the runtime saves the Win32 error code from this call, and
    ''' Marshal.GetLastWin32Error then returns it.
    ''' </summary>
    <DllImport("User32", CharSet:=CharSet.Auto, SetLastError:=True)> _
    Public Shared Function AnimateWindow(ByVal hWnd As Integer, ByVal dwTime As Integer, ByVal dwFlags As Integer) As Boolean
    End Function

    ''' <summary>
    ''' Declare functions are implicitly Shared, and they marshal strings as ANSI unless an Auto or
    ''' Unicode modifier is given.
    ''' </summary>
    Public Declare Function GetLastError Lib "kernel32" () As Int32
    ''' <summary>
    ''' Count and usage queries come in three families: temperature, PWM and fan. Each has a
    ''' parameterless count function and a per-index usage getter that returns an Integer code.
    ''' </summary>
    Private Declare Function GetTempCount Lib "QstTune.dll" () As Integer
    Private Declare Function GetTempUsage Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    Private Declare Function GetPWMCount Lib "QstTune.dll" () As Integer
    Private Declare Function GetPWMUsage Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    Private Declare Function GetFanCount Lib "QstTune.dll" () As Integer
    Private Declare Function GetFanUsage Lib "QstTune.dll" (ByVal Index As Integer) As Integer

    ''' <summary>
    ''' Configuration calls take no index and return Boolean.
    ''' </summary>
    Private Declare Function PutConfig Lib "QstTune.dll" () As Boolean
    Private Declare Function NeedUpdate Lib "QstTune.dll" () As Boolean
    Private Declare Function NeedWrite Lib "QstTune.dll" () As Boolean
    ''' <summary>
    ''' MarshalAs LPStr sends the path as a null-terminated ANSI string.
    ''' </summary>
    Private Declare Function ReadConfig Lib "QstTune.dll" (<MarshalAs(UnmanagedType.LPStr)> ByRef INIFile As String) As Boolean
    Private Declare Function WriteConfig Lib "QstTune.dll" (<MarshalAs(UnmanagedType.LPStr)> ByRef INIFile As String) As Boolean
    Private Declare Function StopMaxPower Lib "QstTune.dll" () As Boolean
    Private Declare Function GetTempLimit Lib "QstTune.dll" (ByVal Index As Integer) As Single
    ''' <summary>
    ''' SetPWMAuto and SetPWMDuty are Public, so other classes can call them directly. The remaining
    ''' QstTune.dll declarations are Private to this form.
    ''' </summary>
    Public Declare Function SetPWMAuto Lib "QstTune.dll" (ByVal Index As Integer) As Boolean
    Public Declare Function SetPWMDuty Lib "QstTune.dll" (ByVal Index As Integer, ByVal Usage As Single) As Boolean
    ''' <summary>
    ''' Weighting is set per PWM index against an Integer temperature, with a Single weight.
    ''' </summary>
    Private Declare Function SetPWMWeighting Lib "QstTune.dll" (ByVal Index As Integer, ByVal Temp As Integer, ByVal Weight As Single) As Boolean
    ''' <summary>
    ''' Logging takes the log path as an LPStr, an Append flag and an Integer rate; EndLogging and
    ''' IsLogging take no arguments.
    ''' </summary>
    Private Declare Function BeginLogging Lib "QstTune.dll" (<MarshalAs(UnmanagedType.LPStr)> ByRef LogFile As String, ByVal Append As Boolean, ByVal Rate As Integer) As Boolean
    Private Declare Function EndLogging Lib "QstTune.dll" () As Boolean

    ''' <summary>
    ''' Gain getters return Single per temperature index and pair one-for-one with the SetTemp gain
    ''' setters below.
    ''' </summary>
    Private Declare Function GetTempKp Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetTempKi Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetTempKd Lib "QstTune.dll" (ByVal Index As Integer) As Single

    Private Declare Function SetTempKp Lib "QstTune.dll" (ByVal Index As Integer, ByVal Gain As Single) As Boolean
    Private Declare Function SetTempKi Lib "QstTune.dll" (ByVal Index As Integer, ByVal Gain As Single) As Boolean
    Private Declare Function SetTempKd Lib "QstTune.dll" (ByVal Index As Integer, ByVal Gain As Single) As Boolean

    ''' <summary>
    ''' Readings and duty values come back as Single, while GetPWMMode and GetPWMFrequency return
    ''' Integer.
    ''' </summary>
    Private Declare Function GetTempReading Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetPWMDuty Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetPWMDutyOn Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetPWMDutyMin Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetPWMDutyMax Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetFanReading Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Private Declare Function GetCPUTcontrol Lib "QstTune.dll" () As Single
    Private Declare Function GetPWMMode Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    Private Declare Function GetPWMFrequency Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    ''' <summary>
    ''' The power level is an Integer, the same type as the OptimalPower field.
    ''' </summary>
    Private Declare Function StartMaxPower Lib "QstTune.dll" (ByVal Power As Integer) As Boolean

    ''' <summary>
    ''' Usage setters take the same Integer usage codes that the GetTempUsage, GetPWMUsage and
    ''' GetFanUsage getters return. DisableTemp and ReenableTemp act on a single temperature index.
    ''' </summary>
    Private Declare Function SetFanUsage Lib "QstTune.dll" (ByVal Index As Integer, ByVal Usage As Integer) As Boolean
    Private Declare Function SetPWMUsage Lib "QstTune.dll" (ByVal Index As Integer, ByVal Usage As Integer) As Boolean
    Private Declare Function SetTempUsage Lib "QstTune.dll" (ByVal Index As Integer, ByVal Usage As Integer) As Boolean
    Private Declare Function DisableTemp Lib "QstTune.dll" (ByVal index As Integer) As Boolean
    Private Declare Function ReenableTemp Lib "QstTune.dll" (ByVal index As Integer) As Boolean

    Private Declare Function IsMaxPower Lib "QstTune.dll" () As Boolean
    Private Declare Function IsLogging Lib "QstTune.dll" () As Boolean
    ''' <summary>
    ''' Duty limits and the temperature limit are Single, while frequency and mode are Integer,
    ''' matching the types of their getters.
    ''' </summary>
    Private Declare Function SetPWMDutyMin Lib "QstTune.dll" (ByVal Index As Integer, ByVal Duty As Single) As Boolean
    Private Declare Function SetPWMDutyOn Lib "QstTune.dll" (ByVal Index As Integer, ByVal Duty As Single) As Boolean
    Private Declare Function SetPWMDutyMax Lib "QstTune.dll" (ByVal Index As Integer, ByVal Duty As Single) As Boolean
    Private Declare Function SetTempLimit Lib "QstTune.dll" (ByVal Index As Integer, ByVal Limit As Single) As Boolean
    Private Declare Function SetPWMFrequency Lib "QstTune.dll" (ByVal Index As Integer, ByVal Freq As Integer) As Boolean
    Private Declare Function SetPWMMode Lib "QstTune.dll" (ByVal index As Integer, ByVal mode As Integer) As Boolean
End Class
