' Loads three wizard panels (fan speed, fan controller and control gains) from getter functions,
' and mirrors fan and controller names and availability onto the fan chart's channels in frmPlot.
' Each of the first two loaders clears and disables its eight enable boxes, then fills only the
' first FanCount or FCCount slots, passing the zero-based slot index to every getter and to the
' matching chart channel. The controller loader then calls SetFanModeDC and afterwards forces the
' Min mode for slots used for CPU or System. The gain loader reads the CPU sensor's three gains,
' clamps each to its control's scaled range, writes them back as integers and ends with
' CheckGainPreset.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports System.Math

Partial Public Class frmWizard
	Inherits System.Windows.Forms.Form
	''' <summary>
	''' Fills the fan panel from FanCount and the per-fan getters, and titles or hides the FanRPM
	''' chart channels to match.
	''' </summary>
	Private Sub LoadpnlFanDefaults()
		' All eight boxes are cleared first, so slots past FanCount end up unchecked; the blocks
		' below only ever set Checked to True.
		Fan1Enable.Checked = False
		Fan2Enable.Checked = False
		Fan3Enable.Checked = False
		Fan4Enable.Checked = False
        Fan5Enable.Checked = False
        Fan6Enable.Checked = False
        Fan7Enable.Checked = False
        Fan8Enable.Checked = False

		' The enable boxes are disabled even for fans that are loaded, and nothing in this file
		' enables them again, so here they only show which fans are present.
		Fan1Enable.Enabled = False
		Fan2Enable.Enabled = False
		Fan3Enable.Enabled = False
		Fan4Enable.Enabled = False
		Fan5Enable.Enabled = False
		Fan6Enable.Enabled = False
        Fan7Enable.Enabled = False
        Fan8Enable.Enabled = False

        ' Each block tests FanCount against its own position, so fan n loads only when FanCount
        ' is n or more.
        If FanCount >= 1 Then
            Fan1Enable.Checked = True
            ' GetFanUsage supplies a position in the Fan1Use list, and the chart title is read
            ' back from the item at that position, so the list must already hold its items; a
            ' SelectedIndex of -1 leaves SelectedItem as Nothing and the title as Nothing.
            Fan1Use.SelectedIndex = GetFanUsage(0)
            frmPlot.FanRPM.Channel(0).TitleText = CType(Fan1Use.SelectedItem, String)
            ' A channel is hidden both on the chart and in its legend only when the reading equals
            ' READING_UNAVAILABLE; no line here sets Visible back to True, so a channel hidden by
            ' an earlier load stays hidden.
            If GetFanReading(0) = READING_UNAVAILABLE Then
                frmPlot.FanRPM.Channel(0).Visible = False
                frmPlot.FanRPM.Channel(0).VisibleInLegend = False
            End If
        End If
        If FanCount >= 2 Then
            Fan2Enable.Checked = True
            Fan2Use.SelectedIndex = GetFanUsage(1)
            frmPlot.FanRPM.Channel(1).TitleText = CType(Fan2Use.SelectedItem, String)
            If GetFanReading(1) = READING_UNAVAILABLE Then

                frmPlot.FanRPM.Channel(1).Visible = False

                frmPlot.FanRPM.Channel(1).VisibleInLegend = False

            End If
        End If

        If FanCount >= 3 Then
            Fan3Enable.Checked = True
            Fan3Use.SelectedIndex = GetFanUsage(2)
            frmPlot.FanRPM.Channel(2).TitleText = CType(Fan3Use.SelectedItem, String)
            If GetFanReading(2) = READING_UNAVAILABLE Then

                frmPlot.FanRPM.Channel(2).Visible = False

                frmPlot.FanRPM.Channel(2).VisibleInLegend = False

            End If
        End If

        If FanCount >= 4 Then
            Fan4Enable.Checked = True
            Fan4Use.SelectedIndex = GetFanUsage(3)
            frmPlot.FanRPM.Channel(3).TitleText = CType(Fan4Use.SelectedItem, String)
            If GetFanReading(3) = READING_UNAVAILABLE Then

                frmPlot.FanRPM.Channel(3).Visible = False

                frmPlot.FanRPM.Channel(3).VisibleInLegend = False

            End If
        End If
        If FanCount >= 5 Then
            Fan5Enable.Checked = True
            Fan5Use.SelectedIndex = GetFanUsage(4)
            frmPlot.FanRPM.Channel(4).TitleText = CType(Fan5Use.SelectedItem, String)
            If GetFanReading(4) = READING_UNAVAILABLE Then

                frmPlot.FanRPM.Channel(4).Visible = False

                frmPlot.FanRPM.Channel(4).VisibleInLegend = False

            End If
        End If
        If FanCount >= 6 Then
            Fan6Enable.Checked = True
            Fan6Use.SelectedIndex = GetFanUsage(5)
            frmPlot.FanRPM.Channel(5).TitleText = CType(Fan6Use.SelectedItem, String)
            If GetFanReading(5) = READING_UNAVAILABLE Then

                frmPlot.FanRPM.Channel(5).Visible = False

                frmPlot.FanRPM.Channel(5).VisibleInLegend = False

            End If
        End If

        If FanCount >= 7 Then
            Fan7Enable.Checked = True
            Fan7Use.SelectedIndex = GetFanUsage(6)
            frmPlot.FanRPM.Channel(6).TitleText = CType(Fan7Use.SelectedItem, String)
            If GetFanReading(6) = READING_UNAVAILABLE Then

                frmPlot.FanRPM.Channel(6).Visible = False

                frmPlot.FanRPM.Channel(6).VisibleInLegend = False

            End If
        End If
        ' This is the last block, so a FanCount above 8 loads no more than eight fans.
        If FanCount >= 8 Then
            Fan8Enable.Checked = True
            Fan8Use.SelectedIndex = GetFanUsage(7)
            frmPlot.FanRPM.Channel(7).TitleText = CType(Fan8Use.SelectedItem, String)
            If GetFanReading(7) = READING_UNAVAILABLE Then

                frmPlot.FanRPM.Channel(7).Visible = False

                frmPlot.FanRPM.Channel(7).VisibleInLegend = False

            End If
        End If
	End Sub
	''' <summary>
	''' Fills the fan-controller panel from FCCount and the PWM getters, titles or hides the FanPWM
	''' chart channels, rebuilds each frequency list, then applies SetFanModeDC and the CPU/System
	''' mode override.
	''' </summary>
	Private Sub LoadpnlFCDefaults()
		FC1Enable.Checked = False
		FC2Enable.Checked = False
		FC3Enable.Checked = False
		FC4Enable.Checked = False
        FC5Enable.Checked = False
        FC6Enable.Checked = False
        FC7Enable.Checked = False
        FC8Enable.Checked = False

		' As on the fan panel, every enable box is left disabled, including the ones checked
		' below.
		FC1Enable.Enabled = False
		FC2Enable.Enabled = False
		FC3Enable.Enabled = False
		FC4Enable.Enabled = False
		FC5Enable.Enabled = False
		FC6Enable.Enabled = False
        FC7Enable.Enabled = False
        FC8Enable.Enabled = False

        ' Slot n is loaded only when FCCount is at least n, and the zero-based index n-1 goes to
        ' every getter and to chart channel n-1.
        If FCCount >= 1 Then
            FC1Enable.Checked = True
            FC1Use.SelectedIndex = GetPWMUsage(0)
            frmPlot.FanPWM.Channel(0).TitleText = CType(FC1Use.SelectedItem, String)


            ' The three duty values are shown as text converted straight from the getters'
            ' results; nothing here checks their range or their order relative to each other.
            Fan1OnDC.Text = CType(GetPWMDutyOn(0), String)
            Fan1MinDC.Text = CType(GetPWMDutyMin(0), String)
            Fan1MaxDC.Text = CType(GetPWMDutyMax(0), String)
            ' The mode loaded here can still be replaced by the CPU/System override at the end of
            ' this method.
            Fan1Mode.SelectedIndex = GetPWMMode(0)
            ' Only a duty reading equal to READING_UNAVAILABLE hides the channel, on the chart and
            ' in its legend; a visible channel is left as it is.
            If GetPWMDuty(0) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(0).Visible = False

                frmPlot.FanPWM.Channel(0).VisibleInLegend = False

            End If

            ' Clearing first lets the list switch between the low and high sets on each load and
            ' keeps repeated loads from adding duplicate entries.
            Fan1SigFreq.Items.Clear()
            ' Frequency codes 0 to 4 index the five low entries directly, so code 3 selects "62",
            ' and the list stays editable.
            If GetPWMFrequency(0) <= 4 Then
                Fan1SigFreq.Items.Add("10")
                Fan1SigFreq.Items.Add("23")
                Fan1SigFreq.Items.Add("38")
                Fan1SigFreq.Items.Add("62")
                Fan1SigFreq.Items.Add("94")
                Fan1SigFreq.SelectedIndex = GetPWMFrequency(0)
                Fan1SigFreq.Enabled = True
            Else
                ' Codes 5 and above select from the three high entries at code minus 5, so code 6
                ' selects "25000", and the list is disabled. A code above 7 gives an index past
                ' the end, which ComboBox.SelectedIndex rejects with an exception.
                Fan1SigFreq.Items.Add("22000")
                Fan1SigFreq.Items.Add("25000")
                Fan1SigFreq.Items.Add("28000")
                Fan1SigFreq.SelectedIndex = GetPWMFrequency(0) - 5
                Fan1SigFreq.Enabled = False
            End If
        End If
        ' Slots 2 to 8 repeat slot 1 with their own controls and index, so a change to one block
        ' has to be made in all eight.
        If FCCount >= 2 Then
            FC2Enable.Checked = True
            FC2Use.SelectedIndex = GetPWMUsage(1)
            frmPlot.FanPWM.Channel(1).TitleText = CType(FC2Use.SelectedItem, String)


            Fan2OnDC.Text = CType(GetPWMDutyOn(1), String)
            Fan2MinDC.Text = CType(GetPWMDutyMin(1), String)
            Fan2MaxDC.Text = CType(GetPWMDutyMax(1), String)
            Fan2Mode.SelectedIndex = GetPWMMode(1)
            If GetPWMDuty(1) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(1).Visible = False

                frmPlot.FanPWM.Channel(1).VisibleInLegend = False

            End If

            Fan2SigFreq.Items.Clear()
            If GetPWMFrequency(1) <= 4 Then
                Fan2SigFreq.Items.Add("10")
                Fan2SigFreq.Items.Add("23")
                Fan2SigFreq.Items.Add("38")
                Fan2SigFreq.Items.Add("62")
                Fan2SigFreq.Items.Add("94")
                Fan2SigFreq.SelectedIndex = GetPWMFrequency(1)
                Fan2SigFreq.Enabled = True
            Else
                Fan2SigFreq.Items.Add("22000")
                Fan2SigFreq.Items.Add("25000")
                Fan2SigFreq.Items.Add("28000")
                Fan2SigFreq.SelectedIndex = GetPWMFrequency(1) - 5
                Fan2SigFreq.Enabled = False
            End If
        End If

        If FCCount >= 3 Then
            FC3Enable.Checked = True
            FC3Use.SelectedIndex = GetPWMUsage(2)
            frmPlot.FanPWM.Channel(2).TitleText = CType(FC3Use.SelectedItem, String)

            Fan3OnDC.Text = CType(GetPWMDutyOn(2), String)
            Fan3MinDC.Text = CType(GetPWMDutyMin(2), String)
            Fan3MaxDC.Text = CType(GetPWMDutyMax(2), String)
            Fan3Mode.SelectedIndex = GetPWMMode(2)
            If GetPWMDuty(2) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(2).Visible = False

                frmPlot.FanPWM.Channel(2).VisibleInLegend = False

            End If

            Fan3SigFreq.Items.Clear()
            If GetPWMFrequency(2) <= 4 Then
                Fan3SigFreq.Items.Add("10")
                Fan3SigFreq.Items.Add("23")
                Fan3SigFreq.Items.Add("38")
                Fan3SigFreq.Items.Add("62")
                Fan3SigFreq.Items.Add("94")
                Fan3SigFreq.SelectedIndex = GetPWMFrequency(2)
                Fan3SigFreq.Enabled = True
            Else
                Fan3SigFreq.Items.Add("22000")
                Fan3SigFreq.Items.Add("25000")
                Fan3SigFreq.Items.Add("28000")
                Fan3SigFreq.SelectedIndex = GetPWMFrequency(2) - 5
                Fan3SigFreq.Enabled = False
            End If
        End If

        If FCCount >= 4 Then
            FC4Enable.Checked = True
            FC4Use.SelectedIndex = GetPWMUsage(3)
            frmPlot.FanPWM.Channel(3).TitleText = CType(FC4Use.SelectedItem, String)

            Fan4OnDC.Text = CType(GetPWMDutyOn(3), String)
            Fan4MinDC.Text = CType(GetPWMDutyMin(3), String)
            Fan4MaxDC.Text = CType(GetPWMDutyMax(3), String)
            Fan4Mode.SelectedIndex = GetPWMMode(3)
            If GetPWMDuty(3) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(3).Visible = False

                frmPlot.FanPWM.Channel(3).VisibleInLegend = False

            End If

            Fan4SigFreq.Items.Clear()
            If GetPWMFrequency(3) <= 4 Then
                Fan4SigFreq.Items.Add("10")
                Fan4SigFreq.Items.Add("23")
                Fan4SigFreq.Items.Add("38")
                Fan4SigFreq.Items.Add("62")
                Fan4SigFreq.Items.Add("94")
                Fan4SigFreq.SelectedIndex = GetPWMFrequency(3)
                Fan4SigFreq.Enabled = True
            Else
                Fan4SigFreq.Items.Add("22000")
                Fan4SigFreq.Items.Add("25000")
                Fan4SigFreq.Items.Add("28000")
                Fan4SigFreq.SelectedIndex = GetPWMFrequency(3) - 5
                Fan4SigFreq.Enabled = False
            End If
        End If
        If FCCount >= 5 Then
            FC5Enable.Checked = True
            FC5Use.SelectedIndex = GetPWMUsage(4)
            frmPlot.FanPWM.Channel(4).TitleText = CType(FC5Use.SelectedItem, String)

            Fan5OnDC.Text = CType(GetPWMDutyOn(4), String)
            Fan5MinDC.Text = CType(GetPWMDutyMin(4), String)
            Fan5MaxDC.Text = CType(GetPWMDutyMax(4), String)
            Fan5Mode.SelectedIndex = GetPWMMode(4)
            If GetPWMDuty(4) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(4).Visible = False

                frmPlot.FanPWM.Channel(4).VisibleInLegend = False

            End If

            Fan5SigFreq.Items.Clear()
            If GetPWMFrequency(4) <= 4 Then
                Fan5SigFreq.Items.Add("10")
                Fan5SigFreq.Items.Add("23")
                Fan5SigFreq.Items.Add("38")
                Fan5SigFreq.Items.Add("62")
                Fan5SigFreq.Items.Add("94")
                Fan5SigFreq.SelectedIndex = GetPWMFrequency(4)
                Fan5SigFreq.Enabled = True
            Else
                Fan5SigFreq.Items.Add("22000")
                Fan5SigFreq.Items.Add("25000")
                Fan5SigFreq.Items.Add("28000")
                Fan5SigFreq.SelectedIndex = GetPWMFrequency(4) - 5
                Fan5SigFreq.Enabled = False
            End If
        End If
        If FCCount >= 6 Then
            FC6Enable.Checked = True
            FC6Use.SelectedIndex = GetPWMUsage(5)
            frmPlot.FanPWM.Channel(5).TitleText = CType(FC6Use.SelectedItem, String)

            Fan6OnDC.Text = CType(GetPWMDutyOn(5), String)
            Fan6MinDC.Text = CType(GetPWMDutyMin(5), String)
            Fan6MaxDC.Text = CType(GetPWMDutyMax(5), String)
            Fan6Mode.SelectedIndex = GetPWMMode(5)
            If GetPWMDuty(5) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(5).Visible = False

                frmPlot.FanPWM.Channel(5).VisibleInLegend = False

            End If

            Fan6SigFreq.Items.Clear()
            If GetPWMFrequency(5) <= 4 Then
                Fan6SigFreq.Items.Add("10")
                Fan6SigFreq.Items.Add("23")
                Fan6SigFreq.Items.Add("38")
                Fan6SigFreq.Items.Add("62")
                Fan6SigFreq.Items.Add("94")
                Fan6SigFreq.SelectedIndex = GetPWMFrequency(5)
                Fan6SigFreq.Enabled = True
            Else
                Fan6SigFreq.Items.Add("22000")
                Fan6SigFreq.Items.Add("25000")
                Fan6SigFreq.Items.Add("28000")
                Fan6SigFreq.SelectedIndex = GetPWMFrequency(5) - 5
                Fan6SigFreq.Enabled = False
            End If
        End If
        If FCCount >= 7 Then
            FC7Enable.Checked = True
            FC7Use.SelectedIndex = GetPWMUsage(6)
            frmPlot.FanPWM.Channel(6).TitleText = CType(FC7Use.SelectedItem, String)

            Fan7OnDC.Text = CType(GetPWMDutyOn(6), String)
            Fan7MinDC.Text = CType(GetPWMDutyMin(6), String)
            Fan7MaxDC.Text = CType(GetPWMDutyMax(6), String)
            Fan7Mode.SelectedIndex = GetPWMMode(6)
            If GetPWMDuty(6) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(6).Visible = False

                frmPlot.FanPWM.Channel(6).VisibleInLegend = False

            End If

            Fan7SigFreq.Items.Clear()
            If GetPWMFrequency(6) <= 4 Then
                Fan7SigFreq.Items.Add("10")
                Fan7SigFreq.Items.Add("23")
                Fan7SigFreq.Items.Add("38")
                Fan7SigFreq.Items.Add("62")
                Fan7SigFreq.Items.Add("94")
                Fan7SigFreq.SelectedIndex = GetPWMFrequency(6)
                Fan7SigFreq.Enabled = True
            Else
                Fan7SigFreq.Items.Add("22000")
                Fan7SigFreq.Items.Add("25000")
                Fan7SigFreq.Items.Add("28000")
                Fan7SigFreq.SelectedIndex = GetPWMFrequency(6) - 5
                Fan7SigFreq.Enabled = False
            End If
        End If
        If FCCount >= 8 Then
            FC8Enable.Checked = True
            FC8Use.SelectedIndex = GetPWMUsage(7)
            frmPlot.FanPWM.Channel(7).TitleText = CType(FC8Use.SelectedItem, String)

            Fan8OnDC.Text = CType(GetPWMDutyOn(7), String)
            Fan8MinDC.Text = CType(GetPWMDutyMin(7), String)
            Fan8MaxDC.Text = CType(GetPWMDutyMax(7), String)
            Fan8Mode.SelectedIndex = GetPWMMode(7)
            If GetPWMDuty(7) = READING_UNAVAILABLE Then

                frmPlot.FanPWM.Channel(7).Visible = False

                frmPlot.FanPWM.Channel(7).VisibleInLegend = False

            End If

            Fan8SigFreq.Items.Clear()
            If GetPWMFrequency(7) <= 4 Then
                Fan8SigFreq.Items.Add("10")
                Fan8SigFreq.Items.Add("23")
                Fan8SigFreq.Items.Add("38")
                Fan8SigFreq.Items.Add("62")
                Fan8SigFreq.Items.Add("94")
                Fan8SigFreq.SelectedIndex = GetPWMFrequency(7)
                Fan8SigFreq.Enabled = True
            Else
                Fan8SigFreq.Items.Add("22000")
                Fan8SigFreq.Items.Add("25000")
                Fan8SigFreq.Items.Add("28000")
                Fan8SigFreq.SelectedIndex = GetPWMFrequency(7) - 5
                Fan8SigFreq.Enabled = False
            End If
        End If
		
		' SetFanModeDC runs only after every loaded slot has its duty texts and mode set, and
		' before the override below, which therefore has the final say on the mode combos it
		' touches.
		SetFanModeDC()
		
		' These checks run for all eight slots regardless of FCCount, so an unloaded slot is
		' tested with whatever selection its Use combo already holds. With Option Strict Off the
		' Object-to-String comparison is late-bound, and Or evaluates both sides.
		If FC1Use.SelectedItem = "CPU" Or FC1Use.SelectedItem = "System" Then
			' For a CPU or System slot, Min replaces the mode loaded from GetPWMMode, and
			' disabling the combo keeps the user from changing it on this panel.
			Fan1Mode.SelectedItem = "Min"
			Fan1Mode.Enabled = False
		End If
		If FC2Use.SelectedItem = "CPU" Or FC2Use.SelectedItem = "System" Then
			Fan2Mode.SelectedItem = "Min"
			Fan2Mode.Enabled = False
		End If
		If FC3Use.SelectedItem = "CPU" Or FC3Use.SelectedItem = "System" Then
			Fan3Mode.SelectedItem = "Min"
			Fan3Mode.Enabled = False
		End If
		If FC4Use.SelectedItem = "CPU" Or FC4Use.SelectedItem = "System" Then
			Fan4Mode.SelectedItem = "Min"
			Fan4Mode.Enabled = False
		End If
        ' Slots 5 to 8 follow the same rule as slots 1 to 4.
        If FC5Use.SelectedItem = "CPU" Or FC5Use.SelectedItem = "System" Then
            Fan5Mode.SelectedItem = "Min"
            Fan5Mode.Enabled = False
        End If
        If FC6Use.SelectedItem = "CPU" Or FC6Use.SelectedItem = "System" Then
            Fan6Mode.SelectedItem = "Min"
            Fan6Mode.Enabled = False
        End If
        If FC7Use.SelectedItem = "CPU" Or FC7Use.SelectedItem = "System" Then
            Fan7Mode.SelectedItem = "Min"
            Fan7Mode.Enabled = False
        End If
        If FC8Use.SelectedItem = "CPU" Or FC8Use.SelectedItem = "System" Then
            Fan8Mode.SelectedItem = "Min"
            Fan8Mode.Enabled = False
        End If
		
	End Sub
	Private Sub LoadpnlGainDefaults()
		' CPUSensor is reduced by one before it is passed to the getters, so a CPUSensor of 1
		' reads gains at index 0.
		PValue.Text = CType(GetTempKp(CPUSensor - 1), String)
		IValue.Text = CType(GetTempKi(CPUSensor - 1), String)
		DValue.Text = CType(GetTempKd(CPUSensor - 1), String)
		
		' Each bound is the control's integer limit divided by its scale, and "/" here is
		' floating-point division, so nothing is truncated. For example, with a scale of 100 and a
		' Maximum of 500, a stored Kp of 7.2 is shown as 5.
		If CType(PValue.Text, Single) < Proportional.Minimum / PSCALE Then
			PValue.Text = CType(Proportional.Minimum / PSCALE, String)
		End If
		
		If CType(PValue.Text, Single) > Proportional.Maximum / PSCALE Then
			PValue.Text = CType(Proportional.Maximum / PSCALE, String)
		End If
		
		' The clamps run before any Value is set, so the scaled integers assigned below fall
		' inside each control's Minimum..Maximum.
		If CType(IValue.Text, Single) < Integral.Minimum / ISCALE Then
			IValue.Text = CType(Integral.Minimum / ISCALE, String)
		End If
		
		If CType(IValue.Text, Single) > Integral.Maximum / ISCALE Then
			IValue.Text = CType(Integral.Maximum / ISCALE, String)
		End If
		
		If CType(DValue.Text, Single) < Derivative.Minimum / DSCALE Then
			DValue.Text = CType(Derivative.Minimum / DSCALE, String)
		End If
		
		If CType(DValue.Text, Single) > Derivative.Maximum / DSCALE Then
			DValue.Text = CType(Derivative.Maximum / DSCALE, String)
		End If
		
		' Each text is multiplied back by its scale and rounded with CInt, which rounds halves to
		' even. For example, with a scale of 100 a text of 0.125 gives 12.5 and becomes 12, so a
		' Value can differ slightly from the text beside it.
		Proportional.Value = CInt(CDbl(PValue.Text) * PSCALE)
		Integral.Value = CInt(CDbl(IValue.Text) * ISCALE)
		Derivative.Value = CInt(CDbl(DValue.Text) * DSCALE)
		
		' CheckGainPreset is called only after all three controls hold their final values.
		CheckGainPreset()
		
	End Sub
End Class
