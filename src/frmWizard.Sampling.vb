' Runs the wizard's sampling and tuning steps: it sets up pages, samples temperature,
' fan-controller duty and fan speed readings onto the plot form's three graphs, keeps
' rolling-window statistics per channel, and measures overshoot after a test. PlotSampleTimer_Tick
' advances the shared PointCounter, which is the X value for all three graphs, and raises
' FreshSample; ProcessTemperatureSample and ProcessPWMSample read the sensors again, fold one
' value into the TemperatureDB or PWMDB ring buffer, and clear that flag. InitTemperatureDB or
' InitPWMDB must run for an entry before its first Process call, because the running sums assume
' the buffer starts zeroed. The overshoot functions read points back from the plotted channels and
' treat the last STABLE_WINDOW_SIZE points as the settled window. Sensor, controller and fan
' numbers are 1-based throughout, while the reading calls and plot channels take the number minus
' one.
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

#Region "iPlot Math Functions"
#Region "Page Configuration"
    ''' <summary>
    ''' Until CalculateFlag is set, the red instructions are shown and Next stays disabled, so the
    ''' page cannot be left before the weights are computed; the progress bar is reset on every
    ''' visit either way.
    ''' </summary>
    Private Sub ConfigurepnlWeightCalc()
        If CalculateFlag = False Then
            Status1.Text = "The fan weights will now be calculated.  Depending on the system configuration, this may take up to 20 minutes to complete." & vbNewLine & vbNewLine & "Press the 'Calculate Weights' button to continue."
            Status1.ForeColor = Color.Red
            NextButton.Enabled = False
        Else
            NextButton.Enabled = True
        End If
        ProgressBar1.Value = 0
    End Sub

    Private Sub ConfigurepnlGainTune()
        ' Enable page navigation if Gain Test has been run
        If GainTestFlag = False Then
            NextButton.Enabled = False
        Else
            NextButton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Each checkbox is enabled and pre-checked only when its matching check reports pending
    ''' changes; otherwise it is disabled and unchecked, so a disabled box is never left checked.
    ''' </summary>
    Private Sub ConfigurepnlFinished()
        ' Turn off or enable checkboxes based on whether changes need
        ' to be to NVRAM or the .ini file
        If NeedUpdate() Then
            MEUpdate.Enabled = True
            MEUpdate.Checked = True
        Else
            MEUpdate.Enabled = False
            MEUpdate.Checked = False
        End If

        If NeedWrite() Then
            INIUpdate.Enabled = True
            INIUpdate.Checked = True
        Else
            INIUpdate.Enabled = False
            INIUpdate.Checked = False
        End If
    End Sub
#End Region

#Region "Misc Functions"
    ''' <summary>
    ''' Paints a legend for the gain page: two filled black triangles and two labels, one of them
    ''' drawn vertically. The font is created per paint and disposed at the end, while Pens.Black
    ''' and Brushes.Black are shared system objects and are not disposed.
    ''' </summary>
    Private Sub pnlGainTune_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles pnlGainTune.Paint
        Dim F As Font = New Font("Microsoft Sans Serif", 12)
        Dim GrowthCenter As Integer = 220
        Dim GrowthMiddle As Integer = 93
        Dim GrowthLeft As Integer = 175
        Dim GrowthBaseline As Integer = 255

        ' The apex sits 20 pixels above the 10-pixel base, at (220,73) against (215,93)-(225,93),
        ' so this triangle points up.
        Dim TopArrowA As New Point(GrowthCenter, GrowthMiddle - 20)
        Dim TopArrowB As New Point(GrowthCenter - 5, GrowthMiddle)
        Dim TopArrowC As New Point(GrowthCenter + 5, GrowthMiddle)
        Dim TopArrow() As Point = {TopArrowA, TopArrowB, TopArrowC}

        e.Graphics.DrawPolygon(Pens.Black, TopArrow)
        e.Graphics.FillPolygon(Brushes.Black, TopArrow)

        ' The apex at (195,255) lies 20 pixels right of the base at x=175, so this triangle points
        ' right along the baseline.
        Dim LeftArrowA As New Point(GrowthLeft + 20, GrowthBaseline)
        Dim LeftArrowB As New Point(GrowthLeft, GrowthBaseline - 5)
        Dim LeftArrowC As New Point(GrowthLeft, GrowthBaseline + 5)
        Dim LeftArrow() As Point = {LeftArrowA, LeftArrowB, LeftArrowC}

        e.Graphics.DrawPolygon(Pens.Black, LeftArrow)
        e.Graphics.FillPolygon(Brushes.Black, LeftArrow)

        e.Graphics.DrawString("Increased Damping", F, Brushes.Black, 25, 245)
        ' Under a -90 degree rotation a world point (x,y) lands at device point (y,-x), so the
        ' string drawn at (-248,210) starts at (210,248) and runs upward beside the upward arrow.
        e.Graphics.RotateTransform(-90)
        e.Graphics.DrawString("Increased Response", F, Brushes.Black, -248, 210)
        e.Graphics.RotateTransform(0)
        F.Dispose()
    End Sub

    ''' <summary>
    ''' Each tick adds 10 to TimerCount; whatever reads the counter sees it grow by 10 per timer
    ''' interval.
    ''' </summary>
    Private Sub FadeTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FadeTimer.Tick
        TimerCount = TimerCount + 10
    End Sub

    ''' <summary>
    ''' One plotting step: read every sensor, controller and fan once, append each available value
    ''' at X = PointCounter, then advance PointCounter and move the enabled cursors.
    ''' </summary>
    Private Sub PlotSampleTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlotSampleTimer.Tick
        Dim TemperatureReadings(SensorCount) As Single
        Dim PWMReadings(FCCount) As Single
        Dim RPMReadings(FanCount) As Single

        ' Each read function returns a new array whose element 0 is unused, so the loops below run
        ' from 1 and map reading N to plot channel N-1.
        TemperatureReadings = ReadTempSensors()
        PWMReadings = ReadFCPWM()
        RPMReadings = ReadFanRPM()

        For Index As Integer = 1 To SensorCount
            ' A reading equal to READING_UNAVAILABLE adds no point, so that channel has no value
            ' at this X while the others do.
            If TemperatureReadings(Index) <> READING_UNAVAILABLE Then
                frmPlot.Temperature.Channel(Index - 1).AddXY(PointCounter, TemperatureReadings(Index))
            End If
        Next Index

        For Index As Integer = 1 To FCCount
            If PWMReadings(Index) <> READING_UNAVAILABLE Then
                frmPlot.FanPWM.Channel(Index - 1).AddXY(PointCounter, PWMReadings(Index))
            End If
        Next Index

        For Index As Integer = 1 To FanCount
            If RPMReadings(Index) <> READING_UNAVAILABLE Then
                frmPlot.FanRPM.Channel(Index - 1).AddXY(PointCounter, RPMReadings(Index))
            End If
        Next Index

        ' PointCounter is incremented only after all three graphs get their points, so every value
        ' from one tick shares the same X.
        PointCounter += 1

        ' Adjust cursor positions to match new data if cursors are enabled
        If Cursor1On = True Then
            ' Each cursor keeps a stored data position, and PositionToPercent turns it into a
            ' fraction of the current X axis; times 100 gives the percent that Pointer1Position
            ' takes. For example, a fraction of 0.4 becomes 40. Only the Temperature graph's
            ' cursors are moved.
            frmPlot.Temperature.DataCursor(CursorIndex1).Pointer1Position = frmPlot.Temperature.XAxis(0).PositionToPercent(CursorPosition1) * 100
        End If

        If Cursor2On = True Then
            frmPlot.Temperature.DataCursor(CursorIndex2).Pointer1Position = frmPlot.Temperature.XAxis(0).PositionToPercent(CursorPosition2) * 100
        End If

        If Cursor3On = True Then
            frmPlot.Temperature.DataCursor(CursorIndex3).Pointer1Position = frmPlot.Temperature.XAxis(0).PositionToPercent(CursorPosition3) * 100
        End If

        ' Flag that a new sample is available for processing
        FreshSample = True
    End Sub
