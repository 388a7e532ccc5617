''' <summary>
''' The plot window. The wizard reaches it by its default instance (frmPlot.Temperature, ...),
''' prepares it hidden and shows it during the thermal tests.
''' </summary>
Public Class frmPlot

    Public Sub New()
        InitializeComponent()
        ' One channel per sensor, fan controller and fan, hidden until the wizard shows those
        ' the board has; the wizard sets their titles.
        AddHiddenChannels(Temperature, 12)
        AddHiddenChannels(FanPWM, 8)
        AddHiddenChannels(FanRPM, 8)
    End Sub

    Private Sub AddHiddenChannels(ByVal Plot As AxiPlotLibrary.AxiPlot, ByVal Count As Integer)
        For I As Integer = 0 To Count - 1
            Plot.AddChannel()
            Plot.Channel(I).Visible = False
            Plot.Channel(I).VisibleInLegend = False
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
