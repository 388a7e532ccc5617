''' <summary>
''' The wizard run in a process of its own, for the steps that end the program with End and for
''' boards other than the shipped one. The tests start it as "Tests.exe finish BOARD INI LOG"
''' (every page to Finish), "Tests.exe close BOARD" (a limit edited, then the window closed) or
''' "Tests.exe weights BOARD" (Calculate Weights) and read what it prints: one "name: value"
''' line for each thing seen, and each message box or file dialog as "message: text".
''' </summary>
Module Driver

    Sub Main(ByVal args() As String)
        Board.Prepare(args(1))
        ' The desktop's screen saver is on, as the wizard finds it on Windows.
        Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop").SetValue("ScreenSaveActive", "1")
        Ui.Run(Sub()
                   Ui.Answering(AddressOf Answer, Sub()
                                                      If args(0) = "finish" Then
                                                          Finish(Ui.StartOnSensorPage(args(2), args(3)), args(3))
                                                      ElseIf args(0) = "weights" Then
                                                          Weights(Ui.StartOnSensorPage())
                                                      Else
                                                          Close(Ui.StartOnSensorPage())
                                                      End If
                                                  End Sub)
               End Sub)
    End Sub

    ''' <summary>
    ''' Yes to the questions, but to the offer to adjust the weights first Yes (back to the
    ''' results), then No (on to the gains); Cancel to the file dialogs.
    ''' </summary>
    Private ReadOnly Adjust As New Queue(Of DialogResult)({DialogResult.Yes, DialogResult.No})

    Function Answer(ByVal text As String) As DialogResult
        Console.WriteLine("message: " & text.Replace(vbCrLf, " "))
        If text.Contains("Do you want to manually adjust") Then Return Adjust.Dequeue()
        If text = "Save As" Then Return DialogResult.Cancel
        If text.Contains("?") Then Return DialogResult.Yes
        Return DialogResult.OK
    End Function

    Sub Show(ByVal name As String, ByVal value As Object)
        Console.WriteLine(name & ": " & CStr(value))
    End Sub

    Function Cell(ByVal wizard As frmWizard, ByVal row As Char, ByVal column As Char) As Control
        Return wizard.Controls.Find("GridBox" & row & column, True)(0)
    End Function

    ''' <summary>Shows the weights of sensors 1 to 5 (rows A to E) for the three controllers.</summary>
    Sub ShowGrid(ByVal wizard As frmWizard, ByVal name As String)
        For Each row In "ABCDE"
            Show(name & " " & row, String.Join(";", From column In "123" Select Cell(wizard, row, column).Text))
        Next
    End Sub

    Sub Finish(ByVal wizard As frmWizard, ByVal logFile As String)
        Ui.Enter(wizard.Sensor3TempLimit, "92", wizard.Sensor4TempLimit)
        Weights(wizard)
        ShowGrid(wizard, "grid")
        Show("log lines", IO.File.ReadAllLines(logFile.Replace("\", "/")).Length)

        wizard.NextButton.PerformClick()
        Ui.Enter(wizard.GridBoxA2, "abc", wizard.GridBoxA3)
        Show("A2", wizard.GridBoxA2.Text)
        Ui.Enter(wizard.GridBoxA3, "30", wizard.GridBoxA2)
        Show("A3", wizard.GridBoxA3.Text)
        wizard.BackButton.PerformClick()
        wizard.CalculateButton.PerformClick()
        ShowGrid(wizard, "rerun")
        Show("red after rerun", String.Join(";", From row In "ABCDE", column In "123"
                                                 Let box = Cell(wizard, row, column)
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
        wizard.NewINI.Checked = True
        wizard.FinishButton.PerformClick()
    End Sub

    ''' <summary>From the sensor page on to Calculate Weights, run to its end.</summary>
    Sub Weights(ByVal wizard As frmWizard)
        Ui.SampleFaster(wizard)
        For page = 3 To 6
            wizard.NextButton.PerformClick()
        Next
        wizard.CalculateButton.PerformClick()
        Show("next after weights", wizard.NextButton.Enabled)
    End Sub

    Sub Close(ByVal wizard As frmWizard)
        Show("screen saver while open", Microsoft.Win32.Registry.CurrentUser.OpenSubKey("Control Panel\Desktop").GetValue("ScreenSaveActive"))
        Ui.Enter(wizard.Sensor3TempLimit, "88", wizard.Sensor4TempLimit)
        wizard.Close()
    End Sub

End Module
