Option Strict Off
Option Explicit On

Imports AxiPlotLibrary.AxiPlot
Imports Microsoft.VisualBasic

Partial Public Class frmWizard
	Inherits System.Windows.Forms.Form

	Dim OKToWrite As Boolean = False

	Dim Grid(12, 8) As TextBox
	Dim PWMBox(8, 3) As TextBox
	Dim Acoustics(8) As TextBox
	Dim MaxPWM(8) As TextBox

	Dim TemperatureDB(12) As TEMP_DB_STRUCT
	Dim PWMDB(8) As PWM_DB_STRUCT

	Dim FreshSample As Boolean = False

	''' <summary>
	''' TempBuffer has 14 rows, one more than Grid and TemperatureDB, so index 13 is valid only
	''' here.
	''' </summary>
	Dim TempBuffer(13, 5) As Single
	Dim FanPWMBuffer(8, 5) As Single
	Dim FanRPMBuffer(8, 5) As Single
	Dim BufferCounter As Integer = 0
	Dim PointCounter As Integer = 0

	Dim CurrentBoxX As Integer = 0
	Dim CurrentBoxY As Integer = 0

	Dim CalculateFlag As Boolean = False

	'Array dimensions follow the following rule:
	'   1. When dimented, array dimension is the maximum index allowed.
	'   If the array is declared as
	'       Dim Grid(12) As single
	'   Then the maximum allowed index is the 13th element:  Grid(12)
	Dim GainTestFlag As Boolean = False
	Dim Cursor1On As Boolean = False
	Dim Cursor2On As Boolean = False
	Dim Cursor3On As Boolean = False

	Public Sub New()
		InitializeComponent()
	End Sub

	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		' Child components are released only on an explicit Dispose; on the finalizer path
		' disposing is False and managed objects must not be touched.
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub

End Class
