''' <summary>
''' Shows live charger readings on gauges, labels and three indicator lights, and takes over status
''' updates from the main form while it is visible. Each time the form is shown or activated, one
''' handler sizes every gauge scale to the charger's voltage option and wattage and writes the
''' latest readings. It then hides the main tab panel, stops the main form's poll and receive timers
''' and starts tmrUpdate. Each tmrUpdate tick unpacks a received status packet into the shared
''' readings, refreshes the display, shows or hides the lost-link form, and calls ReadStatus.
''' Closing stops tmrUpdate, restarts the main poll timer, re-enables the main menus and tab, and
''' hides this form.
''' </summary>
Public Class frmGauges

    ''' <summary>
    ''' Puts the main form back in charge: tmrUpdate is stopped before tmrPoll is restarted, so this
    ''' form stops handling packets before main polling resumes.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Unchecks the View Gauges menu item so the menu no longer shows the gauges view as open.
        frmMain.mnuViewGauges.Checked = False
        frmMain.tabDPC.Visible = True
        Me.tmrUpdate.Enabled = False
        frmMain.tmrPoll.Enabled = True

        ' Only tmrUpdate ticks show or hide the lost-link form, and that timer is now stopped, so
        ' the form is hidden here or it would stay up after the gauges close.
        frmLostGenCom.Hide()

        ' Turns the setup, calibrate, test and event log menus back on now that the gauges view is
        ' gone.
        frmMain.mnuSetup.Enabled = True
        frmMain.mnuCalibrate.Enabled = True
        frmMain.mnuTest.Enabled = True
        frmMain.mnuViewEventLog.Enabled = True

        ' Hide keeps this instance and its gauge settings, and the next showing raises
        ' VisibleChanged, which reruns the setup handler.
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Runs on both Activated and VisibleChanged, so the setup repeats whenever the form regains
    ''' focus as well as when it is shown. Each run stops the main form's timers again.
    ''' </summary>
    Private Sub frmGauges_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.VisibleChanged
        ' VisibleChanged also fires when the form is hidden, and nothing should be set up or
        ' started then.
        If Not Visible Then Return

        ' ChargerOptions is a bit set; a nonzero And with the 24-volt bit selects this branch. Its
        ' battery and generator-volt scales are double the 12-volt ones in the Else branch.
        If ChargerOptions And COpts.Charger24Volts Then
            ' Maximum is raised before Minimum here, and the 12-volt branch lowers Minimum first.
            ' This keeps Minimum below Maximum at every step when switching between ranges. For
            ' example, going from 8–16 to 16–32 never passes through a 16–16 scale.
            Me.gaugeBattery.LinearGauges("Default").Scales("Default").Maximum = 32
            Me.gaugeBattery.LinearGauges("Default").Scales("Default").Minimum = 16

            ' Only the outer ends of the Low and High bands follow the scale here. The inner
            ' boundaries come from the voltage setpoints in tmrUpdate_Tick.
            Me.gaugeBattery.LinearGauges("Default").Ranges("Low").StartValue = 16
            Me.gaugeBattery.LinearGauges("Default").Ranges("High").EndValue = 32

            Me.gaugeGenVolts.CircularGauges("Default").Scales("Default").Maximum = 40
            ' This amps maximum is a fallback that any matching wattage block overwrites. If
            ' ChargerWatts is none of 2, 5, 10, 20 … 100, the RPM and watts scales keep whatever
            ' values they already had.
            Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 2
            ' Each wattage block sets the RPM scale top, its red band and the amps and watts scale
            ' tops. The red band usually starts at three quarters of the scale, for example 3750
            ' of 5000.
            If ChargerWatts = 2 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3750
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 5000

                ' At 24 volts each amps maximum is half the 12-volt figure for the same wattage
                ' (0.2 here against 0.4), while the watts maximum is the same in both branches.
                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 0.2
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 2.5
            End If
            If ChargerWatts = 5 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3750
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 5000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 0.4
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 7
            End If
            If ChargerWatts = 10 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3750
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 5000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 0.75
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 16

            End If
            If ChargerWatts = 20 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3750
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 5000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 1.5
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 32
            End If
            If ChargerWatts = 30 Then
                ' From 30 W upward the 24-volt RPM scale rises to 6000, with red from 4500.
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 4500
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 2.5
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 40
            End If

            If ChargerWatts = 40 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 4500
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 3.5
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 50
            End If
            If ChargerWatts = 50 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 4500
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 4
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 65
            End If
            If ChargerWatts = 60 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 4500
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 5
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 80
            End If
            If ChargerWatts = 70 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                ' From 70 W the red band narrows to start at 5000, about 83% of the 6000 scale
                ' rather than 75%.
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 6
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 90
            End If
            If ChargerWatts = 80 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 6
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 100
            End If
            If ChargerWatts = 90 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 7
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 110
            End If
            If ChargerWatts = 100 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 8
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 130
            End If
        Else
            ' Sets up the 12-volt battery scale, 8 to 16 V, with the band ends matched to it.
            Me.gaugeBattery.LinearGauges("Default").Scales("Default").Minimum = 8
            Me.gaugeBattery.LinearGauges("Default").Scales("Default").Maximum = 16

            Me.gaugeBattery.LinearGauges("Default").Ranges("Low").StartValue = 8
            Me.gaugeBattery.LinearGauges("Default").Ranges("High").EndValue = 16

            Me.gaugeGenVolts.CircularGauges("Default").Scales("Default").Maximum = 20
            ' This amps maximum is a fallback that any matching wattage below overwrites.
            Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 3

            ' The 12-volt RPM scale steps up with wattage: 3000 up to 20 W, 4000 for 30–50 W, 5000
            ' for 60–70 W and 6000 from 80 W. Red starts at 75% of the scale except at 90 and 100
            ' W, where it starts at 5000.
            If ChargerWatts = 2 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 3000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 2250
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 3000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 0.4
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 2.5
            End If
            If ChargerWatts = 5 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 3000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 2250
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 3000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 0.8
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 7
            End If
            If ChargerWatts = 10 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 3000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 2250
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 3000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 1.5
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 16

            End If
            If ChargerWatts = 20 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 3000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 2250
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 3000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 3
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 32
            End If
            If ChargerWatts = 30 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 4000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 4000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 5
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 40
            End If

            If ChargerWatts = 40 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 4000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 4000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 7
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 50
            End If
            If ChargerWatts = 50 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 4000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 4000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 8
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 65
            End If
            If ChargerWatts = 60 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3750
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 5000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 10
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 80
            End If
            If ChargerWatts = 70 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 3750
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 5000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 12
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 90
            End If
            If ChargerWatts = 80 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 4500
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 12
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 100
            End If
            If ChargerWatts = 90 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 14
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 110
            End If
            If ChargerWatts = 100 Then
                Me.gaugeRPM.CircularGauges("Default").Scales("Default").Maximum = 6000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").StartValue = 5000
                Me.gaugeRPM.CircularGauges("Default").Ranges("Red").EndValue = 6000

                Me.gaugeGenAmps.CircularGauges("Default").Scales("Default").Maximum = 16
                Me.gaugeGenWatts.CircularGauges("Default").Scales("Default").Maximum = 130
            End If

        End If


        ' Writes the last known readings right away, so the gauges are not blank or stale until
        ' the first tick delivers a packet.
        Me.gaugeRPM.CircularGauges("Default").Pointers("Default").Value = RPM

        ' For example, 13.456 is shown as "13.46 V".
        Me.lblBatVolts.Text = Format(BatteryVolts, "#0.00 V")
        If (ChargerOptions And COpts.CelciusEnable) Then
            ' The temperature is rounded to a whole number. The unit letter depends only on the
            ' Celsius option bit, and the value is shown as it was stored.
            Me.lblBatTemp.Text = Format(BatteryTemperature, "##0") + Convert.ToChar(&HB0) + "C"
        Else
            Me.lblBatTemp.Text = Format(BatteryTemperature, "##0") + Convert.ToChar(&HB0) + "F"
        End If


        ' SetpointCurrent and ChargeCurrent are divided by 1000 to fit the amps scale. The Default
        ' band marks ±5% around the setpoint: a setpoint of 2000 gives a band from 1.9 to 2.1.
        Me.gaugeGenAmps.CircularGauges("Default").Ranges("Default").StartValue = (SetpointCurrent / 1000) * 0.95
        Me.gaugeGenAmps.CircularGauges("Default").Ranges("Default").EndValue = (SetpointCurrent / 1000) * 1.05

        Me.gaugeBattery.LinearGauges("Default").Pointers("Default").Value = BatteryVolts
        Me.gaugeGenVolts.CircularGauges("Default").Pointers("Default").Value = GeneratorVolts
        Me.gaugeGenAmps.CircularGauges("Default").Pointers("Default").Value = ChargeCurrent / 1000
        Me.gaugeGenWatts.CircularGauges("Default").Pointers("Default").Value = Watts

        ' Hides the main form's tab panel while the gauges are showing; cmdClose_Click makes it
        ' visible again.
        frmMain.tabDPC.Visible = False

        frmMain.tmrPoll.Enabled = False             ' just send one packet
        frmMain.tmrReceive.Enabled = False       ' Don't know if were getting the status packet ???
        tmrUpdate.Enabled = True                ' fire on the status packet only

    End Sub

    ''' <summary>
    ''' Left empty: all setup lives in the Activated/VisibleChanged handler, which reruns on every
    ''' showing, while Load runs only once per instance.
    ''' </summary>
    Private Sub frmGauges_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Runs while the form is visible. It refreshes the display only when a status packet is
    ''' waiting, but it always checks the lost-link alarm and calls ReadStatus.
    ''' </summary>
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' Both tests must pass: DataStatus must be 1 and the buffer must start with the status
        ' code. Any other packet is skipped for display purposes.
        If DataStatus = 1 Then
            If RecvBuffer(0) = &H40 Then        'If this is a status packet
                UnPackStatus()

                'Have to update these here because the get changed by the unpack staus
                gaugeBattery.LinearGauges("Default").Ranges("Low").EndValue = SetpointVoltsLow
                ' Low ends and High starts on the same setpoints that bound Good, so the three
                ' bands meet without gaps. For example, setpoints of 12.0 and 14.4 on the 12-volt
                ' scale give Low 8–12, Good 12–14.4 and High 14.4–16.
                gaugeBattery.LinearGauges("Default").Ranges("Good").StartValue = SetpointVoltsLow
                gaugeBattery.LinearGauges("Default").Ranges("Good").EndValue = SetpointVoltsCharged
                gaugeBattery.LinearGauges("Default").Ranges("High").StartValue = SetpointVoltsCharged

                ' The same readings as in the setup handler, now refreshed from the packet just
                ' unpacked.
                gaugeRPM.CircularGauges("Default").Pointers("Default").Value = RPM

                lblBatVolts.Text = Format(BatteryVolts, "#0.00 V")
                If (ChargerOptions And COpts.CelciusEnable) Then
                    lblBatTemp.Text = Format(BatteryTemperature, "##0") + Convert.ToChar(&HB0) + "C"
                Else
                    lblBatTemp.Text = Format(BatteryTemperature, "##0") + Convert.ToChar(&HB0) + "F"
                End If


                gaugeBattery.LinearGauges("Default").Pointers("Default").Value = BatteryVolts
                gaugeGenVolts.CircularGauges("Default").Pointers("Default").Value = GeneratorVolts
                gaugeGenAmps.CircularGauges("Default").Pointers("Default").Value = ChargeCurrent / 1000
                gaugeGenWatts.CircularGauges("Default").Pointers("Default").Value = Watts

                ' The setpoint band is recomputed on each packet because UnPackStatus may change
                ' SetpointCurrent.
                gaugeGenAmps.CircularGauges("Default").Ranges("Default").StartValue = (SetpointCurrent / 1000) * 0.95
                gaugeGenAmps.CircularGauges("Default").Ranges("Default").EndValue = (SetpointCurrent / 1000) * 1.05

                ' Exactly one LED is lit red, chosen by priority: the charger-disabled status bit
                ' first, then the switch-disabled alarm (also shown as Disabled), then the
                ' charging bit, and Standby otherwise.
                If ChargerStatus And CStats.StatusChargerDisabled Then     ' Is it on
                    ledStandby.BackColor = Color.White
                    ledCharging.BackColor = Color.White
                    ledDisabled.BackColor = Color.Red
                Else
                    If (AlarmState And Alarms.Alarm4SWDisabled) Then
                        ledStandby.BackColor = Color.White
                        ledCharging.BackColor = Color.White
                        ledDisabled.BackColor = Color.Red
                    Else
                        If ChargerStatus And CStats.StatusCharging Then
                            ledStandby.BackColor = Color.White
                            ledCharging.BackColor = Color.Red
                            ledDisabled.BackColor = Color.White
                        Else
                            ledStandby.BackColor = Color.Red
                            ledCharging.BackColor = Color.White
                            ledDisabled.BackColor = Color.White
                        End If
                    End If
                End If
            End If
        End If

        ' This check sits outside the packet test, so it runs on every tick and uses whatever
        ' AlarmState is current, even when no new packet arrived.
        If AlarmState And Alarms.AlarmLostGenLink Then
            frmLostGenCom.Show()
        Else
            frmLostGenCom.Hide()
        End If

        ' ReadStatus is called at the end of every tick, whether or not a status packet was
        ' processed on this tick.
        ReadStatus()

    End Sub

End Class
