' The wizard moves through ten panels stacked at the same origin, and the shared CurrentPage
' counter (1 to 10) decides which one shows. Load fills the control arrays (Acoustics, MaxPWM,
' Grid, PWMBox), sets the slider ranges and adds the plot cursors and limit that other code
' indexes into. Next and Back change CurrentPage and call DisplayNextScene, which hides every
' panel, shows one and runs that page's Configure routine while a temporary borderless form covers
' the change. Leaving page 2 runs LoadSettings, and arriving at page 9 checks the weighting grid.
' Finish runs KillMe, which winds down the hardware and logging, offers to save settings and ends
' the process.
#Region "Imports"

Imports VB = Microsoft.VisualBasic
Imports iPlotLibrary

#End Region

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

#Region "Initialization"

    Private Sub frmWizard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' WorkingArea excludes the taskbar; it is used only to centre the 600x535 form below.
        Dim ScreenSize As Drawing.Rectangle = System.Windows.Forms.SystemInformation.WorkingArea

        ' Page 1 matches pnlIntro, which is brought to the front below.
        CurrentPage = 1

        WeightingUnits.SelectedIndex = 3

        'Position all panels at origin of form
        Me.pnlIntro.Location = New Drawing.Point(1, 1)
        ' Every panel sits at the same point, so only visibility decides which page is seen;
        ' DisplayNextScene depends on this.
        Me.pnlStartup.Location = New Drawing.Point(1, 1)
        Me.pnlTempSettings.Location = New Drawing.Point(1, 1)
        Me.pnlFCSettings.Location = New Drawing.Point(1, 1)
        Me.pnlFanSettings.Location = New Drawing.Point(1, 1)
        Me.pnlWeighting.Location = New Drawing.Point(1, 1)
        Me.pnlWeightCalc.Location = New Drawing.Point(1, 1)
        Me.pnlResults.Location = New Drawing.Point(1, 1)
        Me.pnlGainTune.Location = New Drawing.Point(1, 1)
        Me.pnlFinished.Location = New Drawing.Point(1, 1)

        Me.Size = New Drawing.Point(600, 535)
        pnlIntro.BringToFront()
        ' A 1280x1024 working area gives X = 340 and Y = 244.5; the implicit conversion to Integer
        ' rounds to the even value 244.
        Me.Location = New Drawing.Point((ScreenSize.Width - 600) / 2, (ScreenSize.Height - 535) / 2)

        ' The labels show the K constants, but the slider limits below are literal numbers, so the
        ' two agree only while the constants hold those same values.
        PLabelLow.Text = KPMIN
        PLabelHigh.Text = KPMAX
        ILabelLow.Text = KIMIN
        ILabelHigh.Text = KIMAX
        DLabelLow.Text = KDMIN
        DLabelHigh.Text = KDMAX

        ' Each tick frequency splits its slider's span into about fifty steps: (1500-150)/27 = 50,
        ' (12000-500)/230 = 50 and (300-25)/6 is about 46.
        Proportional.TickFrequency = 6
        Integral.TickFrequency = 27
        Derivative.TickFrequency = 230

        Proportional.Minimum = 25
        Proportional.Maximum = 300

        Integral.Minimum = 150
        Integral.Maximum = 1500

        Derivative.Minimum = 500
        Derivative.Maximum = 12000

        ' AddLimit returns an index, and TLimit keeps it so later code can reach this same limit.
        TLimit = frmPlot.Temperature.AddLimit
        frmPlot.Temperature.Limit(TLimit).Style = TxiPlotLimitStyle.iplsLineY
        frmPlot.Temperature.Limit(TLimit).LineStyle = TxPenStyle.psDash
        frmPlot.Temperature.Limit(TLimit).Color = Convert.ToUInt32(Drawing.ColorTranslator.ToOle(Drawing.Color.Gray))

        ' The three data cursor indexes are stored in the same way and are styled identically
        ' below.
        CursorIndex1 = frmPlot.Temperature.AddDataCursor
        CursorIndex2 = frmPlot.Temperature.AddDataCursor
        CursorIndex3 = frmPlot.Temperature.AddDataCursor

        frmPlot.Temperature.DataCursor(CursorIndex1).Color = Convert.ToUInt32(Drawing.ColorTranslator.ToOle(Drawing.Color.Gray))
        frmPlot.Temperature.DataCursor(CursorIndex2).Color = Convert.ToUInt32(Drawing.ColorTranslator.ToOle(Drawing.Color.Gray))
        frmPlot.Temperature.DataCursor(CursorIndex3).Color = Convert.ToUInt32(Drawing.ColorTranslator.ToOle(Drawing.Color.Gray))

        frmPlot.Temperature.YAxis(0).ZoomToFitFast()
        frmPlot.FanPWM.YAxis(0).ZoomToFitFast()
        frmPlot.FanRPM.YAxis(0).ZoomToFitFast()

        ' The default log path uses the process's current working directory, which may differ from
        ' the executable's folder.
        LogFile.Text = IO.Directory.GetCurrentDirectory & "\logfile.txt"

        ' Acoustics and MaxPWM are indexed 1 to 8, one entry per fan controller. MaxPWM(n) points
        ' at the same text box as PWMBox(n, 3).
        Acoustics(1) = FanWeight1
        Acoustics(2) = FanWeight2
        Acoustics(3) = FanWeight3
        Acoustics(4) = FanWeight4
        Acoustics(5) = FanWeight5
        Acoustics(6) = FanWeight6
        Acoustics(7) = FanWeight7
        Acoustics(8) = FanWeight8

        MaxPWM(1) = Fan1MaxDC
        MaxPWM(2) = Fan2MaxDC
        MaxPWM(3) = Fan3MaxDC
        MaxPWM(4) = Fan4MaxDC
        MaxPWM(5) = Fan5MaxDC
        MaxPWM(6) = Fan6MaxDC
        MaxPWM(7) = Fan7MaxDC
        MaxPWM(8) = Fan8MaxDC

        ' Grid(row, column) maps letters A to L onto rows 1 to 12 and numbers 1 to 8 onto columns.
        ' NextButton reads rows 1 to SensorCount against columns 1 to FCCount.
        Grid(1, 1) = GridBoxA1
        Grid(1, 2) = GridBoxA2
        Grid(1, 3) = GridBoxA3
        Grid(1, 4) = GridBoxA4
        Grid(1, 5) = GridBoxA5
        Grid(1, 6) = GridBoxA6
        Grid(1, 7) = GridBoxA7
        Grid(1, 8) = GridBoxA8

        Grid(2, 1) = GridBoxB1
        Grid(2, 2) = GridBoxB2
        Grid(2, 3) = GridBoxB3
        Grid(2, 4) = GridBoxB4
        Grid(2, 5) = GridBoxB5
        Grid(2, 6) = GridBoxB6
        Grid(2, 7) = GridBoxB7
        Grid(2, 8) = GridBoxB8

        Grid(3, 1) = GridBoxC1
        Grid(3, 2) = GridBoxC2
        Grid(3, 3) = GridBoxC3
        Grid(3, 4) = GridBoxC4
        Grid(3, 5) = GridBoxC5
        Grid(3, 6) = GridBoxC6
        Grid(3, 7) = GridBoxC7
        Grid(3, 8) = GridBoxC8

        Grid(4, 1) = GridBoxD1
        Grid(4, 2) = GridBoxD2
        Grid(4, 3) = GridBoxD3
        Grid(4, 4) = GridBoxD4
        Grid(4, 5) = GridBoxD5
        Grid(4, 6) = GridBoxD6
        Grid(4, 7) = GridBoxD7
        Grid(4, 8) = GridBoxD8

        Grid(5, 1) = GridBoxE1
        Grid(5, 2) = GridBoxE2
        Grid(5, 3) = GridBoxE3
        Grid(5, 4) = GridBoxE4
        Grid(5, 5) = GridBoxE5
        Grid(5, 6) = GridBoxE6
        Grid(5, 7) = GridBoxE7
        Grid(5, 8) = GridBoxE8

        Grid(6, 1) = GridBoxF1
        Grid(6, 2) = GridBoxF2
        Grid(6, 3) = GridBoxF3
        Grid(6, 4) = GridBoxF4
        Grid(6, 5) = GridboxF5
        Grid(6, 6) = GridBoxF6
        Grid(6, 7) = GridBoxF7
        Grid(6, 8) = GridBoxF8

        Grid(7, 1) = GridBoxG1
        Grid(7, 2) = GridBoxG2
        Grid(7, 3) = GridBoxG3
        Grid(7, 4) = GridBoxG4
        Grid(7, 5) = GridBoxG5
        Grid(7, 6) = GridBoxG6
        Grid(7, 7) = GridBoxG7
        Grid(7, 8) = GridBoxG8

        Grid(8, 1) = GridBoxH1
        Grid(8, 2) = GridBoxH2
        Grid(8, 3) = GridBoxH3
        Grid(8, 4) = GridboxH4
        Grid(8, 5) = GridBoxH5
        Grid(8, 6) = GridBoxH6
        Grid(8, 7) = GridBoxH7
        Grid(8, 8) = GridBoxH8

        Grid(9, 1) = GridBoxI1
        Grid(9, 2) = GridBoxI2
        Grid(9, 3) = GridBoxI3
        Grid(9, 4) = GridBoxI4
        Grid(9, 5) = GridBoxI5
        Grid(9, 6) = GridBoxI6
        Grid(9, 7) = GridBoxI7
        Grid(9, 8) = GridBoxI8

        Grid(10, 1) = GridBoxJ1
        Grid(10, 2) = GridBoxJ2
        Grid(10, 3) = GridBoxJ3
        Grid(10, 4) = GridBoxJ4
        Grid(10, 5) = GridBoxJ5
        Grid(10, 6) = GridBoxJ6
        Grid(10, 7) = GridBoxJ7
        Grid(10, 8) = GridBoxJ8

        Grid(11, 1) = GridBoxK1
        Grid(11, 2) = GridBoxK2
        Grid(11, 3) = GridBoxK3
        Grid(11, 4) = GridBoxK4
        Grid(11, 5) = GridBoxK5
        Grid(11, 6) = GridBoxK6
        Grid(11, 7) = GridBoxK7
        Grid(11, 8) = GridBoxK8

        Grid(12, 1) = GridBoxL1
        Grid(12, 2) = GridBoxL2
        Grid(12, 3) = GridBoxL3
        Grid(12, 4) = GridBoxL4
        Grid(12, 5) = GridBoxL5
        Grid(12, 6) = GridBoxL6
        Grid(12, 7) = GridBoxL7
        Grid(12, 8) = GridBoxL8

        ' PWMBox(fan, k) holds the minimum, on and maximum duty boxes for k = 1, 2 and 3.
        PWMBox(1, 1) = Fan1MinDC
        PWMBox(1, 2) = Fan1OnDC
        PWMBox(1, 3) = Fan1MaxDC
        PWMBox(2, 1) = Fan2MinDC
        PWMBox(2, 2) = Fan2OnDC
        PWMBox(2, 3) = Fan2MaxDC
        PWMBox(3, 1) = Fan3MinDC
        PWMBox(3, 2) = Fan3OnDC
        PWMBox(3, 3) = Fan3MaxDC
        PWMBox(4, 1) = Fan4MinDC
        PWMBox(4, 2) = Fan4OnDC
        PWMBox(4, 3) = Fan4MaxDC
        PWMBox(5, 1) = Fan5MinDC
        PWMBox(5, 2) = Fan5OnDC
        PWMBox(5, 3) = Fan5MaxDC
        PWMBox(6, 1) = Fan6MinDC
        PWMBox(6, 2) = Fan6OnDC
        PWMBox(6, 3) = Fan6MaxDC
        PWMBox(7, 1) = Fan7MinDC
        PWMBox(7, 2) = Fan7OnDC
        PWMBox(7, 3) = Fan7MaxDC
        PWMBox(8, 1) = Fan8MinDC
        PWMBox(8, 2) = Fan8OnDC
        PWMBox(8, 3) = Fan8MaxDC

        ' The returned state is kept so that KillMe calls EnableScreenSaver(True) only when
        ' ScreenSaverState is True.
        ScreenSaverState = EnableScreenSaver(False)

    End Sub

    Private Function LoadSettings() As Boolean
        ' If the ini file option was selected, this function reads the settings from the ini file and
        ' inserts these values into various text boxes.
        ' Also, the count of the PWM chanels, fans, and the temperature sensors is retrieved here

        If INIfileYN.Checked = True Then
            If ReadConfig(INIFile.Text) = False Then
                MsgBox("Unable to load .ini file.", MsgBoxStyle.Exclamation Or MsgBoxStyle.SystemModal)
                INIFile.Text = ""
                ' On a failed read, the hardware counts and page defaults are not loaded, and
                ' NextButton keeps CurrentPage at 2.
                LoadSettings = False
                Exit Function
            End If
        End If

        ' Collect information about the hardware
        OKToWrite = False

        ' The counts are read before the default loaders run. OKToWrite is held False while those
        ' loaders fill the page controls and is set True again afterwards.
        FCCount = GetPWMCount()
        SensorCount = GetTempCount()
        FanCount = GetFanCount()

        LoadpnlFCDefaults()
        LoadpnlTempDefaults()
        LoadpnlFanDefaults()
        LoadpnlGainDefaults()

        OKToWrite = True
        LoadSettings = True

    End Function

