' Keeps the wizard's per-fan-channel controls in step with six enable check boxes, with one
' CheckedChanged handler for each channel from 1 to 6. Each handler reads its box's new state.
' When the box is checked, the handler turns on that channel's labels and settings, opens its
' column of the sensor-to-fan grid only for rows whose sensor box is also checked, and shows the
' channel's traces on frmPlot. When the box is cleared, the handler turns all of those off. Two
' controls per channel, the on duty cycle and the fan weight, depend on a second setting and are
' settled after the main branch. The handlers share the twelve Sensor enable boxes, WeightingUnits
' and frmPlot's FanPWM and FanRPM charts, and they only change Enabled and visibility flags.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
#Region "Check Boxes"

    ''' <summary>
    ''' Fan channel 1. The enable branch never touches Fan1OnDC or FanWeight1; the two checks at the
    ''' end of the handler decide those, because each also depends on another control's selection.
    ''' </summary>
    Private Sub FC1Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FC1Enable.CheckedChanged
        If FC1Enable.Checked = True Then
            FC1Label4.Enabled = True
            FC1Use.Enabled = True
            Fan1Mode.Enabled = True
            Fan1MinDC.Enabled = True
            Fan1MaxDC.Enabled = True
            Fan1SigFreq.Enabled = True
            Fan1Label2.Enabled = True
            Fan1Label3.Enabled = True
            FC1Label1.Enabled = True
            FC1Label2.Enabled = True
            FC1Label3.Enabled = True

            ' Grid column 1 has one box per sensor, with rows A to L matching Sensor1Enable to
            ' Sensor12Enable. A box opens only when both its sensor and this fan are enabled.
            ' Boxes for unchecked sensors are not switched off here and keep their prior state.
            ' Example: with only Sensor2 and Sensor7 checked, GridBoxB1 and GridBoxG1 become
            ' enabled and the other ten are left alone.
            If Sensor1Enable.Checked = True Then
                GridBoxA1.Enabled = True
            End If
            If Sensor2Enable.Checked = True Then
                GridBoxB1.Enabled = True
            End If
            If Sensor3Enable.Checked = True Then
                GridBoxC1.Enabled = True
            End If
            If Sensor4Enable.Checked = True Then
                GridBoxD1.Enabled = True
            End If
            If Sensor5Enable.Checked = True Then
                GridBoxE1.Enabled = True
            End If
            If Sensor6Enable.Checked = True Then
                GridBoxF1.Enabled = True
            End If
            If Sensor7Enable.Checked = True Then
                GridBoxG1.Enabled = True
            End If
            If Sensor8Enable.Checked = True Then
                GridBoxH1.Enabled = True
            End If
            If Sensor9Enable.Checked = True Then
                GridBoxI1.Enabled = True
            End If
            If Sensor10Enable.Checked = True Then
                GridBoxJ1.Enabled = True
            End If
            If Sensor11Enable.Checked = True Then
                GridBoxK1.Enabled = True
            End If
            If Sensor12Enable.Checked = True Then
                GridBoxL1.Enabled = True
            End If

            ' Chart channels are zero-based, so fan 1 maps to Channel(0). Only the FanPWM trace is
            ' toggled for this fan; FanRPM Channel(0) is not touched by this handler, unlike fans
            ' 2 to 6. VisibleInLegend is set together with Visible so the legend entry follows the
            ' trace.
            frmPlot.FanPWM.Channel(0).Visible = True
            frmPlot.FanPWM.Channel(0).VisibleInLegend = True

        ElseIf FC1Enable.Checked = False Then
            ' Reached when the box is cleared; a Boolean has no third value, so this ElseIf acts
            ' as a plain Else. Unlike the enable branch, it also switches off Fan1OnDC, FanWeight1
            ' and every grid box in the column whatever its sensor's state, so a disabled channel
            ' leaves none of its inputs enabled.
            FC1Label1.Enabled = False
            FC1Label2.Enabled = False
            FC1Label3.Enabled = False
            FC1Label4.Enabled = False
            FC1Use.Enabled = False
            Fan1Mode.Enabled = False
            Fan1OnDC.Enabled = False
            Fan1MinDC.Enabled = False
            Fan1MaxDC.Enabled = False
            Fan1SigFreq.Enabled = False
            Fan1Label2.Enabled = False
            FanWeight1.Enabled = False
            Fan1Label3.Enabled = False
            GridBoxA1.Enabled = False
            GridBoxB1.Enabled = False
            GridBoxC1.Enabled = False
            GridBoxD1.Enabled = False
            GridBoxE1.Enabled = False
            GridBoxF1.Enabled = False
            GridBoxG1.Enabled = False
            GridBoxH1.Enabled = False
            GridBoxI1.Enabled = False
            GridBoxJ1.Enabled = False
            GridBoxK1.Enabled = False
            GridBoxL1.Enabled = False

            frmPlot.FanPWM.Channel(0).Visible = False
            frmPlot.FanPWM.Channel(0).VisibleInLegend = False
        End If

        ' Runs after either branch. The on duty cycle box is opened only when the mode selection
        ' is "Off". And does not short-circuit, so SelectedItem is read even when the box is
        ' cleared; the test is then False and nothing changes. With Option Strict Off, the Object
        ' SelectedItem is compared to the string by late binding.
        If FC1Enable.Checked = True And Fan1Mode.SelectedItem = "Off" Then
            Fan1OnDC.Enabled = True
        End If

        ' FanWeight1 is opened when WeightingUnits holds any entry other than "No Acoustic Data";
        ' otherwise this handler leaves its Enabled state unchanged.
        If FC1Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight1.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Fan channel 2 follows the same steps as channel 1 on its own controls and grid column 2, but
    ''' it drives both the FanPWM and FanRPM traces at Channel(1).
    ''' </summary>
    Private Sub FC2Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FC2Enable.CheckedChanged
        If FC2Enable.Checked = True Then
            FC2Label4.Enabled = True
            FC2Use.Enabled = True
            Fan2Mode.Enabled = True
            Fan2MinDC.Enabled = True
            Fan2MaxDC.Enabled = True
            Fan2SigFreq.Enabled = True
            Fan2Label2.Enabled = True
            Fan2Label3.Enabled = True
            FC2Label1.Enabled = True
            FC2Label2.Enabled = True
            FC2Label3.Enabled = True

            ' Column 2 of the grid: with Sensor12Enable and this box both checked, GridBoxL2 is
            ' enabled. Any sensor that is unchecked leaves its box as it was.
            If Sensor1Enable.Checked = True Then
                GridBoxA2.Enabled = True
            End If
            If Sensor2Enable.Checked = True Then
                GridBoxB2.Enabled = True
            End If
            If Sensor3Enable.Checked = True Then
                GridBoxC2.Enabled = True
            End If
            If Sensor4Enable.Checked = True Then
                GridBoxD2.Enabled = True
            End If
            If Sensor5Enable.Checked = True Then
                GridBoxE2.Enabled = True
            End If
            If Sensor6Enable.Checked = True Then
                GridBoxF2.Enabled = True
            End If
            If Sensor7Enable.Checked = True Then
                GridBoxG2.Enabled = True
            End If
            If Sensor8Enable.Checked = True Then
                GridBoxH2.Enabled = True
            End If
            If Sensor9Enable.Checked = True Then
                GridBoxI2.Enabled = True
            End If
            If Sensor10Enable.Checked = True Then
                GridBoxJ2.Enabled = True
            End If
            If Sensor11Enable.Checked = True Then
                GridBoxK2.Enabled = True
            End If
            If Sensor12Enable.Checked = True Then
                GridBoxL2.Enabled = True
            End If

            ' Index 1 is fan 2, and the channel is shown and listed in the legend on both the duty
            ' cycle and the speed chart.
            frmPlot.FanPWM.Channel(1).Visible = True
            frmPlot.FanRPM.Channel(1).Visible = True
            frmPlot.FanPWM.Channel(1).VisibleInLegend = True
            frmPlot.FanRPM.Channel(1).VisibleInLegend = True

        ElseIf FC2Enable.Checked = False Then
            ' Clearing turns off every channel-2 control, including Fan2OnDC, FanWeight2 and all
            ' twelve grid boxes, without consulting the sensor boxes.
            FC2Label1.Enabled = False
            FC2Label2.Enabled = False
            FC2Label3.Enabled = False
            FC2Label4.Enabled = False
            FC2Use.Enabled = False
            Fan2Mode.Enabled = False
            Fan2OnDC.Enabled = False
            Fan2MinDC.Enabled = False
            Fan2MaxDC.Enabled = False
            Fan2SigFreq.Enabled = False
            Fan2Label2.Enabled = False
            FanWeight2.Enabled = False
            Fan2Label3.Enabled = False
            GridBoxA2.Enabled = False
            GridBoxB2.Enabled = False
            GridBoxC2.Enabled = False
            GridBoxD2.Enabled = False
            GridBoxE2.Enabled = False
            GridBoxF2.Enabled = False
            GridBoxG2.Enabled = False
            GridBoxH2.Enabled = False
            GridBoxI2.Enabled = False
            GridBoxJ2.Enabled = False
            GridBoxK2.Enabled = False
            GridBoxL2.Enabled = False

            frmPlot.FanPWM.Channel(1).Visible = False
            frmPlot.FanRPM.Channel(1).Visible = False
            frmPlot.FanPWM.Channel(1).VisibleInLegend = False
            frmPlot.FanRPM.Channel(1).VisibleInLegend = False
        End If

        ' If the box is checked with a mode other than "Off", this handler does not switch
        ' Fan2OnDC off; it only ever enables it here.
        If FC2Enable.Checked = True And Fan2Mode.SelectedItem = "Off" Then
            Fan2OnDC.Enabled = True
        End If

        ' Same rule for FanWeight2: when WeightingUnits shows "No Acoustic Data", the control is
        ' left as it is.
        If FC2Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight2.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Fan channel 3 uses the controls suffixed 3, grid column 3 and chart Channel(2).
    ''' </summary>
    Private Sub FC3Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FC3Enable.CheckedChanged
        If FC3Enable.Checked = True Then
            FC3Label4.Enabled = True
            FC3Use.Enabled = True
            Fan3Mode.Enabled = True
            Fan3MinDC.Enabled = True
            Fan3MaxDC.Enabled = True
            Fan3SigFreq.Enabled = True
            Fan3Label2.Enabled = True
            Fan3Label3.Enabled = True
            FC3Label1.Enabled = True
            FC3Label2.Enabled = True
            FC3Label3.Enabled = True

            ' Example: with Sensor1 and Sensor5 checked and the rest cleared, checking FC3Enable
            ' opens GridBoxA3 and GridBoxE3 only.
            If Sensor1Enable.Checked = True Then
                GridBoxA3.Enabled = True
            End If
            If Sensor2Enable.Checked = True Then
                GridBoxB3.Enabled = True
            End If
            If Sensor3Enable.Checked = True Then
                GridBoxC3.Enabled = True
            End If
            If Sensor4Enable.Checked = True Then
                GridBoxD3.Enabled = True
            End If
            If Sensor5Enable.Checked = True Then
                GridBoxE3.Enabled = True
            End If
            If Sensor6Enable.Checked = True Then
                GridBoxF3.Enabled = True
            End If
            If Sensor7Enable.Checked = True Then
                GridBoxG3.Enabled = True
            End If
            If Sensor8Enable.Checked = True Then
                GridBoxH3.Enabled = True
            End If
            If Sensor9Enable.Checked = True Then
                GridBoxI3.Enabled = True
            End If
            If Sensor10Enable.Checked = True Then
                GridBoxJ3.Enabled = True
            End If
            If Sensor11Enable.Checked = True Then
                GridBoxK3.Enabled = True
            End If
            If Sensor12Enable.Checked = True Then
                GridBoxL3.Enabled = True
            End If

            ' Shows channel index 2 on both the PWM and RPM charts, with legend entries.
            frmPlot.FanPWM.Channel(2).Visible = True
            frmPlot.FanRPM.Channel(2).Visible = True
            frmPlot.FanPWM.Channel(2).VisibleInLegend = True
            frmPlot.FanRPM.Channel(2).VisibleInLegend = True

        ElseIf FC3Enable.Checked = False Then
            ' Clearing disables the whole channel-3 set without conditions, including the two
            ' controls that the enable path treats conditionally.
            FC3Label1.Enabled = False
            FC3Label2.Enabled = False
            FC3Label3.Enabled = False
            FC3Label4.Enabled = False
            FC3Use.Enabled = False
            Fan3Mode.Enabled = False
            Fan3OnDC.Enabled = False
            Fan3MinDC.Enabled = False
            Fan3MaxDC.Enabled = False
            Fan3SigFreq.Enabled = False
            Fan3Label2.Enabled = False
            FanWeight3.Enabled = False
            Fan3Label3.Enabled = False
            GridBoxA3.Enabled = False
            GridBoxB3.Enabled = False
            GridBoxC3.Enabled = False
            GridBoxD3.Enabled = False
            GridBoxE3.Enabled = False
            GridBoxF3.Enabled = False
            GridBoxG3.Enabled = False
            GridBoxH3.Enabled = False
            GridBoxI3.Enabled = False
            GridBoxJ3.Enabled = False
            GridBoxK3.Enabled = False
            GridBoxL3.Enabled = False

            frmPlot.FanPWM.Channel(2).Visible = False
            frmPlot.FanRPM.Channel(2).Visible = False
            frmPlot.FanPWM.Channel(2).VisibleInLegend = False
            frmPlot.FanRPM.Channel(2).VisibleInLegend = False
        End If

        ' The mode and weighting checks come after the branch. In the cleared case their first
        ' operand is False, so they leave the controls disabled by the branch above.
        If FC3Enable.Checked = True And Fan3Mode.SelectedItem = "Off" Then
            Fan3OnDC.Enabled = True
        End If

        ' Opens FanWeight3 for any weighting choice except "No Acoustic Data".
        If FC3Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight3.Enabled = True
        End If


    End Sub

    ''' <summary>
    ''' Fan channel 4 with chart Channel(3). Its H-row grid box is named GridboxH4, and it is
    ''' spelled that way in both branches.
    ''' </summary>
    Private Sub FC4Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FC4Enable.CheckedChanged
        If FC4Enable.Checked = True Then
            FC4Label4.Enabled = True
            FC4Use.Enabled = True
            Fan4Mode.Enabled = True
            Fan4MinDC.Enabled = True
            Fan4MaxDC.Enabled = True
            Fan4SigFreq.Enabled = True
            Fan4Label2.Enabled = True
            Fan4Label3.Enabled = True
            FC4Label1.Enabled = True
            FC4Label2.Enabled = True
            FC4Label3.Enabled = True

            ' Each of the twelve sensor checks is independent: if all twelve sensors are checked,
            ' GridBoxA4 to GridBoxL4 are all enabled.
            If Sensor1Enable.Checked = True Then
                GridBoxA4.Enabled = True
            End If
            If Sensor2Enable.Checked = True Then
                GridBoxB4.Enabled = True
            End If
            If Sensor3Enable.Checked = True Then
                GridBoxC4.Enabled = True
            End If
            If Sensor4Enable.Checked = True Then
                GridBoxD4.Enabled = True
            End If
            If Sensor5Enable.Checked = True Then
                GridBoxE4.Enabled = True
            End If
            If Sensor6Enable.Checked = True Then
                GridBoxF4.Enabled = True
            End If
            If Sensor7Enable.Checked = True Then
                GridBoxG4.Enabled = True
            End If
            If Sensor8Enable.Checked = True Then
                GridboxH4.Enabled = True
            End If
            If Sensor9Enable.Checked = True Then
                GridBoxI4.Enabled = True
            End If
            If Sensor10Enable.Checked = True Then
                GridBoxJ4.Enabled = True
            End If
            If Sensor11Enable.Checked = True Then
                GridBoxK4.Enabled = True
            End If
            If Sensor12Enable.Checked = True Then
                GridBoxL4.Enabled = True
            End If

            ' Index 3 is fan 4 on both charts.
            frmPlot.FanPWM.Channel(3).Visible = True
            frmPlot.FanRPM.Channel(3).Visible = True
            frmPlot.FanPWM.Channel(3).VisibleInLegend = True
            frmPlot.FanRPM.Channel(3).VisibleInLegend = True

        ElseIf FC4Enable.Checked = False Then
            ' Every channel-4 control is disabled here, whatever the sensor, mode or weighting
            ' selections are.
            FC4Label1.Enabled = False
            FC4Label2.Enabled = False
            FC4Label3.Enabled = False
            FC4Label4.Enabled = False
            FC4Use.Enabled = False
            Fan4Mode.Enabled = False
            Fan4OnDC.Enabled = False
            Fan4MinDC.Enabled = False
            Fan4MaxDC.Enabled = False
            Fan4SigFreq.Enabled = False
            Fan4Label2.Enabled = False
            FanWeight4.Enabled = False
            Fan4Label3.Enabled = False
            GridBoxA4.Enabled = False
            GridBoxB4.Enabled = False
            GridBoxC4.Enabled = False
            GridBoxD4.Enabled = False
            GridBoxE4.Enabled = False
            GridBoxF4.Enabled = False
            GridBoxG4.Enabled = False
            GridboxH4.Enabled = False
            GridBoxI4.Enabled = False
            GridBoxJ4.Enabled = False
            GridBoxK4.Enabled = False
            GridBoxL4.Enabled = False

            frmPlot.FanPWM.Channel(3).Visible = False
            frmPlot.FanRPM.Channel(3).Visible = False
            frmPlot.FanPWM.Channel(3).VisibleInLegend = False
            frmPlot.FanRPM.Channel(3).VisibleInLegend = False
        End If

        ' Fan4OnDC is enabled only for the "Off" mode while the channel is on.
        If FC4Enable.Checked = True And Fan4Mode.SelectedItem = "Off" Then
            Fan4OnDC.Enabled = True
        End If

        ' FanWeight4 is enabled only while the channel is on and a weighting other than "No
        ' Acoustic Data" is selected.
        If FC4Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight4.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Fan channel 5 with chart Channel(4). Its F-row grid box is named GridboxF5 in both branches.
    ''' </summary>
    Private Sub FC5Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FC5Enable.CheckedChanged
        If FC5Enable.Checked = True Then
            FC5Label4.Enabled = True
            FC5Use.Enabled = True
            Fan5Mode.Enabled = True
            Fan5MinDC.Enabled = True
            Fan5MaxDC.Enabled = True
            Fan5SigFreq.Enabled = True
            Fan5Label2.Enabled = True
            Fan5Label3.Enabled = True
            FC5Label1.Enabled = True
            FC5Label2.Enabled = True
            FC5Label3.Enabled = True

            ' Grid column 5: each row opens only if the matching SensorNEnable box is checked, so
            ' unchecking a sensor beforehand keeps that row's box out of this step.
            If Sensor1Enable.Checked = True Then
                GridBoxA5.Enabled = True
            End If
            If Sensor2Enable.Checked = True Then
                GridBoxB5.Enabled = True
            End If
            If Sensor3Enable.Checked = True Then
                GridBoxC5.Enabled = True
            End If
            If Sensor4Enable.Checked = True Then
                GridBoxD5.Enabled = True
            End If
            If Sensor5Enable.Checked = True Then
                GridBoxE5.Enabled = True
            End If
            If Sensor6Enable.Checked = True Then
                GridboxF5.Enabled = True
            End If
            If Sensor7Enable.Checked = True Then
                GridBoxG5.Enabled = True
            End If
            If Sensor8Enable.Checked = True Then
                GridBoxH5.Enabled = True
            End If
            If Sensor9Enable.Checked = True Then
                GridBoxI5.Enabled = True
            End If
            If Sensor10Enable.Checked = True Then
                GridBoxJ5.Enabled = True
            End If
            If Sensor11Enable.Checked = True Then
                GridBoxK5.Enabled = True
            End If
            If Sensor12Enable.Checked = True Then
                GridBoxL5.Enabled = True
            End If

            ' Index 4 is fan 5, and both traces and their legend entries are shown.
            frmPlot.FanPWM.Channel(4).Visible = True
            frmPlot.FanRPM.Channel(4).Visible = True
            frmPlot.FanPWM.Channel(4).VisibleInLegend = True
            frmPlot.FanRPM.Channel(4).VisibleInLegend = True

        ElseIf FC5Enable.Checked = False Then
            ' Clearing the box disables all of channel 5's settings and the full grid column.
            FC5Label1.Enabled = False
            FC5Label2.Enabled = False
            FC5Label3.Enabled = False
            FC5Label4.Enabled = False
            FC5Use.Enabled = False
            Fan5Mode.Enabled = False
            Fan5OnDC.Enabled = False
            Fan5MinDC.Enabled = False
            Fan5MaxDC.Enabled = False
            Fan5SigFreq.Enabled = False
            Fan5Label2.Enabled = False
            FanWeight5.Enabled = False
            Fan5Label3.Enabled = False
            GridBoxA5.Enabled = False
            GridBoxB5.Enabled = False
            GridBoxC5.Enabled = False
            GridBoxD5.Enabled = False
            GridBoxE5.Enabled = False
            GridboxF5.Enabled = False
            GridBoxG5.Enabled = False
            GridBoxH5.Enabled = False
            GridBoxI5.Enabled = False
            GridBoxJ5.Enabled = False
            GridBoxK5.Enabled = False
            GridBoxL5.Enabled = False

            frmPlot.FanPWM.Channel(4).Visible = False
            frmPlot.FanRPM.Channel(4).Visible = False
            frmPlot.FanPWM.Channel(4).VisibleInLegend = False
            frmPlot.FanRPM.Channel(4).VisibleInLegend = False
        End If

        ' Fan5OnDC is enabled only when the channel is on and the mode is "Off"; in other cases
        ' this handler leaves it as it was.
        If FC5Enable.Checked = True And Fan5Mode.SelectedItem = "Off" Then
            Fan5OnDC.Enabled = True
        End If

        ' FanWeight5 follows the WeightingUnits selection in the same way as the other channels.
        If FC5Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight5.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Fan channel 6, the last one, uses chart Channel(5) and grid column 6.
    ''' </summary>
    Private Sub FC6Enable_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FC6Enable.CheckedChanged
        If FC6Enable.Checked = True Then
            FC6Label4.Enabled = True
            FC6Use.Enabled = True
            Fan6Mode.Enabled = True
            Fan6MinDC.Enabled = True
            Fan6MaxDC.Enabled = True
            Fan6SigFreq.Enabled = True
            Fan6Label2.Enabled = True
            Fan6Label3.Enabled = True
            FC6Label1.Enabled = True
            FC6Label2.Enabled = True
            FC6Label3.Enabled = True

            ' Only rows whose sensor is checked are opened. With no sensors checked, the whole
            ' column stays as it was while the rest of channel 6 is enabled.
            If Sensor1Enable.Checked = True Then
                GridBoxA6.Enabled = True
            End If
            If Sensor2Enable.Checked = True Then
                GridBoxB6.Enabled = True
            End If
            If Sensor3Enable.Checked = True Then
                GridBoxC6.Enabled = True
            End If
            If Sensor4Enable.Checked = True Then
                GridBoxD6.Enabled = True
            End If
            If Sensor5Enable.Checked = True Then
                GridBoxE6.Enabled = True
            End If
            If Sensor6Enable.Checked = True Then
                GridBoxF6.Enabled = True
            End If
            If Sensor7Enable.Checked = True Then
                GridBoxG6.Enabled = True
            End If
            If Sensor8Enable.Checked = True Then
                GridBoxH6.Enabled = True
            End If
            If Sensor9Enable.Checked = True Then
                GridBoxI6.Enabled = True
            End If
            If Sensor10Enable.Checked = True Then
                GridBoxJ6.Enabled = True
            End If
            If Sensor11Enable.Checked = True Then
                GridBoxK6.Enabled = True
            End If
            If Sensor12Enable.Checked = True Then
                GridBoxL6.Enabled = True
            End If

            ' Index 5 is fan 6 on both the PWM and RPM charts.
            frmPlot.FanPWM.Channel(5).Visible = True
            frmPlot.FanRPM.Channel(5).Visible = True
            frmPlot.FanPWM.Channel(5).VisibleInLegend = True
            frmPlot.FanRPM.Channel(5).VisibleInLegend = True

        ElseIf FC6Enable.Checked = False Then
            ' Clearing disables every channel-6 control and hides both traces.
            FC6Label1.Enabled = False
            FC6Label2.Enabled = False
            FC6Label3.Enabled = False
            FC6Label4.Enabled = False
            FC6Use.Enabled = False
            Fan6Mode.Enabled = False
            Fan6OnDC.Enabled = False
            Fan6MinDC.Enabled = False
            Fan6MaxDC.Enabled = False
            Fan6SigFreq.Enabled = False
            Fan6Label2.Enabled = False
            FanWeight6.Enabled = False
            Fan6Label3.Enabled = False
            GridBoxA6.Enabled = False
            GridBoxB6.Enabled = False
            GridBoxC6.Enabled = False
            GridBoxD6.Enabled = False
            GridBoxE6.Enabled = False
            GridBoxF6.Enabled = False
            GridBoxG6.Enabled = False
            GridBoxH6.Enabled = False
            GridBoxI6.Enabled = False
            GridBoxJ6.Enabled = False
            GridBoxK6.Enabled = False
            GridBoxL6.Enabled = False

            frmPlot.FanPWM.Channel(5).Visible = False
            frmPlot.FanRPM.Channel(5).Visible = False
            frmPlot.FanPWM.Channel(5).VisibleInLegend = False
            frmPlot.FanRPM.Channel(5).VisibleInLegend = False
        End If

        ' Fan6OnDC needs both the channel box checked and "Off" as the selected mode.
        If FC6Enable.Checked = True And Fan6Mode.SelectedItem = "Off" Then
            Fan6OnDC.Enabled = True
        End If

        ' FanWeight6 needs both the channel box checked and a weighting other than "No Acoustic
        ' Data".
        If FC6Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight6.Enabled = True
        End If

    End Sub

#End Region


End Class
