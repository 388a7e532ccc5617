''' <summary>
''' The plot window. The wizard reaches it by its default instance (frmPlot.Temperature, ...),
''' prepares it hidden and shows it during the thermal tests.
''' </summary>
Public Class frmPlot

    Public Sub New()
        InitializeComponent()
        ' One channel per sensor, fan controller and fan; the wizard sets their titles and
        ' hides the absent ones.
        For I As Integer = 1 To 12
            Temperature.AddChannel()
        Next
        For I As Integer = 1 To 8
            FanPWM.AddChannel()
            FanRPM.AddChannel()
        Next
    End Sub

    ''' <summary>
    ''' The wizard keeps using this window's limit, cursors and data after it is shown, so a close
    ''' only hides it; a new default instance would have none of them.
    ''' </summary>
    Private Sub frmPlot_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Visible = False
        End If
    End Sub

End Class
