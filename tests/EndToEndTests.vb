Imports System.IO

''' <summary>
''' The long runs and the steps that end the program with End (Finish, closing the window),
''' through the wizard in a process of its own (Driver), on a board of its own.
''' </summary>
Public Class EndToEndTests

    ''' <summary>Runs the driver and returns the lines it printed.</summary>
    Private Shared Function RunDriver(ByVal ParamArray args() As String) As List(Of String)
        ' Builds the mono command line with the Driver assembly's own path first and the test's
        ' arguments after it, each wrapped in double quotes so that a path containing spaces stays
        ' one argument.
        Dim arguments = String.Join(" ", From a In {GetType(Driver).Assembly.Location}.Concat(args) Select """" & a & """")
        Dim start As New ProcessStartInfo("mono", arguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Using child = Process.Start(start)
            ' Reading starts asynchronously before the wait, so the child can keep writing to its
            ' redirected output while the test waits for it to exit.
            Dim output = child.StandardOutput.ReadToEndAsync()
            ' Waits at most 15 minutes (15 * 60 * 1000 ms). On a timeout the child is killed, and
            ' whatever it printed up to then is still returned and checked.
            If Not child.WaitForExit(15 * 60 * 1000) Then child.Kill()
            ' Splitting on both CR and LF and dropping empty entries gives the same list whether
            ' the driver ends its lines with CRLF or with LF.
            Return output.Result.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
        End Using
    End Function

    ''' <summary>
    ''' Returns the text after "name: " on the first line with that prefix. First throws when the
    ''' driver never printed the name, which fails the test.
    ''' </summary>
    Private Shared Function Seen(ByVal lines As List(Of String), ByVal name As String) As String
        Return lines.First(Function(line) line.StartsWith(name & ": ")).Substring(name.Length + 2)
    End Function

    Private Shared Function Messages(ByVal lines As List(Of String)) As String()
        ' 9 is the length of "message: ", so only the text of each message is kept, in the order
        ' the driver printed them.
        Return (From line In lines Where line.StartsWith("message: ") Select line.Substring(9)).ToArray()
    End Function

    <Fact>
    Sub WeightsResultsGainsAndFinishRunTheirCourseAndSaveEverything()
        Dim boardFile = Board.CopyBoard()
        Dim folder = Path.GetDirectoryName(boardFile)
        Dim iniFile = Path.Combine(folder, "settings.ini")
        ' The settings file starts as a copy of the board, so the later checks on iniFile show
        ' what the run wrote over that copy.
        File.Copy(boardFile, iniFile)
        Dim lines = RunDriver("finish", boardFile, iniFile, folder & "\log.txt")

        Dim adjust = "One or more temperatures is not responding to fan speed change and its weightings are thus set to zero. This may be due to a sensor error or the fans truly do not affect temperatures. It is recommended that each sensor have at least one Fan Controller with a weighting of 100%. Do you want to manually adjust the weightings?"
        ' The whole sequence must match exactly: the adjust question twice, between the two Save
        ' As entries. Any extra, missing or reordered message fails the test.
        Assert.Equal({"Save As", "New weighting value is invalid", adjust, adjust, "One or more values have changed.  Ok to update QST?", "Save As"}, Messages(lines))
        Assert.Equal("True", Seen(lines, "next after weights"))
        ' Rows A to E of the weight grid, each printed as three cells joined by ";".
        Dim grid = (From row In "ABCDE" Select Seen(lines, "grid " & row).Split(";"c)).ToArray()
        For Each row In grid.Take(4)
            Assert.Contains("100 %", row)
        Next
        ' Each of the first four rows holds at least one "100 %" cell, while the fifth row is all
        ' zero.
        Assert.Equal({"0 %", "0 %", "0 %"}, grid(4))
        Assert.True(CInt(Seen(lines, "log lines")) > 100)
        Assert.Equal(grid(0)(1), Seen(lines, "A2"))
        Assert.Equal("30 %", Seen(lines, "A3"))
        ' A re-run marks red the cells whose weight it changed, and only those: A3 at least, as it
        ' was edited between the runs.
        Dim before = grid.Select(Function(row) row.ToArray()).ToArray()
        ' The copy of the first run's grid gets A3 as edited, "30 %". The comparison below then
        ' counts only the cells the re-run itself changed.
        before(0)(2) = "30 %"
        ' The cross join of 5 rows by 3 columns walks GridBoxA1, A2, A3, B1 … E3 in row-major
        ' order. The joined names must equal the driver's red list in that same order.
        Dim changed = From row In Enumerable.Range(0, 5), column In Enumerable.Range(0, 3)
                      Where Seen(lines, "rerun " & "ABCDE"(row)).Split(";"c)(column) <> before(row)(column)
                      Select "GridBox" & "ABCDE"(row) & (column + 1)
        Assert.Contains("GridBoxA3", changed)
        Assert.Equal(String.Join(";", changed), Seen(lines, "red after rerun"))
        Assert.Equal("True", Seen(lines, "results shown"))
        Assert.Equal("True", Seen(lines, "gains shown"))

        Dim cpu = Seen(lines, "cpu plotted").Split(";"c).Select(Function(value) CSng(value))
        Dim overshoot = CSng(Seen(lines, "temperature overshoot"))
        ' The overshoot must be at least 0.01 and at most the spread of the plotted CPU values.
        ' For example, values from 50 to 70 allow up to 20.
        Assert.InRange(overshoot, 0.01F, cpu.Max() - cpu.Min())
        Assert.InRange(CSng(Seen(lines, "duty overshoot")), 0.0F, 100.0F)
        Assert.Equal("True", Seen(lines, "board box"))
        Assert.Equal("True", Seen(lines, "ini box"))

        Dim saved = File.ReadAllText(boardFile)
        Assert.Equal("92", Board.IniValue(saved, "Sensor2", "Limit"))
        Assert.Equal("1.5", Board.IniValue(saved, "Sensor0", "Kp"))
        Assert.Equal("450", Board.IniValue(saved, "Sensor0", "Kd"))
        Assert.Equal("100", Board.IniValue(saved, "Controller0", "Weight0"))
        Assert.Equal("30", Board.IniValue(saved, "Controller2", "Weight0"))
        ' Row C, column 2 of the grid is stored as Controller1's Weight2, as the bare number
        ' without " %".
        Assert.Equal(grid(2)(1).Replace(" %", ""), Board.IniValue(saved, "Controller1", "Weight2"))
        Dim written = File.ReadAllText(iniFile)
        Assert.Equal("92", Board.IniValue(written, "Sensor2", "Limit"))
        Assert.Equal("450", Board.IniValue(written, "Sensor0", "Kd"))
        ' The new .ini's save dialog, cancelled, writes nothing: not to the log the same dialog
        ' was last opened for.
        Assert.Null(Board.IniValue(File.ReadAllText(Path.Combine(folder, "log.txt")), "Sensor0", "Kd"))
    End Sub

    <Fact>
    Sub WeightsRunToTheEndOnFiveControllers()
        Dim boardFile = Board.CopyBoard()
        ' Raising the count to 5 and appending sections Controller3 and Controller4, each with the
        ' same Usage, Min, On and Max, gives the wizard five controllers to weigh.
        Dim fiveControllers = File.ReadAllText(boardFile).Replace("Controllers=3", "Controllers=5")
        For controller = 3 To 4
            fiveControllers &= vbLf & "[Controller" & controller & "]" & vbLf & "Usage=6" & vbLf & "Min=20" & vbLf & "On=35" & vbLf & "Max=100" & vbLf
        Next
        File.WriteAllText(boardFile, fiveControllers)
        Dim lines = RunDriver("weights", boardFile)
        Assert.Equal("True", Seen(lines, "next after weights"))
    End Sub

    <Fact>
    Sub ClosingWithUnsavedSettingsAsksSavesToTheBoardAndRestoresTheScreenSaver()
        Dim boardFile = Board.CopyBoard()
        Dim lines = RunDriver("close", boardFile)
        Assert.Equal({"Updated settings have not been saved to QST. Do you want to save these settings?",
                      "Updated settings have not been saved to the .INI file. Do you want to save these settings?"}, Messages(lines))
        Assert.Equal("88", Board.IniValue(File.ReadAllText(boardFile), "Sensor2", "Limit"))
        ' The screen saver, off while the wizard ran, is on again in the registry it left.
        Assert.Equal("0", Seen(lines, "screen saver while open"))
        ' Mono keeps the current user's registry as XML files under ~/.mono/registry. The Desktop
        ' key's values.xml is read directly once the child has exited.
        Dim desktop = XDocument.Load(Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile),
                                                  ".mono", "registry", "CurrentUser", "control panel", "desktop", "values.xml"))
        Assert.Equal("1", desktop.Root.Elements("value").Single(Function(v) v.@name = "ScreenSaveActive").Value)
    End Sub

End Class
