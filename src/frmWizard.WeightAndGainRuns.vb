Imports System.Math
Imports System.Threading.Thread
Imports Microsoft.VisualBasic.ControlChars
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

    Private Sub CalculateWeights_Click(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles CalculateButton.Click
        Dim i As Integer
        Dim AmbientTemps(SensorCount) As Single
        Dim Temperature1(SensorCount) As Single
        Dim Temperature2(SensorCount) As Single
        Dim Temperature3(SensorCount) As Single
        Dim Temperature4(SensorCount) As Single
        Dim Temperature5(SensorCount) As Single
        Dim Temperature6(SensorCount) As Single
        Dim Temperature7(SensorCount) As Single
        Dim Temperature8(SensorCount) As Single
        Dim TempArray()() As Single
        Dim Weights(,) As Single
        Dim k As Integer
        Dim Weight As Single
        Dim Answer As Integer
        Dim ProgressBarValue As Single

        ' TempArray has eight slots and the fan loop writes TempArray(k) for k = 1 to FCCount, so
        ' FCCount must stay at 7 or below. Slot 0 keeps the zeros it was allocated with.
        Weights = New Single(FCCount, SensorCount) {}
        ' Array to put our lincoln log results into
        TempArray = New Single(0 To 7)() {Temperature1, Temperature2, Temperature3, Temperature4, _
            Temperature5, Temperature6, Temperature7, Temperature8}

        ' CalculateFlag is set only after a run completes. This message and the red marking of
        ' changed cells therefore apply to re-runs only.
        If CalculateFlag Then
            Status1.Text = "The fan weights are being re-calculated."
            Status1.ForeColor = Color.Orange
        End If

        ' CalculateButton doubles as the Abort button while a run is in progress. This handler
        ' calls Application.DoEvents during the run, so a click re-enters it and takes this branch
        ' while the first call is still on the stack.
        If CalculateButton.Text = "Abort" Then
            AbortWeighting()
            Exit Sub
        End If

        ' Disable navigation buttons to prevent user from going back to previous
        ' pages which would cause many other serious problems.
        CalculateButton.Text = "Abort"
        CalculateButton.ForeColor = Color.Red
        BackButton.Enabled = False
        NextButton.Enabled = False

        ClearPlots()
        ' The plot's limit line always shows the CPUSensor limit, whichever sensors are tested.
        frmPlot.Temperature.Limit(TLimit).Line1Position = CDbl(TemperatureDB(CPUSensor).TemperatureLimit)
        frmPlot.Temperature.Limit(TLimit).Visible = True
        frmPlot.Visible = True
        ' Set plot sample timer to a conservative value to overcompensate for inherant timing problems
        PlotSampleTimer.Interval = 1000
        PlotSampleTimer.Enabled = True
        ' The progress step splits ProgressBar1.Maximum into FCCount + 1 parts, one for the
        ' baseline and one per fan. With a maximum of 100 and three fans, each step is 25.
        Application.DoEvents()

        ' Calculate the amount to increment the progress bar
        ProgressBarValue = CSng(ProgressBar1.Maximum * (1 / (FCCount + 1)))

        ' First let's record ambient temperatures.
        ' Turn off all fans.
        SetFansToMin()

        ' Do the easy one first
        If LogYN.Checked Then
            ' On Ignore the test continues without logging. Retry ends this run through
            ' AbortWeighting; nothing here restarts it.
            If Not BeginLogging(LogFile.Text, False, 1000) Then
                Answer = CInt(MsgBox("Unable to start data logging.  Would you like to:" & CrLf & CrLf & _
                                     "    Abort the wizard?" & CrLf & _
                                     "    Retry the test from the beginning?" & CrLf & _
                                     "    Ignore the logging problem?", _
                                     MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                     MsgBoxStyle.AbortRetryIgnore, "Warning"))
                If Answer = MsgBoxResult.Abort Then
                    KillMe()
                ElseIf Answer = MsgBoxResult.Retry Then
                    AbortWeighting()
                    Exit Sub
                End If
            End If
        End If

        ' Now turn all fans on to maximum allowable duty to see if it will work.
        Select Case FindOptimalPower()
            Case ReturnCodes.USER_RETRY
                ' We failed and have a requirement to either retry or ignore
                ' either the the unachievable temperature or the time to achieve
                ' the temperature.
                AbortWeighting()
                Exit Sub
            ' MIN means the user chose to go on at the lowest MaxPower step after a limit
            ' violation. MaxPower was left running there, so steady state is awaited again before
            ' the baseline is read.
            Case ReturnCodes.MIN
                ' We failed the max power test, but decided to use alternate setting
                ' to complete the test.
                ' Let's leave the loop and start the test at the current setting
                Select Case CType(WaitForSteadyState(False, False), ReturnCodes)
                    Case ReturnCodes.FAILED
                        MsgBox("Steady-state operation failed - please re-try test.", MsgBoxStyle.SystemModal Or _
                            MsgBoxStyle.Exclamation)
                        AbortWeighting()
                        Exit Sub
                    Case ReturnCodes.SUCCESS
                    Case ReturnCodes.USER_RETRY
                        Answer = CInt(MsgBox("One or more temperature limits were exceeded.  Would you like to:" & CrLf & CrLf & _
                                             "    Abort the wizard?" & CrLf & _
                                             "    Retry the test from the beginning?" & CrLf & _
                                             "    Ignore the temperature violation?", _
                                             MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                             MsgBoxStyle.AbortRetryIgnore, "Warning"))
                        If Answer = MsgBoxResult.Abort Then
                            KillMe()
                        ElseIf Answer = MsgBoxResult.Retry Then
                            AbortWeighting()
                            Exit Sub
                        ElseIf Answer = MsgBoxResult.Ignore Then
                        End If
                    Case ReturnCodes.MIN
                        Answer = CInt(MsgBox("Steady-state temperatures were not achieved within the allowed time.  Would you like to:" & CrLf & CrLf & _
                                             "    Abort the wizard?" & CrLf & _
                                             "    Retry the test from the beginning?" & CrLf & _
                                             "    Ignore the timeout violation?", _
                                             MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                             MsgBoxStyle.AbortRetryIgnore, "Warning"))
                        If Answer = MsgBoxResult.Abort Then
                            KillMe()
                        ElseIf Answer = MsgBoxResult.Retry Then
                            AbortWeighting()
                            Exit Sub
                        ElseIf Answer = MsgBoxResult.Ignore Then
                        End If
                    Case Else
                        ' Do nothing - don't care if other states returned since not necessary
                        ' for this test
                End Select
            Case ReturnCodes.SUCCESS
                ' Do nothing
        End Select

        ' Increment progress bar
        ProgressBar1.Value = CInt(ProgressBarValue)

        ' FindOptimalPower leaves MaxPower running at the step it returns SUCCESS or MIN for.
        ' These baseline readings are therefore taken under MaxPower load at OptimalPower, with
        ' every fan at minimum.
        AmbientTemps = CType(ReadTempSensors(), System.Single())

        ' Now let's loop through and get the temperatures for each fan at the
        ' reduced PWM setting that the user specified.
        For k = 1 To FCCount
            ' Set the PWM of the respective fan to the given duty for the base-line reading
            SetPWMDuty(k - 1, CSng(MaxPWM(k).Text))

            ' SetFansToMin after each reading means only fan k is raised during its own test.
            ' SetPWMDuty takes the zero-based fan index, while MaxPWM is one-based.
            Select Case CType(WaitForSteadyState(False, False), ReturnCodes)
                Case ReturnCodes.FAILED
                    MsgBox("Steady-state operation failed - please re-try test.", MsgBoxStyle.SystemModal Or _
                        MsgBoxStyle.Exclamation)
                    AbortWeighting()
                    Exit Sub
                Case ReturnCodes.SUCCESS
                Case ReturnCodes.USER_RETRY
                    Answer = CInt(MsgBox("One or more temperature limits were exceeded.  Would you like to:" & CrLf & CrLf & _
                                         "    Abort the wizard?" & CrLf & _
                                         "    Retry the test from the beginning?" & CrLf & _
                                         "    Ignore the temperature violation?", _
                                         MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                         MsgBoxStyle.AbortRetryIgnore, "Warning"))
                    If Answer = MsgBoxResult.Abort Then
                        KillMe()
                    ElseIf Answer = MsgBoxResult.Retry Then
                        AbortWeighting()
                        Exit Sub
                    ElseIf Answer = MsgBoxResult.Ignore Then

                    End If
                Case ReturnCodes.MIN
                    Answer = CInt(MsgBox("Steady-state temperatures were not achieved within the allowed time.  Would you like to:" & CrLf & CrLf & _
                                         "    Abort the wizard?" & CrLf & _
                                         "    Retry the test from the beginning?" & CrLf & _
                                         "    Ignore the timeout violation?", _
                                         MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                         MsgBoxStyle.AbortRetryIgnore, "Warning"))
                    If Answer = MsgBoxResult.Abort Then
                        KillMe()
                    ElseIf Answer = MsgBoxResult.Retry Then
                        AbortWeighting()
                        Exit Sub
                    ElseIf Answer = MsgBoxResult.Ignore Then

                    End If
                Case Else
                    ' Do nothing - don't care if other states returned
            End Select

            ' Save temps
            TempArray(k) = CType(ReadTempSensors(), System.Single())

            ' Set to post fan failure condition
            SetFansToMin()

            ' Sleep for 2 seconds with pump between fan tests - as stated in the
            ' spec.
            For i = 1 To 20
                ' Twenty 100 ms sleeps make the 2 seconds. Sleeping in short slices with DoEvents
                ' keeps the plot timer and the Abort click serviced.
                Sleep(100)
                Application.DoEvents()
            Next

            ' Increment progress bar
            ProgressBar1.Value = CInt((k + 1) * ProgressBarValue)
        Next

        ' Calcluate weightings
        Weights = CType(CalculateWeightings(AmbientTemps, TempArray), _
            System.Single(,))
        ' Apply weight averaging
        Weights = CType(ApplyAcoustics(Weights), Single(,))

        ' Get results from weighting process and update dialog box with values
        ' Only look at fan/cpu locations
        For k = 1 To FCCount
            ' Weights is indexed from 1 for both fan and sensor. CInt rounds halves to even, so a
            ' weight of 0.125 becomes 12 % and 0.375 becomes 38 %.
            For j As Integer = 1 To SensorCount
                ' Convert the value to a percentage in 1% increments so the user does
                ' not try and refine our testing process.
                Weight = CInt(100 * Weights(k, j))
                ' Display value in the plot window
                If CalculateFlag = True Then
                    ' Both sides are built the same way as the grid text set below, so an
                    ' unchanged value compares equal. Cells whose value differs from the previous
                    ' run turn red.
                    If (Weight & " %") <> Grid(j, k).Text Then
                        Grid(j, k).ForeColor = Color.Red
                    End If
                End If
                ' The grid is updated only for sensors marked Response. SetPWMWeighting below
                ' still sends every sensor's weight to the firmware.
                If Me.TemperatureDB(j).Response Then
                    ' Only force right-off to zero if the sensor is part of test
                    Grid(j, k).Text = CStr(Weight) & " %"
                End If
                ' The firmware call takes zero-based fan and sensor indices, while the grid and
                ' Weights are one-based.
                SetPWMWeighting(k - 1, j - 1, Weight)
            Next
        Next

        ' Stop our logging - only if requested.
        If LogYN.Checked Then
            If Not EndLogging() Then
                Answer = CInt(MsgBox("Unable to stop data logging.  Would you like to:" & CrLf & CrLf & _
                                     "    Abort the wizard?" & CrLf & _
                                     "    Retry the test from the beginning?" & CrLf & _
                                     "    Ignore the logging problem?", _
                                     MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                     MsgBoxStyle.AbortRetryIgnore, "Warning"))
                If Answer = MsgBoxResult.Abort Then
                    KillMe()
                ElseIf Answer = MsgBoxResult.Retry Then
                    AbortWeighting()
                    Exit Sub
                ElseIf Answer = MsgBoxResult.Ignore Then
                End If
            End If
        End If

        ' Turn off sample timer
        PlotSampleTimer.Enabled = False

        'Kill maxpower so we don't fry the PSUs
        If Not StopMaxPower() Then
            ' A failed stop only shows a warning. The run still completes and hands the fans back
            ' to automatic control.
            MsgBox("Unable to stop MaxPower.  Please stop manually.", MsgBoxStyle.SystemModal Or _
                MsgBoxStyle.Exclamation)
        End If
        ' Now set fan weighting back to automatic (firmware setting) so user does
        ' not mistakenly change values on the screen.
        For k = 1 To FCCount
            ' Fans return to firmware control only after the new weights have been sent above.
            SetPWMAuto(k - 1)
        Next

        NextButton.Enabled = True
        BackButton.Enabled = True

        CalculateFlag = True
        Status1.Text = "The fan weights have been calculated." & CrLf & CrLf & _
            "Press the 'Next' button to review results, or press 'Recalculate Weights' to re-run the weighting process"
        Status1.ForeColor = Color.Green
        ProgressBar1.Value = ProgressBar1.Minimum
        CalculateButton.Text = "Recalculate Weights"
        CalculateButton.ForeColor = Color.Green
        Me.BringToFront()
    End Sub

    Private Sub TestGains_Click(ByVal sender As System.Object, _
             ByVal e As System.EventArgs) Handles TestGains.Click
        Dim i As Integer
        Dim MaxPowerValue As Single
        Dim UpperPower As Integer
        Dim LowerPower As Integer
        Dim TOvershoot(SensorCount) As Single
        Dim TOvershoot2(SensorCount) As Single
        Dim POvershoot(FCCount) As Single
        Dim POvershoot2(FCCount) As Single
        Dim Answer As Integer

        ' TestGains doubles as the Abort button in the same way. A click during the DoEvents calls
        ' re-enters this handler and lands here.
        If TestGains.Text = "Abort" Then
            AbortGainTest()
            Exit Sub
        End If

        ' Cleared before the first exit path, so figures from a previous run are not left beside
        ' this one.
        POverMax.Text = ""
        TOverMax.Text = ""
        ' Changed values must be written to QST before testing. Declining or a failed write ends
        ' the test without running it, so gains are not tested against unsaved settings.
        If NeedUpdate() Then
            If MsgBox("One or more values have changed.  Ok to update QST?", _
              MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal) = MsgBoxResult.Yes Then
                If Not PutConfig() Then
                    MsgBox("Could not save changes to QST.", _
                      MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation)
                    AbortGainTest()
                    Exit Sub
                End If
            Else
                AbortGainTest()
                Exit Sub
            End If
        End If

        TestGains.Text = "Abort"
        TestGains.ForeColor = Color.Red
        If LogYN.Checked Then
            If Not BeginLogging(LogFile.Text, True, 1000) Then
                Answer = CInt(MsgBox("Unable to start data logging.  Would you like to:" & CrLf & CrLf & _
                                     "    Abort the wizard?" & CrLf & _
                                     "    Retry the test from the beginning?" & CrLf & _
                                     "    Ignore the logging problem?", _
                                     MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                     MsgBoxStyle.AbortRetryIgnore, "Warning"))
                If Answer = MsgBoxResult.Abort Then
                    KillMe()
                ElseIf Answer = MsgBoxResult.Retry Then
                    AbortGainTest()
                    Exit Sub
                ElseIf Answer = MsgBoxResult.Ignore Then

                End If

            End If
        End If

        frmPlot.Visible = True
        frmPlot.BringToFront()

        ' Find safe levels
        UpperPower = OptimalPower + 25
        ' UpperPower is OptimalPower + 25, capped at 100, and 95 is raised to 100. For the steps
        ' FindOptimalPower can set, 75 and above give 100 (70 gives 95, which is raised), 60 gives
        ' 85 and 50 gives 75.
        If UpperPower > 100 Then
            UpperPower = 100
        End If
        If UpperPower = 95 Then
            UpperPower = 100
        End If
        ' LowerPower is OptimalPower + 5, with 95, 65 and 55 moved to 90, 70 and 60. For steps 90,
        ' 85, 80, 75, 70, 60 and 50 this gives 90, 90, 85, 80, 75, 70 and 60, so LowerPower never
        ' exceeds UpperPower.
        LowerPower = OptimalPower + 5
        If LowerPower = 95 Then LowerPower = 90
        If LowerPower = 65 Then LowerPower = 70
        If LowerPower = 55 Then LowerPower = 60

        ClearPlots()
        frmPlot.Temperature.Limit(TLimit).Line1Position = CDbl(TemperatureDB(CPUSensor).TemperatureLimit)
        frmPlot.Temperature.Limit(TLimit).Visible = True

        ' Determine overshoot values

        ' First find our steady-state temperatures
        Select Case CType(WaitForSteadyState(True, False), ReturnCodes)
            Case ReturnCodes.FAILED
                MsgBox("Steady-state operation failed - please re-try test.", MsgBoxStyle.Exclamation Or _
                    MsgBoxStyle.SystemModal)
                AbortGainTest()
                Exit Sub
            Case ReturnCodes.SUCCESS
            Case ReturnCodes.USER_RETRY
                Answer = CInt(MsgBox("One or more temperature limits were exceeded.  Would you like to:" & CrLf & CrLf & _
                                     "    Abort the wizard?" & CrLf & _
                                     "    Retry the test from the beginning?" & CrLf & _
                                     "    Ignore the temperature violation?", _
                                     MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                     MsgBoxStyle.AbortRetryIgnore, "Warning"))
                If Answer = MsgBoxResult.Abort Then
                    KillMe()
                ElseIf Answer = MsgBoxResult.Retry Then
                    AbortGainTest()
                    Exit Sub
                ElseIf Answer = MsgBoxResult.Ignore Then
                End If
            ' A timeout is not prompted for here, unlike in CalculateWeights_Click.
            Case ReturnCodes.MIN
                ' Do nothing - don't care if short timeout
        End Select
        ProgressBar2.Value = 25

        ' PointCounter here marks the plot sample just before MaxPower starts at UpperPower.
        ' FindTempOvershoot and FindPWMOvershoot take it as the start of their window.
        CursorPosition1 = PointCounter
        With frmPlot.Temperature.DataCursor(CursorIndex1)
            .Style = iPlotLibrary.TxiPlotDataCursorStyle.ipcsValueX
            .UseChannelColor = False
            .Enabled = False
            .HintShow = False
            .Visible = True
        End With
        Cursor1On = True

        If StartMaxPower(UpperPower) Then
            Select Case CType(WaitForSteadyState(True, False), ReturnCodes)
                Case ReturnCodes.FAILED
                    MsgBox("Steady-state operation failed - please re-try test.", MsgBoxStyle.SystemModal Or _
                        MsgBoxStyle.Exclamation)
                    AbortGainTest()
                    Exit Sub
                Case ReturnCodes.SUCCESS
                Case ReturnCodes.USER_RETRY
                    Answer = CInt(MsgBox("One or more temperature limits were exceeded.  Would you like to:" & CrLf & CrLf & _
                                         "    Abort the wizard?" & CrLf & _
                                         "    Retry the test from the beginning?" & CrLf & _
                                         "    Ignore the temperature violation?", _
                                         MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                         MsgBoxStyle.AbortRetryIgnore, "Warning"))
                    If Answer = MsgBoxResult.Abort Then
                        KillMe()
                    ElseIf Answer = MsgBoxResult.Retry Then
                        AbortGainTest()
                        Exit Sub
                    ElseIf Answer = MsgBoxResult.Ignore Then
                    End If
                Case ReturnCodes.MIN
                    ' Do nothing - don't care if short timeout
            End Select
        Else
            MsgBox("Could not start MaxPower.", MsgBoxStyle.SystemModal Or _
                MsgBoxStyle.Exclamation)
            AbortGainTest()
            Exit Sub
        End If

        ProgressBar2.Value = 50

        ' Calculate thermal overshoot from maxpower off to maxpower on
        TOvershoot = CType(FindTempOvershoot(CursorPosition1), System.Single())
        POvershoot = CType(FindPWMOvershoot(CursorPosition1), System.Single())

        If Not StopMaxPower() Then
            MsgBox("Unable to stop MaxPower.  Please stop manually.", MsgBoxStyle.SystemModal Or _
                MsgBoxStyle.Exclamation)
        End If
        CursorPosition2 = PointCounter
        With frmPlot.Temperature.DataCursor(CursorIndex2)
            .Style = iPlotLibrary.TxiPlotDataCursorStyle.ipcsValueX
            .UseChannelColor = False
            .Enabled = False
            .HintShow = False
            .Visible = True
        End With
        Cursor2On = True

        ' MaxPower is restarted at LowerPower straight after the stop, with no settling wait
        ' between.
        If StartMaxPower(LowerPower) Then
            Select Case CType(WaitForSteadyState(True, False), ReturnCodes)
                Case ReturnCodes.FAILED
                    MsgBox("Steady-state operation failed - please re-try test.", MsgBoxStyle.SystemModal Or _
                        MsgBoxStyle.Exclamation)
                    AbortGainTest()
                    Exit Sub
                Case ReturnCodes.SUCCESS
                Case ReturnCodes.USER_RETRY
                    Answer = CInt(MsgBox("One or more temperature limits were exceeded.  Would you like to:" & CrLf & CrLf & _
                                         "    Abort the wizard?" & CrLf & _
                                         "    Retry the test from the beginning?" & CrLf & _
                                         "    Ignore the temperature violation?", _
                                         MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                         MsgBoxStyle.AbortRetryIgnore, "Warning"))
                    If Answer = MsgBoxResult.Abort Then
                        KillMe()
                    ElseIf Answer = MsgBoxResult.Retry Then
                        AbortGainTest()
                        Exit Sub
                    ElseIf Answer = MsgBoxResult.Ignore Then
                    End If
                Case ReturnCodes.MIN
                    ' Do nothing - don't care if short timeout
            End Select
        Else
            MsgBox("Could not start MaxPower.", MsgBoxStyle.SystemModal Or _
                MsgBoxStyle.Exclamation)
            AbortGainTest()
            Exit Sub
        End If
        If Not StopMaxPower() Then
            MsgBox("Unable to stop MaxPower.  Please stop manually.", MsgBoxStyle.SystemModal Or _
                MsgBoxStyle.Exclamation)
        End If
        ProgressBar2.Value = 75

        ' This is taken after MaxPower was stopped following the LowerPower run and before it
        ' restarts at UpperPower. The second overshoot window therefore also covers a rise to
        ' UpperPower.
        CursorPosition3 = PointCounter
        With frmPlot.Temperature.DataCursor(CursorIndex3)
            .Style = iPlotLibrary.TxiPlotDataCursorStyle.ipcsValueX
            .UseChannelColor = False
            .Enabled = False
            .HintShow = False
            .Visible = True
        End With
        Cursor3On = True
        If StartMaxPower(UpperPower) Then
            Select Case CType(WaitForSteadyState(True, False), ReturnCodes)
                Case ReturnCodes.FAILED
                    MsgBox("Steady-state operation failed - please re-try test.", MsgBoxStyle.SystemModal Or _
                        MsgBoxStyle.Exclamation)
                    AbortGainTest()
                    Exit Sub
                Case ReturnCodes.SUCCESS
                Case ReturnCodes.USER_RETRY
                    Answer = CInt(MsgBox("One or more temperature limits were exceeded.  Would you like to:" & CrLf & CrLf & _
                                         "    Abort the wizard?" & CrLf & _
                                         "    Retry the test from the beginning?" & CrLf & _
                                         "    Ignore the temperature violation?", _
                                         MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                         MsgBoxStyle.AbortRetryIgnore, "Warning"))
                    If Answer = MsgBoxResult.Abort Then
                        KillMe()
                    ElseIf Answer = MsgBoxResult.Retry Then
                        AbortGainTest()
                        Exit Sub
                    ElseIf Answer = MsgBoxResult.Ignore Then
                    End If
                Case ReturnCodes.MIN
                    ' Do nothing - don't care if short timeout
            End Select
        Else
            MsgBox("Could not start MaxPower.", MsgBoxStyle.SystemModal Or _
                MsgBoxStyle.Exclamation)
            AbortGainTest()
            Exit Sub
        End If

        ProgressBar2.Value = 100
        ' Calculate thermal overshoot from maxpower onto off
        TOvershoot2 = CType(FindTempOvershoot(CursorPosition3), System.Single())
        POvershoot2 = CType(FindPWMOvershoot(CursorPosition3), System.Single())
        ' Stop our logging - only if requested.
        If LogYN.Checked Then
            If Not EndLogging() Then
                Answer = CInt(MsgBox("Unable to stop data logging.  Would you like to:" & CrLf & CrLf & _
                                     "    Abort the wizard?" & CrLf & _
                                     "    Retry the test from the beginning?" & CrLf & _
                                     "    Ignore the logging problem?", _
                                     MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                     MsgBoxStyle.AbortRetryIgnore, "Warning"))
                If Answer = MsgBoxResult.Abort Then
                    KillMe()
                ElseIf Answer = MsgBoxResult.Retry Then
                    AbortGainTest()
                    Exit Sub
                ElseIf Answer = MsgBoxResult.Ignore Then
                End If
            End If
        End If
        PlotSampleTimer.Enabled = False

        'Calculate the min/max overshoot and display it
        MaxPowerValue = -1000
        ' Temperature overshoot is reported for CPUSensor only. The PWM figure is the largest over
        ' fans 1 to FCCount across both windows. The -1000 only seeds the comparison; with FCCount
        ' of 0 the loop does not run and -1000 is shown.
        If TOvershoot(CPUSensor) > MaxPowerValue Then
            MaxPowerValue = TOvershoot(CPUSensor)
        End If
        If TOvershoot2(CPUSensor) > MaxPowerValue Then
            MaxPowerValue = TOvershoot2(CPUSensor)
        End If
        TOverMax.Text = CStr(MaxPowerValue)

        MaxPowerValue = -1000
        For i = 1 To FCCount
            If POvershoot(i) > MaxPowerValue Then
                MaxPowerValue = POvershoot(i)

            End If
            If POvershoot2(i) > MaxPowerValue Then
                MaxPowerValue = POvershoot2(i)
            End If
        Next
        POverMax.Text = CStr(MaxPowerValue)

        ' MaxPower stays running at UpperPower through the overshoot calculation and the log
        ' close, and is stopped only here.
        If Not StopMaxPower() Then
            MsgBox("Unable to stop MaxPower.  Please stop manually.", MsgBoxStyle.SystemModal Or _
                MsgBoxStyle.Exclamation)
        End If

        ' Bring test form back to front - I noticed in some instances
        ' on some WinXP machines, that forms loose the focus when instruments
        ' are initialized.
        Me.BringToFront()

        GainTestFlag = True

        NextButton.Enabled = True
        TestGains.Text = "Retest Gains"
        TestGains.ForeColor = Color.Green

        ProgressBar2.Value = 0
    End Sub

    ''' <summary>
    ''' Tries MaxPower steps from highest to lowest and returns a ReturnCodes value boxed as Object.
    ''' SUCCESS and MIN set OptimalPower and leave MaxPower running at that step. USER_RETRY tells
    ''' the caller to end the run.
    ''' </summary>
    Private Function FindOptimalPower() As Object
        Dim i As Integer
        Dim j As Integer
        Dim PWMValues() As Integer = {90, 85, 80, 75, 70, 60, 50}
        Dim Answer As Integer

        For i = 0 To UBound(PWMValues)

            If StartMaxPower(PWMValues(i)) Then

                ' Delay to give PSU a chance to start, otherwise our return string
                ' could contain residual information and may contain a false OVP.
                ' Also, some PSU's take quite a while to start.
                Sleep(100)
                ' Increased delay to allow more time for booting as some PSU's
                ' take longer to boot up than other.
                Sleep(100)

                Select Case CType(WaitForSteadyState(False, True), ReturnCodes)
                    Case ReturnCodes.FAILED
                        MsgBox("Steady-state operation failed - please re-try test.", MsgBoxStyle.SystemModal Or _
                            MsgBoxStyle.Exclamation)
                        Return ReturnCodes.USER_RETRY
                    Case ReturnCodes.SUCCESS
                        ' Set the optimal power as it may change if MaxPower fails
                        ' to a lower setting.
                        OptimalPower = PWMValues(i)
                        Return ReturnCodes.SUCCESS
                    Case ReturnCodes.USER_RETRY
                        ' If we are at 50%, 60%, or 70% PWM settings (slow speed fans)
                        ' and haven't succeeded yet, we will test the minimum power setting to
                        ' prevent overshoot of 60% and 70% fans  Otherwise, give the user the
                        ' option to continue if they wish to and add the test using the
                        ' minimum power setting.
                        ' We can use 60% because our minimum setting is 50% (4000 RPM)
                        If PWMValues(i) > 50 Then
                            ' Only steps above 50 move on this way. MaxPower is stopped, the loop
                            ' waits 100 x 100 ms = 10 s with messages pumped, then the next lower
                            ' step is tried.
                            Application.DoEvents()
                            StopMaxPower()
                            ' Wait for 10 seconds to give the computer a chance to cool down
                            ' before starting our next round of overshoot testing
                            For j = 1 To 100
                                Sleep(100)
                                Application.DoEvents()
                            Next
                        Else
                            ' At the lowest step MaxPower is not stopped before this prompt. On
                            ' Ignore the caller continues with it still running at 50.
                            Answer = CInt(MsgBox("One or more temperature limits were exceeded at the lowest MaxPower setting.  Would you like to:" & _
                                             CrLf & CrLf & _
                                             "    Abort the wizard?" & CrLf & _
                                             "    Retry the test from the beginning?" & CrLf & _
                                             "    Ignore the temperature violation and use the lowest MaxPower setting anyway?", _
                                             MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                             MsgBoxStyle.AbortRetryIgnore, "Warning"))
                            If Answer = MsgBoxResult.Abort Then
                                KillMe()
                            ElseIf Answer = MsgBoxResult.Retry Then
                                Return ReturnCodes.USER_RETRY
                            ElseIf Answer = MsgBoxResult.Ignore Then
                                ' First store the lowest setting as our optimal power so that
                                ' we can test at the lowest setting and avoid the thermal overshoot
                                ' potentially experienced by the GPU cooler.
                                OptimalPower = PWMValues(i)
                                Return ReturnCodes.MIN
                            End If
                        End If
                    Case ReturnCodes.MIN
                        ' An ignored timeout is accepted as SUCCESS at the current step, the same
                        ' as reaching steady state.
                        Answer = CInt(MsgBox("Steady-state temperatures were not achieved within the allowed time.  Would you like to:" & CrLf & CrLf & _
                                             "    Abort the wizard?" & CrLf & _
                                             "    Retry the test from the beginning?" & CrLf & _
                                             "    Ignore the timeout violation?", _
                                             MsgBoxStyle.SystemModal Or MsgBoxStyle.Exclamation Or _
                                             MsgBoxStyle.AbortRetryIgnore, "Warning"))
                        If Answer = MsgBoxResult.Abort Then
                            KillMe()
                        ElseIf Answer = MsgBoxResult.Retry Then
                            Return ReturnCodes.USER_RETRY
                        ElseIf Answer = MsgBoxResult.Ignore Then
                            ' Set the optimal power as it may change if MaxPower fails
                            ' to a lower setting.
                            OptimalPower = PWMValues(i)
                            Return ReturnCodes.SUCCESS
                        End If
                    Case Else
                        ' Do nothing
                End Select
            Else
                MsgBox("Could not start MaxPower.", MsgBoxStyle.SystemModal Or _
                  MsgBoxStyle.Exclamation)
                Return ReturnCodes.USER_RETRY
            End If
        Next

        ' Reached only when all seven steps end without a return, for example when every step
        ' falls into Case Else.
        Return ReturnCodes.FAILED

    End Function

End Class