#End Region

#Region "Sensor Functions"
    ''' <summary>
    ''' Sensor is declared without a type and used as a 1-based number. Its usage code is fetched at
    ''' Sensor - 1 and mapped to display text through the If chain. The matching SensorNUse list
    ''' then gets that text selected, and the plot channel gets it as its title.
    ''' </summary>
    Private Sub SetSensorUsage(ByVal Sensor)
        Dim Index As Integer
        Dim SensorDesc As String = ""

        ' If the code matches none of the checks below, SensorDesc stays the empty string and that
        ' is what gets selected and used as the channel title.
        Index = GetTempUsage(Sensor - 1)

        If Index = TempUsage.QST_OTHER_UNKNOWN Then
            SensorDesc = "Other/Unknown"
        End If
        If Index = TempUsage.QST_CPU_CORE_TEMP Then
            SensorDesc = "CPU Core"
            ' Both the core and the diode codes record this sensor as CPUSensor, so if several
            ' sensors report either code, the highest-numbered one processed last wins.
            CPUSensor = Sensor
        End If
        If Index = TempUsage.QST_CPU_DIE_TEMP Then
            SensorDesc = "CPU Diode"
            CPUSensor = Sensor
        End If
        If Index = TempUsage.QST_CPU_INLET_TEMP Then
            SensorDesc = "CPU Inlet"
        End If
        If Index = TempUsage.QST_GPU_TEMP Then
            SensorDesc = "GPU"
        End If
        If Index = TempUsage.QST_HARD_DRIVE_TEMP Then
            SensorDesc = "Hard Drive"
        End If
        If Index = TempUsage.QST_ICH_TEMP Then
            SensorDesc = "ICH"
        End If
        If Index = TempUsage.QST_MCH_TEMP Then
            SensorDesc = "MCH"
        End If
        If Index = TempUsage.QST_MEM_TEMP Then
            SensorDesc = "Memory"
        End If
        If Index = TempUsage.QST_MOBO_AMBIENT_TEMP Then
            SensorDesc = "Motherboard"
        End If
        If Index = TempUsage.QST_PSU_INLET_TEMP Then
            SensorDesc = "PSU Inlet"
        End If
        If Index = TempUsage.QST_PSU_OUTLET_TEMP Then
            SensorDesc = "PSU Outlet"
        End If
        If Index = TempUsage.QST_PSU_TEMP Then
            SensorDesc = "PSU Internal"
        End If
        If Index = TempUsage.QST_SYS_AMBIENT_TEMP Then
            SensorDesc = "Ambient"
        End If
        If Index = TempUsage.QST_SYS_INLET_TEMP Then
            SensorDesc = "System Inlet"
        End If
        If Index = TempUsage.QST_SYS_OUTLET_TEMP Then
            SensorDesc = "System Outlet"
        End If
        If Index = TempUsage.QST_VR_TEMP Then
            SensorDesc = "VR"
        End If
        If Index = TempUsage.QST_IOH_TEMP Then
            SensorDesc = "IOH"
        End If
        If Index = TempUsage.QST_PCH_TEMP Then
            SensorDesc = "PCH"
        End If

        ' Only Sensor values 1 to 12 match a case; any other number changes no control or channel
        ' title.
        Select Case Sensor
            Case 1
                ' For usage codes 1 to 4 the text is added to the list and the sensor's enable,
                ' usage and limit controls are locked. For any other code nothing is added here,
                ' so the selection below relies on the list already holding that text.
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor1Use.Items.Add(SensorDesc)
                    Sensor1Enable.Enabled = False
                    Sensor1Use.Enabled = False
                    Sensor1TempLimit.Enabled = False
                End If
                Sensor1Use.SelectedItem = SensorDesc
                ' The channel title is set for every matched sensor, whether or not its controls
                ' were locked.
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 2
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor2Use.Items.Add(SensorDesc)
                    Sensor2Enable.Enabled = False
                    Sensor2Use.Enabled = False
                    Sensor2TempLimit.Enabled = False
                End If
                Sensor2Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 3
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor3Use.Items.Add(SensorDesc)
                    Sensor3Enable.Enabled = False
                    Sensor3Use.Enabled = False
                    Sensor3TempLimit.Enabled = False
                End If
                Sensor3Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 4
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor4Use.Items.Add(SensorDesc)
                    Sensor4Enable.Enabled = False
                    Sensor4Use.Enabled = False
                    Sensor4TempLimit.Enabled = False
                End If
                Sensor4Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 5
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor5Use.Items.Add(SensorDesc)
                    Sensor5Enable.Enabled = False
                    Sensor5Use.Enabled = False
                    Sensor5TempLimit.Enabled = False
                End If
                Sensor5Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 6
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor6Use.Items.Add(SensorDesc)
                    Sensor6Enable.Enabled = False
                    Sensor6Use.Enabled = False
                    Sensor6TempLimit.Enabled = False
                End If
                Sensor6Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 7
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor7Use.Items.Add(SensorDesc)
                    Sensor7Enable.Enabled = False
                    Sensor7Use.Enabled = False
                    Sensor7TempLimit.Enabled = False
                End If
                Sensor7Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 8
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor8Use.Items.Add(SensorDesc)
                    Sensor8Enable.Enabled = False
                    Sensor8Use.Enabled = False
                    Sensor8TempLimit.Enabled = False
                End If
                Sensor8Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 9
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor9Use.Items.Add(SensorDesc)
                    Sensor9Enable.Enabled = False
                    Sensor9Use.Enabled = False
                    Sensor9TempLimit.Enabled = False
                End If
                Sensor9Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 10
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor10Use.Items.Add(SensorDesc)
                    Sensor10Enable.Enabled = False
                    Sensor10Use.Enabled = False
                    Sensor10TempLimit.Enabled = False
                End If
                Sensor10Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 11
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor11Use.Items.Add(SensorDesc)
                    Sensor11Enable.Enabled = False
                    Sensor11Use.Enabled = False
                    Sensor11TempLimit.Enabled = False
                End If
                Sensor11Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
            Case 12
                If Index = 1 Or Index = 2 Or Index = 3 Or Index = 4 Then
                    Sensor12Use.Items.Add(SensorDesc)
                    Sensor12Enable.Enabled = False
                    Sensor12Use.Enabled = False
                    Sensor12TempLimit.Enabled = False
                End If
                Sensor12Use.SelectedItem = SensorDesc
                frmPlot.Temperature.Channel(Sensor - 1).TitleText = SensorDesc
        End Select
    End Sub


    ''' <summary>
    ''' Builds an array sized SensorCount + 1 so sensor N's temperature sits at index N, while
    ''' GetTempReading is called with the 0-based N - 1; element 0 stays 0.
    ''' </summary>
    Private Function ReadTempSensors() As Array
        Dim Index As Integer
        Dim Temperatures(SensorCount) As Single

        For Index = 1 To SensorCount
            Temperatures(Index) = GetTempReading(Index - 1)
        Next

        Return Temperatures
    End Function

    ''' <summary>
    ''' Same 1-based layout as ReadTempSensors: controller N's duty is at index N, read through
    ''' GetPWMDuty(N - 1).
    ''' </summary>
    Private Function ReadFCPWM() As Array
        Dim Index As Integer
        Dim FCPWM(FCCount) As Single

        For Index = 1 To FCCount
            FCPWM(Index) = GetPWMDuty(Index - 1)
        Next

        Return FCPWM
    End Function

    ''' <summary>
    ''' Same 1-based layout: fan N's speed is at index N, read through GetFanReading(N - 1).
    ''' </summary>
    Private Function ReadFanRPM() As Array
        Dim Index As Integer
        Dim FanRPM(FanCount) As Single

        For Index = 1 To FanCount
            FanRPM(Index) = GetFanReading(Index - 1)
        Next

        Return FanRPM
    End Function
