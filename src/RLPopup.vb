''' <summary>
''' Explains the "Relative Loudness (%)" weighting unit; shown when it is picked on the acoustic
''' weighting page.
''' </summary>
Public Class RLPopup

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