#End Region

#Region "Navigation Controls"

    Private Sub NextButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NextButton.Click
        Dim SettingsLoaded As Boolean, AllZero As Boolean, J As Integer, WeightCount As Integer

        ' Starting at True means only the page-2 settings load can stop the page from advancing.
        SettingsLoaded = True
        If CurrentPage = 2 Then
            SettingsLoaded = LoadSettings()
        End If

        If SettingsLoaded Then
            CurrentPage += 1
            ' After the increment CurrentPage is at least 2, so this branch always enables Back.
            If CurrentPage > 1 Then
                BackButton.Enabled = True
            Else
                BackButton.Enabled = False
            End If
        End If

        ' This check runs on the step from the results page (8) to gain tuning (9). It happens
        ' after the increment, so a failed check moves the page back to 8.
        If CurrentPage = 9 Then
            WeightCount = 0
            Dim WtErr As MsgBoxResult
            Dim ZeroRowFound As Boolean = False
            ' Each sensor row adds at most one to WeightCount: either for its first "100 %" cell
            ' or for being all zero.
            For i As Integer = 1 To SensorCount
                AllZero = True
                For J = 1 To FCCount
                    ' Weightings are compared as exact text: AllZero stays True only if every
                    ' cell in the row reads "0 %".
                    If Grid(i, J).Text <> "0 %" Then AllZero = False
                    ' Exit For stops at the first "100 %", so a row with several of them still
                    ' counts once.
                    If Grid(i, J).Text = "100 %" Then WeightCount = WeightCount + 1 : Exit For
                Next
                ' J >= FCCount together with AllZero shows the inner loop finished without Exit
                ' For. For example, with FCCount = 3 and a row of three "0 %" cells, J ends at 4.
                ' If FCCount is 0 the loop never runs, J stays 1 and every row counts as a zero
                ' row.
                If J >= FCCount And AllZero = True Then ZeroRowFound = True : WeightCount = WeightCount + 1
            Next
            ' A zero row skips the ElseIf, so answering No goes on to page 9 even if other rows
            ' lack a 100 % cell.
            If ZeroRowFound Then
                WtErr = MsgBox("One or more temperatures is not responding to fan speed change and its weightings are thus set to zero. This may be due to a sensor error or the fans truly do not affect temperatures. It is recommended that each sensor have at least one Fan Controller with a weighting of 100%. Do you want to manually adjust the weightings?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.SystemModal, "Warning")
                If WtErr = MsgBoxResult.Yes Then
                    CurrentPage = 8
                    BackButton.Enabled = False
                End If
            ElseIf WeightCount < SensorCount Then
                ' With SensorCount = 4 and only three rows counted, WeightCount is 3 < 4, so the
                ' wizard returns to page 8 with Back disabled.
                MsgBox("Each temperature must have at least one fan controller with a weighting of 100%. Please adjust your matrix", MsgBoxStyle.OkOnly, "Error")
                CurrentPage = 8
                BackButton.Enabled = False
            End If
        End If
        DisplayNextScene(CurrentPage)

    End Sub

    Private Sub BackButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BackButton.Click
        Dim WindowStatus As MsgBoxResult

        ' The warning appears only when going from page 3 back to page 2. On other pages
        ' WindowStatus keeps its default value, which is not No.
        If CurrentPage = 3 Then WindowStatus = MsgBox("Returning to the Tool Options screen will clear any changes that have been made.  Do you want to continue?", MsgBoxStyle.YesNo Or MsgBoxStyle.Exclamation Or MsgBoxStyle.SystemModal, "Warning")

        If WindowStatus = MsgBoxResult.No Then Exit Sub

        ' CurrentPage never drops below 1.
        If CurrentPage > 1 Then CurrentPage -= 1
        If CurrentPage > 1 Then
            BackButton.Enabled = True
        Else
            BackButton.Enabled = False
        End If

        DisplayNextScene(CurrentPage)

    End Sub

    ''' <summary>
    ''' A borderless form sized 590x464 is placed one pixel inside the wizard's client origin to
    ''' cover the panel swap, then faded away and disposed of.
    ''' </summary>
    Private Sub DisplayNextScene(ByVal DisplayPage As Short)

        Dim tmpform As New Form
        With tmpform
            .Location = New Drawing.Point(PointToScreen(New Drawing.Point(0, 0)).X + 1, PointToScreen(New Drawing.Point(0, 0)).Y + 1)
            .Size = New Drawing.Size(590, 464)
            .FormBorderStyle = Windows.Forms.FormBorderStyle.None
            .BackColor = Drawing.Color.FromArgb(71, 111, 214)
            .BackColor = Drawing.Color.FromKnownColor(KnownColor.Control)
            .Visible = False
            .ShowInTaskbar = False
            .StartPosition = FormStartPosition.Manual
        End With
        ' The cover form is owned by the wizard, so it stays above it while the panels change.
        AddOwnedForm(tmpform)
        AnimateWindow(tmpform.Handle.ToInt32, 200, AnimateStyles.Blend)

        ' Hiding every panel first leaves exactly one visible for pages 1 to 10. A page outside
        ' that range leaves none visible.
        pnlIntro.Visible = False
        pnlStartup.Visible = False
        pnlTempSettings.Visible = False
        pnlFCSettings.Visible = False
        pnlFanSettings.Visible = False
        pnlWeighting.Visible = False
        pnlWeightCalc.Visible = False
        pnlResults.Visible = False
        pnlGainTune.Visible = False
        pnlFinished.Visible = False

        If DisplayPage = 1 Then
            pnlIntro.Visible = True
            NextButton.Enabled = True
        ElseIf DisplayPage = 2 Then
            pnlStartup.Visible = True
            ' On page 2, Next stays enabled only if the ScreenSaver option is already checked.
            If ScreenSaver.Checked = False Then
                NextButton.Enabled = False
            End If
        ElseIf DisplayPage = 3 Then
            pnlTempSettings.Visible = True
        ElseIf DisplayPage = 4 Then
            pnlFCSettings.Visible = True
        ElseIf DisplayPage = 5 Then
            pnlFanSettings.Visible = True
        ElseIf DisplayPage = 6 Then
            pnlWeighting.Visible = True
            NextButton.Enabled = True
        ElseIf DisplayPage = 7 Then
            pnlWeightCalc.Visible = True
            ' The Configure routines run every time their page is entered, including when it is
            ' reached with Back.
            ConfigurepnlWeightCalc()
        ElseIf DisplayPage = 8 Then
            NextButton.Enabled = True
            pnlResults.Visible = True
        ElseIf DisplayPage = 9 Then
            pnlGainTune.Visible = True
            ConfigurepnlGainTune()
        ElseIf DisplayPage = 10 Then
            pnlFinished.Visible = True
            NextButton.Enabled = False
            ConfigurepnlFinished()
            FinishButton.Enabled = True
        End If

        ' DoEvents lets the newly shown panel paint underneath the cover before the cover fades.
        Application.DoEvents()
        FadeIn(tmpform, 200)
        RemoveOwnedForm(tmpform)
        tmpform.Close()
        tmpform = Nothing

    End Sub

    ''' <summary>
    ''' The form's opacity falls from 1 toward 0 as TimerCount rises. With FadeTime 200, a
    ''' TimerCount of 50 gives 0.75. TimerCount is reset here and FadeTimer is started, and the loop
    ''' exits only once TimerCount passes FadeTime. DoEvents is what lets timer ticks run while the
    ''' loop waits.
    ''' </summary>
    Private Sub FadeIn(ByVal frm As Form, ByVal FadeTime As Integer)
        FadeTimer.Interval = 10
        TimerCount = 0
        FadeTimer.Enabled = True

        frm.Visible = True

        Do
            frm.Opacity = 1 - (TimerCount / FadeTime)
            System.Windows.Forms.Application.DoEvents()
        Loop Until TimerCount > FadeTime

        FadeTimer.Enabled = False

    End Sub

    Private Sub FinishButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FinishButton.Click
        KillMe()
    End Sub

    Private Sub KillMe()
        Dim i As Integer, OutFile As String

        ' The controller numbers passed to SetPWMAuto are zero-based (0 to FCCount-1), unlike the
        ' one-based control arrays.
        For i = 1 To FCCount
            SetPWMAuto(i - 1)
        Next
        PlotSampleTimer.Enabled = False
        If ScreenSaverState = True Then EnableScreenSaver(True)
        If IsMaxPower = True Then StopMaxPower()
        If IsLogging = True Then EndLogging()

        ' A Yes only ticks MEUpdate, and the next line then calls PutConfig.
        If NeedUpdate() = True And MEUpdate.Checked = False Then
            If MsgBox("Updated settings have not been saved to QST. Do you want to save these settings?", MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal) = MsgBoxResult.Yes Then
                MEUpdate.Checked = True
            End If
        End If
        If MEUpdate.Checked = True Then PutConfig()
        ' The .INI prompt works in the same way and writes to the path in INIFile.Text.
        If NeedWrite() = True And INIUpdate.Checked = False Then
            If MsgBox("Updated settings have not been saved to the .INI file. Do you want to save these settings?", MsgBoxStyle.YesNo Or MsgBoxStyle.SystemModal) = MsgBoxResult.Yes Then
                INIUpdate.Checked = True
            End If
        End If
        If INIUpdate.Checked = True Then WriteConfig(INIFile.Text)
        ' NewINI also writes to a separately chosen file; cancelling the dialog skips that write.
        If NewINI.Checked = True Then
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                OutFile = SaveFileDialog1.FileName
                WriteConfig(OutFile)
            End If
        End If

        ' After the plot form closes, End stops the application at once, so no later code or
        ' closing events on this form run.
        frmPlot.Close()
        End
    End Sub

#End Region

End Class
