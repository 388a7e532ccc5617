Imports System.Reflection

''' <summary>The weight rules beneath Calculate Weights, on readings the test makes.</summary>
Public Class RulesTests

    Private Shared Function Call_(ByVal wizard As frmWizard, ByVal name As String, ByVal ParamArray args() As Object) As Single(,)
        Return CType(GetType(frmWizard).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(wizard, args), Single(,))
    End Function

    ''' <summary>A sensor's weights from the three controllers, to three places.</summary>
    Private Shared Function Column(ByVal table As Single(,), ByVal sensor As Integer) As Single()
        Return (From fan In {1, 2, 3} Select CSng(Math.Round(table(fan, sensor), 3))).ToArray()
    End Function

    <Fact>
    Sub WeightsFollowTheCoolingAndAQuieterFanGainsWeight()
        Ui.Run(Sub()
                   Dim wizard = Ui.StartOnSensorPage()
                   wizard.TAmbient.Text = "25"
                   ' Sensors 1 to 5 at the baseline, then with each of the three controllers at
                   ' its maximum: controller 1 takes 0.3 of sensor 1's rise and controller 2 0.15;
                   ' controller 2 alone cools sensor 2, controller 3 alone sensor 3; nothing cools
                   ' sensor 4; sensor 5 gives no reading.
                   Dim baseline As Single() = {0, 55, 55, 55, 30, 0}
                   Dim tests As Single()() = {Nothing, New Single() {0, 46, 55, 55, 30, 0},
                                              New Single() {0, 50.5, 46, 55, 30, 0}, New Single() {0, 55, 55, 40, 30, 0}}
                   Dim weights = Call_(wizard, "CalculateWeightings", baseline, tests)
                   Assert.Equal({1.0F, 0.5F, 0.0F}, Column(weights, 1))
                   Assert.Equal({0.0F, 1.0F, 0.0F}, Column(weights, 2))
                   Assert.Equal({0.0F, 0.0F, 1.0F}, Column(weights, 3))
                   Assert.Equal({0.0F, 0.0F, 0.0F}, Column(weights, 4))
                   Assert.Equal({0.0F, 0.0F, 0.0F}, Column(weights, 5))

                   Dim kept = Call_(wizard, "ApplyAcoustics", weights.Clone())
                   Assert.Equal(weights, kept)

                   wizard.WeightingUnits.SelectedItem = "Sound Power (BA)"
                   wizard.FanWeight1.Text = "40"
                   wizard.FanWeight2.Text = "20"
                   wizard.FanWeight3.Text = "40"
                   Dim quiet = Call_(wizard, "ApplyAcoustics", weights.Clone())
                   Assert.Equal({1.0F, 1.0F, 0.0F}, Column(quiet, 1))
                   Assert.Equal({0.0F, 1.0F, 0.0F}, Column(quiet, 2))
               End Sub)
    End Sub

End Class
