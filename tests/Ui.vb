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
        Dim desktop = Microsoft.Win32.Registry.CurrentUser.CreateSubKey("Control Panel\Desktop")
        If desktop.GetValue("ScreenSaveActive") Is Nothing Then desktop.SetValue("ScreenSaveActive", "1")
        desktop.Close()
        Dim wizard = My.MyProject.Forms.frmWizard
        wizard.Show()
        Pump(300)
        Return wizard
    End Function

    Sub Pump(ByVal milliseconds As Integer)
        Dim until = Date.Now.AddMilliseconds(milliseconds)
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop While Date.Now < until
    End Sub

End Module
