' Wizard form event handlers that keep the sensor, logging, INI and screensaver options
' consistent, and send grid weighting edits through SetPWMWeighting. Each checkbox for sensors 5
' to 12 switches that sensor's own labels and limit box. It enables a grid weighting box only
' where a controller column is checked and TemperatureDB reports a response, and it shows or hides
' the matching channel on frmPlot's temperature chart. Sensor N reads TemperatureDB(N) but uses
' chart channel and ReenableTemp/DisableTemp index N-1. The form-level OKToWrite flag gates every
' write call, so changing controls while it is False only updates the form. Grid boxes are
' validated as they lose focus, using the form-level CurrentBoxX, CurrentBoxY, OldText and Fired
' values.
Option Strict Off
Option Explicit On
Imports System.Math
Imports System.IO
Imports System.Runtime.InteropServices
Imports System
Imports QST4.clsConfig
Imports QST4.Serial
Imports System.Security.Permissions
Imports Microsoft.Win32.SafeHandles
Partial Public Class frmWizard
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Checking the box enables the sensor's own controls unconditionally. A row E weighting box is
	''' enabled only when its FC column checkbox is checked and TemperatureDB(5).Response is True;
	''' boxes that fail either test are left as they were, not disabled. Example: with FC3Enable
	''' checked and a response, checking this box enables GridBoxE3, shows chart channel 4 and, if
	''' OKToWrite is True, calls ReenableTemp(4).
	''' </summary>
	Private Sub Sensor5Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor5Enable.CheckedChanged
		
		If Sensor5Enable.Checked = True Then
			
			Sensor5Label1.Enabled = True
			Sensor5Label2.Enabled = True
			Sensor5Use.Enabled = True
			Sensor5TempLimit.Enabled = True
			Sensor5TempLabel.Enabled = True
			
			' VB's And does not short-circuit, so TemperatureDB(5) is read even when the
			' controller checkbox is off.
			If FC1Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(5).Response Then GridBoxE8.Enabled = True
			
			
			' The chart channel index is one below the sensor number, and an unresponsive sensor
			' stays hidden on the chart even though its checkbox is on.
			If TemperatureDB(5).Response Then frmPlot.Temperature.Channel(4).Visible = True
			If TemperatureDB(5).Response Then frmPlot.Temperature.Channel(4).VisibleInLegend = True
			
			' ReenableTemp is called only while OKToWrite is True. Setting the checkbox while the
			' flag is False changes the form and chart without calling it.
			If OKToWrite = True Then
				ReenableTemp(4)
			End If
		Else
			' This branch runs only when the box is unchecked. The disable path does not consult
			' TemperatureDB, so every row E box and channel 4 are turned off.
			If Sensor5Enable.Checked = False Then
				
				Sensor5Label1.Enabled = False
				Sensor5Label2.Enabled = False
				Sensor5Use.Enabled = False
				Sensor5TempLimit.Enabled = False
				Sensor5TempLabel.Enabled = False
				
				GridBoxE1.Enabled = False
				GridBoxE2.Enabled = False
				GridBoxE3.Enabled = False
				GridBoxE4.Enabled = False
				GridBoxE5.Enabled = False
				GridBoxE6.Enabled = False
				GridBoxE7.Enabled = False
				GridBoxE8.Enabled = False
				
				' The channel is hidden from both the plot and its legend, so it disappears
				' entirely until the sensor is re-enabled and responds.
				frmPlot.Temperature.Channel(4).Visible = False
				frmPlot.Temperature.Channel(4).VisibleInLegend = False
				
				' DisableTemp gets the same zero-based index 4 that ReenableTemp receives on the
				' enable path.
				If OKToWrite = True Then
					DisableTemp(4)
				End If
				
			End If
		End If
	End Sub
	
	
	''' <summary>
	''' Same scheme for sensor 6 on row F: TemperatureDB(6), chart channel 5 and
	''' ReenableTemp/DisableTemp index 5. Column 5 of this row is the control named GridboxF5, which
	''' both branches use.
	''' </summary>
	Private Sub Sensor6Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor6Enable.CheckedChanged
		
		If Sensor6Enable.Checked = True Then
			
			Sensor6Label1.Enabled = True
			Sensor6Label2.Enabled = True
			Sensor6Use.Enabled = True
			Sensor6TempLimit.Enabled = True
			Sensor6TempLabel.Enabled = True
			
			If FC1Enable.Checked = True And TemperatureDB(6).Response Then GridBoxF1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(6).Response Then GridBoxF2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(6).Response Then GridBoxF3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(6).Response Then GridBoxF4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(6).Response Then GridboxF5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(6).Response Then GridBoxF6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(6).Response Then GridBoxF7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(6).Response Then GridBoxF8.Enabled = True
			
			If TemperatureDB(6).Response Then frmPlot.Temperature.Channel(5).Visible = True
			If TemperatureDB(6).Response Then frmPlot.Temperature.Channel(5).VisibleInLegend = True
			
			If OKToWrite = True Then
				ReenableTemp(5)
			End If
		Else
			If Sensor6Enable.Checked = False Then
				
				Sensor6Label1.Enabled = False
				Sensor6Label2.Enabled = False
				Sensor6Use.Enabled = False
				Sensor6TempLimit.Enabled = False
				Sensor6TempLabel.Enabled = False
				
				GridBoxF1.Enabled = False
				GridBoxF2.Enabled = False
				GridBoxF3.Enabled = False
				GridBoxF4.Enabled = False
				GridboxF5.Enabled = False
				GridBoxF6.Enabled = False
				GridBoxF7.Enabled = False
				GridBoxF8.Enabled = False
				
				frmPlot.Temperature.Channel(5).Visible = False
				frmPlot.Temperature.Channel(5).VisibleInLegend = False
				
				If OKToWrite = True Then
					DisableTemp(5)
				End If
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Sensor 7 follows the same scheme on row G, with TemperatureDB(7) and a chart and write index
	''' of 6.
	''' </summary>
	Private Sub Sensor7Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor7Enable.CheckedChanged
		
		If Sensor7Enable.Checked = True Then
			
			Sensor7Label1.Enabled = True
			Sensor7Label2.Enabled = True
			Sensor7Use.Enabled = True
			Sensor7TempLimit.Enabled = True
			Sensor7TempLabel.Enabled = True
			
			If FC1Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(7).Response Then GridBoxG8.Enabled = True
			
			
			' Channel 6 is shown only if sensor 7 responded; otherwise checking the box leaves the
			' plot unchanged.
			If TemperatureDB(7).Response Then frmPlot.Temperature.Channel(6).Visible = True
			If TemperatureDB(7).Response Then frmPlot.Temperature.Channel(6).VisibleInLegend = True
			
			If OKToWrite = True Then
				ReenableTemp(6)
			End If
			
		Else
			If Sensor7Enable.Checked = False Then
				
				Sensor7Label1.Enabled = False
				Sensor7Label2.Enabled = False
				Sensor7Use.Enabled = False
				Sensor7TempLimit.Enabled = False
				Sensor7TempLabel.Enabled = False
				
				GridBoxG1.Enabled = False
				GridBoxG2.Enabled = False
				GridBoxG3.Enabled = False
				GridBoxG4.Enabled = False
				GridBoxG5.Enabled = False
				GridBoxG6.Enabled = False
				GridBoxG7.Enabled = False
				GridBoxG8.Enabled = False
				
				frmPlot.Temperature.Channel(6).Visible = False
				frmPlot.Temperature.Channel(6).VisibleInLegend = False
				
				If OKToWrite = True Then
					DisableTemp(6)
				End If
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Sensor 8 uses row H, TemperatureDB(8) and index 7. Column 4 of this row is the control
	''' GridboxH4.
	''' </summary>
	Private Sub Sensor8Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor8Enable.CheckedChanged
		
		If Sensor8Enable.Checked = True Then
			
			
			Sensor8Label1.Enabled = True
			Sensor8Label2.Enabled = True
			Sensor8Use.Enabled = True
			Sensor8TempLimit.Enabled = True
			Sensor8TempLabel.Enabled = True
			
			If FC1Enable.Checked = True And TemperatureDB(8).Response Then GridBoxH1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(8).Response Then GridBoxH2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(8).Response Then GridBoxH3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(8).Response Then GridboxH4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(8).Response Then GridBoxH5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(8).Response Then GridBoxH6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(8).Response Then GridBoxH7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(8).Response Then GridBoxH8.Enabled = True
			
			If TemperatureDB(8).Response Then frmPlot.Temperature.Channel(7).Visible = True
			If TemperatureDB(8).Response Then frmPlot.Temperature.Channel(7).VisibleInLegend = True
			
			If OKToWrite = True Then
				ReenableTemp(7)
			End If
			
		Else
			If Sensor8Enable.Checked = False Then
				
				Sensor8Label1.Enabled = False
				Sensor8Label2.Enabled = False
				Sensor8Use.Enabled = False
				Sensor8TempLimit.Enabled = False
				Sensor8TempLabel.Enabled = False
				
				GridBoxH1.Enabled = False
				GridBoxH2.Enabled = False
				GridBoxH3.Enabled = False
				GridboxH4.Enabled = False
				GridBoxH5.Enabled = False
				GridBoxH6.Enabled = False
				GridBoxH7.Enabled = False
				GridBoxH8.Enabled = False
				
				frmPlot.Temperature.Channel(7).Visible = False
				frmPlot.Temperature.Channel(7).VisibleInLegend = False
				
				If OKToWrite = True Then
					DisableTemp(7)
				End If
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Sensor 9 uses row I, TemperatureDB(9) and index 8, with the same enable and disable rules as
	''' sensor 5.
	''' </summary>
	Private Sub Sensor9Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor9Enable.CheckedChanged
		
		If Sensor9Enable.Checked = True Then
			
			Sensor9Label1.Enabled = True
			Sensor9Label2.Enabled = True
			Sensor9Use.Enabled = True
			Sensor9TempLimit.Enabled = True
			Sensor9TempLabel.Enabled = True
			
			If FC1Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(9).Response Then GridBoxI8.Enabled = True
			
			If TemperatureDB(9).Response Then frmPlot.Temperature.Channel(8).Visible = True
			If TemperatureDB(9).Response Then frmPlot.Temperature.Channel(8).VisibleInLegend = True
			
			If OKToWrite = True Then
				ReenableTemp(8)
			End If
			
		Else
			If Sensor9Enable.Checked = False Then
				
				Sensor9Label1.Enabled = False
				Sensor9Label2.Enabled = False
				Sensor9Use.Enabled = False
				Sensor9TempLimit.Enabled = False
				Sensor9TempLabel.Enabled = False
				
				GridBoxI1.Enabled = False
				GridBoxI2.Enabled = False
				GridBoxI3.Enabled = False
				GridBoxI4.Enabled = False
				GridBoxI5.Enabled = False
				GridBoxI6.Enabled = False
				GridBoxI7.Enabled = False
				GridBoxI8.Enabled = False
				
				frmPlot.Temperature.Channel(8).Visible = False
				frmPlot.Temperature.Channel(8).VisibleInLegend = False
				
				If OKToWrite = True Then
					DisableTemp(8)
				End If
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same pattern for sensor 10: row J, chart channel 9 and ReenableTemp/DisableTemp index 9. The
	''' response flag is read from TemperatureDB(10).
	''' </summary>
	Private Sub Sensor10Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor10Enable.CheckedChanged
		
		' Enabling works on two levels: the sensor's own controls follow the checkbox alone, while
		' each J box also needs its FC column checked and a response from sensor 10.
		If Sensor10Enable.Checked = True Then
			
			Sensor10Label1.Enabled = True
			Sensor10Label2.Enabled = True
			Sensor10Use.Enabled = True
			Sensor10TempLimit.Enabled = True
			Sensor10TempLabel.Enabled = True
			
			If FC1Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(10).Response Then GridBoxJ8.Enabled = True
			
			If TemperatureDB(10).Response Then frmPlot.Temperature.Channel(9).Visible = True
			If TemperatureDB(10).Response Then frmPlot.Temperature.Channel(9).VisibleInLegend = True
			
			If OKToWrite = True Then
				ReenableTemp(9)
			End If
			
		Else
			If Sensor10Enable.Checked = False Then
				
				Sensor10Label1.Enabled = False
				Sensor10Label2.Enabled = False
				Sensor10Use.Enabled = False
				Sensor10TempLimit.Enabled = False
				Sensor10TempLabel.Enabled = False
				
				GridBoxJ1.Enabled = False
				GridBoxJ2.Enabled = False
				GridBoxJ3.Enabled = False
				GridBoxJ4.Enabled = False
				GridBoxJ5.Enabled = False
				GridBoxJ6.Enabled = False
				GridBoxJ7.Enabled = False
				GridBoxJ8.Enabled = False
				
				frmPlot.Temperature.Channel(9).Visible = False
				frmPlot.Temperature.Channel(9).VisibleInLegend = False
				
				' Unchecking calls DisableTemp(9) only while OKToWrite is True; the form state
				' changes either way.
				If OKToWrite = True Then
					DisableTemp(9)
				End If
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Same pattern for sensor 11: row K and TemperatureDB(11). The chart channel and the
	''' ReenableTemp/DisableTemp index are 10.
	''' </summary>
	Private Sub Sensor11Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor11Enable.CheckedChanged
		
		If Sensor11Enable.Checked = True Then
			
			Sensor11Label1.Enabled = True
			Sensor11Label2.Enabled = True
			Sensor11Use.Enabled = True
			Sensor11TempLimit.Enabled = True
			Sensor11TempLabel.Enabled = True
			
			' Each of the eight checks pairs controller column n with box Kn. With only FC2Enable
			' checked and a response, only GridBoxK2 is enabled here.
			If FC1Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(11).Response Then GridBoxK8.Enabled = True
			
			If TemperatureDB(11).Response Then frmPlot.Temperature.Channel(10).Visible = True
			If TemperatureDB(11).Response Then frmPlot.Temperature.Channel(10).VisibleInLegend = True
			
			If OKToWrite = True Then
				ReenableTemp(10)
			End If
			
		Else
			If Sensor11Enable.Checked = False Then
				
				Sensor11Label1.Enabled = False
				Sensor11Label2.Enabled = False
				Sensor11Use.Enabled = False
				Sensor11TempLimit.Enabled = False
				Sensor11TempLabel.Enabled = False
				
				GridBoxK1.Enabled = False
				GridBoxK2.Enabled = False
				GridBoxK3.Enabled = False
				GridBoxK4.Enabled = False
				GridBoxK5.Enabled = False
				GridBoxK6.Enabled = False
				GridBoxK7.Enabled = False
				GridBoxK8.Enabled = False
				
				frmPlot.Temperature.Channel(10).Visible = False
				frmPlot.Temperature.Channel(10).VisibleInLegend = False
				
				If OKToWrite = True Then
					DisableTemp(10)
				End If
				
			End If
		End If
	End Sub
	
	''' <summary>
	''' Sensor 12 is the last row, L, using TemperatureDB(12) and a chart and write index of 11.
	''' </summary>
	Private Sub Sensor12Enable_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Sensor12Enable.CheckedChanged
		
		If Sensor12Enable.Checked = True Then
			
			Sensor12Label1.Enabled = True
			Sensor12Label2.Enabled = True
			Sensor12Use.Enabled = True
			Sensor12TempLimit.Enabled = True
			Sensor12TempLabel.Enabled = True
			
			If FC1Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL1.Enabled = True
			If FC2Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL2.Enabled = True
			If FC3Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL3.Enabled = True
			If FC4Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL4.Enabled = True
			If FC5Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL5.Enabled = True
			If FC6Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL6.Enabled = True
			If FC7Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL7.Enabled = True
			If FC8Enable.Checked = True And TemperatureDB(12).Response Then GridBoxL8.Enabled = True
			
			If TemperatureDB(12).Response Then frmPlot.Temperature.Channel(11).Visible = True
			If TemperatureDB(12).Response Then frmPlot.Temperature.Channel(11).VisibleInLegend = True
			
			If OKToWrite = True Then
				ReenableTemp(11)
			End If
			
		Else
			If Sensor12Enable.Checked = False Then
				
				Sensor12Label1.Enabled = False
				Sensor12Label2.Enabled = False
				Sensor12Use.Enabled = False
				Sensor12TempLimit.Enabled = False
				Sensor12TempLabel.Enabled = False
				
				GridBoxL1.Enabled = False
				GridBoxL2.Enabled = False
				GridBoxL3.Enabled = False
				GridBoxL4.Enabled = False
				GridBoxL5.Enabled = False
				GridBoxL6.Enabled = False
				GridBoxL7.Enabled = False
				GridBoxL8.Enabled = False
				
				frmPlot.Temperature.Channel(11).Visible = False
				frmPlot.Temperature.Channel(11).VisibleInLegend = False
				
				If OKToWrite = True Then
					DisableTemp(11)
				End If
				
			End If
		End If
	End Sub

	''' <summary>
	''' Lets the user pick a log file path through SaveFileDialog1. The dialog is seeded with the
	''' current text so it opens on that name, and cancelling leaves LogFile unchanged.
	''' </summary>
	Private Sub LogBrowseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LogBrowseButton.Click

        ' The working directory is captured first because the file dialog may change it while
        ' browsing. It is restored after both OK and Cancel, so relative paths resolve against the
        ' original directory afterwards.
        Dim SavePath As String

        ' Save current working directory
        SavePath = Directory.GetCurrentDirectory

        ' Start the dialog with the File name currently in the box
        SaveFileDialog1.FileName = LogFile.Text

        ' Only an OK result copies the chosen name into LogFile.
        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Load from location
            LogFile.Text = SaveFileDialog1.FileName

        End If

        ' Restore working directory
        Directory.SetCurrentDirectory(SavePath)

	End Sub
	
	
	''' <summary>
	''' The path box and browse button follow the checkbox. Unlike the INI option, unchecking keeps
	''' the typed log path, so re-checking brings it back.
	''' </summary>
	Private Sub LogYN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles LogYN.CheckedChanged
		
		If LogYN.Checked = True Then
			
			Me.LogFile.Enabled = True
			Me.LogBrowseButton.Enabled = True
			
		Else
			Me.LogFile.Enabled = False
			Me.LogBrowseButton.Enabled = False
		End If
		
	End Sub
	
	''' <summary>
	''' Unlike the log browser, this open dialog is not seeded from INIFile's current text, so it
	''' opens on whatever name OpenFileDialog1 already holds.
	''' </summary>
	Private Sub INIBrowseButton_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles INIBrowseButton.Click

        ' The directory is captured for the same reason as in LogBrowseButton_Click: the dialog
        ' can move the working directory.
        Dim SavePath As String

        ' Save current working directory
        SavePath = Directory.GetCurrentDirectory

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            ' Load from location
            INIFile.Text = OpenFileDialog1.FileName

        End If

        ' Restore working directory
        Directory.SetCurrentDirectory(SavePath)

	End Sub
	
	Private Sub INIfileYN_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles INIfileYN.CheckedChanged
		If INIfileYN.Checked = True Then
			Me.INIFile.Enabled = True
			Me.INIBrowseButton.Enabled = True
		Else
			Me.INIFile.Enabled = False
			Me.INIBrowseButton.Enabled = False
            ' Unchecking also clears the path, so re-checking starts with an empty box rather than
            ' the previous file.
            Me.INIFile.Text = ""
		End If
	End Sub
	
	
	''' <summary>
	''' NextButton follows this checkbox in both directions, so the wizard can advance past this
	''' page only while ScreenSaver is checked.
	''' </summary>
	Private Sub ScreenSaver_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles ScreenSaver.CheckedChanged
		
		If ScreenSaver.Checked = True Then
			
			NextButton.Enabled = True
			
		Else
			
			NextButton.Enabled = False
			
		End If
		
	End Sub
	
	
    ''' <summary>
    ''' Validates a weighting box when it loses focus. If CheckBoxData accepts the text, the value
    ''' is written with SetPWMWeighting and the display is normalised; otherwise a message is shown
    ''' and the previous text is put back. The box is found through Grid(CurrentBoxX, CurrentBoxY),
    ''' not sender, so those fields must already identify the box being left.
    ''' </summary>
    Private Sub GridBox_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GridBoxA1.LostFocus, GridBoxA2.LostFocus, GridBoxA3.LostFocus, GridBoxA4.LostFocus, GridBoxA5.LostFocus, GridBoxA6.LostFocus, GridBoxA7.LostFocus, GridBoxA8.LostFocus, GridBoxB1.LostFocus, GridBoxB2.LostFocus, GridBoxB3.LostFocus, GridBoxB4.LostFocus, GridBoxB5.LostFocus, GridBoxB6.LostFocus, GridBoxB7.LostFocus, GridBoxB8.LostFocus, GridBoxC1.LostFocus, GridBoxC2.LostFocus, GridBoxC3.LostFocus, GridBoxC4.LostFocus, GridBoxC5.LostFocus, GridBoxC6.LostFocus, GridBoxC7.LostFocus, GridBoxC8.LostFocus, GridBoxD1.LostFocus, GridBoxD2.LostFocus, GridBoxD3.LostFocus, GridBoxD4.LostFocus, GridBoxD5.LostFocus, GridBoxD6.LostFocus, GridBoxD7.LostFocus, GridBoxD8.LostFocus, GridBoxE1.LostFocus, GridBoxE2.LostFocus, GridBoxE3.LostFocus, GridBoxE4.LostFocus, GridBoxE5.LostFocus, GridBoxE6.LostFocus, GridBoxE7.LostFocus, GridBoxE8.LostFocus, GridBoxF1.LostFocus, GridBoxF2.LostFocus, GridBoxF3.LostFocus, GridBoxF4.LostFocus, GridboxF5.LostFocus, GridBoxF6.LostFocus, GridBoxF7.LostFocus, GridBoxF8.LostFocus, GridBoxG1.LostFocus, GridBoxG2.LostFocus, GridBoxG3.LostFocus, GridBoxG4.LostFocus, GridBoxG5.LostFocus, GridBoxG6.LostFocus, GridBoxG7.LostFocus, GridBoxG8.LostFocus, GridBoxH1.LostFocus, GridBoxH2.LostFocus, GridBoxH3.LostFocus, GridboxH4.LostFocus, GridBoxH5.LostFocus, GridBoxH6.LostFocus, GridBoxH7.LostFocus, GridBoxH8.LostFocus, GridBoxI1.LostFocus, GridBoxI2.LostFocus, GridBoxI3.LostFocus, GridBoxI4.LostFocus, GridBoxI5.LostFocus, GridBoxI6.LostFocus, GridBoxI7.LostFocus, GridBoxI8.LostFocus, GridBoxJ1.LostFocus, GridBoxJ2.LostFocus, GridBoxJ3.LostFocus, GridBoxJ4.LostFocus, GridBoxJ5.LostFocus, GridBoxJ6.LostFocus, GridBoxJ7.LostFocus, GridBoxJ8.LostFocus, GridBoxK1.LostFocus, GridBoxK2.LostFocus, GridBoxK3.LostFocus, GridBoxK4.LostFocus, GridBoxK5.LostFocus, GridBoxK6.LostFocus, GridBoxK7.LostFocus, GridBoxK8.LostFocus, GridBoxL1.LostFocus, GridBoxL2.LostFocus, GridBoxL3.LostFocus, GridBoxL4.LostFocus, GridBoxL5.LostFocus, GridBoxL6.LostFocus, GridBoxL7.LostFocus, GridBoxL8.LostFocus

		Dim NewData As String
		
		' Fired is set only by a failed check below. While it is set, one pass skips validation
		' and just clears the flag at the end.
		If Fired = False Then
			NewData = Grid(CurrentBoxX, CurrentBoxY).Text
			
			' CHECK FOR SPACES AND RANGE TEMPERATURE BETWEEN ?? AND ?? CHARACTER ONLY
			If CheckBoxData(NewData, 100) = True Then
				If OKToWrite = True Then
                    ' Grid coordinates (sensor, controller) are one-based, while SetPWMWeighting
                    ' takes a zero-based controller and then sensor, so box (3, 1) is written as
                    ' (0, 2). The percent sign is removed before CSng, so "45%" and "45" both send
                    ' 45. Nothing is written while OKToWrite is False, but the text below is still
                    ' tidied.
                    SetPWMWeighting(CurrentBoxY - 1, CurrentBoxX - 1, CSng(Replace(NewData, "%", String.Empty)))
				End If
                ' The sign is removed and then added back in the form the calculation writes and
                ' NextButton_Click compares: "45", "45%" and "45 %" all show as "45 %".
                Grid(CurrentBoxX, CurrentBoxY).Text = Trim(Replace(NewData, "%", String.Empty)) & " %"
			Else
				' Fired is set before MsgBox and Focus because both move focus and can raise
				' LostFocus again. That later call sees Fired, skips validation and resets it, so
				' the user gets one message instead of a repeating loop.
				Fired = True
				' The coordinates and previous text are copied into locals before the modal
				' message. The restore below then targets the failing box with its old value even
				' if the shared fields change meanwhile.
				Dim BoxX As Integer = CurrentBoxX
				Dim BoxY As Integer = CurrentBoxY
				Dim SavedText As String = OldText
				MsgBox("New weighting value is invalid", MsgBoxStyle.Information + MsgBoxStyle.OKOnly + MsgBoxStyle.SystemModal)
				' Focus is returned before the text is restored, so the user stays in the rejected
				' box.
				Grid(BoxX, BoxY).Focus()
                Grid(BoxX, BoxY).Text = SavedText
                ' The whole restored value is selected so that typing replaces it. For example, an
                ' invalid entry typed over "45 %" puts "45 %" back, highlighted.
                Grid(BoxX, BoxY).Select(0, SavedText.Length)
				' Leaving here skips the reset below, so Fired stays True until the next LostFocus
				' of any grid box clears it.
				Exit Sub
			End If
		End If
		' This line is reached after a valid entry or a skipped pass, and it leaves the flag clear
		' for the next edit.
		Fired = False
	End Sub
End Class