#End Region

#Region "Temperature exliminary data and Math functions for Fan Test"
    ''' <summary>
    ''' CurrentSample starts at -1 so the first ProcessTemperatureSample writes slot (-1 + 1) Mod
    ''' STABLE_WINDOW_SIZE = 0. The buffer and sums start at zero so the values removed while the
    ''' window first fills add nothing.
    ''' </summary>
    Private Sub InitTemperatureDB(ByVal Index As Integer)
        TemperatureDB(Index).CurrentSample = -1
        TemperatureDB(Index).SampleCount = 0
        TemperatureDB(Index).TemperatureSum = 0
        TemperatureDB(Index).TemperatureSumSq = 0
        TemperatureDB(Index).TemperatureAvg = 0
        ' A fresh array replaces any earlier buffer, so re-initialising discards all past samples
        ' for this sensor.
        TemperatureDB(Index).TemperatureSamples = New Single(STABLE_WINDOW_SIZE - 1) {}
        For I As Integer = 0 To STABLE_WINDOW_SIZE - 1
            TemperatureDB(Index).TemperatureSamples(I) = 0
        Next I
    End Sub

    ''' <summary>
    ''' Resets the PWM sums, average and buffer like InitTemperatureDB does for temperatures.
    ''' CurrentSample is not touched, so the next write continues from the slot it already held.
    ''' </summary>
    Private Sub InitPWMDB(ByVal Index As Integer)
        PWMDB(Index).PWMSum = 0
        PWMDB(Index).PWMSumSq = 0
        PWMDB(Index).PWMAvg = 0
        PWMDB(Index).PWMSamples = New Single(STABLE_WINDOW_SIZE - 1) {}
        For I As Integer = 0 To STABLE_WINDOW_SIZE - 1
            PWMDB(Index).PWMSamples(I) = 0
        Next I
    End Sub

    ''' <summary>
    ''' Updates one sensor's rolling window in constant time. The slot about to be overwritten holds
    ''' the sample from STABLE_WINDOW_SIZE steps ago, so its value and square are taken out of the
    ''' running sums before the new value goes in. Example with a window of 4 holding 20, 21, 22, 23
    ''' and CurrentSample = 3: a new 24 goes to slot 0, which drops 20, and the sum goes from 86 to
    ''' 90, giving an average of 22.5.
    ''' </summary>
    Private Sub ProcessTemperatureSample(ByVal Index As Integer)
        Dim NewSample As Single
        Dim NewSampleIndex As Integer
        Dim OldestSampleIndex As Integer
        Dim NewSum As Single
        Dim TemperatureReadings(SensorCount) As Single

        ' All sensors are read again here rather than reusing the timer's values, and only element
        ' Index, which is 1-based like TemperatureDB, is kept.
        TemperatureReadings = ReadTempSensors()

        NewSample = TemperatureReadings(Index)

        ' Calculate the zero-indexed index of the new sample
        NewSampleIndex = (TemperatureDB(Index).CurrentSample + 1) Mod STABLE_WINDOW_SIZE

        ' Calculate the zero-indexed index of the oldest sample
        OldestSampleIndex = (NewSampleIndex + 1) Mod STABLE_WINDOW_SIZE

        ' Save the new sample index
        TemperatureDB(Index).CurrentSample = NewSampleIndex

        ' First, calculate a new average

        ' Update the temperature sum by subtracting the oldest sample and adding the newest sample
        TemperatureDB(Index).TemperatureSum -= TemperatureDB(Index).TemperatureSamples(NewSampleIndex)

        ' Subtract the square of the oldest temperature
        TemperatureDB(Index).TemperatureSumSq -= TemperatureDB(Index).TemperatureSamples(NewSampleIndex) ^ 2

        ' Add the newest sample
        TemperatureDB(Index).TemperatureSamples(NewSampleIndex) = NewSample
        ' The average always divides by the full window size, so until the window has filled, the
        ' zeros still in the buffer pull it low; after 2 samples of 30 in a window of 4 it reads
        ' 15.
        TemperatureDB(Index).TemperatureSum += NewSample

        ' Add the square of the newest temperature
        TemperatureDB(Index).TemperatureSumSq += NewSample ^ 2

        ' Calculate the new average
        TemperatureDB(Index).TemperatureAvg = TemperatureDB(Index).TemperatureSum / STABLE_WINDOW_SIZE

        ' Calculate the new slope
        TemperatureDB(Index).TemperatureSlope = (NewSample - TemperatureDB(Index).TemperatureSamples(OldestSampleIndex)) / STABLE_WINDOW_SIZE

        ' Calculate the new stdev
        NewSum = TemperatureDB(Index).TemperatureSumSq - STABLE_WINDOW_SIZE * TemperatureDB(Index).TemperatureAvg ^ 2
        ' Variance is computed as (SumSq - N*avg^2)/N. Rounding in the running Single sums can
        ' push the difference slightly below zero, which would make Math.Sqrt return NaN, so it is
        ' clamped. In the example window 24, 21, 22, 23, the squares sum to 2030, and 2030 -
        ' 4*22.5^2 = 5, so the deviation is sqrt(5/4), about 1.118.
        If (NewSum < 0) Then
            NewSum = 0
        End If
        ' The slope above compares the new sample with the slot after it, which is the oldest
        ' value still in the window. In the example that is (24 - 21)/4 = 0.75 per sample.
        TemperatureDB(Index).TemperatureStDev = Math.Sqrt(NewSum / STABLE_WINDOW_SIZE)

        ' Clearing FreshSample marks the timer's sample as used. When several sensors are
        ' processed for one tick, the first call already clears it.
        FreshSample = False

    End Sub

    ''' <summary>
    ''' Same ring-buffer update as ProcessTemperatureSample, applied to PWMDB for controller Index
    ''' (1-based). Controller duty is read again through ReadFCPWM on every call.
    ''' </summary>
    Private Sub ProcessPWMSample(ByVal Index As Integer)
        Dim NewSample As Single
        Dim NewSampleIndex As Integer
        Dim OldestSampleIndex As Integer
        Dim NewSum As Single
        Dim PWMReadings(FCCount) As Single

        PWMReadings = ReadFCPWM()

        NewSample = PWMReadings(Index)

        ' Calculate the zero-indexed index of the new sample
        NewSampleIndex = (PWMDB(Index).CurrentSample + 1) Mod STABLE_WINDOW_SIZE

        ' Calculate the zero-indexed index of the oldest sample
        OldestSampleIndex = (NewSampleIndex + 1) Mod STABLE_WINDOW_SIZE

        ' Save the new sample index
        PWMDB(Index).CurrentSample = NewSampleIndex

        ' First, calculate a new average

        ' Update the PWM sum by subtracting the oldest sample and adding the newest sample
        PWMDB(Index).PWMSum -= PWMDB(Index).PWMSamples(NewSampleIndex)

        ' Subtract the square of the oldest PWM
        PWMDB(Index).PWMSumSq -= PWMDB(Index).PWMSamples(NewSampleIndex) ^ 2

        ' Add the newest sample
        PWMDB(Index).PWMSamples(NewSampleIndex) = NewSample
        PWMDB(Index).PWMSum += NewSample

        ' Add the square of the newest PWM
        PWMDB(Index).PWMSumSq += NewSample ^ 2

        'Calculate the new average
        PWMDB(Index).PWMAvg = PWMDB(Index).PWMSum / STABLE_WINDOW_SIZE

        ' Calculate the new slope
        PWMDB(Index).PWMSlope = (NewSample - PWMDB(Index).PWMSamples(OldestSampleIndex)) / STABLE_WINDOW_SIZE

        ' Calculate the new stdev
        NewSum = PWMDB(Index).PWMSumSq - STABLE_WINDOW_SIZE * PWMDB(Index).PWMAvg ^ 2
        ' The same clamp as for temperatures keeps rounding error from turning the deviation into
        ' NaN.
        If (NewSum < 0) Then
            NewSum = 0
        End If
        PWMDB(Index).PWMStDev = Math.Sqrt(NewSum / STABLE_WINDOW_SIZE)
        ' This also clears the shared flag, so temperature and PWM processing for the same tick
        ' share one FreshSample.
        FreshSample = False

    End Sub

    ''' <summary>
    ''' Drives controllers 0 to FCCount-1 to the values in their minimum-duty boxes, covering at
    ''' most eight controllers; any beyond the eighth are left unchanged.
    ''' </summary>
    Sub SetFansToMin()
        If FCCount >= 1 Then
            ' The box's Text is passed as it stands; any conversion to a number is left to
            ' SetPWMDuty's parameter.
            SetPWMDuty(0, Fan1MinDC.Text)
        End If
        If FCCount >= 2 Then
            SetPWMDuty(1, Fan2MinDC.Text)
        End If
        If FCCount >= 3 Then
            SetPWMDuty(2, Fan3MinDC.Text)
        End If
        If FCCount >= 4 Then
            SetPWMDuty(3, Fan4MinDC.Text)
        End If
        If FCCount >= 5 Then
            SetPWMDuty(4, Fan5MinDC.Text)
        End If
        If FCCount >= 6 Then
            SetPWMDuty(5, Fan6MinDC.Text)
        End If
        If FCCount >= 7 Then
            SetPWMDuty(6, Fan7MinDC.Text)
        End If
        If FCCount >= 8 Then
            SetPWMDuty(7, Fan8MinDC.Text)
        End If
    End Sub
