Imports System.ComponentModel
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Puts the form back in a usable state after a weighting run stops. CalculateFlag decides
    ''' whether the button offers a recalculation and whether Next is enabled; without the flag,
    ''' Next keeps its earlier state.
    ''' </summary>
    Private Sub AbortWeighting()
        Dim I As Integer
        If CalculateFlag Then
            CalculateButton.Text = "Recalculate Weights"
            NextButton.Enabled = True
        Else
            CalculateButton.Text = "Calculate Weights"
        End If
        CalculateButton.ForeColor = Color.Green
        BackButton.Enabled = True
        ' Uses the bar's own Minimum rather than 0, so the reset holds even if the bar's range
        ' does not start at zero.
        ProgressBar1.Value = ProgressBar1.Minimum
        EndLogging()
        PlotSampleTimer.Enabled = False
        StopMaxPower()
        ' Controller numbers 1..FCCount become zero-based channels: with FCCount = 3, SetPWMAuto
        ' gets 0, 1 and 2.
        For I = 1 To FCCount
            SetPWMAuto(I - 1)
        Next
        frmPlot.Visible = False
    End Sub

    ''' <summary>
    ''' Gain-test counterpart of AbortWeighting, with GainTestFlag choosing the button text and Next
    ''' state. Unlike the weighting abort, it leaves BackButton and the fans' PWM mode as they are
    ''' and sets its bar straight to 0.
    ''' </summary>
    Private Sub AbortGainTest()
        If GainTestFlag Then
            TestGains.Text = "Retest Gains"
            NextButton.Enabled = True
        Else
            TestGains.Text = "Test Gains"
        End If
        TestGains.ForeColor = Color.Green
        EndLogging()
        PlotSampleTimer.Enabled = False
        StopMaxPower()
        ProgressBar2.Value = 0
        frmPlot.Visible = False
    End Sub

    ''' <summary>
    ''' Clears every trace and resets the sample counter. It also re-enables PlotSampleTimer, so a
    ''' call both clears the plots and starts sampling again.
    ''' </summary>
    Private Sub ClearPlots()
        Dim I As Integer
        ' Runs from 0 through SensorCount inclusive, which clears SensorCount + 1 temperature
        ' channels. The fan loops below clear FCCount and FanCount zero-based channels.
        For I = 0 To SensorCount
            frmPlot.Temperature.Channel(I).Count = 0
        Next
        For I = 1 To FCCount
            frmPlot.FanPWM.Channel(I - 1).Count = 0
        Next
        For I = 1 To FanCount
            frmPlot.FanRPM.Channel(I - 1).Count = 0
        Next
        frmPlot.Temperature.Limit(TLimit).Visible = False
        frmPlot.Temperature.ClearAllData()
        frmPlot.FanPWM.ClearAllData()
        frmPlot.FanRPM.ClearAllData()
        PointCounter = 0
        ' Each time axis goes back to a 120-unit window after the data is cleared.
        frmPlot.Temperature.XAxis(0).Span = 120
        frmPlot.FanRPM.XAxis(0).Span = 120
        frmPlot.FanPWM.XAxis(0).Span = 120
        PlotSampleTimer.Enabled = True

        ' Only cursors whose flag is set are hidden, so the CursorIndex values are used only for
        ' cursors that are on.
        If Cursor1On Then frmPlot.Temperature.DataCursor(CursorIndex1).Visible = False
        If Cursor2On Then frmPlot.Temperature.DataCursor(CursorIndex2).Visible = False
        If Cursor3On Then frmPlot.Temperature.DataCursor(CursorIndex3).Visible = False

        ' Lets the cleared plots repaint before the caller goes on.
        Application.DoEvents()
    End Sub

    Private Sub AnimateSliders(ByVal P As Single, ByVal I As Single, ByVal D As Single)
        Dim K As Integer
        Dim Pinc As Single, Iinc As Single, Dinc As Single
        Dim Pval As Single, Ival As Single, Dval As Single
        Dim steps As Integer = 1000
        Pinc = (P - Proportional.Value) / steps
        Iinc = (I - Integral.Value) / steps
        Dinc = (D - Derivative.Value) / steps
        Pval = Proportional.Value
        Ival = Integral.Value
        Dval = Derivative.Value
        For K = 1 To steps
            Pval = Pval + Pinc
            Ival = Ival + Iinc
            Dval = Dval + Dinc
            Proportional.Value = Pval
            Integral.Value = Ival
            Derivative.Value = Dval
            Application.DoEvents()
        Next
    End Sub

    ''' <summary>
    ''' Any close of the wizard goes through KillMe before the form goes away.
    ''' </summary>
    Private Sub frmWizard_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        KillMe()
    End Sub

    ''' <summary>
    ''' For each of the eight fan controllers, "Min" disables the on-duty-cycle box, shows "NA" and
    ''' selects PWM mode 0. "Off" selects mode 1 and shows the value from GetPWMDutyOn, but only
    ''' while that controller's enable box is checked. Any other choice, or "Off" on a disabled
    ''' controller, leaves the row as it is. The channel passed is the fan number minus one, and
    ''' SetPWMMode is called only when OKToWrite is set.
    ''' </summary>
    Private Sub SetFanModeDC()
        If Fan1Mode.SelectedItem = "Min" Then
            Fan1OnDC.Enabled = False
            Fan1OnDC.Text = "NA"
            FC1Label2.Enabled = False
            If OKToWrite Then SetPWMMode(0, 0)
        ElseIf FC1Enable.Checked And Fan1Mode.SelectedItem = "Off" Then
            Fan1OnDC.Enabled = True
            Fan1OnDC.Text = GetPWMDutyOn(0)
            FC1Label2.Enabled = True
            If OKToWrite Then SetPWMMode(0, 1)
        End If
        If Fan2Mode.SelectedItem = "Min" Then
            Fan2OnDC.Enabled = False
            Fan2OnDC.Text = "NA"
            FC2Label2.Enabled = False
            If OKToWrite Then SetPWMMode(1, 0)
        ElseIf FC2Enable.Checked And Fan2Mode.SelectedItem = "Off" Then
            Fan2OnDC.Enabled = True
            Fan2OnDC.Text = GetPWMDutyOn(1)
            FC2Label2.Enabled = True
            If OKToWrite Then SetPWMMode(1, 1)
        End If
        If Fan3Mode.SelectedItem = "Min" Then
            Fan3OnDC.Enabled = False
            Fan3OnDC.Text = "NA"
            FC3Label2.Enabled = False
            If OKToWrite Then SetPWMMode(2, 0)
        ElseIf FC3Enable.Checked And Fan3Mode.SelectedItem = "Off" Then
            Fan3OnDC.Enabled = True
            Fan3OnDC.Text = GetPWMDutyOn(2)
            FC3Label2.Enabled = True
            If OKToWrite Then SetPWMMode(2, 1)
        End If
        If Fan4Mode.SelectedItem = "Min" Then
            Fan4OnDC.Enabled = False
            Fan4OnDC.Text = "NA"
            FC4Label2.Enabled = False
            If OKToWrite Then SetPWMMode(3, 0)
        ElseIf FC4Enable.Checked And Fan4Mode.SelectedItem = "Off" Then
            Fan4OnDC.Enabled = True
            Fan4OnDC.Text = GetPWMDutyOn(3)
            FC4Label2.Enabled = True
            If OKToWrite Then SetPWMMode(3, 1)
        End If
        If Fan5Mode.SelectedItem = "Min" Then
            Fan5OnDC.Enabled = False
            Fan5OnDC.Text = "NA"
            FC5Label2.Enabled = False
            If OKToWrite Then SetPWMMode(4, 0)
        ElseIf FC5Enable.Checked And Fan5Mode.SelectedItem = "Off" Then
            Fan5OnDC.Enabled = True
            Fan5OnDC.Text = GetPWMDutyOn(4)
            FC5Label2.Enabled = True
            If OKToWrite Then SetPWMMode(4, 1)
        End If
        If Fan6Mode.SelectedItem = "Min" Then
            Fan6OnDC.Enabled = False
            Fan6OnDC.Text = "NA"
            FC6Label2.Enabled = False
            If OKToWrite Then SetPWMMode(5, 0)
        ElseIf FC6Enable.Checked And Fan6Mode.SelectedItem = "Off" Then
            Fan6OnDC.Enabled = True
            Fan6OnDC.Text = GetPWMDutyOn(5)
            FC6Label2.Enabled = True
            If OKToWrite Then SetPWMMode(5, 1)
        End If
        If Fan7Mode.SelectedItem = "Min" Then
            Fan7OnDC.Enabled = False
            Fan7OnDC.Text = "NA"
            FC7Label2.Enabled = False
            If OKToWrite Then SetPWMMode(6, 0)
        ElseIf FC7Enable.Checked And Fan7Mode.SelectedItem = "Off" Then
            Fan7OnDC.Enabled = True
            Fan7OnDC.Text = GetPWMDutyOn(6)
            FC7Label2.Enabled = True
            If OKToWrite Then SetPWMMode(6, 1)
        End If
        If Fan8Mode.SelectedItem = "Min" Then
            Fan8OnDC.Enabled = False
            Fan8OnDC.Text = "NA"
            FC8Label2.Enabled = False
            If OKToWrite Then SetPWMMode(7, 0)
        ElseIf FC8Enable.Checked And Fan8Mode.SelectedItem = "Off" Then
            Fan8OnDC.Enabled = True
            Fan8OnDC.Text = GetPWMDutyOn(7)
            FC8Label2.Enabled = True
            If OKToWrite Then SetPWMMode(7, 1)
        End If
    End Sub

    ''' <summary>
    ''' Turns the user's screen saver on or off by writing "1" or "0" to ScreenSaveActive under
    ''' HKEY_CURRENT_USER\Control Panel\Desktop. The key is opened writable because the value is
    ''' changed.
    ''' </summary>
    Function EnableScreenSaver(ByVal enable As Boolean) As Boolean
        Dim DesktopKey As Microsoft.Win32.RegistryKey
        Dim old As String
        DesktopKey = Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop", True)
        ' Reads the setting before changing it, so the caller gets the earlier state back. On
        ' return the string is converted to Boolean, "1" to True and "0" to False, which can be
        ' passed in again to restore it.
        old = DesktopKey.GetValue("ScreenSaveActive")
        If enable Then
            DesktopKey.SetValue("ScreenSaveActive", "1")
        Else
            DesktopKey.SetValue("ScreenSaveActive", "0")
        End If
        DesktopKey.Close()
        Return old
    End Function

    ''' <summary>
    ''' A change to any one fan's mode reapplies SetFanModeDC to all eight fans, not just the one
    ''' that changed.
    ''' </summary>
    Private Sub FanMode_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Fan8Mode.SelectedIndexChanged, Fan7Mode.SelectedIndexChanged, Fan6Mode.SelectedIndexChanged, Fan5Mode.SelectedIndexChanged, Fan4Mode.SelectedIndexChanged, Fan3Mode.SelectedIndexChanged, Fan2Mode.SelectedIndexChanged, Fan1Mode.SelectedIndexChanged
        SetFanModeDC()
    End Sub

    ''' <summary>
    ''' Disables every weight box and unit label first, then re-enables only the first FCCount of
    ''' them. This way controllers beyond FCCount stay disabled whichever unit is picked. Choosing a
    ''' unit overwrites any weights already typed with that unit's default.
    ''' </summary>
    Private Sub WeightingUnits_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles WeightingUnits.SelectedIndexChanged
        FanWeight1.Enabled = False
        FanWeight2.Enabled = False
        FanWeight3.Enabled = False
        FanWeight4.Enabled = False
        FanWeight5.Enabled = False
        FanWeight6.Enabled = False
        FanWeight7.Enabled = False
        FanWeight8.Enabled = False
        Units37.Enabled = False
        Units38.Enabled = False
        Units39.Enabled = False
        Units40.Enabled = False
        Units41.Enabled = False
        Units42.Enabled = False
        Units43.Enabled = False
        Units44.Enabled = False
        If WeightingUnits.SelectedItem = "Sound Power (BA)" Then
            Units37.Text = "BA"
            Units38.Text = "BA"
            Units39.Text = "BA"
            Units40.Text = "BA"
            Units41.Text = "BA"
            Units42.Text = "BA"
            Units43.Text = "BA"
            Units44.Text = "BA"
            ' With FCCount = 3, FanWeight1-3 are enabled and get "5", while FanWeight4-8 keep the
            ' disabled state set above.
            If FCCount >= 1 Then FanWeight1.Enabled = True
            If FCCount >= 2 Then FanWeight2.Enabled = True
            If FCCount >= 3 Then FanWeight3.Enabled = True
            If FCCount >= 4 Then FanWeight4.Enabled = True
            If FCCount >= 5 Then FanWeight5.Enabled = True
            If FCCount >= 6 Then FanWeight6.Enabled = True
            If FCCount >= 7 Then FanWeight7.Enabled = True
            If FCCount >= 8 Then FanWeight8.Enabled = True
            If FCCount >= 1 Then FanWeight1.Text = "5"
            If FCCount >= 2 Then FanWeight2.Text = "5"
            If FCCount >= 3 Then FanWeight3.Text = "5"
            If FCCount >= 4 Then FanWeight4.Text = "5"
            If FCCount >= 5 Then FanWeight5.Text = "5"
            If FCCount >= 6 Then FanWeight6.Text = "5"
            If FCCount >= 7 Then FanWeight7.Text = "5"
            If FCCount >= 8 Then FanWeight8.Text = "5"
        ElseIf WeightingUnits.SelectedItem = "Sound Pressure (dB)" Then
            Units37.Text = "dB"
            Units38.Text = "dB"
            Units39.Text = "dB"
            Units40.Text = "dB"
            Units41.Text = "dB"
            Units42.Text = "dB"
            Units43.Text = "dB"
            Units44.Text = "dB"
            If FCCount >= 1 Then FanWeight1.Enabled = True
            If FCCount >= 2 Then FanWeight2.Enabled = True
            If FCCount >= 3 Then FanWeight3.Enabled = True
            If FCCount >= 4 Then FanWeight4.Enabled = True
            If FCCount >= 5 Then FanWeight5.Enabled = True
            If FCCount >= 6 Then FanWeight6.Enabled = True
            If FCCount >= 7 Then FanWeight7.Enabled = True
            If FCCount >= 8 Then FanWeight8.Enabled = True
            If FCCount >= 1 Then FanWeight1.Text = "50"
            If FCCount >= 2 Then FanWeight2.Text = "50"
            If FCCount >= 3 Then FanWeight3.Text = "50"
            If FCCount >= 4 Then FanWeight4.Text = "50"
            If FCCount >= 5 Then FanWeight5.Text = "50"
            If FCCount >= 6 Then FanWeight6.Text = "50"
            If FCCount >= 7 Then FanWeight7.Text = "50"
            If FCCount >= 8 Then FanWeight8.Text = "50"
        ElseIf WeightingUnits.SelectedItem = "Relative Loudness (%)" Then
            Units37.Text = "%"
            Units38.Text = "%"
            Units39.Text = "%"
            Units40.Text = "%"
            Units41.Text = "%"
            Units42.Text = "%"
            Units43.Text = "%"
            Units44.Text = "%"
            If FCCount >= 1 Then FanWeight1.Enabled = True
            If FCCount >= 2 Then FanWeight2.Enabled = True
            If FCCount >= 3 Then FanWeight3.Enabled = True
            If FCCount >= 4 Then FanWeight4.Enabled = True
            If FCCount >= 5 Then FanWeight5.Enabled = True
            If FCCount >= 6 Then FanWeight6.Enabled = True
            If FCCount >= 7 Then FanWeight7.Enabled = True
            If FCCount >= 8 Then FanWeight8.Enabled = True
            If FCCount >= 1 Then FanWeight1.Text = "100"
            If FCCount >= 2 Then FanWeight2.Text = "100"
            If FCCount >= 3 Then FanWeight3.Text = "100"
            If FCCount >= 4 Then FanWeight4.Text = "100"
            If FCCount >= 5 Then FanWeight5.Text = "100"
            If FCCount >= 6 Then FanWeight6.Text = "100"
            If FCCount >= 7 Then FanWeight7.Text = "100"
            If FCCount >= 8 Then FanWeight8.Text = "100"
            RLPopup.Show()
        ElseIf WeightingUnits.SelectedItem = "No Acoustic Data" Then
            Units37.Text = ""
            Units38.Text = ""
            Units39.Text = ""
            Units40.Text = ""
            Units41.Text = ""
            Units42.Text = ""
            Units43.Text = ""
            Units44.Text = ""
            If FCCount >= 1 Then FanWeight1.Text = "NA"
            If FCCount >= 2 Then FanWeight2.Text = "NA"
            If FCCount >= 3 Then FanWeight3.Text = "NA"
            If FCCount >= 4 Then FanWeight4.Text = "NA"
            If FCCount >= 5 Then FanWeight5.Text = "NA"
            If FCCount >= 6 Then FanWeight6.Text = "NA"
            If FCCount >= 7 Then FanWeight7.Text = "NA"
            If FCCount >= 8 Then FanWeight8.Text = "NA"
        End If
        ' Runs after every branch, including an unmatched selection, so the first FCCount unit
        ' labels are always enabled on exit.
        If FCCount >= 1 Then Units37.Enabled = True
        If FCCount >= 2 Then Units38.Enabled = True
        If FCCount >= 3 Then Units39.Enabled = True
        If FCCount >= 4 Then Units40.Enabled = True
        If FCCount >= 5 Then Units41.Enabled = True
        If FCCount >= 6 Then Units42.Enabled = True
        If FCCount >= 7 Then Units43.Enabled = True
        If FCCount >= 8 Then Units44.Enabled = True
    End Sub

    Private Sub Gain_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Gain44.CheckedChanged, Gain43.CheckedChanged, Gain42.CheckedChanged, Gain41.CheckedChanged, Gain34.CheckedChanged, Gain33.CheckedChanged, Gain32.CheckedChanged, Gain31.CheckedChanged, Gain24.CheckedChanged, Gain23.CheckedChanged, Gain22.CheckedChanged, Gain21.CheckedChanged, Gain14.CheckedChanged, Gain13.CheckedChanged, Gain12.CheckedChanged, Gain11.CheckedChanged
        If Gain11.Checked Then
            PValue.Text = 2
            IValue.Text = 10
            DValue.Text = 267
        ElseIf Gain12.Checked Then
            PValue.Text = 2
            IValue.Text = 10
            DValue.Text = 400
        ElseIf Gain13.Checked Then
            PValue.Text = 2
            IValue.Text = 10
            DValue.Text = 600
        ElseIf Gain14.Checked Then
            PValue.Text = 2
            IValue.Text = 10
            DValue.Text = 800
        ElseIf Gain21.Checked Then
            PValue.Text = 1.5
            IValue.Text = 7.5
            DValue.Text = 200
        ElseIf Gain22.Checked Then
            PValue.Text = 1.5
            IValue.Text = 7.5
            DValue.Text = 300
        ElseIf Gain23.Checked Then
            PValue.Text = 1.5
            IValue.Text = 7.5
            DValue.Text = 450
        ElseIf Gain24.Checked Then
            PValue.Text = 1.5
            IValue.Text = 7.5
            DValue.Text = 600
        ElseIf Gain31.Checked Then
            PValue.Text = 1
            IValue.Text = 5
            DValue.Text = 133
        ElseIf Gain32.Checked Then
            PValue.Text = 1
            IValue.Text = 5
            DValue.Text = 200
        ElseIf Gain33.Checked Then
            PValue.Text = 1
            IValue.Text = 5
            DValue.Text = 300
        ElseIf Gain34.Checked Then
            PValue.Text = 1
            IValue.Text = 5
            DValue.Text = 400
        ElseIf Gain41.Checked Then
            PValue.Text = 0.67
            IValue.Text = 3.33
            DValue.Text = 88.9
        ElseIf Gain42.Checked Then
            PValue.Text = 0.67
            IValue.Text = 3.33
            DValue.Text = 133
        ElseIf Gain43.Checked Then
            PValue.Text = 0.67
            IValue.Text = 3.33
            DValue.Text = 200
        ElseIf Gain44.Checked Then
            PValue.Text = 0.67
            IValue.Text = 3.33
            ' If no preset is checked, the boxes keep their current text, and that text is still
            ' animated and written below.
            DValue.Text = 267
        End If
        ' Each text is converted back to a number and multiplied by its scale constant to get
        ' slider units. Sliders move even while AdvancedTuning has them disabled, because Value is
        ' set in code.
        AnimateSliders(PValue.Text * PSCALE, IValue.Text * ISCALE, DValue.Text * DSCALE)
        If OKToWrite Then
            ' CPUSensor is one-based, so one is subtracted to get the channel passed to the gain
            ' setters.
            SetTempKp(CPUSensor - 1, PValue.Text)
            SetTempKi(CPUSensor - 1, IValue.Text)
            SetTempKd(CPUSensor - 1, DValue.Text)
        End If
    End Sub

    Private Sub Gain_SliderChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Proportional.Scroll, Integral.Scroll, Derivative.Scroll
        PValue.Text = CInt(100 * Proportional.Value / PSCALE) / 100
        IValue.Text = CInt(100 * Integral.Value / ISCALE) / 100
        DValue.Text = CInt(Derivative.Value / DSCALE)
        ' Sets each slider back from the rounded text, so the slider sits exactly on the value
        ' shown and sent, not between two shown values.
        Proportional.Value = PValue.Text * PSCALE
        Integral.Value = IValue.Text * ISCALE
        Derivative.Value = DValue.Text * DSCALE
        ' Runs after rounding, so CheckGainPreset sees the same values that are then written.
        CheckGainPreset()
        If OKToWrite Then
            SetTempKp(CPUSensor - 1, PValue.Text)
            SetTempKi(CPUSensor - 1, IValue.Text)
            SetTempKd(CPUSensor - 1, DValue.Text)
        End If
    End Sub

    ''' <summary>
    ''' Only the checked state matters. Checked enables the sliders, value boxes and black labels;
    ''' unchecked disables them and turns the labels gray. The ElseIf test always holds when the
    ''' first test fails, so it acts as a plain Else. Presets still move the sliders while they are
    ''' disabled.
    ''' </summary>
    Private Sub AdvancedTuning_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdvancedTuning.CheckedChanged
        If AdvancedTuning.Checked Then
            Proportional.Enabled = True
            Integral.Enabled = True
            Derivative.Enabled = True
            PLabel.ForeColor = Color.Black
            ILabel.ForeColor = Color.Black
            DLabel.ForeColor = Color.Black
            PLabelLow.ForeColor = Color.Black
            PLabelHigh.ForeColor = Color.Black
            ILabelLow.ForeColor = Color.Black
            ILabelHigh.ForeColor = Color.Black
            DLabelLow.ForeColor = Color.Black
            DLabelHigh.ForeColor = Color.Black
            PValue.Enabled = True
            IValue.Enabled = True
            DValue.Enabled = True
        ElseIf AdvancedTuning.Checked = False Then
            Proportional.Enabled = False
            Integral.Enabled = False
            Derivative.Enabled = False
            PLabel.ForeColor = Color.Gray
            ILabel.ForeColor = Color.Gray
            DLabel.ForeColor = Color.Gray
            PLabelLow.ForeColor = Color.Gray
            PLabelHigh.ForeColor = Color.Gray
            ILabelLow.ForeColor = Color.Gray
            ILabelHigh.ForeColor = Color.Gray
            DLabelLow.ForeColor = Color.Gray
            DLabelHigh.ForeColor = Color.Gray
            PValue.Enabled = False
            IValue.Enabled = False
            DValue.Enabled = False
        End If
    End Sub

End Class
