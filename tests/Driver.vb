''' <summary>
''' The wizard run in a process of its own, for the jobs that end the program with End. The
''' tests start it as "Tests.exe finish BOARD INI LOG" (every page to Finish) or
''' "Tests.exe close BOARD" (a limit edited, then the window closed) and read what it prints:
''' one "name: value" line for each thing seen, and each message box as "message: text".
''' </summary>
Module Driver

    Sub Main(ByVal args() As String)
        Board.Prepare(args(1))
        ' The desktop's screen saver is on, as the wizard finds it on Windows.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("ScreenSaveActive", "1")
        Ui.Run(Sub()
                   Dim wizard = Ui.StartWizard()
                   Ui.SampleFaster(wizard)
                   Ui.Answering(AddressOf Answer, Sub()
                                                      If args(0) = "finish" Then Finish(wizard, args(2), args(3)) Else Close(wizard)
                                                  End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' Yes to the questions, but to the offer to adjust the weights first Yes (back to the
    ''' results), then No (on to the gains).
    ''' </summary>
    Private ReadOnly Adjust As New Queue(Of DialogResult)({DialogResult.Yes, DialogResult.No})

    Function Answer(ByVal text As String) As DialogResult
        Console.WriteLine("message: " & text.Replace(vbCrLf, " "))
        If text.Contains("Do you want to manually adjust") Then Return Adjust.Dequeue()
        If text.Contains("?") Then Return DialogResult.Yes
        Return DialogResult.OK
    End Function

    Sub Show(ByVal name As String, ByVal value As Object)
        Console.WriteLine(name & ": " & CStr(value))
    End Sub

    Sub Finish(ByVal wizard As frmWizard, ByVal iniFile As String, ByVal logFile As String)
        wizard.NextButton.PerformClick()
        wizard.ScreenSaver.Checked = True
        wizard.INIfileYN.Checked = True
        wizard.INIFile.Text = iniFile
        wizard.LogYN.Checked = True
        wizard.LogFile.Text = logFile
        wizard.NextButton.PerformClick()
        Ui.Enter(wizard.Sensor3TempLimit, "92", wizard.Sensor4TempLimit)
        For page = 3 To 6
            wizard.NextButton.PerformClick()
        Next

        wizard.CalculateButton.PerformClick()
        Show("next after weights", wizard.NextButton.Enabled)
        For Each row In "ABCDE"
            Show("grid " & row, String.Join(";", From column In "123" Select wizard.Controls.Find("GridBox" & row & column, True)(0).Text))
        Next
        Show("log lines", IO.File.ReadAllLines(logFile.Replace("\", "/")).Length)

        wizard.NextButton.PerformClick()
        Ui.Enter(wizard.GridBoxA2, "abc", wizard.GridBoxA3)
        Show("A2", wizard.GridBoxA2.Text)
        Ui.Enter(wizard.GridBoxA3, "30", wizard.GridBoxA2)
        Show("A3", wizard.GridBoxA3.Text)
        wizard.BackButton.PerformClick()
        wizard.CalculateButton.PerformClick()
        For Each row In "ABCDE"
            Show("rerun " & row, String.Join(";", From column In "123" Select wizard.Controls.Find("GridBox" & row & column, True)(0).Text))
        Next
        Show("red after rerun", String.Join(";", From row In "ABCDE", column In "123"
                                                 Let box = wizard.Controls.Find("GridBox" & row & column, True)(0)
                                                 Where box.ForeColor = Color.Red Select box.Name))
        wizard.NextButton.PerformClick()
        Ui.Enter(wizard.GridBoxA3, "30", wizard.GridBoxA2)
        Ui.Enter(wizard.GridBoxA1, "50", wizard.GridBoxA2)
        wizard.NextButton.PerformClick()
        Show("results shown", wizard.pnlResults.Visible)
        Ui.Enter(wizard.GridBoxA1, "100", wizard.GridBoxA2)
        wizard.NextButton.PerformClick()
        Show("gains shown", wizard.pnlGainTune.Visible)

        wizard.Gain22.Checked = True
        wizard.TestGains.PerformClick()
        Show("temperature overshoot", wizard.TOverMax.Text)
        Show("duty overshoot", wizard.POverMax.Text)
        Dim cpu = My.MyProject.Forms.frmPlot.Temperature.Channel(0)
        Show("cpu plotted", String.Join(";", From i In Enumerable.Range(0, cpu.Count) Select cpu.DataY(i)))
        wizard.Gain23.Checked = True

        wizard.NextButton.PerformClick()
        Show("board box", wizard.MEUpdate.Checked)
        Show("ini box", wizard.INIUpdate.Checked)
        wizard.FinishButton.PerformClick()
    End Sub

    Sub Close(ByVal wizard As frmWizard)
        Show("screen saver while open", Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("ScreenSaveActive"))
        wizard.NextButton.PerformClick()
        wizard.ScreenSaver.Checked = True
        wizard.NextButton.PerformClick()
        Ui.Enter(wizard.Sensor3TempLimit, "88", wizard.Sensor4TempLimit)
        wizard.Close()
    End Sub

End Module