#End Region

#Region "Overshoot functions Normalized to steady state value"
    ''' <summary>
    ''' For each sensor flagged with Response, finds the highest plotted temperature from StartPoint
    ''' up to just before the last STABLE_WINDOW_SIZE points. It then subtracts that sensor's
    ''' rolling average. For example, a peak of 45 against an average of 40 gives 5. Sensors without
    ''' Response stay at 0.
    ''' </summary>
    Private Function FindTempOvershoot(ByVal StartPoint As Integer) As Array
        Dim DataPoint As Single
        Dim I As Integer
        Dim J As Integer
        Dim Overshoot(SensorCount) As Single
        Dim FoundMax As Single

        For J = 1 To SensorCount
            ' Starting at -1000 means that, if the scan range is empty because StartPoint is past
            ' its end, the result is negative and becomes 0 below.
            FoundMax = -1000
            If TemperatureDB(J).Response Then
                ' The end bound leaves out the final window, which is the part the average
                ' describes, so the peak is searched only in the transient before it.
                For I = StartPoint To PointCounter - 1 - STABLE_WINDOW_SIZE
                    DataPoint = frmPlot.Temperature.Channel(J - 1).DataY(I)
                    If DataPoint > FoundMax Then
                        FoundMax = DataPoint
                    End If
                Next I
                Overshoot(J) = FoundMax - TemperatureDB(J).TemperatureAvg
                ' A peak below the settled average, for example when the temperature only fell,
                ' counts as no overshoot rather than a negative value.
                If Overshoot(J) < 0 Then
                    Overshoot(J) = 0
                End If
            End If
        Next J
        Return (Overshoot)
    End Function

    ''' <summary>
    ''' Like FindTempOvershoot but for every controller, with no Response check. The settled value
    ''' is averaged directly from the last STABLE_WINDOW_SIZE plotted duty points rather than taken
    ''' from PWMDB.
    ''' </summary>
    Private Function FindPWMOvershoot(ByVal StartPoint As Integer) As Array
        Dim I As Integer
        Dim J As Integer
        Dim Overshoot(FCCount) As Single
        Dim DataPoint As Single
        Dim FoundMax As Single
        Dim TotalValue As Single
        Dim AverageValue As Single

        For J = 1 To FCCount
            FoundMax = -1000
            TotalValue = 0
            For I = StartPoint To PointCounter - 1 - STABLE_WINDOW_SIZE
                DataPoint = frmPlot.FanPWM.Channel(J - 1).DataY(I)
                If DataPoint > FoundMax Then
                    FoundMax = DataPoint
                End If
            Next I

            ' These points are exactly the ones the peak search leaves out. With PointCounter =
            ' 100 and a window of 10, the peak covers StartPoint to 89 and the average covers 90
            ' to 99.
            For I = PointCounter - STABLE_WINDOW_SIZE To PointCounter - 1
                TotalValue += frmPlot.FanPWM.Channel(J - 1).DataY(I)
            Next I

            AverageValue = TotalValue / STABLE_WINDOW_SIZE

            ' Example: a peak of 80 against a settled average of 55 gives 25; a result below 0 is
            ' clamped to 0.
            Overshoot(J) = FoundMax - AverageValue
            If Overshoot(J) < 0 Then
                Overshoot(J) = 0
            End If
        Next J
        Return (Overshoot)
    End Function
#End Region

#Region "Check Gain Preset"
    ''' <summary>
    ''' Clears all sixteen preset buttons and then checks the one whose P/I/D triple matches the
    ''' current sliders exactly. Rows share a Proportional/Integral pair, and within each row
    ''' Derivative rises with the second digit. No two triples are equal, so at most one ends up
    ''' checked, and none is checked for custom values.
    ''' </summary>
    Private Sub CheckGainPreset()
        Gain11.Checked = False
        Gain12.Checked = False
        Gain13.Checked = False
        Gain14.Checked = False
        Gain21.Checked = False
        Gain22.Checked = False
        Gain23.Checked = False
        Gain24.Checked = False
        Gain31.Checked = False
        Gain32.Checked = False
        Gain33.Checked = False
        Gain34.Checked = False
        Gain41.Checked = False
        Gain42.Checked = False
        Gain43.Checked = False
        Gain44.Checked = False

        ' The comparisons need exact equality, so a value one step off any preset leaves every
        ' button unchecked.
        If Proportional.Value = 200 And Integral.Value = 1000 And Derivative.Value = 2670 Then
            Gain11.Checked = True
        End If

        If Proportional.Value = 200 And Integral.Value = 1000 And Derivative.Value = 4000 Then
            Gain12.Checked = True
        End If

        If Proportional.Value = 200 And Integral.Value = 1000 And Derivative.Value = 6000 Then
            Gain13.Checked = True
        End If

        If Proportional.Value = 200 And Integral.Value = 1000 And Derivative.Value = 8000 Then
            Gain14.Checked = True
        End If

        If Proportional.Value = 150 And Integral.Value = 750 And Derivative.Value = 2000 Then
            Gain21.Checked = True
        End If

        If Proportional.Value = 150 And Integral.Value = 750 And Derivative.Value = 3000 Then
            Gain22.Checked = True
        End If

        If Proportional.Value = 150 And Integral.Value = 750 And Derivative.Value = 4500 Then
            Gain23.Checked = True
        End If

        If Proportional.Value = 150 And Integral.Value = 750 And Derivative.Value = 6000 Then
            Gain24.Checked = True
        End If

        If Proportional.Value = 100 And Integral.Value = 500 And Derivative.Value = 1330 Then
            Gain31.Checked = True
        End If

        If Proportional.Value = 100 And Integral.Value = 500 And Derivative.Value = 2000 Then
            Gain32.Checked = True
        End If

        If Proportional.Value = 100 And Integral.Value = 500 And Derivative.Value = 3000 Then
            Gain33.Checked = True
        End If

        If Proportional.Value = 100 And Integral.Value = 500 And Derivative.Value = 4000 Then
            Gain34.Checked = True
        End If

        If Proportional.Value = 67 And Integral.Value = 333 And Derivative.Value = 889 Then
            Gain41.Checked = True
        End If

        If Proportional.Value = 67 And Integral.Value = 333 And Derivative.Value = 1330 Then
            Gain42.Checked = True
        End If

        If Proportional.Value = 67 And Integral.Value = 333 And Derivative.Value = 2000 Then
            Gain43.Checked = True
        End If

        If Proportional.Value = 67 And Integral.Value = 333 And Derivative.Value = 2670 Then
            Gain44.Checked = True
        End If
    End Sub
#End Region

#Region "exclude % and check that value is number that is not larger than the entered upper limit"
    ''' <summary>
    ''' Has no declared return type but returns a Boolean-valued result. Every '%' is removed first,
    ''' and the rest must be numeric and between 0 and UpperLimit inclusive. For example, "45%" with
    ''' a limit of 100 passes, while "-5", "120" and "abc" fail.
    ''' </summary>
    Private Function CheckBoxData(ByVal BoxData As String, ByVal UpperLimit As Single)

        ' BoxData is dereferenced here, so a Nothing argument raises NullReferenceException
        ' instead of returning False.
        If BoxData.Contains("%") Then
            BoxData = Replace(BoxData, "%", String.Empty)
        End If

        If IsNumeric(BoxData) = True Then
            If (CSng(BoxData) >= 0 And CSng(BoxData) <= UpperLimit) Then
                CheckBoxData = True
            Else
                CheckBoxData = False
            End If
        Else
            CheckBoxData = False
        End If

    End Function
