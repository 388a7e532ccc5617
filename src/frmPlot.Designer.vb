<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlot
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Temperature = New AxiPlotLibrary.AxiPlot
        Me.FanPWM = New AxiPlotLibrary.AxiPlot
        Me.FanRPM = New AxiPlotLibrary.AxiPlot
        Me.SuspendLayout()
        '
        'Temperature
        '
        Me.Temperature.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Temperature.Location = New System.Drawing.Point(8, 8)
        Me.Temperature.Name = "Temperature"
        Me.Temperature.Size = New System.Drawing.Size(676, 240)
        Me.Temperature.TabIndex = 0
        Me.Temperature.Text = "Temperature (°C)"
        '
        'FanPWM
        '
        Me.FanPWM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FanPWM.Location = New System.Drawing.Point(8, 256)
        Me.FanPWM.Name = "FanPWM"
        Me.FanPWM.Size = New System.Drawing.Size(676, 200)
        Me.FanPWM.TabIndex = 1
        Me.FanPWM.Text = "Fan PWM duty (%)"
        '
        'FanRPM
        '
        Me.FanRPM.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FanRPM.Location = New System.Drawing.Point(8, 464)
        Me.FanRPM.Name = "FanRPM"
        Me.FanRPM.Size = New System.Drawing.Size(676, 200)
        Me.FanRPM.TabIndex = 2
        Me.FanRPM.Text = "Fan speed (RPM)"
        '
        'frmPlot
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(692, 672)
        Me.Controls.Add(Me.Temperature)
        Me.Controls.Add(Me.FanPWM)
        Me.Controls.Add(Me.FanRPM)
        Me.MaximizeBox = False
        Me.Name = "frmPlot"
        Me.Text = "Thermal Test Plots"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Temperature As AxiPlotLibrary.AxiPlot
    Friend WithEvents FanPWM As AxiPlotLibrary.AxiPlot
    Friend WithEvents FanRPM As AxiPlotLibrary.AxiPlot
End Class
