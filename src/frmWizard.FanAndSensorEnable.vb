' Keeps the wizard's fan-controller, fan and temperature-sensor inputs in step with their enable
' checkboxes, and mirrors those choices on the plot form. Each CheckedChanged handler enables or
' disables its own labels and inputs, then sets grid cells and plot channels. A grid cell is named
' by a sensor letter A to L and a controller digit, so both the controller's handler and the
' sensor's handler write to it. The sensor handlers also read TemperatureDB(n).Response and, while
' OKToWrite is True, call ReenableTemp or DisableTemp. Option Strict Off allows the Object-typed
' SelectedItem values to be compared directly with strings.
Option Strict Off
Option Explicit On

Imports AxiPlotLibrary
Imports iPlotLibrary
Imports System.Net.Sockets
Imports System.IO.Ports
Imports System.Math
Imports System.Object

Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form

#Region " Enable Functions "
    ''' <summary>
    ''' Runs whenever FC7Enable.Checked changes, including when code sets it. Controller 7 owns the
    ''' grid column GridBoxA7 to GridBoxL7 and plot channel index 6 on both FanPWM and FanRPM,
    ''' because plot channels are zero-based. Fan7OnDC and FanWeight7 are not enabled inside the If
    ''' branch; the two checks at the end decide them, after the branch has finished.
    ''' </summary>
    Private Sub FC7Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles FC7Enable.CheckedChanged

        If FC7Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            FC7Label4.Enabled = True
            FC7Use.Enabled = True

            Fan7Mode.Enabled = True

            Fan7MinDC.Enabled = True
            Fan7MaxDC.Enabled = True
            Fan7SigFreq.Enabled = True
            Fan7Label2.Enabled = True
            Fan7Label3.Enabled = True

            FC7Label1.Enabled = True
            FC7Label2.Enabled = True
            FC7Label3.Enabled = True

            ' Checking the controller enables a cell only when the cell's sensor checkbox is
            ' checked. Example: with only Sensor1 and Sensor3 checked, only GridBoxA7 and
            ' GridBoxC7 are enabled. Unlike the sensor handlers, this check does not look at
            ' TemperatureDB(n).Response. As a result, a cell's final state can depend on which
            ' checkbox was toggled last.
            If Sensor1Enable.Checked Then
                GridBoxA7.Enabled = True
            End If
            If Sensor2Enable.Checked Then
                GridBoxB7.Enabled = True
            End If
            If Sensor3Enable.Checked Then
                GridBoxC7.Enabled = True
            End If
            If Sensor4Enable.Checked Then
                GridBoxD7.Enabled = True
            End If
            If Sensor5Enable.Checked Then
                GridBoxE7.Enabled = True
            End If
            If Sensor6Enable.Checked Then
                GridBoxF7.Enabled = True
            End If
            If Sensor7Enable.Checked Then
                GridBoxG7.Enabled = True
            End If
            If Sensor8Enable.Checked Then
                GridBoxH7.Enabled = True
            End If
            If Sensor9Enable.Checked Then
                GridBoxI7.Enabled = True
            End If
            If Sensor10Enable.Checked Then
                GridBoxJ7.Enabled = True
            End If
            If Sensor11Enable.Checked Then
                GridBoxK7.Enabled = True
            End If
            If Sensor12Enable.Checked Then
                GridBoxL7.Enabled = True
            End If

            ' Both the PWM and RPM traces for this controller are shown, together with their
            ' legend entries. FanRPM channel 6 is also written by Fan7Enable_CheckedChanged, so
            ' the later of the two handlers to run sets its visibility.
            frmPlot.FanPWM.Channel(6).Visible = True
            frmPlot.FanRPM.Channel(6).Visible = True
            frmPlot.FanPWM.Channel(6).VisibleInLegend = True
            frmPlot.FanRPM.Channel(6).VisibleInLegend = True
        ElseIf FC7Enable.Checked = False Then
            ' Unlike the enable branch, this branch also disables Fan7OnDC and FanWeight7. Because
            ' the checks at the end need Checked to be True, those two controls stay disabled
            ' after this branch.
            FC7Label1.Enabled = False
            FC7Label2.Enabled = False
            FC7Label3.Enabled = False
            FC7Label4.Enabled = False
            FC7Use.Enabled = False

            Fan7Mode.Enabled = False
            Fan7OnDC.Enabled = False
            Fan7MinDC.Enabled = False
            Fan7MaxDC.Enabled = False
            Fan7SigFreq.Enabled = False
            Fan7Label2.Enabled = False
            FanWeight7.Enabled = False
            Fan7Label3.Enabled = False

            ' All twelve cells are disabled whatever the sensor states are. When the box is
            ' checked again, the loop above re-enables only the cells whose sensors are checked.
            GridBoxA7.Enabled = False
            GridBoxB7.Enabled = False
            GridBoxC7.Enabled = False
            GridBoxD7.Enabled = False
            GridBoxE7.Enabled = False
            GridBoxF7.Enabled = False
            GridBoxG7.Enabled = False
            GridBoxH7.Enabled = False
            GridBoxI7.Enabled = False
            GridBoxJ7.Enabled = False
            GridBoxK7.Enabled = False
            GridBoxL7.Enabled = False

            frmPlot.FanPWM.Channel(6).Visible = False
            frmPlot.FanRPM.Channel(6).Visible = False
            frmPlot.FanPWM.Channel(6).VisibleInLegend = False
            frmPlot.FanRPM.Channel(6).VisibleInLegend = False
        End If

        ' Fan7OnDC is enabled only when the controller is on and its mode reads "Off". In any
        ' other mode this line leaves the control as it was, because the enable branch never
        ' disables it. The And operator evaluates both operands; the mode comparison runs even
        ' when the box is unchecked.
        If FC7Enable.Checked = True And Fan7Mode.SelectedItem = "Off" Then
            Fan7OnDC.Enabled = True
        End If
        ' FanWeight7 is enabled for any WeightingUnits selection other than "No Acoustic Data".
        ' The only way this handler disables it is by unchecking FC7Enable.
        If FC7Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight7.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the controller 7 handler, with column GridBoxA8 to GridBoxL8 and
    ''' zero-based plot channel 7 on FanPWM and FanRPM. Here too, Fan8OnDC and FanWeight8 are set
    ''' only by the checks after the If branch.
    ''' </summary>
    Private Sub FC8Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles FC8Enable.CheckedChanged

        If FC8Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            FC8Label4.Enabled = True
            FC8Use.Enabled = True

            Fan8Mode.Enabled = True

            Fan8MinDC.Enabled = True
            Fan8MaxDC.Enabled = True
            Fan8SigFreq.Enabled = True
            Fan8Label2.Enabled = True
            Fan8Label3.Enabled = True

            FC8Label1.Enabled = True
            FC8Label2.Enabled = True
            FC8Label3.Enabled = True

            ' Each cell in column 8 follows its own sensor checkbox, so a cell is enabled only if
            ' both its controller and its sensor are checked. TemperatureDB is not consulted here.
            If Sensor1Enable.Checked Then
                GridBoxA8.Enabled = True
            End If
            If Sensor2Enable.Checked Then
                GridBoxB8.Enabled = True
            End If
            If Sensor3Enable.Checked Then
                GridBoxC8.Enabled = True
            End If
            If Sensor4Enable.Checked Then
                GridBoxD8.Enabled = True
            End If
            If Sensor5Enable.Checked Then
                GridBoxE8.Enabled = True
            End If
            If Sensor6Enable.Checked Then
                GridBoxF8.Enabled = True
            End If
            If Sensor7Enable.Checked Then
                GridBoxG8.Enabled = True
            End If
            If Sensor8Enable.Checked Then
                GridBoxH8.Enabled = True
            End If
            If Sensor9Enable.Checked Then
                GridBoxI8.Enabled = True
            End If
            If Sensor10Enable.Checked Then
                GridBoxJ8.Enabled = True
            End If
            If Sensor11Enable.Checked Then
                GridBoxK8.Enabled = True
            End If
            If Sensor12Enable.Checked Then
                GridBoxL8.Enabled = True
            End If

            ' FanRPM channel 7 is shared with Fan8Enable_CheckedChanged; whichever handler runs
            ' last decides whether that trace is shown.
            frmPlot.FanPWM.Channel(7).Visible = True
            frmPlot.FanRPM.Channel(7).Visible = True
            frmPlot.FanPWM.Channel(7).VisibleInLegend = True
            frmPlot.FanRPM.Channel(7).VisibleInLegend = True
        ElseIf FC8Enable.Checked = False Then
            ' Unchecking disables every control of controller 8, including Fan8OnDC and
            ' FanWeight8, which only the checks at the end ever enable.
            FC8Label1.Enabled = False
            FC8Label2.Enabled = False
            FC8Label3.Enabled = False
            FC8Label4.Enabled = False
            FC8Use.Enabled = False

            Fan8Mode.Enabled = False
            Fan8OnDC.Enabled = False
            Fan8MinDC.Enabled = False
            Fan8MaxDC.Enabled = False
            Fan8SigFreq.Enabled = False
            Fan8Label2.Enabled = False
            FanWeight8.Enabled = False
            Fan8Label3.Enabled = False

            ' Every cell in column 8 is cleared regardless of sensor state. Re-checking the
            ' controller restores only the cells whose sensors are checked.
            GridBoxA8.Enabled = False
            GridBoxB8.Enabled = False
            GridBoxC8.Enabled = False
            GridBoxD8.Enabled = False
            GridBoxE8.Enabled = False
            GridBoxF8.Enabled = False
            GridBoxG8.Enabled = False
            GridBoxH8.Enabled = False
            GridBoxI8.Enabled = False
            GridBoxJ8.Enabled = False
            GridBoxK8.Enabled = False
            GridBoxL8.Enabled = False

            frmPlot.FanPWM.Channel(7).Visible = False
            frmPlot.FanRPM.Channel(7).Visible = False
            frmPlot.FanPWM.Channel(7).VisibleInLegend = False
            frmPlot.FanRPM.Channel(7).VisibleInLegend = False
        End If

        ' Fan8OnDC becomes available only while the controller is enabled and its mode is "Off".
        ' In any other mode this line leaves the control untouched.
        If FC8Enable.Checked = True And Fan8Mode.SelectedItem = "Off" Then
            Fan8OnDC.Enabled = True
        End If
        ' Any acoustic weighting other than "No Acoustic Data" enables FanWeight8 while the
        ' controller is checked.
        If FC8Enable.Checked = True And WeightingUnits.SelectedItem <> "No Acoustic Data" Then
            FanWeight8.Enabled = True
        End If
    End Sub


    ''' <summary>
    ''' A fan checkbox only toggles its label, its Use control and one FanRPM trace; it never
    ''' touches FanPWM or any grid cell. Fan n maps to RPM channel n - 1, so fan 1 uses channel 0.
    ''' </summary>
    Private Sub Fan1Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan1Enable.CheckedChanged
        If Fan1Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan1Label1.Enabled = True
            Fan1Use.Enabled = True
            ' The legend entry is toggled together with the trace, so a hidden fan leaves no
            ' legend line behind.
            frmPlot.FanRPM.Channel(0).Visible = True
            frmPlot.FanRPM.Channel(0).VisibleInLegend = True

        ElseIf Fan1Enable.Checked = False Then
            Fan1Label1.Enabled = False
            Fan1Use.Enabled = False
            frmPlot.FanRPM.Channel(0).Visible = False
            frmPlot.FanRPM.Channel(0).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Fan 2 uses FanRPM channel 1, following the n - 1 mapping.
    ''' </summary>
    Private Sub Fan2Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan2Enable.CheckedChanged

        If Fan2Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan2Label1.Enabled = True
            Fan2Use.Enabled = True
            frmPlot.FanRPM.Channel(1).Visible = True
            frmPlot.FanRPM.Channel(1).VisibleInLegend = True

        ElseIf Fan2Enable.Checked = False Then
            Fan2Label1.Enabled = False
            Fan2Use.Enabled = False
            frmPlot.FanRPM.Channel(1).Visible = False
            frmPlot.FanRPM.Channel(1).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Fan 3 uses FanRPM channel 2.
    ''' </summary>
    Private Sub Fan3Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan3Enable.CheckedChanged

        If Fan3Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan3Label1.Enabled = True
            Fan3Use.Enabled = True
            frmPlot.FanRPM.Channel(2).Visible = True
            frmPlot.FanRPM.Channel(2).VisibleInLegend = True

        ElseIf Fan3Enable.Checked = False Then
            Fan3Label1.Enabled = False
            Fan3Use.Enabled = False
            frmPlot.FanRPM.Channel(2).Visible = False
            frmPlot.FanRPM.Channel(2).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Fan 4 uses FanRPM channel 3.
    ''' </summary>
    Private Sub Fan4Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan4Enable.CheckedChanged

        If Fan4Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan4Label1.Enabled = True
            Fan4Use.Enabled = True
            frmPlot.FanRPM.Channel(3).Visible = True
            frmPlot.FanRPM.Channel(3).VisibleInLegend = True

        ElseIf Fan4Enable.Checked = False Then
            Fan4Label1.Enabled = False
            Fan4Use.Enabled = False
            frmPlot.FanRPM.Channel(3).Visible = False
            frmPlot.FanRPM.Channel(3).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Fan 5 uses FanRPM channel 4.
    ''' </summary>
    Private Sub Fan5Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan5Enable.CheckedChanged

        If Fan5Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan5Label1.Enabled = True
            Fan5Use.Enabled = True
            frmPlot.FanRPM.Channel(4).Visible = True
            frmPlot.FanRPM.Channel(4).VisibleInLegend = True

        ElseIf Fan5Enable.Checked = False Then
            Fan5Label1.Enabled = False
            Fan5Use.Enabled = False
            frmPlot.FanRPM.Channel(4).Visible = False
            frmPlot.FanRPM.Channel(4).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Fan 6 uses FanRPM channel 5.
    ''' </summary>
    Private Sub Fan6Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan6Enable.CheckedChanged

        If Fan6Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan6Label1.Enabled = True
            Fan6Use.Enabled = True
            frmPlot.FanRPM.Channel(5).Visible = True
            frmPlot.FanRPM.Channel(5).VisibleInLegend = True

        ElseIf Fan6Enable.Checked = False Then
            Fan6Label1.Enabled = False
            Fan6Use.Enabled = False
            frmPlot.FanRPM.Channel(5).Visible = False
            frmPlot.FanRPM.Channel(5).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Fan 7 uses FanRPM channel 6, the same channel that FC7Enable_CheckedChanged shows and hides.
    ''' Unchecking either box hides the trace even while the other box is still checked.
    ''' </summary>
    Private Sub Fan7Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan7Enable.CheckedChanged

        If Fan7Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan7Label1.Enabled = True
            Fan7Use.Enabled = True
            frmPlot.FanRPM.Channel(6).Visible = True
            frmPlot.FanRPM.Channel(6).VisibleInLegend = True

        ElseIf Fan7Enable.Checked = False Then
            Fan7Label1.Enabled = False
            Fan7Use.Enabled = False
            frmPlot.FanRPM.Channel(6).Visible = False
            frmPlot.FanRPM.Channel(6).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Fan 8 uses FanRPM channel 7, which FC8Enable_CheckedChanged also controls.
    ''' </summary>
    Private Sub Fan8Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Fan8Enable.CheckedChanged

        If Fan8Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Fan8Label1.Enabled = True
            Fan8Use.Enabled = True
            frmPlot.FanRPM.Channel(7).Visible = True
            frmPlot.FanRPM.Channel(7).VisibleInLegend = True

        ElseIf Fan8Enable.Checked = False Then
            Fan8Label1.Enabled = False
            Fan8Use.Enabled = False
            frmPlot.FanRPM.Channel(7).Visible = False
            frmPlot.FanRPM.Channel(7).VisibleInLegend = False
        End If
    End Sub

    ''' <summary>
    ''' Sensor 1 owns grid row A (GridBoxA1 to GridBoxA8). TemperatureDB is indexed from 1, while
    ''' the plot channel and the ReenableTemp/DisableTemp argument are zero-based. Example: sensor 1
    ''' reads TemperatureDB(1), draws on Temperature channel 0 and calls ReenableTemp(0).
    ''' </summary>
    Private Sub Sensor1Enable_CheckedChanged(ByVal sender As System.Object, _
        ByVal e As System.EventArgs) Handles Sensor1Enable.CheckedChanged
        If Sensor1Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Sensor1Label1.Enabled = True
            Sensor1Label2.Enabled = True
            Sensor1Use.Enabled = True
            Sensor1TempLimit.Enabled = True
            Sensor1TempLabel.Enabled = True

            ' A row-A cell is enabled only when its controller is checked and
            ' TemperatureDB(1).Response is set. If Response is not set, checking the sensor
            ' enables its own inputs but leaves every row-A cell disabled.
            If FC1Enable.Checked = True And TemperatureDB(1).Response = True Then
                GridBoxA1.Enabled = True
            End If
            If FC2Enable.Checked = True And TemperatureDB(1).Response Then
                GridBoxA2.Enabled = True
            End If
            If FC3Enable.Checked = True And TemperatureDB(1).Response Then
                GridBoxA3.Enabled = True
            End If
            If FC4Enable.Checked = True And TemperatureDB(1).Response Then
                GridBoxA4.Enabled = True
            End If
            If FC5Enable.Checked = True And TemperatureDB(1).Response Then
                GridBoxA5.Enabled = True
            End If
            If FC6Enable.Checked = True And TemperatureDB(1).Response Then
                GridBoxA6.Enabled = True
            End If
            If FC7Enable.Checked = True And TemperatureDB(1).Response Then
                GridBoxA7.Enabled = True
            End If
            If FC8Enable.Checked = True And TemperatureDB(1).Response Then
                GridBoxA8.Enabled = True
            End If
            ' The temperature trace and its legend entry are shown only when Response is set. If
            ' Response is not set, they keep whatever visibility they had before.
            If TemperatureDB(1).Response Then
                frmPlot.Temperature.Channel(0).Visible = True
            End If
            If TemperatureDB(1).Response Then
                frmPlot.Temperature.Channel(0).VisibleInLegend = True
            End If
            'add re-enable function to write all responses to controller
            If OKToWrite = True Then
                ' When OKToWrite is False, only the form and the plot change and ReenableTemp is
                ' not called. Setting Checked from code while OKToWrite is True does call it,
                ' because CheckedChanged fires for programmatic changes too.
                ReenableTemp(0)
            End If
        ElseIf Sensor1Enable.Checked = False Then
            ' Unchecking disables the inputs, clears all eight row-A cells and hides the trace,
            ' without looking at TemperatureDB(1).Response.
            Sensor1Label1.Enabled = False
            Sensor1Label2.Enabled = False
            Sensor1Use.Enabled = False
            Sensor1TempLimit.Enabled = False
            Sensor1TempLabel.Enabled = False

            GridBoxA1.Enabled = False
            GridBoxA2.Enabled = False
            GridBoxA3.Enabled = False
            GridBoxA4.Enabled = False
            GridBoxA5.Enabled = False
            GridBoxA6.Enabled = False
            GridBoxA7.Enabled = False
            GridBoxA8.Enabled = False
            frmPlot.Temperature.Channel(0).Visible = False
            frmPlot.Temperature.Channel(0).VisibleInLegend = False
            If OKToWrite = True Then
                ' DisableTemp takes the same zero-based index that ReenableTemp gets when the box
                ' is checked.
                DisableTemp(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the sensor 1 handler, for grid row B. The indexes are
    ''' TemperatureDB(2), Temperature channel 1 and ReenableTemp(1)/DisableTemp(1).
    ''' </summary>
    Private Sub Sensor2Enable_CheckedChanged(ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles Sensor2Enable.CheckedChanged

        If Sensor2Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Sensor2Label1.Enabled = True
            Sensor2Label2.Enabled = True
            Sensor2Use.Enabled = True
            Sensor2TempLimit.Enabled = True
            Sensor2TempLabel.Enabled = True
            ' Each row-B cell is enabled only when its controller is checked and
            ' TemperatureDB(2).Response is set.
            If FC1Enable.Checked = True And TemperatureDB(2).Response = True Then
                GridBoxB1.Enabled = True
            End If
            If FC2Enable.Checked = True And TemperatureDB(2).Response Then
                GridBoxB2.Enabled = True
            End If
            If FC3Enable.Checked = True And TemperatureDB(2).Response Then
                GridBoxB3.Enabled = True
            End If
            If FC4Enable.Checked = True And TemperatureDB(2).Response Then
                GridBoxB4.Enabled = True
            End If
            If FC5Enable.Checked = True And TemperatureDB(2).Response Then
                GridBoxB5.Enabled = True
            End If
            If FC6Enable.Checked = True And TemperatureDB(2).Response Then
                GridBoxB6.Enabled = True
            End If
            If FC7Enable.Checked = True And TemperatureDB(2).Response Then
                GridBoxB7.Enabled = True
            End If
            If FC8Enable.Checked = True And TemperatureDB(2).Response Then
                GridBoxB8.Enabled = True
            End If
            ' The trace stays hidden for a checked sensor 2 whose Response is not set.
            If TemperatureDB(2).Response Then
                frmPlot.Temperature.Channel(1).Visible = True
            End If
            If TemperatureDB(2).Response Then
                frmPlot.Temperature.Channel(1).VisibleInLegend = True
            End If
            ' ReenableTemp(1) is called only while OKToWrite is True.
            If OKToWrite = True Then
                ReenableTemp(1)
            End If
        ElseIf Sensor2Enable.Checked = False Then
            ' Clearing the sensor disables all of row B and hides channel 1, whatever the value of
            ' Response.
            Sensor2Label1.Enabled = False
            Sensor2Label2.Enabled = False
            Sensor2Use.Enabled = False
            Sensor2TempLimit.Enabled = False
            Sensor2TempLabel.Enabled = False
            GridBoxB1.Enabled = False
            GridBoxB2.Enabled = False
            GridBoxB3.Enabled = False
            GridBoxB4.Enabled = False
            GridBoxB5.Enabled = False
            GridBoxB6.Enabled = False
            GridBoxB7.Enabled = False
            GridBoxB8.Enabled = False
            frmPlot.Temperature.Channel(1).Visible = False
            frmPlot.Temperature.Channel(1).VisibleInLegend = False
            If OKToWrite = True Then
                DisableTemp(1)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for grid row C. The indexes are TemperatureDB(3), Temperature channel 2 and
    ''' ReenableTemp(2)/DisableTemp(2).
    ''' </summary>
    Private Sub Sensor3Enable_CheckedChanged(ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles Sensor3Enable.CheckedChanged

        If Sensor3Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Sensor3Label1.Enabled = True
            Sensor3Label2.Enabled = True
            Sensor3Use.Enabled = True
            Sensor3TempLimit.Enabled = True
            Sensor3TempLabel.Enabled = True
            ' Row-C cells need both a checked controller and TemperatureDB(3).Response.
            If FC1Enable.Checked = True And TemperatureDB(3).Response = True Then
                GridBoxC1.Enabled = True
            End If
            If FC2Enable.Checked = True And TemperatureDB(3).Response Then
                GridBoxC2.Enabled = True
            End If
            If FC3Enable.Checked = True And TemperatureDB(3).Response Then
                GridBoxC3.Enabled = True
            End If
            If FC4Enable.Checked = True And TemperatureDB(3).Response Then
                GridBoxC4.Enabled = True
            End If
            If FC5Enable.Checked = True And TemperatureDB(3).Response Then
                GridBoxC5.Enabled = True
            End If
            If FC6Enable.Checked = True And TemperatureDB(3).Response Then
                GridBoxC6.Enabled = True
            End If
            If FC7Enable.Checked = True And TemperatureDB(3).Response Then
                GridBoxC7.Enabled = True
            End If
            If FC8Enable.Checked = True And TemperatureDB(3).Response Then
                GridBoxC8.Enabled = True
            End If
            ' Channel 2 and its legend entry become visible only when TemperatureDB(3).Response is
            ' set.
            If TemperatureDB(3).Response Then
                frmPlot.Temperature.Channel(2).Visible = True
            End If
            If TemperatureDB(3).Response Then
                frmPlot.Temperature.Channel(2).VisibleInLegend = True
            End If
            ' ReenableTemp(2) is called only while OKToWrite is True.
            If OKToWrite = True Then
                ReenableTemp(2)
            End If
        ElseIf Sensor3Enable.Checked = False Then
            ' All eight row-C cells are disabled and channel 2 is hidden when sensor 3 is
            ' unchecked.
            Sensor3Label1.Enabled = False
            Sensor3Label2.Enabled = False
            Sensor3Use.Enabled = False
            Sensor3TempLimit.Enabled = False
            Sensor3TempLabel.Enabled = False
            GridBoxC1.Enabled = False
            GridBoxC2.Enabled = False
            GridBoxC3.Enabled = False
            GridBoxC4.Enabled = False
            GridBoxC5.Enabled = False
            GridBoxC6.Enabled = False
            GridBoxC7.Enabled = False
            GridBoxC8.Enabled = False
            frmPlot.Temperature.Channel(2).Visible = False
            frmPlot.Temperature.Channel(2).VisibleInLegend = False
            If OKToWrite = True Then
                DisableTemp(2)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for grid row D. The indexes are TemperatureDB(4), Temperature channel 3 and
    ''' ReenableTemp(3)/DisableTemp(3).
    ''' </summary>
    Private Sub Sensor4Enable_CheckedChanged(ByVal sender As System.Object, _
          ByVal e As System.EventArgs) Handles Sensor4Enable.CheckedChanged

        If Sensor4Enable.Checked = True Then 'enable textboxes, show resposnse on grid and plot
            Sensor4Label1.Enabled = True
            Sensor4Label2.Enabled = True
            Sensor4Use.Enabled = True
            Sensor4TempLimit.Enabled = True
            Sensor4TempLabel.Enabled = True
            ' Row-D cells need both a checked controller and TemperatureDB(4).Response.
            If FC1Enable.Checked = True And TemperatureDB(4).Response = True Then
                GridBoxD1.Enabled = True
            End If
            If FC2Enable.Checked = True And TemperatureDB(4).Response Then
                GridBoxD2.Enabled = True
            End If
            If FC3Enable.Checked = True And TemperatureDB(4).Response Then
                GridBoxD3.Enabled = True
            End If
            If FC4Enable.Checked = True And TemperatureDB(4).Response Then
                GridBoxD4.Enabled = True
            End If
            If FC5Enable.Checked = True And TemperatureDB(4).Response Then
                GridBoxD5.Enabled = True
            End If
            If FC6Enable.Checked = True And TemperatureDB(4).Response Then
                GridBoxD6.Enabled = True
            End If
            If FC7Enable.Checked = True And TemperatureDB(4).Response Then
                GridBoxD7.Enabled = True
            End If
            If FC8Enable.Checked = True And TemperatureDB(4).Response Then
                GridBoxD8.Enabled = True
            End If
            ' Channel 3 and its legend entry are shown only when TemperatureDB(4).Response is set.
            If TemperatureDB(4).Response Then
                frmPlot.Temperature.Channel(3).Visible = True
            End If
            If TemperatureDB(4).Response Then
                frmPlot.Temperature.Channel(3).VisibleInLegend = True
            End If
            ' ReenableTemp(3) is called only while OKToWrite is True.
            If OKToWrite = True Then
                ReenableTemp(3)
            End If
        ElseIf Sensor4Enable.Checked = False Then
            ' Unchecking sensor 4 disables its inputs and all eight row-D cells, and hides channel
            ' 3.
            Sensor4Label1.Enabled = False
            Sensor4Label2.Enabled = False
            Sensor4Use.Enabled = False
            Sensor4TempLimit.Enabled = False
            Sensor4TempLabel.Enabled = False
            GridBoxD1.Enabled = False
            GridBoxD2.Enabled = False
            GridBoxD3.Enabled = False
            GridBoxD4.Enabled = False
            GridBoxD5.Enabled = False
            GridBoxD6.Enabled = False
            GridBoxD7.Enabled = False
            GridBoxD8.Enabled = False
            frmPlot.Temperature.Channel(3).Visible = False
            frmPlot.Temperature.Channel(3).VisibleInLegend = False
            If OKToWrite = True Then
                ' DisableTemp(3) uses the same index that ReenableTemp(3) gets when the box is
                ' checked.
                DisableTemp(3)
            End If
        End If
    End Sub

#End Region

End Class
