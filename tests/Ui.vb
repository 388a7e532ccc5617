Imports System.Reflection
Imports System.Threading

''' <summary>
''' Drives the program's forms for the tests. Each test runs on a thread of its own, where the
''' program's default form instances (My.Forms) are made fresh, as the start makes them.
''' </summary>
Module Ui

    Sub Run(ByVal body As Action)
        Dim failure As Exception = Nothing
        Dim worker As New Thread(Sub()
                                     Try
                                         body()
                                     Catch ex As Exception
                                         failure = ex
                                     End Try
                                 End Sub)
        worker.SetApartmentState(ApartmentState.STA)
        worker.Start()
        worker.Join()
        If failure IsNot Nothing Then Throw New Exception(failure.ToString(), failure)
    End Sub

    ''' <summary>
    ''' Shows the wizard through its default instance, the one MyApplication.OnCreateMainForm
    ''' makes the main form. A Windows desktop has the screen-saver key the wizard reads.
    ''' </summary>
    Function StartWizard() As frmWizard
        Board.Prepare()
        Dim desktop = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
        If desktop.GetValue("ScreenSaveActive") Is Nothing Then desktop.SetValue("ScreenSaveActive", "1")
        desktop.Close()
        Dim wizard = My.MyProject.Forms.frmWizard
        wizard.Show()
        Pump(300)
        Return wizard
    End Function

    ''' <summary>
    ''' Walks from the intro page through Tool Options (the screen-saver box ticked, optionally
    ''' a settings file to load and a data log, typed, then its Browse dialog opened, which the
    ''' caller answers) to the sensor page, as a user does.
    ''' </summary>
    Function StartOnSensorPage(Optional ByVal iniFile As String = Nothing, Optional ByVal logFile As String = Nothing) As frmWizard
        Dim wizard = StartWizard()
        wizard.NextButton.PerformClick()
        wizard.ScreenSaver.Checked = True
        If iniFile IsNot Nothing Then
            wizard.INIfileYN.Checked = True
            wizard.INIFile.Text = iniFile
        End If
        If logFile IsNot Nothing Then
            wizard.LogYN.Checked = True
            wizard.LogFile.Text = logFile
            wizard.LogBrowseButton.PerformClick()
        End If
        wizard.NextButton.PerformClick()
        Return wizard
    End Function

    ''' <summary>Types text into a box and moves on to another control, as the user does.</summary>
    Sub Enter(ByVal box As Control, ByVal text As String, ByVal nextControl As Control)
        box.FindForm().Activate()
        box.Focus()
        Pump(50)
        box.Text = text
        nextControl.Focus()
        Pump(50)
    End Sub

    ''' <summary>
    ''' Runs body while answering each message box the program shows with what answer gives for
    ''' its text, and each file dialog (Mono's DialogForm) for its title; returns them in the
    ''' order shown.
    ''' </summary>
    Function Answering(ByVal answer As Func(Of String, DialogResult), ByVal body As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim answered As New HashSet(Of Form)
        Dim watcher As New System.Windows.Forms.Timer With {.Interval = 100}
        ' A file dialog keeps its form from one showing to the next: it is answered again once hidden.
        AddHandler watcher.Tick, Sub()
                                     answered.RemoveWhere(Function(form) Not form.Visible)
                                     For Each shown In Application.OpenForms.Cast(Of Form)().ToList()
                                         Dim kind = shown.GetType().Name
                                         If (kind = "MessageBoxForm" OrElse kind = "DialogForm") AndAlso shown.Visible AndAlso answered.Add(shown) Then
                                             Dim text = If(kind = "DialogForm", shown.Text, CStr(shown.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(shown)))
                                             texts.Add(text)
                                             shown.DialogResult = answer(text)
                                         End If
                                     Next
                                 End Sub
        watcher.Start()
        Try
            body()
        Finally
            watcher.Stop()
        End Try
        Return texts
    End Function

    ''' <summary>
    ''' Makes the wizard sample Board.SpeedUp times a second instead of once whenever it sets its
    ''' sampling to a second, so the long runs take a fraction of the time on a board whose clock
    ''' runs as many times faster.
    ''' </summary>
    Sub SampleFaster(ByVal wizard As frmWizard)
        Dim watcher As New System.Windows.Forms.Timer With {.Interval = 20}
        AddHandler watcher.Tick, Sub()
                                     If wizard.PlotSampleTimer.Interval = 1000 Then wizard.PlotSampleTimer.Interval = 1000 \ Board.SpeedUp
                                 End Sub
        watcher.Start()
    End Sub

    Sub Pump(ByVal milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

End Module
