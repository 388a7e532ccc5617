' Event handlers of the wizard form check and store edits to the per-fan PWM duty boxes and the
' sensor temperature limits, and to the usage and frequency lists. Accepted values go to the
' setter routines only while OKToWrite is True. A GotFocus handler records which box took focus in
' CurrentBoxX/CurrentBoxY or CurrentTempBox and saves its text in OldText. The matching LostFocus
' handler reads those fields and checks the new text; on rejection it shows a message, refocuses
' the box and puts the old text back. The shared Fired flag makes the LostFocus after a rejection
' skip its check, each KeyPress handler clears it, and Enter moves focus to NextButton, which is
' what sets the check off.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmWizard
	Inherits System.Windows.Forms.Form
#Region "PWMTest"
	#Region "Code"
	
	
	''' <summary>
	''' Checks the PWM box last recorded by PWMBox_GotFocus, found through CurrentBoxX (fan 1 to 8)
	''' and CurrentBoxY (1 Min, 2 On, 3 Max) rather than through eventSender. The channel passed to
	''' every getter and setter is CurrentBoxX - 1, so Fan3's Max box is PWMBox(3, 3) and channel 2.
	''' Accepted values keep Min &lt;= On &lt;= Max, except that Min and Max are held against On
	''' only when GetPWMMode returns 1.
	''' </summary>
	Private Sub PWMBox_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan1MinDC.LostFocus, Fan1MaxDC.LostFocus, Fan1OnDC.LostFocus, Fan8MinDC.LostFocus, Fan8MaxDC.LostFocus, Fan8OnDC.LostFocus, Fan7MinDC.LostFocus, Fan7MaxDC.LostFocus, Fan7OnDC.LostFocus, Fan6MinDC.LostFocus, Fan6MaxDC.LostFocus, Fan6OnDC.LostFocus, Fan5MinDC.LostFocus, Fan5MaxDC.LostFocus, Fan5OnDC.LostFocus, Fan4MinDC.LostFocus, Fan4MaxDC.LostFocus, Fan4OnDC.LostFocus, Fan3MinDC.LostFocus, Fan3MaxDC.LostFocus, Fan3OnDC.LostFocus, Fan2MinDC.LostFocus, Fan2MaxDC.LostFocus, Fan2OnDC.LostFocus
		' When the previous check rejected a value, Fired is still True and this pass does no
		' check at all; it only clears the flag in the Else branch, and a key press in any box
		' also clears it.
		If Not Fired Then
			Dim X, Y As Integer
			Dim OText, S As String
			Dim F As Single
			
			' PWMBox must map the same (X, Y) pairs that PWMBox_GotFocus scans, 1 to 8 by 1 to 3,
			' or the wrong box is read here.
			S = PWMBox(CurrentBoxX, CurrentBoxY).Text
			
			' CheckBoxData with a limit of 100 decides acceptance, and CSng below runs only after
			' it passes; on failure the Else branch tells a negative number, a high number and
			' non-numeric text apart.
			If CheckBoxData(S, 100) = True Then
				
				'PWM data valid (0-100)
				F = CSng(S)
				
				' Rows other than 1, 2 and 3 match no case, so nothing is written for them.
				Select Case CurrentBoxY
					
					' Example with mode 1, On 60 and Max 80: a new Min of 70 fails the On test, 85
					' would fail both, and 50 passes and is written; in any other mode only the
					' Max test applies.
					Case 1
						
						'This is the Min box
						
						'Fan cannot be on while the status is set to Min because the fan is at minimum speed
						If GetPWMMode(CurrentBoxX - 1) = 1 Then
							' Only strict comparisons reject, so a Min equal to On or to Max is
							' accepted.
							If F > GetPWMDutyOn(CurrentBoxX - 1) Then
								
								'Oops.  The Pwm On value is < Min value.
								Fired = True
								' X, Y and OldText are copied into locals before Focus() because
								' focusing the box can run PWMBox_GotFocus, which rewrites
								' CurrentBoxX, CurrentBoxY and OldText from the box's current,
								' rejected text.
								X = CurrentBoxX
								Y = CurrentBoxY
								OText = OldText
								' Fired was raised just before the dialog, so the next LostFocus
								' of a box is skipped unless a key press clears the flag first.
								MsgBox("New Min PWM value must be <= On PWM Value", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
								PWMBox(X, Y).Focus()
								' Focus comes first, then the saved text is put back and fully
								' selected so that typing replaces it.
								PWMBox(X, Y).Text = OText
								PWMBox(X, Y).Select(0, OText.Length)
								Exit Sub
							End If
						End If

						'Is Max now < Min?
						If F > GetPWMDutyMax(CurrentBoxX - 1) Then
							
							'Oops.  The Pwm Max value is < Min value.
							Fired = True
							X = CurrentBoxX
							Y = CurrentBoxY
							OText = OldText
							MsgBox("New Min PWM value must be <= Max PWM Value", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
							PWMBox(X, Y).Focus()
							PWMBox(X, Y).Text = OText
							PWMBox(X, Y).Select(0, OText.Length)
							' Leaving here skips the write at the end of the case, so a rejected
							' Min is not stored.
							Exit Sub
						End If
						
						' Reached only when every bound held; while OKToWrite is False the value
						' is checked but not stored, and the box keeps the typed text.
						If OKToWrite Then SetPWMDutyMin(CurrentBoxX - 1, F)
					' On is held against Min and Max whatever the mode; with Min 20 and Max 80, an
					' On of 15 fails the first test, 90 the second, and 50 is written with
					' SetPWMDutyOn.
					Case 2
						
						'This is the On box
						
						'Is On < Min
						If F < GetPWMDutyMin(CurrentBoxX - 1) Then
							
							'Oops.  The Pwm On value is < Min value.
							Fired = True
							' Same copy-then-refocus sequence as in the Min case, for the same
							' reason.
							X = CurrentBoxX
							Y = CurrentBoxY
							OText = OldText
							MsgBox("New On PWM value must be >= Min PWM Value", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
							PWMBox(X, Y).Focus()
							PWMBox(X, Y).Text = OText
							PWMBox(X, Y).Select(0, OText.Length)
							Exit Sub
						End If
						
						'Is On > Max?
						If F > GetPWMDutyMax(CurrentBoxX - 1) Then
							
							'Oops.  The Pwm On value is > Max value.
							Fired = True
							X = CurrentBoxX
							Y = CurrentBoxY
							OText = OldText
							MsgBox("New On PWM value must be <= Max PWM Value", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
							PWMBox(X, Y).Focus()
							PWMBox(X, Y).Text = OText
							PWMBox(X, Y).Select(0, OText.Length)
							Exit Sub
						End If
						
						' Reached only when Min <= F <= Max held for this fan.
						If OKToWrite Then SetPWMDutyOn(CurrentBoxX - 1, F)
					' The Min bound on Max always applies and the On bound only in mode 1; with
					' Min 30 and On 70 in mode 1, a Max of 60 passes the first test and fails the
					' second.
					Case 3
						
						'Max new value must be >= Min old value, >= On old value if mode is 1
						
						'Check New Max vs. Old Min value
						If F < GetPWMDutyMin(CurrentBoxX - 1) Then
							
							'Oops.  The new Pwm Max value is < Min value.
							Fired = True
							X = CurrentBoxX
							Y = CurrentBoxY
							OText = OldText
							MsgBox("New Max PWM value must be >= Min PWM Value", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
							PWMBox(X, Y).Focus()
							PWMBox(X, Y).Text = OText
							PWMBox(X, Y).Select(0, OText.Length)
							Exit Sub
						End If
						
						' In modes other than 1 a Max below the stored On value is accepted.
						If GetPWMMode(CurrentBoxX - 1) = 1 Then
							If F < GetPWMDutyOn(CurrentBoxX - 1) Then
								
								'Oops.  The Pwm New Max value is < On value.
								Fired = True
								X = CurrentBoxX
								Y = CurrentBoxY
								OText = OldText
								MsgBox("New Max PWM value must be >= On PWM Value", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
								PWMBox(X, Y).Focus()
								PWMBox(X, Y).Text = OText
								PWMBox(X, Y).Select(0, OText.Length)
								Exit Sub
							End If
						End If
						
						' The new Max is stored only after both bounds held and only while
						' OKToWrite is True.
						If OKToWrite Then SetPWMDutyMax(CurrentBoxX - 1, F)
				End Select
			Else
				
				'PWM data invalid
				Fired = True
				' Rejected input uses the same locals-before-Focus sequence as the range errors.
				X = CurrentBoxX
				Y = CurrentBoxY
				OText = OldText
				' IsNumeric picks the message: "-5" converts to -5 and gets the "< 0" text, "150"
				' gets the "> 100" text, and "abc" skips CSng, which would throw on it, and gets
				' the generic text. Every numeric value of 0 or more that CheckBoxData rejects is
				' reported as above 100.
				If IsNumeric(S) Then
					If CSng(S) < 0 Then
						MsgBox("New PWM value cannot be < 0", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
					Else
						MsgBox("New PWM value cannot be > 100", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
					End If
				Else
					MsgBox("Invalid PWM value specified", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
				End If
					
				PWMBox(X, Y).Focus()
				PWMBox(X, Y).Text = OText
				PWMBox(X, Y).Select(0, OText.Length)
				' Exit Sub ends the handler with the old text back in place and nothing written.
				Exit Sub
			End If
		Else
			' Clears the flag so that the box's next LostFocus is checked again.
			Fired = False
		End If
	End Sub
	
	''' <summary>
	''' A key in any of the 96 grid boxes A1 to L8 clears Fired so that the next check runs. Enter
	''' moves focus to NextButton, which makes the box lose focus.
	''' </summary>
	Private Sub GridBox_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles GridBoxL8.KeyPress, GridBoxL7.KeyPress, GridBoxL6.KeyPress, GridBoxL5.KeyPress, GridBoxL4.KeyPress, GridBoxL3.KeyPress, GridBoxL2.KeyPress, GridBoxL1.KeyPress, GridBoxK8.KeyPress, GridBoxK7.KeyPress, GridBoxK6.KeyPress, GridBoxK5.KeyPress, GridBoxK4.KeyPress, GridBoxK3.KeyPress, GridBoxK2.KeyPress, GridBoxK1.KeyPress, GridBoxJ8.KeyPress, GridBoxJ7.KeyPress, GridBoxJ6.KeyPress, GridBoxJ5.KeyPress, GridBoxJ4.KeyPress, GridBoxJ3.KeyPress, GridBoxJ2.KeyPress, GridBoxJ1.KeyPress, GridBoxI8.KeyPress, GridBoxI7.KeyPress, GridBoxI6.KeyPress, GridBoxI5.KeyPress, GridBoxI4.KeyPress, GridBoxI3.KeyPress, GridBoxI2.KeyPress, GridBoxI1.KeyPress, GridBoxH8.KeyPress, GridBoxH7.KeyPress, GridBoxH6.KeyPress, GridBoxH5.KeyPress, GridboxH4.KeyPress, GridBoxH3.KeyPress, GridBoxH2.KeyPress, GridBoxH1.KeyPress, GridBoxG8.KeyPress, GridBoxG7.KeyPress, GridBoxG6.KeyPress, GridBoxG5.KeyPress, GridBoxG4.KeyPress, GridBoxG3.KeyPress, GridBoxG2.KeyPress, GridBoxG1.KeyPress, GridBoxF8.KeyPress, GridBoxF7.KeyPress, GridBoxF6.KeyPress, GridboxF5.KeyPress, GridBoxF4.KeyPress, GridBoxF3.KeyPress, GridBoxF2.KeyPress, GridBoxF1.KeyPress, GridBoxE8.KeyPress, GridBoxE7.KeyPress, GridBoxE6.KeyPress, GridBoxE5.KeyPress, GridBoxE4.KeyPress, GridBoxE3.KeyPress, GridBoxE2.KeyPress, GridBoxE1.KeyPress, GridBoxD8.KeyPress, GridBoxD7.KeyPress, GridBoxD6.KeyPress, GridBoxD5.KeyPress, GridBoxD4.KeyPress, GridBoxD3.KeyPress, GridBoxD2.KeyPress, GridBoxD1.KeyPress, GridBoxC8.KeyPress, GridBoxC7.KeyPress, GridBoxC6.KeyPress, GridBoxC5.KeyPress, GridBoxC4.KeyPress, GridBoxC3.KeyPress, GridBoxC2.KeyPress, GridBoxC1.KeyPress, GridBoxB8.KeyPress, GridBoxB7.KeyPress, GridBoxB6.KeyPress, GridBoxB5.KeyPress, GridBoxB4.KeyPress, GridBoxB3.KeyPress, GridBoxB2.KeyPress, GridBoxB1.KeyPress, GridBoxA8.KeyPress, GridBoxA7.KeyPress, GridBoxA6.KeyPress, GridBoxA5.KeyPress, GridBoxA4.KeyPress, GridBoxA3.KeyPress, GridBoxA2.KeyPress, GridBoxA1.KeyPress
		Fired = False
		If eventArgs.KeyChar = ControlChars.Cr Then
			NextButton.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Same as GridBox_KeyPress for the 24 PWM boxes; pressing Enter leaves the box and so runs
	''' PWMBox_LostFocus.
	''' </summary>
	Private Sub PWMBox_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Fan1MinDC.KeyPress, Fan1MaxDC.KeyPress, Fan1OnDC.KeyPress, Fan8MinDC.KeyPress, Fan8MaxDC.KeyPress, Fan8OnDC.KeyPress, Fan7MinDC.KeyPress, Fan7MaxDC.KeyPress, Fan7OnDC.KeyPress, Fan6MinDC.KeyPress, Fan6MaxDC.KeyPress, Fan6OnDC.KeyPress, Fan5MinDC.KeyPress, Fan5MaxDC.KeyPress, Fan5OnDC.KeyPress, Fan4MinDC.KeyPress, Fan4MaxDC.KeyPress, Fan4OnDC.KeyPress, Fan3MinDC.KeyPress, Fan3MaxDC.KeyPress, Fan3OnDC.KeyPress, Fan2MinDC.KeyPress, Fan2MaxDC.KeyPress, Fan2OnDC.KeyPress
		Fired = False
		If eventArgs.KeyChar = ControlChars.Cr Then
			NextButton.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Finds the focused box by scanning the whole 12 by 8 Grid for ContainsFocus instead of
	''' reading eventSender. It shares CurrentBoxX, CurrentBoxY and OldText with the PWM boxes, so
	''' whichever kind of box took focus last owns those fields.
	''' </summary>
	Private Sub GridBox_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles GridBoxL8.GotFocus, GridBoxL7.GotFocus, GridBoxL6.GotFocus, GridBoxL5.GotFocus, GridBoxL4.GotFocus, GridBoxL3.GotFocus, GridBoxL2.GotFocus, GridBoxL1.GotFocus, GridBoxK8.GotFocus, GridBoxK7.GotFocus, GridBoxK6.GotFocus, GridBoxK5.GotFocus, GridBoxK4.GotFocus, GridBoxK3.GotFocus, GridBoxK2.GotFocus, GridBoxK1.GotFocus, GridBoxJ8.GotFocus, GridBoxJ7.GotFocus, GridBoxJ6.GotFocus, GridBoxJ5.GotFocus, GridBoxJ4.GotFocus, GridBoxJ3.GotFocus, GridBoxJ2.GotFocus, GridBoxJ1.GotFocus, GridBoxI8.GotFocus, GridBoxI7.GotFocus, GridBoxI6.GotFocus, GridBoxI5.GotFocus, GridBoxI4.GotFocus, GridBoxI3.GotFocus, GridBoxI2.GotFocus, GridBoxI1.GotFocus, GridBoxH8.GotFocus, GridBoxH7.GotFocus, GridBoxH6.GotFocus, GridBoxH5.GotFocus, GridboxH4.GotFocus, GridBoxH3.GotFocus, GridBoxH2.GotFocus, GridBoxH1.GotFocus, GridBoxG8.GotFocus, GridBoxG7.GotFocus, GridBoxG6.GotFocus, GridBoxG5.GotFocus, GridBoxG4.GotFocus, GridBoxG3.GotFocus, GridBoxG2.GotFocus, GridBoxG1.GotFocus, GridBoxF8.GotFocus, GridBoxF7.GotFocus, GridBoxF6.GotFocus, GridboxF5.GotFocus, GridBoxF4.GotFocus, GridBoxF3.GotFocus, GridBoxF2.GotFocus, GridBoxF1.GotFocus, GridBoxE8.GotFocus, GridBoxE7.GotFocus, GridBoxE6.GotFocus, GridBoxE5.GotFocus, GridBoxE4.GotFocus, GridBoxE3.GotFocus, GridBoxE2.GotFocus, GridBoxE1.GotFocus, GridBoxD8.GotFocus, GridBoxD7.GotFocus, GridBoxD6.GotFocus, GridBoxD5.GotFocus, GridBoxD4.GotFocus, GridBoxD3.GotFocus, GridBoxD2.GotFocus, GridBoxD1.GotFocus, GridBoxC8.GotFocus, GridBoxC7.GotFocus, GridBoxC6.GotFocus, GridBoxC5.GotFocus, GridBoxC4.GotFocus, GridBoxC3.GotFocus, GridBoxC2.GotFocus, GridBoxC1.GotFocus, GridBoxB8.GotFocus, GridBoxB7.GotFocus, GridBoxB6.GotFocus, GridBoxB5.GotFocus, GridBoxB4.GotFocus, GridBoxB3.GotFocus, GridBoxB2.GotFocus, GridBoxB1.GotFocus, GridBoxA8.GotFocus, GridBoxA7.GotFocus, GridBoxA6.GotFocus, GridBoxA5.GotFocus, GridBoxA4.GotFocus, GridBoxA3.GotFocus, GridBoxA2.GotFocus, GridBoxA1.GotFocus
		Dim X, Y As Integer
		
		' The scan does not stop at a match; as long as each Grid cell is a different control,
		' only one holds focus and at most one cell writes the fields. If none does, they keep
		' their previous values.
		For X = 1 To 12
			For Y = 1 To 8
				If Grid(X, Y).ContainsFocus = True Then
					
					CurrentBoxX = X
					CurrentBoxY = Y
					OldText = Grid(X, Y).Text
					
				End If
			Next Y
		Next X
	End Sub
	
	''' <summary>
	''' Records the focused PWM box as fan X and row Y, plus its text, for PWMBox_LostFocus to check
	''' and to restore on rejection; Y runs 1 to 3 in the Min, On, Max order that handler's Select
	''' Case expects.
	''' </summary>
	Private Sub PWMBox_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan1MinDC.GotFocus, Fan1MaxDC.GotFocus, Fan1OnDC.GotFocus, Fan8MinDC.GotFocus, Fan8MaxDC.GotFocus, Fan8OnDC.GotFocus, Fan7MinDC.GotFocus, Fan7MaxDC.GotFocus, Fan7OnDC.GotFocus, Fan6MinDC.GotFocus, Fan6MaxDC.GotFocus, Fan6OnDC.GotFocus, Fan5MinDC.GotFocus, Fan5MaxDC.GotFocus, Fan5OnDC.GotFocus, Fan4MinDC.GotFocus, Fan4MaxDC.GotFocus, Fan4OnDC.GotFocus, Fan3MinDC.GotFocus, Fan3MaxDC.GotFocus, Fan3OnDC.GotFocus, Fan2MinDC.GotFocus, Fan2MaxDC.GotFocus, Fan2OnDC.GotFocus
		Dim X, Y As Integer
		
		For X = 1 To 8
			For Y = 1 To 3
				If PWMBox(X, Y).ContainsFocus = True Then
					
					CurrentBoxX = X
					CurrentBoxY = Y
					OldText = PWMBox(X, Y).Text
					
				End If
			Next Y
		Next X
	End Sub
	
	
	''' <summary>
	''' The chosen item's text becomes the title of channel 0 on frmPlot's FanRPM chart even while
	''' OKToWrite is False. Its list position is stored only while OKToWrite is True. The fan
	''' handlers below repeat this, with FanN using channel N - 1.
	''' </summary>
	Private Sub Fan1Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan1Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(0).TitleText = CStr(Fan1Use.SelectedItem)
		If OKToWrite Then SetFanUsage(0, Fan1Use.SelectedIndex)
	End Sub
	
	
	Private Sub Fan2Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan2Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(1).TitleText = CStr(Fan2Use.SelectedItem)
		If OKToWrite Then SetFanUsage(1, Fan2Use.SelectedIndex)
	End Sub
	
	
	Private Sub Fan3Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan3Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(2).TitleText = CStr(Fan3Use.SelectedItem)
		If OKToWrite Then SetFanUsage(2, Fan3Use.SelectedIndex)
	End Sub
	
	
	Private Sub Fan4Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan4Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(3).TitleText = CStr(Fan4Use.SelectedItem)
		If OKToWrite Then SetFanUsage(3, Fan4Use.SelectedIndex)
	End Sub
	
	
	Private Sub Fan5Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan5Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(4).TitleText = CStr(Fan5Use.SelectedItem)
		If OKToWrite Then SetFanUsage(4, Fan5Use.SelectedIndex)
	End Sub
	
	
	Private Sub Fan6Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan6Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(5).TitleText = CStr(Fan6Use.SelectedItem)
		If OKToWrite Then SetFanUsage(5, Fan6Use.SelectedIndex)
	End Sub
	
	
	Private Sub Fan7Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan7Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(6).TitleText = CStr(Fan7Use.SelectedItem)
		If OKToWrite Then SetFanUsage(6, Fan7Use.SelectedIndex)
	End Sub
	
	
	Private Sub Fan8Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan8Use.SelectedIndexChanged
		frmPlot.FanRPM.Channel(7).TitleText = CStr(Fan8Use.SelectedItem)
		If OKToWrite Then SetFanUsage(7, Fan8Use.SelectedIndex)
	End Sub
	
	
	''' <summary>
	''' PWM output lists follow the fan pattern on the FanPWM chart: FCN retitles channel N - 1 and
	''' stores its list position with SetPWMUsage.
	''' </summary>
	Private Sub FC1Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC1Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(0).TitleText = CStr(FC1Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(0, FC1Use.SelectedIndex)
	End Sub
	
	
	Private Sub FC2Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC2Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(1).TitleText = CStr(FC2Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(1, FC2Use.SelectedIndex)
	End Sub
	
	
	Private Sub FC3Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC3Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(2).TitleText = CStr(FC3Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(2, FC3Use.SelectedIndex)
	End Sub
	
	
	Private Sub FC4Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC4Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(3).TitleText = CStr(FC4Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(3, FC4Use.SelectedIndex)
	End Sub
	
	
	Private Sub FC5Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC5Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(4).TitleText = CStr(FC5Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(4, FC5Use.SelectedIndex)
	End Sub
	
	
	Private Sub FC6Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC6Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(5).TitleText = CStr(FC6Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(5, FC6Use.SelectedIndex)
	End Sub
	
	
	Private Sub FC7Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC7Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(6).TitleText = CStr(FC7Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(6, FC7Use.SelectedIndex)
	End Sub
	
	
	Private Sub FC8Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles FC8Use.SelectedIndexChanged
		frmPlot.FanPWM.Channel(7).TitleText = CStr(FC8Use.SelectedItem)
		If OKToWrite Then SetPWMUsage(7, FC8Use.SelectedIndex)
	End Sub
	
	
	''' <summary>
	''' Unlike the fan lists, the stored value is FindCorrectTempIndex applied to the item's text,
	''' not SelectedIndex, so it follows the item text rather than its place in the list. SensorN
	''' uses Temperature channel N - 1 and usage slot N - 1.
	''' </summary>
	Private Sub Sensor1Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor1Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(0).TitleText = CStr(Sensor1Use.SelectedItem)
		If OKToWrite Then SetTempUsage(0, FindCorrectTempIndex(CStr(Sensor1Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor2Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor2Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(1).TitleText = CStr(Sensor2Use.SelectedItem)
		If OKToWrite Then SetTempUsage(1, FindCorrectTempIndex(CStr(Sensor2Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor3Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor3Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(2).TitleText = CStr(Sensor3Use.SelectedItem)
		If OKToWrite Then SetTempUsage(2, FindCorrectTempIndex(CStr(Sensor3Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor4Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor4Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(3).TitleText = CStr(Sensor4Use.SelectedItem)
		If OKToWrite Then SetTempUsage(3, FindCorrectTempIndex(CStr(Sensor4Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor5Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor5Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(4).TitleText = CStr(Sensor5Use.SelectedItem)
		If OKToWrite Then SetTempUsage(4, FindCorrectTempIndex(CStr(Sensor5Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor6Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor6Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(5).TitleText = CStr(Sensor6Use.SelectedItem)
		If OKToWrite Then SetTempUsage(5, FindCorrectTempIndex(CStr(Sensor6Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor7Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor7Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(6).TitleText = CStr(Sensor7Use.SelectedItem)
		If OKToWrite Then SetTempUsage(6, FindCorrectTempIndex(CStr(Sensor7Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor8Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor8Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(7).TitleText = CStr(Sensor8Use.SelectedItem)
		If OKToWrite Then SetTempUsage(7, FindCorrectTempIndex(CStr(Sensor8Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor9Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor9Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(8).TitleText = CStr(Sensor9Use.SelectedItem)
		If OKToWrite Then SetTempUsage(8, FindCorrectTempIndex(CStr(Sensor9Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor10Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor10Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(9).TitleText = CStr(Sensor10Use.SelectedItem)
		If OKToWrite Then SetTempUsage(9, FindCorrectTempIndex(CStr(Sensor10Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor11Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor11Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(10).TitleText = CStr(Sensor11Use.SelectedItem)
		If OKToWrite Then SetTempUsage(10, FindCorrectTempIndex(CStr(Sensor11Use.SelectedItem)))
	End Sub
	
	Private Sub Sensor12Use_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor12Use.SelectedIndexChanged
		frmPlot.Temperature.Channel(11).TitleText = CStr(Sensor12Use.SelectedItem)
		If OKToWrite Then SetTempUsage(11, FindCorrectTempIndex(CStr(Sensor12Use.SelectedItem)))
	End Sub
	
	
	''' <summary>
	''' Checks the twelve limit boxes one by one and records the focused one as CurrentTempBox 1 to
	''' 12 with its text in OldText. OldText is shared with the PWM and grid boxes, so only the box
	''' focused last can be restored.
	''' </summary>
	Private Sub TempLimit_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor2TempLimit.GotFocus, Sensor1TempLimit.GotFocus, Sensor12TempLimit.GotFocus, Sensor11TempLimit.GotFocus, Sensor10TempLimit.GotFocus, Sensor9TempLimit.GotFocus, Sensor8TempLimit.GotFocus, Sensor7TempLimit.GotFocus, Sensor6TempLimit.GotFocus, Sensor5TempLimit.GotFocus, Sensor4TempLimit.GotFocus, Sensor3TempLimit.GotFocus
		
		If Sensor1TempLimit.ContainsFocus = True Then
			CurrentTempBox = 1
			OldText = Sensor1TempLimit.Text
		End If
		If Sensor2TempLimit.ContainsFocus = True Then
			CurrentTempBox = 2
			OldText = Sensor2TempLimit.Text
		End If
		If Sensor3TempLimit.ContainsFocus = True Then
			CurrentTempBox = 3
			OldText = Sensor3TempLimit.Text
		End If
		If Sensor4TempLimit.ContainsFocus = True Then
			CurrentTempBox = 4
			OldText = Sensor4TempLimit.Text
		End If
		If Sensor5TempLimit.ContainsFocus = True Then
			CurrentTempBox = 5
			OldText = Sensor5TempLimit.Text
		End If
		If Sensor6TempLimit.ContainsFocus = True Then
			CurrentTempBox = 6
			OldText = Sensor6TempLimit.Text
		End If
		If Sensor7TempLimit.ContainsFocus = True Then
			CurrentTempBox = 7
			OldText = Sensor7TempLimit.Text
		End If
		If Sensor8TempLimit.ContainsFocus = True Then
			CurrentTempBox = 8
			OldText = Sensor8TempLimit.Text
		End If
		If Sensor9TempLimit.ContainsFocus = True Then
			CurrentTempBox = 9
			OldText = Sensor9TempLimit.Text
		End If
		If Sensor10TempLimit.ContainsFocus = True Then
			CurrentTempBox = 10
			OldText = Sensor10TempLimit.Text
		End If
		If Sensor11TempLimit.ContainsFocus = True Then
			CurrentTempBox = 11
			OldText = Sensor11TempLimit.Text
		End If
		If Sensor12TempLimit.ContainsFocus = True Then
			CurrentTempBox = 12
			OldText = Sensor12TempLimit.Text
		End If
	End Sub
	
	''' <summary>
	''' Checks the box named by CurrentTempBox with CheckBoxData and a limit of 130, then stores it
	''' with SetTempLimit (zero-based, gated by OKToWrite) and in TemperatureDB (one-based). For
	''' Sensor5 those are SetTempLimit(4, ...) and TemperatureDB(5). Unlike the PWM check, it gives
	''' one message for every kind of bad input.
	''' </summary>
	Private Sub TempLimit_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor2TempLimit.LostFocus, Sensor1TempLimit.LostFocus, Sensor12TempLimit.LostFocus, Sensor11TempLimit.LostFocus, Sensor10TempLimit.LostFocus, Sensor9TempLimit.LostFocus, Sensor8TempLimit.LostFocus, Sensor7TempLimit.LostFocus, Sensor6TempLimit.LostFocus, Sensor5TempLimit.LostFocus, Sensor4TempLimit.LostFocus, Sensor3TempLimit.LostFocus
		Dim X As Integer
		Dim OText, S As String
		
		' As in the PWM check, a True Fired skips this pass and is cleared at the end.
		If Not Fired Then
			' S starts as "0" so that a CurrentTempBox outside 1 to 12 still hands CheckBoxData a
			' number rather than Nothing.
			S = "0"
			If CurrentTempBox = 1 Then S = Sensor1TempLimit.Text
			If CurrentTempBox = 2 Then S = Sensor2TempLimit.Text
			If CurrentTempBox = 3 Then S = Sensor3TempLimit.Text
			If CurrentTempBox = 4 Then S = Sensor4TempLimit.Text
			If CurrentTempBox = 5 Then S = Sensor5TempLimit.Text
			If CurrentTempBox = 6 Then S = Sensor6TempLimit.Text
			If CurrentTempBox = 7 Then S = Sensor7TempLimit.Text
			If CurrentTempBox = 8 Then S = Sensor8TempLimit.Text
			If CurrentTempBox = 9 Then S = Sensor9TempLimit.Text
			If CurrentTempBox = 10 Then S = Sensor10TempLimit.Text
			If CurrentTempBox = 11 Then S = Sensor11TempLimit.Text
			If CurrentTempBox = 12 Then S = Sensor12TempLimit.Text
			
			If CheckBoxData(S, 130) = True Then
				If OKToWrite Then SetTempLimit(CurrentTempBox - 1, CSng(S))
				' TemperatureDB is updated whether or not OKToWrite is set, so the in-memory limit
				' follows the box even when nothing is sent through SetTempLimit.
				TemperatureDB(CurrentTempBox).TemperatureLimit = CSng(S)
			Else
				' Fired goes up before the message so that the next LostFocus is skipped. X and
				' OText are copied because Focus() can run TempLimit_GotFocus, which rewrites
				' CurrentTempBox and OldText.
				Fired = True
				X = CurrentTempBox
				OText = OldText
				MsgBox("New Temperature value is invalid", MsgBoxStyle.Information + MsgBoxStyle.SystemModal)
				' Restores the same box the check read from; each case focuses it, puts the old
				' text back and selects all of it so that typing replaces it.
				Select Case X
					Case 1
						Sensor1TempLimit.Focus()
						Sensor1TempLimit.Text = OText
						Sensor1TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 2
						Sensor2TempLimit.Focus()
						Sensor2TempLimit.Text = OText
						Sensor2TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 3
						Sensor3TempLimit.Focus()
						Sensor3TempLimit.Text = OText
						Sensor3TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 4
						Sensor4TempLimit.Focus()
						Sensor4TempLimit.Text = OText
						Sensor4TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 5
						Sensor5TempLimit.Focus()
						Sensor5TempLimit.Text = OText
						Sensor5TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 6
						Sensor6TempLimit.Focus()
						Sensor6TempLimit.Text = OText
						Sensor6TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 7
						Sensor7TempLimit.Focus()
						Sensor7TempLimit.Text = OText
						Sensor7TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 8
						Sensor8TempLimit.Focus()
						Sensor8TempLimit.Text = OText
						Sensor8TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 9
						Sensor9TempLimit.Focus()
						Sensor9TempLimit.Text = OText
						Sensor9TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 10
						Sensor10TempLimit.Focus()
						Sensor10TempLimit.Text = OText
						Sensor10TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 11
						Sensor11TempLimit.Focus()
						Sensor11TempLimit.Text = OText
						Sensor11TempLimit.Select(0, OText.Length)
						Exit Sub
					Case 12
						Sensor12TempLimit.Focus()
						Sensor12TempLimit.Text = OText
						Sensor12TempLimit.Select(0, OText.Length)
						Exit Sub
				End Select
			End If
			
		Else
			' Clears the flag so that the box's next LostFocus is checked.
			Fired = False
		End If
	End Sub
	
	''' <summary>
	''' Same key handling as the grid and PWM boxes; Enter leaves the box and runs
	''' TempLimit_LostFocus.
	''' </summary>
	Private Sub TempLimit_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles Sensor2TempLimit.KeyPress, Sensor1TempLimit.KeyPress, Sensor12TempLimit.KeyPress, Sensor11TempLimit.KeyPress, Sensor10TempLimit.KeyPress, Sensor9TempLimit.KeyPress, Sensor8TempLimit.KeyPress, Sensor7TempLimit.KeyPress, Sensor6TempLimit.KeyPress, Sensor5TempLimit.KeyPress, Sensor4TempLimit.KeyPress, Sensor3TempLimit.KeyPress
		Fired = False
		If eventArgs.KeyChar = ControlChars.Cr Then
			NextButton.Focus()
		End If
	End Sub
	
	''' <summary>
	''' Maps the chosen text to a code for channel 0 in list order: "10" sends 0, "23" 1, "38" 2,
	''' "62" 3 and "94" 4. Any other text sends nothing, as does any choice while OKToWrite is
	''' False. With Option Strict Off, the Object from SelectedItem is compared to each string
	''' late-bound.
	''' </summary>
	Private Sub Fan1SigFreq_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan1SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan1SigFreq.SelectedItem = "10" Then SetPWMFrequency(0, 0)
			If Fan1SigFreq.SelectedItem = "23" Then SetPWMFrequency(0, 1)
			If Fan1SigFreq.SelectedItem = "38" Then SetPWMFrequency(0, 2)
			If Fan1SigFreq.SelectedItem = "62" Then SetPWMFrequency(0, 3)
			If Fan1SigFreq.SelectedItem = "94" Then SetPWMFrequency(0, 4)
		End If
	End Sub
	
	''' <summary>
	''' Same mapping as Fan1SigFreq, sent for channel 1.
	''' </summary>
	Private Sub Fan2SigFreq_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan2SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan2SigFreq.SelectedItem = "10" Then SetPWMFrequency(1, 0)
			If Fan2SigFreq.SelectedItem = "23" Then SetPWMFrequency(1, 1)
			If Fan2SigFreq.SelectedItem = "38" Then SetPWMFrequency(1, 2)
			If Fan2SigFreq.SelectedItem = "62" Then SetPWMFrequency(1, 3)
			If Fan2SigFreq.SelectedItem = "94" Then SetPWMFrequency(1, 4)
		End If
	End Sub
	
	''' <summary>
	''' Same mapping again, sent for channel 2.
	''' </summary>
	Private Sub Fan3SigFreq_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Fan3SigFreq.SelectedIndexChanged
		If OKToWrite Then
			If Fan3SigFreq.SelectedItem = "10" Then SetPWMFrequency(2, 0)
			If Fan3SigFreq.SelectedItem = "23" Then SetPWMFrequency(2, 1)
			If Fan3SigFreq.SelectedItem = "38" Then SetPWMFrequency(2, 2)
			If Fan3SigFreq.SelectedItem = "62" Then SetPWMFrequency(2, 3)
			If Fan3SigFreq.SelectedItem = "94" Then SetPWMFrequency(2, 4)
		End If
	End Sub
	#End Region
#End Region
End Class
