Imports System.IO

''' <summary>
''' Pages 2 to 5 and 9 against the board's stand-in, in this process: what the wizard reads
''' from the board and what its edits send back.
''' </summary>
Public Class BoardTests

    ''' <summary>
    ''' Answers every message box with OK, whatever its text; Ui.Answering hands back the texts
    ''' shown, which the tests compare as an array.
    ''' </summary>
    Private Shared ReadOnly Ok As Func(Of String, DialogResult) = Function(text) DialogResult.OK

    <Fact>
    Sub LeavingToolOptionsFillsThePagesFromTheBoard()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartOnSensorPage()
                   Dim plot = My.MyProject.Forms.frmPlot
                   Assert.True(wizard.pnlTempSettings.Visible)
                   ' Board indexes are zero-based, so Sensor3 reads index 2, and the box is
                   ' expected to hold the limit exactly as CStr formats it.
                   Assert.Equal(CStr(Board.GetTempLimit(2)), wizard.Sensor3TempLimit.Text)
                   Assert.Equal("CPU Core", wizard.Sensor1Use.SelectedItem)
                   ' Sensor 5's limit reads NA, and its plot channel (index 4) is expected hidden
                   ' while sensor 4's (index 3) stays shown.
                   Assert.Equal("NA", wizard.Sensor5TempLimit.Text)
                   Assert.False(plot.Temperature.Channel(4).Visible)
                   Assert.True(plot.Temperature.Channel(3).Visible)
                   Assert.False(wizard.Sensor6Enable.Enabled)

                   Assert.Equal(CStr(Board.GetPWMDutyMin(1)), wizard.Fan2MinDC.Text)
                   Assert.Equal(CStr(Board.GetPWMDutyMax(2)), wizard.Fan3MaxDC.Text)
                   Assert.Equal(Board.GetPWMUsage(1), wizard.FC2Use.SelectedIndex)
                   Assert.Equal(Board.GetPWMMode(0), wizard.Fan1Mode.SelectedIndex)
                   Assert.False(wizard.FC4Enable.Checked)

                   Assert.Equal(Board.GetFanUsage(3), wizard.Fan4Use.SelectedIndex)
                   Assert.True(wizard.Fan4Enable.Checked)
                   Assert.False(wizard.Fan5Enable.Checked)

                   Assert.Equal(CStr(Board.GetTempKp(0)), wizard.PValue.Text)
                   ' The Proportional slider is expected to hold Kp in hundredths: a Kp of 1.5
                   ' gives 150.
                   Assert.Equal(CInt(Board.GetTempKp(0) * 100), wizard.Proportional.Value)
               End Sub)
    End Sub

    <Fact>
    Sub SettingsFileFillsThePagesAndOneThatCannotLoadKeepsToolOptions()
        ' Prepare runs before any library call here, so the written INI lands in this process's
        ' board folder; later Prepare calls return at once.
        Board.Prepare()
        Dim iniFile = Path.Combine(Path.GetDirectoryName(Board.BoardFile), "written.ini")
        ' Writes a file holding 41 for sensor 4, then puts the old limit back, so the check of 41
        ' on the board after loading can pass only if loading the file sent it.
        Dim limit = Board.GetTempLimit(3)
        Board.SetTempLimit(3, 41)
        Assert.True(Board.WriteConfig(iniFile))
        Board.SetTempLimit(3, limit)

        Ui.Run(Sub()
                   Dim wizard = Ui.StartOnSensorPage(iniFile)
                   Assert.True(wizard.pnlTempSettings.Visible)
                   Assert.Equal("41", wizard.Sensor4TempLimit.Text)
               End Sub)
        ' Checked after the run: loading the file is expected to have written 41 back to the
        ' board.
        Assert.Equal(41.0F, Board.GetTempLimit(3))

        Ui.Run(Sub()
                   Dim wizard As frmWizard = Nothing
                   ' wizard is set inside the answering callback so that it can be read once the
                   ' failure message has been shown.
                   Dim shown = Ui.Answering(Ok, Sub() wizard = Ui.StartOnSensorPage(iniFile & ".missing"))
                   Assert.Equal({"Unable to load .ini file."}, shown)
                   Assert.True(wizard.pnlStartup.Visible)
                   Assert.Equal("", wizard.INIFile.Text)
               End Sub)
    End Sub

    <Fact>
    Sub SensorLimitAndUsageReachTheBoardAndARefusedLimitIsRestored()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartOnSensorPage()
                   Ui.Enter(wizard.Sensor3TempLimit, "90", wizard.Sensor4TempLimit)
                   ' 90 is accepted and expected on board index 2.
                   Assert.Equal(90.0F, Board.GetTempLimit(2))

                   ' 131 is refused, and the box goes back to its last accepted value, 90, while
                   ' the board keeps 90.
                   Dim shown = Ui.Answering(Ok, Sub() Ui.Enter(wizard.Sensor3TempLimit, "131", wizard.Sensor4TempLimit))
                   Assert.Equal({"New Temperature value is invalid"}, shown)
                   Assert.Equal("90", wizard.Sensor3TempLimit.Text)
                   Assert.Equal(90.0F, Board.GetTempLimit(2))

                   wizard.Sensor3Use.SelectedItem = "Memory"
                   ' Choosing Memory is expected to store usage code 6 for sensor 3.
                   Assert.Equal(6, Board.GetTempUsage(2))
               End Sub)
    End Sub

    <Fact>
    Sub DutiesFollowTheirRulesAndUsagesReachTheBoard()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartOnSensorPage()
                   wizard.NextButton.PerformClick()
                   Assert.True(wizard.pnlFCSettings.Visible)
                   ' Fan 2's boxes map to PWM index 1 on the board.
                   Dim minBox = wizard.Fan2MinDC, onBox = wizard.Fan2OnDC, maxBox = wizard.Fan2MaxDC
                   Ui.Enter(minBox, "25", maxBox)
                   Ui.Enter(maxBox, "60", minBox)
                   Assert.Equal({25.0F, 60.0F}, {Board.GetPWMDutyMin(1), Board.GetPWMDutyMax(1)})

                   ' Saves the box's text, focuses the other bound box so that leaving the edited
                   ' one triggers validation, expects exactly one message, then expects the old
                   ' text back.
                   Dim refused = Sub(box As TextBox, text As String, message As String)
                                     Dim before = box.Text
                                     Dim other = If(box Is minBox, maxBox, minBox)
                                     other.Focus()
                                     Assert.Equal({message}, Ui.Answering(Ok, Sub() Ui.Enter(box, text, other)))
                                     Assert.Equal(before, box.Text)
                                 End Sub
                   refused(minBox, "abc", "Invalid PWM value specified")
                   refused(minBox, "-5", "New PWM value cannot be < 0")
                   refused(maxBox, "101", "New PWM value cannot be > 100")
                   ' With Min 25 and Max 60, a Min of 70 goes above Max and a Max of 20 falls
                   ' below Min.
                   refused(minBox, "70", "New Min PWM value must be <= Max PWM Value")
                   refused(maxBox, "20", "New Max PWM value must be >= Min PWM Value")
                   ' In mode Min the On duty does not bound Min or Max.
                   Ui.Enter(minBox, "40", maxBox)
                   Assert.Equal(40.0F, Board.GetPWMDutyMin(1))
                   ' Restores 25 so that the mode 1 checks start from Min 25 and Max 60.
                   Ui.Enter(minBox, "25", maxBox)

                   ' Mode 1 makes On a bound. With On at 35, Min must stay at or below 35 and Max
                   ' at or above 35, so 40, 20, 70 and 30 are all refused.
                   wizard.Fan2Mode.SelectedIndex = 1
                   Assert.Equal(1, Board.GetPWMMode(1))
                   Ui.Enter(onBox, "35", maxBox)
                   refused(minBox, "40", "New Min PWM value must be <= On PWM Value")
                   refused(onBox, "20", "New On PWM value must be >= Min PWM Value")
                   refused(onBox, "70", "New On PWM value must be <= Max PWM Value")
                   refused(maxBox, "30", "New Max PWM value must be >= On PWM Value")
                   ' None of the refused entries reached the board.
                   Assert.Equal({25.0F, 35.0F, 60.0F}, {Board.GetPWMDutyMin(1), Board.GetPWMDutyOn(1), Board.GetPWMDutyMax(1)})

                   wizard.FC2Use.SelectedIndex = 5
                   Assert.Equal(5, Board.GetPWMUsage(1))
                   ' On the next page, Fan2Use maps to fan index 1.
                   wizard.NextButton.PerformClick()
                   wizard.Fan2Use.SelectedIndex = 3
                   Assert.Equal(3, Board.GetFanUsage(1))
               End Sub)
    End Sub

End Class