#End Region

#Region "Find Temperature Index"
    ''' <summary>
    ''' Turns a description shown by SetSensorUsage back into its usage code through exact,
    ''' case-sensitive matches. Strings that are not listed, including "CPU Core", "CPU Diode",
    ''' "ICH" and "MCH", reach End Function and return 0, the Integer default.
    ''' </summary>
    Private Function FindCorrectTempIndex(ByVal Description As String) As Integer

        If Description = "Other/Unknown" Then
            Return TempUsage.QST_OTHER_UNKNOWN
        ElseIf Description = "VR" Then
            Return TempUsage.QST_VR_TEMP
        ElseIf Description = "Memory" Then
            Return TempUsage.QST_MEM_TEMP
        ElseIf Description = "Motherboard" Then
            Return TempUsage.QST_MOBO_AMBIENT_TEMP
        ElseIf Description = "Ambient" Then
            Return TempUsage.QST_SYS_AMBIENT_TEMP
        ElseIf Description = "CPU Inlet" Then
            Return TempUsage.QST_CPU_INLET_TEMP
        ElseIf Description = "System Inlet" Then
            Return TempUsage.QST_SYS_INLET_TEMP
        ElseIf Description = "System Outlet" Then
            Return TempUsage.QST_SYS_OUTLET_TEMP
        ElseIf Description = "PSU Internal" Then
            Return TempUsage.QST_PSU_TEMP
        ElseIf Description = "PSU Inlet" Then
            Return TempUsage.QST_PSU_INLET_TEMP
        ElseIf Description = "PSU Outlet" Then
            Return TempUsage.QST_PSU_OUTLET_TEMP
        ElseIf Description = "Hard Drive" Then
            Return TempUsage.QST_HARD_DRIVE_TEMP
        ElseIf Description = "GPU" Then
            Return TempUsage.QST_GPU_TEMP
        ElseIf Description = "IOH" Then
            Return TempUsage.QST_IOH_TEMP
        ElseIf Description = "PCH" Then
            Return TempUsage.QST_PCH_TEMP
        End If

    End Function
#End Region

#End Region
End Class
