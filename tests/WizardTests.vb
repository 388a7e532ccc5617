Imports System.Reflection

Public Class WizardTests

    <Fact>
    Sub StartShowsIntroWithBackDisabledAndPlotHidden()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartWizard()
                   Assert.True(wizard.pnlIntro.Visible)
                   ' The intro panel must also be the control at (20, 20) on the form, that is, on
                   ' top there and not merely Visible.
                   Assert.Equal(wizard.pnlIntro, wizard.GetChildAtPoint(New Point(20, 20)))
                   Assert.False(wizard.BackButton.Enabled)
                   Assert.True(wizard.NextButton.Enabled)
                   Assert.False(My.MyProject.Forms.frmPlot.Visible)
                   ' The plot form already exists while hidden, and its first Temperature limit
                   ' has the iplsLineY style from the start.
                   Assert.True(My.MyProject.Forms.frmPlot.Temperature.Limit(0).Style = iPlotLibrary.TxiPlotLimitStyle.iplsLineY)
               End Sub)
    End Sub

    <Fact>
    Sub NextAndBackWalkPagesOneAndTwoAndNextWaitsForScreenSaverBox()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartWizard()
                   wizard.NextButton.PerformClick()
                   Assert.True(wizard.pnlStartup.Visible)
                   Assert.False(wizard.pnlIntro.Visible)
                   Assert.True(wizard.BackButton.Enabled)
                   ' On the startup page, Next stays disabled until the screen-saver box is
                   ' ticked.
                   Assert.False(wizard.NextButton.Enabled)
                   wizard.ScreenSaver.Checked = True
                   Assert.True(wizard.NextButton.Enabled)
                   wizard.BackButton.PerformClick()
                   Assert.True(wizard.pnlIntro.Visible)
                   Assert.False(wizard.pnlStartup.Visible)
                   Assert.False(wizard.BackButton.Enabled)
               End Sub)
    End Sub

    <Fact>
    Sub RelativeLoudnessOpensThePopup()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartWizard()
                   Assert.False(My.MyProject.Forms.RLPopup.Visible)
                   ' Setting the selected item alone, with no click, is enough to show the popup.
                   wizard.WeightingUnits.SelectedItem = "Relative Loudness (%)"
                   Assert.True(My.MyProject.Forms.RLPopup.Visible)
               End Sub)
    End Sub

    <Fact>
    Sub GainPresetMovesSlidersAndSlidersCheckTheirPreset()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartWizard()
                   wizard.Gain34.Checked = True
                   Assert.Equal(100, wizard.Proportional.Value)
                   Assert.Equal(500, wizard.Integral.Value)
                   Assert.Equal(4000, wizard.Derivative.Value)

                   wizard.Proportional.Value = 67
                   wizard.Integral.Value = 333
                   wizard.Derivative.Value = 1330
                   ' Setting Value does not raise Scroll. OnScroll is therefore invoked by
                   ' reflection so that the handler matching sliders to a preset runs, as it would
                   ' after a drag.
                   GetType(TrackBar).GetMethod("OnScroll", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(wizard.Derivative, {EventArgs.Empty})
                   Assert.True(wizard.Gain42.Checked)
                   Assert.False(wizard.Gain34.Checked)
                   ' A Derivative of 1330 shows as "133", a tenth of the slider value.
                   Assert.Equal("133", wizard.DValue.Text)
               End Sub)
    End Sub

End Class
