Imports System.IO
Imports System.Runtime.InteropServices

''' <summary>
''' The board's stand-in as the tests see it: the same library the wizard calls, read back to
''' check what the wizard sent it. Each process works on its own copy of the shipped board, whose
''' clock runs as many times faster as the wizard is made to sample (Ui.SampleFaster).
''' </summary>
Module Board

    Declare Function GetTempLimit Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Declare Function GetTempUsage Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    Declare Function GetTempKp Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Declare Function GetPWMUsage Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    Declare Function GetPWMMode Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    Declare Function GetPWMDutyMin Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Declare Function GetPWMDutyOn Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Declare Function GetPWMDutyMax Lib "QstTune.dll" (ByVal Index As Integer) As Single
    Declare Function GetFanUsage Lib "QstTune.dll" (ByVal Index As Integer) As Integer
    Declare Function SetTempLimit Lib "QstTune.dll" (ByVal Index As Integer, ByVal Limit As Single) As Boolean
    Declare Function WriteConfig Lib "QstTune.dll" (<MarshalAs(UnmanagedType.LPStr)> ByRef INIFile As String) As Boolean

    Public Const SpeedUp As Integer = 4
    Public BoardFile As String

    ''' <summary>
    ''' Points QSTTUNE_BOARD at a board of this process's own (a fresh copy unless one is given);
    ''' the library reads it on its first call.
    ''' </summary>
    Sub Prepare(Optional ByVal file As String = Nothing)
        If BoardFile IsNot Nothing Then Return
        BoardFile = If(file, CopyBoard())
        Environment.SetEnvironmentVariable("QSTTUNE_BOARD", BoardFile)
    End Sub

    ''' <summary>A copy of the shipped board in a new folder, its clock SpeedUp times faster.</summary>
    Function CopyBoard() As String
        Dim folder = Path.Combine(Path.GetTempPath(), "galririo-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Dim boardFile = Path.Combine(folder, "board.ini")
        Dim shipped = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "board.ini"))
        File.WriteAllText(boardFile, shipped.Replace("TimeScale=1", "TimeScale=" & SpeedUp))
        Return boardFile
    End Function

    ''' <summary>The value of Key in [Section] of an INI file's text.</summary>
    Function IniValue(ByVal text As String, ByVal section As String, ByVal key As String) As String
        Dim inSection = False
        For Each line In text.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries)
            If line.StartsWith("[") Then
                inSection = (line.Trim() = "[" & section & "]")
            ElseIf inSection AndAlso line.StartsWith(key & "=") Then
                Return line.Substring(key.Length + 1).Trim()
            End If
        Next
        Return Nothing
    End Function

End Module
