' Derives a per-fan-controller, per-sensor weighting table from recorded temperatures, optionally
' rescales it by acoustic readings, waits for temperatures and fan duty cycles to settle, and
' loads each sensor's limit into the temperature panel. The methods share form state: the
' TemperatureDB entries, whose Response and TemperatureLimit LoadpnlTempDefaults sets and the
' other methods read, plus PWMDB, SensorCount, FCCount, CPUSensor and the TAmbient text box.
' Sensors and fan controllers are numbered from 1, so element 0 of each local array is left
' unused. ApplyAcoustics takes a table in the same (controller, sensor) layout that
' CalculateWeightings returns, and it edits that table in place.
Imports System.Threading
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    Private Function CalculateWeightings(ByRef InitialTempArray() As Single, ByRef TestTempArray As System.Array) As System.Array

        Dim I As Integer
        Dim J As Integer

        Dim DeltaT(SensorCount) As Single

        Dim Tset(FCCount, SensorCount) As Single
        Dim TestTempRise(FCCount, SensorCount) As Single
        Dim FractionalTemp(FCCount, SensorCount) As Single
        Dim FanWeight(SensorCount) As Single

        Dim MaxRise(SensorCount) As Single

        For I = 1 To SensorCount
            ' Initial rise above ambient: with ambient 25 and a reading of 60, DeltaT is 35.
            If TemperatureDB(I).Response Then DeltaT(I) = InitialTempArray(I) - CSng(TAmbient.Text)
        Next I

        For J = 1 To FCCount
            For I = 1 To SensorCount
                ' Rise above ambient for each test: a test reading of 46 with ambient 25 gives 21.
                If TemperatureDB(I).Response Then TestTempRise(J, I) = TestTempArray(J)(I) - CSng(TAmbient.Text)
            Next I
        Next J

        For I = 1 To SensorCount
            If TemperatureDB(I).Response Then
                ' A zero rise gives weight 0, which later forces the whole sensor column to 0 and
                ' avoids dividing by DeltaT.
                If DeltaT(I) <> 0 Then
                    If InitialTempArray(I) > 0 Then
                        ' Fraction of the allowed headroom used in the initial run: with limit 95
                        ' and ambient 25, 35 / 70 = 0.5.
                        FanWeight(I) = DeltaT(I) / (TemperatureDB(I).TemperatureLimit - CSng(TAmbient.Text))
                    Else
                        ' For a reading of 0 or below, the ratio is inverted to headroom over
                        ' rise, so the result is not a fraction of the headroom.
                        FanWeight(I) = (TemperatureDB(I).TemperatureLimit - CSng(TAmbient.Text)) / DeltaT(I)
                    End If
                Else
                    FanWeight(I) = 0
                End If
            End If
        Next I

        'for each sensor determine fraction of temperature rise relative to test rise
        For J = 1 To FCCount
            For I = 1 To SensorCount
                If TemperatureDB(I).Response Then
                    If TestTempRise(J, I) <> 0 Then
                        If TestTempArray(J)(I) > 0 Then
                            ' The same headroom fraction for each test: 21 / 70 = 0.3 for the
                            ' example above.
                            FractionalTemp(J, I) = TestTempRise(J, I) / (TemperatureDB(I).TemperatureLimit - CSng(TAmbient.Text))
                        Else
                            FractionalTemp(J, I) = (TemperatureDB(I).TemperatureLimit - CSng(TAmbient.Text)) / TestTempRise(J, I)
                        End If
                    Else
                        FractionalTemp(J, I) = 0
                    End If
                End If
            Next I
        Next J

        'compute demand percent required for each sensor
        For I = 1 To SensorCount
            If TemperatureDB(I).Response Then
                For J = 1 To FCCount
                    If FanWeight(I) <> 0 Then
                        ' One minus the test fraction over the initial fraction: 1 - 0.3 / 0.5 =
                        ' 0.4. A test that heated the sensor more than the initial run gives a
                        ' negative value, which is clamped to 0 just below.
                        Tset(J, I) = 1 - FractionalTemp(J, I) / FanWeight(I)
                        If Tset(J, I) < 0.0 Then
                            Tset(J, I) = 0.0
                        End If
                    Else
                        Tset(J, I) = 0
                    End If
                Next J
            End If
        Next I

        'normalize weighting fraction to a maximum of 1
        For I = 1 To SensorCount
            If TemperatureDB(I).Response Then
                ' Starts below any entry, because entries are never negative after the clamp, so
                ' the first comparison always replaces it.
                MaxRise(I) = -1000.0
                For J = 1 To FCCount
                    If Tset(J, I) > MaxRise(I) Then MaxRise(I) = Tset(J, I)
                Next J
                For J = 1 To FCCount
                    ' When every entry in the column is 0, the column stays 0 instead of being
                    ' divided by zero.
                    If MaxRise(I) = 0.0 Then
                        Tset(J, I) = 0.0
                    Else
                        ' Entries 0.4, 0.2 and 0.8 become 0.5, 0.25 and 1.
                        Tset(J, I) = Tset(J, I) / MaxRise(I)
                    End If
                Next J
            End If
        Next I

        ' The Single table is returned as System.Array, so callers index it through late binding.
        Return Tset

    End Function
    ''' <summary>
    ''' Rescales a weighting table so quieter controller settings count for more, then renormalizes
    ''' each responding sensor to a maximum of 1. Ratio is indexed (controller, sensor), and its
    ''' elements are overwritten, so the caller's table changes as well; the same array is returned.
    ''' Acoustics(J).Text must hold a number for each controller, or CSng throws.
    ''' </summary>
    Private Function ApplyAcoustics(ByRef Ratio As System.Array) As System.Array
        Dim I, J As Integer
        Dim MaxValue As Single
        Dim MaxRise(SensorCount) As Single

        Dim NewValue(FCCount) As Object

        ' With this selection, the table comes back untouched and no acoustic box is read.
        If WeightingUnits.SelectedItem = "No Acoustic Data" Then
            Return Ratio
        End If

        ' find max acoustic reading
        MaxValue = -10000.0
        For J = 1 To FCCount
            ' The Text string is converted implicitly to Single on assignment.
            If (CSng(Acoustics(J).Text) > MaxValue) Then MaxValue = Acoustics(J).Text
        Next J

        For J = 1 To FCCount
            ' Each reading becomes a fraction of the loudest one: readings 40 and 50 give 0.8 and
            ' 1.
            NewValue(J) = CSng(Acoustics(J).Text) / MaxValue
        Next J

        For I = 1 To SensorCount
            For J = 1 To FCCount
                ' Dividing by that fraction raises the entries of quieter settings, for example
                ' 0.4 / 0.8 = 0.5, while the loudest setting keeps its value. This loop covers
                ' every sensor, including those that did not respond.
                Ratio(J, I) = Ratio(J, I) / NewValue(J)
            Next J

        Next I
        ' This is the same renormalization as at the end of CalculateWeightings, and it is needed
        ' because the division above can push entries past 1.
        For I = 1 To SensorCount
            If (TemperatureDB(I).Response) Then
                MaxRise(I) = -1000.0
                For J = 1 To FCCount
                    If Ratio(J, I) > MaxRise(I) Then MaxRise(I) = Ratio(J, I)
                Next J
                For J = 1 To FCCount
                    ' A column whose largest entry is 0 is set entirely to 0.
                    If MaxRise(I) = 0.0 Then
                        Ratio(J, I) = 0
                    Else
                        Ratio(J, I) = Ratio(J, I) / MaxRise(I)
                    End If
                Next J
            End If
        Next I
        Return Ratio
    End Function

    ''' <summary>
    ''' Returns SUCCESS when the watched temperatures and every fan's duty cycle are steady in the
    ''' same sample. Returns MIN when the deadline of STABLE_TIMEOUT seconds has passed. Returns
    ''' USER_RETRY when TempAbort is set and a reading exceeds its sensor's limit. CPUOnly watches
    ''' just CPUSensor; otherwise every responding sensor is watched.
    ''' </summary>
    Private Function WaitForSteadyState(ByVal CPUOnly As Boolean, ByVal TempAbort As Boolean) As Integer
        Dim Fan As Integer
        Dim Sensor As Integer
        Dim I As Integer
        Dim SteadyState As Boolean
        Dim PWMSteadyCount As Integer
        Dim SensorSteadyCount As Integer
        Dim NoResponseCount As Integer
        Dim TimeOut As Date

        ' The deadline is fixed once, before any history is gathered.
        TimeOut = Now().AddSeconds(STABLE_TIMEOUT)
        If CPUOnly Then
            ' In this branch only the CPU sensor's history is reset; other sensors' records are
            ' left as they were.
            InitTemperatureDB(CPUSensor)

            For Fan = 1 To FCCount
                ' Every fan's duty-cycle history is reset, since all FCCount fans must settle for
                ' SUCCESS.
                InitPWMDB(Fan)
            Next Fan
            ' The first STABLE_WINDOW_SIZE samples only fill the history, and steadiness is not
            ' tested until they are in. The deadline is not checked during this fill, so the fill
            ' can run past STABLE_TIMEOUT seconds.
            For I = 0 To STABLE_WINDOW_SIZE - 1
                ' Waits for FreshSample to become True, pumping window messages between 100 ms
                ' sleeps so the form keeps responding; this wait has no time limit of its own.
                While FreshSample = False
                    Application.DoEvents()
                    Thread.Sleep(100)
                End While
                ProcessTemperatureSample(CPUSensor)
                For Fan = 1 To FCCount
                    ProcessPWMSample(Fan)
                Next Fan
                If TempAbort Then
                    If TemperatureDB(CPUSensor).TemperatureSamples(I) > TemperatureDB(CPUSensor).TemperatureLimit Then
                        Return (ReturnCodes.USER_RETRY)
                    End If
                End If
            Next
            ' While (1) converts 1 to True, so the loop ends only through one of its Return
            ' statements.
            While (1)
                SteadyState = False
                PWMSteadyCount = 0
                While FreshSample = False
                    Application.DoEvents()
                    Thread.Sleep(100)
                End While
                ProcessTemperatureSample(CPUSensor)
                If TempAbort Then
                    If TemperatureDB(CPUSensor).TemperatureSamples(TemperatureDB(CPUSensor).CurrentSample) > TemperatureDB(CPUSensor).TemperatureLimit Then
                        Return (ReturnCodes.USER_RETRY)
                    End If
                End If
                ' The deadline is tested after the abort check and before the steadiness test, so
                ' once the deadline has passed, a sample that would have been steady still returns
                ' MIN.
                If Now > TimeOut Then
                    Return (ReturnCodes.MIN)
                End If
                ' Steady means the slope stays within plus or minus TEMP_STABLE_SLOPE and the
                ' standard deviation stays under TEMP_STABLE_STDEV. Fans use PWM_STABLE_SLOPE and
                ' PWM_STABLE_STDEV instead.
                If TemperatureDB(CPUSensor).TemperatureSlope < TEMP_STABLE_SLOPE And TemperatureDB(CPUSensor).TemperatureSlope > -TEMP_STABLE_SLOPE And TemperatureDB(CPUSensor).TemperatureStDev < TEMP_STABLE_STDEV Then SteadyState = True
                ' Fan samples are processed on every pass after the temperature test, even when
                ' the temperature is not steady.
                For Fan = 1 To FCCount
                    ProcessPWMSample(Fan)
                    If PWMDB(Fan).PWMSlope < PWM_STABLE_SLOPE And PWMDB(Fan).PWMSlope > -PWM_STABLE_SLOPE And PWMDB(Fan).PWMStDev < PWM_STABLE_STDEV Then
                        PWMSteadyCount = PWMSteadyCount + 1
                    End If
                Next Fan
                ' The CPU temperature and all FCCount fans must be steady in the same pass; with
                ' FCCount 0 the fan condition holds at once.
                If SteadyState And PWMSteadyCount = FCCount Then
                    Return (ReturnCodes.SUCCESS)
                End If
            End While
        Else
            ' Every sensor's history is reset here, whether it responds or not.
            For Sensor = 1 To SensorCount
                InitTemperatureDB(Sensor)
            Next Sensor
            For Fan = 1 To FCCount
                InitPWMDB(Fan)
            Next Fan
            For I = 0 To STABLE_WINDOW_SIZE - 1
                While FreshSample = False
                    My.Application.DoEvents()
                    Thread.Sleep(100)
                End While
                ' Non-responding sensors get neither a new sample nor an abort check.
                For Sensor = 1 To SensorCount
                    If TemperatureDB(Sensor).Response Then
                        ProcessTemperatureSample(Sensor)
                    End If
                    If TempAbort And TemperatureDB(Sensor).Response Then
                        If TemperatureDB(Sensor).TemperatureSamples(I) > TemperatureDB(Sensor).TemperatureLimit Then
                            Return (ReturnCodes.USER_RETRY)
                        End If
                    End If

                Next Sensor
                For Fan = 1 To FCCount
                    ProcessPWMSample(Fan)
                Next Fan
            Next


            While (1)
                ' The counters restart on every pass, so steadiness must hold for all channels in
                ' one sample rather than build up across passes.
                SensorSteadyCount = 0
                NoResponseCount = 0
                PWMSteadyCount = 0
                While FreshSample = False
                    My.Application.DoEvents()
                    Thread.Sleep(100)
                End While
                For Sensor = 1 To SensorCount
                    If TemperatureDB(Sensor).Response Then
                        ProcessTemperatureSample(Sensor)
                    End If

                    If TempAbort And TemperatureDB(Sensor).Response Then
                        If TemperatureDB(Sensor).TemperatureSamples(TemperatureDB(Sensor).CurrentSample) > TemperatureDB(Sensor).TemperatureLimit Then
                            Return (ReturnCodes.USER_RETRY)
                        End If
                    End If
                    ' The deadline is tested only while a responding sensor is handled, so if no
                    ' sensor responds, the loop waits for the fans alone with no time limit.
                    If (Now > TimeOut) And TemperatureDB(Sensor).Response Then
                        Return (ReturnCodes.MIN)
                    End If
                    If TemperatureDB(Sensor).Response Then
                        If TemperatureDB(Sensor).TemperatureSlope < TEMP_STABLE_SLOPE And TemperatureDB(Sensor).TemperatureSlope > -TEMP_STABLE_SLOPE And TemperatureDB(Sensor).TemperatureStDev < TEMP_STABLE_STDEV Then
                            SensorSteadyCount = SensorSteadyCount + 1
                        End If
                    Else
                        ' Non-responding sensors are counted separately so that they never hold
                        ' back SUCCESS.
                        NoResponseCount = NoResponseCount + 1
                    End If
                Next Sensor

                For Fan = 1 To FCCount
                    ProcessPWMSample(Fan)
                    If PWMDB(Fan).PWMSlope < PWM_STABLE_SLOPE And PWMDB(Fan).PWMSlope > -PWM_STABLE_SLOPE And PWMDB(Fan).PWMStDev < PWM_STABLE_STDEV Then
                        PWMSteadyCount = PWMSteadyCount + 1
                    End If
                Next Fan
                ' With 4 sensors, one not responding and 3 steady, 3 + 1 = 4 matches SensorCount;
                ' every fan must also be steady.
                If (SensorSteadyCount + NoResponseCount) = SensorCount And PWMSteadyCount = FCCount Then
                    Return (ReturnCodes.SUCCESS)
                End If
            End While
        End If


    End Function
    ''' <summary>
    ''' Resets the twelve sensor check boxes, then for each sensor up to SensorCount reads its
    ''' limit, records whether it responds, fills its limit box and registers its usage. Last, it
    ''' adds the CPU offset to CPUSensor's limit. Sensors above SensorCount, and any beyond the
    ''' twelfth, keep unchecked and disabled boxes.
    ''' </summary>
    Private Sub LoadpnlTempDefaults()

        Dim Temp As Single
        ' All boxes are cleared and disabled first, so that only sensors up to SensorCount are
        ' offered afterwards.
        Sensor1Enable.Checked = False
        Sensor2Enable.Checked = False
        Sensor3Enable.Checked = False
        Sensor4Enable.Checked = False
        Sensor5Enable.Checked = False
        Sensor6Enable.Checked = False
        Sensor7Enable.Checked = False
        Sensor8Enable.Checked = False
        Sensor9Enable.Checked = False
        Sensor10Enable.Checked = False
        Sensor11Enable.Checked = False
        Sensor12Enable.Checked = False
        Sensor1Enable.Enabled = False
        Sensor2Enable.Enabled = False
        Sensor3Enable.Enabled = False
        Sensor4Enable.Enabled = False
        Sensor5Enable.Enabled = False
        Sensor6Enable.Enabled = False
        Sensor7Enable.Enabled = False
        Sensor8Enable.Enabled = False
        Sensor9Enable.Enabled = False
        Sensor10Enable.Enabled = False
        Sensor11Enable.Enabled = False
        Sensor12Enable.Enabled = False

        If SensorCount >= 1 Then
            ' GetTempLimit takes a zero-based index, so sensor 1 uses 0; the frmPlot channels use
            ' the same offset by one.
            Temp = GetTempLimit(0)
            ' An unavailable reading marks the sensor as not responding, which CalculateWeightings
            ' checks at each step and WaitForSteadyState checks outside its CPU-only branch; its
            ' plot channel is also hidden.
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(1).Response = False
                Sensor1TempLimit.Text = "NA"
                Sensor1TempLimit.Enabled = False
                frmPlot.Temperature.Channel(0).Visible = False
            Else
                TemperatureDB(1).Response = True
                TemperatureDB(1).TemperatureLimit = Temp
                ' The Single limit is converted to text implicitly.
                Sensor1TempLimit.Text = Temp
                Sensor1TempLimit.Enabled = True
            End If
            ' The box is checked and enabled whether or not the limit was available.
            Sensor1Enable.Checked = True
            Sensor1Enable.Enabled = True
            SetSensorUsage(1)
        End If
        ' Sensors 2 to 12 repeat the sensor 1 steps with their own boxes, using index n - 1 for
        ' GetTempLimit and the plot channel.
        If SensorCount >= 2 Then
            Temp = GetTempLimit(1)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(2).Response = False
                Sensor2TempLimit.Text = "NA"
                Sensor2TempLimit.Enabled = False
                frmPlot.Temperature.Channel(1).Visible = False
            Else
                TemperatureDB(2).Response = True
                TemperatureDB(2).TemperatureLimit = Temp
                Sensor2TempLimit.Text = Temp
                Sensor2TempLimit.Enabled = True
            End If
            Sensor2Enable.Checked = True
            Sensor2Enable.Enabled = True
            SetSensorUsage(2)
        End If
        If SensorCount >= 3 Then
            Temp = GetTempLimit(2)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(3).Response = False
                Sensor3TempLimit.Text = "NA"
                Sensor3TempLimit.Enabled = False
                frmPlot.Temperature.Channel(2).Visible = False
            Else
                TemperatureDB(3).Response = True
                TemperatureDB(3).TemperatureLimit = Temp
                Sensor3TempLimit.Text = Temp
                Sensor3TempLimit.Enabled = True
            End If
            Sensor3Enable.Checked = True
            Sensor3Enable.Enabled = True
            SetSensorUsage(3)
        End If

        If SensorCount >= 4 Then
            Temp = GetTempLimit(3)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(4).Response = False
                Sensor4TempLimit.Text = "NA"
                Sensor4TempLimit.Enabled = False
                frmPlot.Temperature.Channel(3).Visible = False
            Else
                TemperatureDB(4).Response = True
                TemperatureDB(4).TemperatureLimit = Temp
                Sensor4TempLimit.Text = Temp
                Sensor4TempLimit.Enabled = True
            End If
            Sensor4Enable.Checked = True
            Sensor4Enable.Enabled = True
            SetSensorUsage(4)
        End If

        If SensorCount >= 5 Then
            Temp = GetTempLimit(4)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(5).Response = False
                Sensor5TempLimit.Text = "NA"
                Sensor5TempLimit.Enabled = False
                frmPlot.Temperature.Channel(4).Visible = False
            Else
                TemperatureDB(5).Response = True
                TemperatureDB(5).TemperatureLimit = Temp
                Sensor5TempLimit.Text = Temp
                Sensor5TempLimit.Enabled = True
            End If
            Sensor5Enable.Checked = True
            Sensor5Enable.Enabled = True
            SetSensorUsage(5)
        End If

        If SensorCount >= 6 Then
            Temp = GetTempLimit(5)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(6).Response = False
                Sensor6TempLimit.Text = "NA"
                Sensor6TempLimit.Enabled = False
                frmPlot.Temperature.Channel(5).Visible = False
            Else
                TemperatureDB(6).Response = True
                TemperatureDB(6).TemperatureLimit = Temp
                Sensor6TempLimit.Text = Temp
                Sensor6TempLimit.Enabled = True
            End If
            Sensor6Enable.Checked = True
            Sensor6Enable.Enabled = True
            SetSensorUsage(6)
        End If

        If SensorCount >= 7 Then
            Temp = GetTempLimit(6)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(7).Response = False
                Sensor7TempLimit.Text = "NA"
                Sensor7TempLimit.Enabled = False
                frmPlot.Temperature.Channel(6).Visible = False
            Else
                TemperatureDB(7).Response = True
                TemperatureDB(7).TemperatureLimit = Temp
                Sensor7TempLimit.Text = Temp
                Sensor7TempLimit.Enabled = True
            End If
            Sensor7Enable.Checked = True
            Sensor7Enable.Enabled = True
            SetSensorUsage(7)
        End If

        If SensorCount >= 8 Then
            Temp = GetTempLimit(7)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(8).Response = False
                Sensor8TempLimit.Text = "NA"
                Sensor8TempLimit.Enabled = False
                frmPlot.Temperature.Channel(7).Visible = False
            Else
                TemperatureDB(8).Response = True
                TemperatureDB(8).TemperatureLimit = Temp
                Sensor8TempLimit.Text = Temp
                Sensor8TempLimit.Enabled = True
            End If
            Sensor8Enable.Checked = True
            Sensor8Enable.Enabled = True
            SetSensorUsage(8)
        End If

        If SensorCount >= 9 Then
            Temp = GetTempLimit(8)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(9).Response = False
                Sensor9TempLimit.Text = "NA"
                Sensor9TempLimit.Enabled = False
                frmPlot.Temperature.Channel(8).Visible = False
            Else
                TemperatureDB(9).Response = True
                TemperatureDB(9).TemperatureLimit = Temp
                Sensor9TempLimit.Text = Temp
                Sensor9TempLimit.Enabled = True
            End If
            Sensor9Enable.Checked = True
            Sensor9Enable.Enabled = True
            SetSensorUsage(9)
        End If

        If SensorCount >= 10 Then
            Temp = GetTempLimit(9)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(10).Response = False
                Sensor10TempLimit.Text = "NA"
                Sensor10TempLimit.Enabled = False
                frmPlot.Temperature.Channel(9).Visible = False

            Else
                TemperatureDB(10).Response = True
                TemperatureDB(10).TemperatureLimit = Temp
                Sensor10TempLimit.Text = Temp
                Sensor10TempLimit.Enabled = True
            End If
            Sensor10Enable.Checked = True
            Sensor10Enable.Enabled = True
            SetSensorUsage(10)
        End If

        If SensorCount >= 11 Then
            Temp = GetTempLimit(10)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(11).Response = False
                Sensor11TempLimit.Text = "NA"
                Sensor11TempLimit.Enabled = False
                frmPlot.Temperature.Channel(10).Visible = False

            Else
                TemperatureDB(11).Response = True
                TemperatureDB(11).TemperatureLimit = Temp
                Sensor11TempLimit.Text = Temp
                Sensor11TempLimit.Enabled = True
            End If
            Sensor11Enable.Checked = True
            Sensor11Enable.Enabled = True
            SetSensorUsage(11)
        End If

        If SensorCount >= 12 Then
            Temp = GetTempLimit(11)
            If Temp = READING_UNAVAILABLE Then
                TemperatureDB(12).Response = False
                Sensor12TempLimit.Text = "NA"
                Sensor12TempLimit.Enabled = False
                frmPlot.Temperature.Channel(11).Visible = False

            Else
                TemperatureDB(12).Response = True
                TemperatureDB(12).TemperatureLimit = Temp
                Sensor12TempLimit.Text = Temp
                Sensor12TempLimit.Enabled = True
            End If
            Sensor12Enable.Checked = True
            Sensor12Enable.Enabled = True
            SetSensorUsage(12)
        End If
        'set CPU limit
        TemperatureDB(CPUSensor).TemperatureLimit = TemperatureDB(CPUSensor).TemperatureLimit + GetCPUTcontrol()
        ' The CPU sensor's limit now includes the GetCPUTcontrol() offset, so a limit of 70 with
        ' 15 returned becomes 85. The offset is added after the loop above has set the unadjusted
        ' limit.
        ' The adjusted CPU limit replaces the text shown for that sensor. A CPUSensor outside 1 to
        ' 12 leaves every box unchanged.
        Select Case CPUSensor
            ' This runs even when the CPU sensor's limit was unavailable, so its NA text is
            ' replaced by the stored limit plus the offset.
            Case 1
                Sensor1TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 2
                Sensor2TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 3
                Sensor3TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 4
                Sensor4TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 5
                Sensor5TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 6
                Sensor6TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 7
                Sensor7TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 8
                Sensor8TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 9
                Sensor9TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 10
                Sensor10TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 11
                Sensor11TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
            Case 12
                Sensor12TempLimit.Text = TemperatureDB(CPUSensor).TemperatureLimit
        End Select
    End Sub
End Class
