' Handles the frequency dropdowns for fans 4 through 8 and declares enums and sample-record
' structures used by the rest of the form. Each handler reads the selected item's text and calls
' SetPWMFrequency with a zero-based fan index and a frequency index from 0 to 4. Writes happen
' only while the shared OKToWrite flag is True. With Option Strict Off, the Object-typed
' SelectedItem can be compared directly against string literals.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Management
Imports Microsoft.Win32
Imports System.IO.StringWriter
Imports System.IO.MemoryStream
Imports System.Xml.XPath
Imports iPlotLibrary
Partial Public Class frmWizard
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' The fan index is the fan number minus one. For example, choosing "38" for fan 4 calls
	''' SetPWMFrequency(3, 2). Any text other than the five listed strings matches no branch, so
	''' nothing is written. If OKToWrite is False, a change of selection leaves the setting
	''' untouched.
	''' </summary>
	Private Sub Fan4SigFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fan4SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan4SigFreq.SelectedItem = "10" Then
				SetPWMFrequency(3, 0)
			End If
			If Fan4SigFreq.SelectedItem = "23" Then
				SetPWMFrequency(3, 1)
			End If
			If Fan4SigFreq.SelectedItem = "38" Then
				SetPWMFrequency(3, 2)
			End If
			If Fan4SigFreq.SelectedItem = "62" Then
				SetPWMFrequency(3, 3)
			End If
			If Fan4SigFreq.SelectedItem = "94" Then
				SetPWMFrequency(3, 4)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Uses the same mapping as fan 4, with fan index 4.
	''' </summary>
	Private Sub Fan5SigFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fan5SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan5SigFreq.SelectedItem = "10" Then
				SetPWMFrequency(4, 0)
			End If
			If Fan5SigFreq.SelectedItem = "23" Then
				SetPWMFrequency(4, 1)
			End If
			If Fan5SigFreq.SelectedItem = "38" Then
				SetPWMFrequency(4, 2)
			End If
			If Fan5SigFreq.SelectedItem = "62" Then
				SetPWMFrequency(4, 3)
			End If
			If Fan5SigFreq.SelectedItem = "94" Then
				SetPWMFrequency(4, 4)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Uses the same mapping with fan index 5. For example, "94" gives SetPWMFrequency(5, 4).
	''' </summary>
	Private Sub Fan6SigFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fan6SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan6SigFreq.SelectedItem = "10" Then
				SetPWMFrequency(5, 0)
			End If
			If Fan6SigFreq.SelectedItem = "23" Then
				SetPWMFrequency(5, 1)
			End If
			If Fan6SigFreq.SelectedItem = "38" Then
				SetPWMFrequency(5, 2)
			End If
			If Fan6SigFreq.SelectedItem = "62" Then
				SetPWMFrequency(5, 3)
			End If
			If Fan6SigFreq.SelectedItem = "94" Then
				SetPWMFrequency(5, 4)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Uses the same mapping with fan index 6.
	''' </summary>
	Private Sub Fan7SigFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fan7SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan7SigFreq.SelectedItem = "10" Then
				SetPWMFrequency(6, 0)
			End If
			If Fan7SigFreq.SelectedItem = "23" Then
				SetPWMFrequency(6, 1)
			End If
			If Fan7SigFreq.SelectedItem = "38" Then
				SetPWMFrequency(6, 2)
			End If
			If Fan7SigFreq.SelectedItem = "62" Then
				SetPWMFrequency(6, 3)
			End If
			If Fan7SigFreq.SelectedItem = "94" Then
				SetPWMFrequency(6, 4)
			End If
		End If
	End Sub
	
	''' <summary>
	''' Uses the same mapping with fan index 7, the last fan handled here.
	''' </summary>
	Private Sub Fan8SigFreq_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fan8SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan8SigFreq.SelectedItem = "10" Then
				SetPWMFrequency(7, 0)
			End If
			If Fan8SigFreq.SelectedItem = "23" Then
				SetPWMFrequency(7, 1)
			End If
			If Fan8SigFreq.SelectedItem = "38" Then
				SetPWMFrequency(7, 2)
			End If
			If Fan8SigFreq.SelectedItem = "62" Then
				SetPWMFrequency(7, 3)
			End If
			If Fan8SigFreq.SelectedItem = "94" Then
				SetPWMFrequency(7, 4)
			End If
		End If
	End Sub
	
	Enum AnimateStyles
		Blend = 524288
	End Enum
	
	''' <summary>
	''' Numbering starts at 1, so the implicit members count up from there, ending with MIN = 8.
	''' </summary>
	Enum ReturnCodes
		STEADYSTATE_ACHIEVED = 1
		TIMELIMIT_EXCEEDED
		TEMPLIMIT_EXCEEDED
		OPERATION_FAILED
		USER_RETRY
		SUCCESS
		FAILED
		MIN
	End Enum
	
	''' <summary>
	''' Values run from 1 (QST_CPU_FAN) to 15 (QST_PCH_FAN).
	''' </summary>
	Enum FanUsage
		QST_CPU_FAN = 1
		QST_CPU_SYS_FAN
		QST_MCH_FAN
		QST_VR_FAN
		QST_CHASSIS_FAN
		QST_CHASSIS_INLET_FAN
		QST_CHASSIS_OUTLET_FAN
		QST_PSU_FAN
		QST_PSU_INLET_FAN
		QST_PSU_OUTLET_FAN
		QST_HARD_DRIVE_FAN
		QST_GPU_FAN
		QST_AUX_FAN
		QST_IOH_FAN
		QST_PCH_FAN
	End Enum
	
	''' <summary>
	''' This enum starts at 0, unlike FanUsage, so QST_OTHER_UNKNOWN is 0 and QST_PCH_TEMP is 18.
	''' </summary>
	Enum TempUsage
		QST_OTHER_UNKNOWN
		QST_CPU_CORE_TEMP
		QST_CPU_DIE_TEMP
		QST_ICH_TEMP
		QST_MCH_TEMP
		QST_VR_TEMP
		QST_MEM_TEMP
		QST_MOBO_AMBIENT_TEMP
		QST_SYS_AMBIENT_TEMP
		QST_CPU_INLET_TEMP
		QST_SYS_INLET_TEMP
		QST_SYS_OUTLET_TEMP
		QST_PSU_TEMP
		QST_PSU_INLET_TEMP
		QST_PSU_OUTLET_TEMP
		QST_HARD_DRIVE_TEMP
		QST_GPU_TEMP
		QST_IOH_TEMP
		QST_PCH_TEMP
	End Enum
	
	''' <summary>
	''' As a structure, each copy is a value. However, TemperatureSamples is an array reference that
	''' stays Nothing until it is sized with ReDim.
	''' </summary>
	Structure TEMP_DB_STRUCT
		Dim Response As Boolean
		Dim CurrentSample As Integer
		Dim SampleCount As Integer
		Dim TemperatureLimit As Single
		Dim TemperatureSamples() As Single
		Dim TemperatureAvg As Single
		Dim TemperatureSum As Single
		Dim TemperatureSumSq As Single
		Dim TemperatureSlope As Single
		Dim TemperatureStDev As Single
	End Structure
	
	''' <summary>
	''' PWMSamples is likewise Nothing until it is sized. Copies of this structure share the same
	''' sample array.
	''' </summary>
	Structure PWM_DB_STRUCT
		Dim CurrentSample As Integer
		Dim PWMSum As Single
		Dim PWMSumSq As Single
		Dim PWMAvg As Single
		Dim PWMSamples() As Single
		Dim PWMSlope As Single
		Dim PWMStDev As Single
	End Structure

End Class
