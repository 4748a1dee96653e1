' Refreshes the main window from shared fields and routes menu and link clicks to other forms.
' BuildSettings, BuildID, BuildRetryStatus and BuildStatus format fields that are filled outside
' these methods into label text, check images and background colors, so they show whatever values
' were last stored. Alarm enable bits and alarm states are drawn onto two sets of indicators at
' once, the lbl strip and the Legacy controls, so both layouts stay in step. The port and connect
' handlers stop or start tmrPoll and tmrReceive and reset PollSequence to 1 before polling
' resumes. Most other handlers only open a form, some modal and some modeless, a few of them
' behind a confirmation box.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Shows the configuration words on screen: battery type and the ESD option from ChargerOptions
    ''' bits, both alarm enable masks as check images, and AlarmState and ChargerStatus as
    ''' background colors. Each control is set in both branches, so calling this again after any
    ''' change fully redraws it and leaves no stale image or color behind.
    ''' </summary>
    Public Sub BuildSettings()

        'build charger options
        If (ChargerOptions And COpts.Charger24Volts) <> 0 Then
            ' Only the 24-volt bit is tested, so any value without it, zero included, is shown as
            ' 12 volt.
            lblBatteryType.Text = "24 Volt Lead Acid"
        Else
            lblBatteryType.Text = "12 Volt Lead Acid"
        End If
        ' "#0" rounds to a whole number with no leading zeros, so 37.6 shows as "38% of
        ' Discharge".
        lblPercentDischarge.Text = Format(PercentDischarge, "#0") + "% of Discharge"
        If (ChargerOptions And COpts.ESDenable) <> 0 Then
            lblESDenable.Text = "Enabled"
        Else
            lblESDenable.Text = "Disabled"
        End If

        'alarm enable strip, alarm 1 on left, alarm 2 on right, yuk.
        'set checkbox colors
        'bit 0
        If (Alarm1Enable And AlEnB.AlEnBit0) <> 0 Then
            ' Each enable bit drives a lblA1 image and, for most bits, a Legacy control too. The
            ' Legacy numbers do not follow bit order (bit 1 feeds Legacy6A, bit 7 feeds Legacy4A),
            ' so changing one pairing means checking the whole table.
            lblA1B0.Image = My.Resources.check6x6
            Legacy1A.Image = My.Resources.check6x6
        Else
            lblA1B0.Image = My.Resources.unchecked6x6
            Legacy1A.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit1) <> 0 Then
            lblA1B1.Image = My.Resources.check6x6
            Legacy6A.Image = My.Resources.check6x6
        Else
            lblA1B1.Image = My.Resources.unchecked6x6
            Legacy6A.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit2) <> 0 Then
            lblA1B2.Image = My.Resources.check6x6
            Legacy2A.Image = My.Resources.check6x6
        Else
            lblA1B2.Image = My.Resources.unchecked6x6
            Legacy2A.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit3) <> 0 Then
            lblA1B3.Image = My.Resources.check6x6
            Legacy3A.Image = My.Resources.check6x6
        Else
            lblA1B3.Image = My.Resources.unchecked6x6
            Legacy3A.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit4) <> 0 Then
            lblA1B4.Image = My.Resources.check6x6
            Legacy7A.Image = My.Resources.check6x6
        Else
            lblA1B4.Image = My.Resources.unchecked6x6
            Legacy7A.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit5) <> 0 Then
            lblA1B5.Image = My.Resources.check6x6
            Legacy8A.Image = My.Resources.check6x6
        Else
            lblA1B5.Image = My.Resources.unchecked6x6
            Legacy8A.Image = My.Resources.unchecked6x6
        End If
        ' Bit 6 has no Legacy counterpart, so only the new strip shows it; the same holds for bit
        ' 9 below.
        If (Alarm1Enable And AlEnB.AlEnBit6) <> 0 Then
            lblA1B6.Image = My.Resources.check6x6
        Else
            lblA1B6.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit7) <> 0 Then
            lblA1B7.Image = My.Resources.check6x6
            Legacy4A.Image = My.Resources.check6x6
        Else
            lblA1B7.Image = My.Resources.unchecked6x6
            Legacy4A.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit8) <> 0 Then
            lblA1B8.Image = My.Resources.check6x6
            Legacy5A.Image = My.Resources.check6x6
        Else
            lblA1B8.Image = My.Resources.unchecked6x6
            Legacy5A.Image = My.Resources.unchecked6x6
        End If

        If (Alarm1Enable And AlEnB.AlEnBit9) <> 0 Then
            lblA1B9.Image = My.Resources.check6x6
        Else
            lblA1B9.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit10) <> 0 Then
            lblA1B10.Image = My.Resources.check6x6
            Legacy9A.Image = My.Resources.check6x6
        Else
            lblA1B10.Image = My.Resources.unchecked6x6
            Legacy9A.Image = My.Resources.unchecked6x6
        End If
        If (Alarm1Enable And AlEnB.AlEnBit11) <> 0 Then
            lblA1B11.Image = My.Resources.check6x6
            Legacy10A.Image = My.Resources.check6x6
        Else
            lblA1B11.Image = My.Resources.unchecked6x6
            Legacy10A.Image = My.Resources.unchecked6x6
        End If

        '2nd byte
        If (Alarm2Enable And AlEnB.AlEnBit0) <> 0 Then
            ' Alarm2Enable is tested with the same AlEnB masks as Alarm1Enable, so bit N of either
            ' word lands in the same column of its row, with B-suffixed Legacy controls in place
            ' of the A ones.
            lblA2B0.Image = My.Resources.check6x6
            Legacy1B.Image = My.Resources.check6x6
        Else
            lblA2B0.Image = My.Resources.unchecked6x6
            Legacy1B.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit1) <> 0 Then
            lblA2B1.Image = My.Resources.check6x6
            Legacy6B.Image = My.Resources.check6x6
        Else
            lblA2B1.Image = My.Resources.unchecked6x6
            Legacy6B.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit2) <> 0 Then
            lblA2B2.Image = My.Resources.check6x6
            Legacy2B.Image = My.Resources.check6x6
        Else
            lblA2B2.Image = My.Resources.unchecked6x6
            Legacy2B.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit3) <> 0 Then
            lblA2B3.Image = My.Resources.check6x6
            Legacy3B.Image = My.Resources.check6x6
        Else
            lblA2B3.Image = My.Resources.unchecked6x6
            Legacy3B.Image = My.Resources.unchecked6x6
        End If

        If (Alarm2Enable And AlEnB.AlEnBit4) <> 0 Then
            lblA2B4.Image = My.Resources.check6x6
            Legacy7B.Image = My.Resources.check6x6
        Else
            lblA2B4.Image = My.Resources.unchecked6x6
            Legacy7B.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit5) <> 0 Then
            lblA2B5.Image = My.Resources.check6x6
            Legacy8B.Image = My.Resources.check6x6
        Else
            lblA2B5.Image = My.Resources.unchecked6x6
            Legacy8B.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit6) <> 0 Then
            lblA2B6.Image = My.Resources.check6x6
        Else
            lblA2B6.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit7) <> 0 Then
            lblA2B7.Image = My.Resources.check6x6
            Legacy4B.Image = My.Resources.check6x6
        Else
            lblA2B7.Image = My.Resources.unchecked6x6
            Legacy4B.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit8) <> 0 Then
            lblA2B8.Image = My.Resources.check6x6
            Legacy5B.Image = My.Resources.check6x6
        Else
            lblA2B8.Image = My.Resources.unchecked6x6
            Legacy5B.Image = My.Resources.unchecked6x6
        End If

        If (Alarm2Enable And AlEnB.AlEnBit9) <> 0 Then
            lblA2B9.Image = My.Resources.check6x6
        Else
            lblA2B9.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit10) <> 0 Then
            lblA2B10.Image = My.Resources.check6x6
            Legacy9B.Image = My.Resources.check6x6
        Else
            lblA2B10.Image = My.Resources.unchecked6x6
            Legacy9B.Image = My.Resources.unchecked6x6
        End If
        If (Alarm2Enable And AlEnB.AlEnBit11) <> 0 Then
            lblA2B11.Image = My.Resources.check6x6
            Legacy10B.Image = My.Resources.check6x6
        Else
            lblA2B11.Image = My.Resources.unchecked6x6
            Legacy10B.Image = My.Resources.unchecked6x6
        End If


        'build alarm status colors
        If (AlarmState And Alarms.AlarmLostGenLink) <> 0 Then
            ' Alarm colors fall into two groups: LightCoral for the states tested first and Yellow
            ' for the later ones. A clear bit returns the control to White, so a cleared alarm
            ' leaves no color behind.
            lblAC1.BackColor = Color.LightCoral
            Legacy1C.BackColor = Color.LightCoral
        Else
            lblAC1.BackColor = Color.White
            Legacy1C.BackColor = Color.White
        End If
        '8 = 2v
        If (AlarmState And Alarms.AlarmNoRPM) <> 0 Then
            ' NoRPM is checked before StatusSetpointRest, so when both are set the control shows
            ' LightCoral; Yellow appears only for setpoint rest without that alarm.
            lblAC4.BackColor = Color.LightCoral
            Legacy3C.BackColor = Color.LightCoral
        ElseIf (ChargerStatus And CStats.StatusSetpointRest) <> 0 Then
            lblAC4.BackColor = Color.Yellow
            Legacy3C.BackColor = Color.Yellow
        Else
            lblAC4.BackColor = Color.White
            Legacy3C.BackColor = Color.White
        End If
        'a
        If (AlarmState And Alarms.AlarmValveFailed) <> 0 Then
            lblAC8.BackColor = Color.LightCoral
            Legacy4C.BackColor = Color.LightCoral
        Else
            lblAC8.BackColor = Color.White
            Legacy4C.BackColor = Color.White
        End If
        '9
        If (AlarmState And Alarms.AlarmOverRev) <> 0 Then
            lblAC9.BackColor = Color.LightCoral
            Legacy5C.BackColor = Color.LightCoral
        Else
            lblAC9.BackColor = Color.White
            Legacy5C.BackColor = Color.White
        End If
        'c
        If (AlarmState And Alarms.AlarmRPMSensor) <> 0 Then
            lblAC6.BackColor = Color.LightCoral
            Legacy8C.BackColor = Color.LightCoral
        Else
            lblAC6.BackColor = Color.White
            Legacy8C.BackColor = Color.White
        End If
        'd
        If (AlarmState And Alarms.AlarmValveSensor) <> 0 Then
            ' ValveSensor has no Legacy control, so only lblAC7 reflects it.
            lblAC7.BackColor = Color.LightCoral
        Else
            lblAC7.BackColor = Color.White
        End If

        '2 = 2v
        If (AlarmState And Alarms.Alarm4SWDisabled) <> 0 Then
            lblAC2.BackColor = Color.Yellow
            Legacy6C.BackColor = Color.Yellow
        Else
            lblAC2.BackColor = Color.White
            Legacy6C.BackColor = Color.White
        End If
        '5 = 2v
        If (AlarmState And Alarms.AlarmMaxPower) <> 0 Then
            lblAC5.BackColor = Color.Yellow
            Legacy7C.BackColor = Color.Yellow
        Else
            lblAC5.BackColor = Color.White
            Legacy7C.BackColor = Color.White
        End If
        '3 = 2v
        If (AlarmState And Alarms.AlarmESDInput) <> 0 Then
            lblAC3.BackColor = Color.Yellow
            Legacy2C.BackColor = Color.Yellow
        Else
            lblAC3.BackColor = Color.White
            Legacy2C.BackColor = Color.White
        End If
        'b
        If (AlarmState And Alarms.AlarmServiceDue) <> 0 Then
            lblAC11.BackColor = Color.Yellow
            Legacy9C.BackColor = Color.Yellow
        Else
            lblAC11.BackColor = Color.White
            Legacy9C.BackColor = Color.White
        End If
        'c
        If (AlarmState And Alarms.AlarmTempSensor) <> 0 Then
            lblAC12.BackColor = Color.Yellow
            Legacy10C.BackColor = Color.Yellow
        Else
            lblAC12.BackColor = Color.White
            Legacy10C.BackColor = Color.White
        End If

        ' FullCharge also appears only on the new strip.
        If (AlarmState And Alarms.AlarmFullCharge) <> 0 Then
            lblAC10.BackColor = Color.Yellow
        Else
            lblAC10.BackColor = Color.White
        End If

        ' The clock labels come from BytesToDate and BytesToTime and are refreshed on every call
        ' together with the rest of the settings.
        lblClockDate.Text = BytesToDate()
        lblClockTime.Text = BytesToTime()

    End Sub

    ''' <summary>
    ''' Copies identity fields straight into labels. Str puts a leading space before non-negative
    ''' numbers, so a HardRev of 3 shows as " 3".
    ''' </summary>
    Public Sub BuildID()
        lblTag.Text = TagName
        lblControllerType.Text = ControllerType
        lblHardRev.Text = Str(HardRev)
        lblSoftRev.Text = Str(SoftRev)
        lblCalDate.Text = CalDate
        lblGenType.Text = GenType
        lblGenHardRev.Text = GenHardRev
        lblGenSoftRev.Text = GenSoftRev
    End Sub

    ''' <summary>
    ''' Shows the retry countdown and how many retries have been used against the limit.
    ''' </summary>
    Public Sub BuildRetryStatus()
        Dim strRetryTimer As String
        ' The all-ones 32-bit value is rewritten to zero in the shared field itself, not only on
        ' screen, before Long2HMS formats it.
        If FullNoRPM_RetryCountDown = &HFFFFFFFFL Then FullNoRPM_RetryCountDown = 0
        strRetryTimer = Long2HMS(FullNoRPM_RetryCountDown)
        lblRetryTimer.Text = strRetryTimer
        ' With a count of 2 and a limit of 5 this shows "2/5"; "##0" keeps a single 0 when the
        ' count is zero.
        lblRetryTimes.Text = Format(FullNoRPM_RetryCount, "##0") + "/" + Format(FullNoRPM_RetryLimit, "##0")
    End Sub

    ''' <summary>
    ''' Live readings are redrawn only while UpdateStatsFlag is set. The time, service, ESD, mode
    ''' and alarm text below it is rebuilt on every call.
    ''' </summary>
    Public Sub BuildStatus()
        Dim strChargeTime, strDischargeTime, strRuntime As String

        If UpdateStatsFlag Then
            lblGenStatus.Text = Str(GeneratorStatus)
            lblBatVolts.Text = Format(BatteryVolts, "#0.00")
            lblBatTemp.Text = Format(BatteryTemperature, "##0")
            ' The option bits are And-ed and the result converted to Boolean, so any nonzero
            ' result selects Celsius; Convert.ToChar(176) is the degree sign.
            If ChargerOptions And COpts.CelciusEnable Then
                lblBatTempUnits.Text = Convert.ToChar(176) + "C"
            Else
                lblBatTempUnits.Text = Convert.ToChar(176) + "F"
            End If
            lblSetpointFull.Text = Format(SetpointVoltsCharged, "#0.00 V")
            lblSetpointLow.Text = Format(SetpointVoltsLow, "#0.00 V")
            ' When ChargeCurrent is 50 or less, the generator volts, current and watts all display
            ' as zeros, whatever GeneratorVolts and Watts hold.
            If ChargeCurrent > 50 Then
                lblGenVolts.Text = Format(GeneratorVolts, "#0.00")
                lblChargeCurrent.Text = Format(ChargeCurrent, "####0")
                lblWatts.Text = Format(Watts, "##0.0")
            Else
                lblGenVolts.Text = "0.00"
                lblChargeCurrent.Text = "0.00"
                lblWatts.Text = "0.0"
            End If
            ' SetpointCurrent carries an mA suffix, so 1500 shows as "1500 mA".
            lblSetpointCurrent.Text = Format(SetpointCurrent, "####0 mA")
            lblRPM.Text = Format(RPM, "#####0")
            linkEventCount.Text = Str(NewEvents) + " New Events"
            ' Clearing the flag makes later calls skip the block above until the flag is set
            ' again.
            UpdateStatsFlag = 0
        End If

        'generate next line
        Dim lngTime As Long = AverageChargeTime
        ' A negative average is shown as "Unknown"; zero and positive values go through Long2HMS.
        If lngTime < 0 Then
            lblChargeTime.Text = "Unknown"
        Else
            strChargeTime = Long2HMS(AverageChargeTime)
            lblChargeTime.Text = strChargeTime
        End If

        lngTime = AverageDischargeTime
        If lngTime < 0 Then
            lblDischargeTime.Text = "Unknown"
        Else
            strDischargeTime = Long2HMS(AverageDischargeTime)
            lblDischargeTime.Text = strDischargeTime
        End If

        'generate next line
        If lblChargeTime.Text = "Unknown" Or lblDischargeTime.Text = "Unknown" Then
            ' The total is decided from the label text just set, so it is Unknown whenever either
            ' half is. Otherwise the two averages are added first, so 3600 and 1800 give
            ' Long2HMS(5400).
            lblTotalCycleTime.Text = "Unknown"
        Else
            strDischargeTime = Long2HMS(AverageChargeTime + AverageDischargeTime)
            lblTotalCycleTime.Text = strDischargeTime
        End If

        strRuntime = Long2HMS(TotalRunTime)
        lblRunTime.Text = strRuntime

        ' The divisors treat RunTillServiceDue as seconds. Below 3540 it shows in minutes, so 1800
        ' gives "30 minutes" and 3539 rounds to "59 minutes". From 3540 on it switches to hours,
        ' so 3540 rounds up to "1 hours" and 7200 gives "2 hours".
        If (RunTillServiceDue < 3540) Then
            lblServiceDue.Text = Format((RunTillServiceDue / 60), "##0 minutes")
        Else
            lblServiceDue.Text = Format((RunTillServiceDue / 3600), "#,###,##0 hours")
        End If

        ' The ESD text has three states: gray when the option is off, whatever AlarmESDInput
        ' holds; red "IN SHUTDOWN" when it is enabled and the input alarm is set; black otherwise.
        If (ChargerOptions And COpts.ESDenable) <> 0 Then
            If (AlarmState And Alarms.AlarmESDInput) <> 0 Then
                lblESD.ForeColor = Color.Red
                lblESD.Text = "IN SHUTDOWN"
            Else
                lblESD.ForeColor = Color.Black
                lblESD.Text = "Run Enabled"
            End If
        Else
            lblESD.ForeColor = Color.Gray
            lblESD.Text = "Disabled in Configuration"
        End If

        ' The checks run in priority order, so a disabled charger shows "Disabled" even when the
        ' software-disabled or charging bits are also set.
        If (ChargerStatus And CStats.StatusChargerDisabled) <> 0 Then
            lblMode.Text = "Disabled"
        ElseIf (AlarmState And Alarms.Alarm4SWDisabled) <> 0 Then
            lblMode.Text = "Disabled (SW)"
        ElseIf (ChargerStatus And CStats.StatusCharging) <> 0 Then
            lblMode.Text = "Charging"
        Else
            lblMode.Text = "Standby"
        End If

        ' This test runs after the mode text is chosen and overwrites it, so "Wait to Retry" wins
        ' over every mode above. It also shows or hides the retry labels that BuildRetryStatus
        ' fills.
        If (ChargerStatus And CStats.StatusRetry) <> 0 Then
            lblMode.ForeColor = Color.Red
            lblMode.Text = "Wait to Retry"
            lblRetryTimer.Visible = True
            lblRetryTimes.Visible = True
        Else
            lblMode.ForeColor = Color.Black
            lblRetryTimer.Visible = False
            lblRetryTimes.Visible = False
        End If

        ' Each alarm line reports only states that are both active and enabled for it. With
        ' AlarmState &H9 and Alarm1Enable &H8, Alarm1 becomes &H8, while lblAllAlarms still lists
        ' every active state.
        Alarm1 = AlarmState And Alarm1Enable
        lblAlarm1.Text = AlarmCode2String(Alarm1)
        Alarm2 = AlarmState And Alarm2Enable
        lblAlarm2.Text = AlarmCode2String(Alarm2)
        lblAllAlarms.Text = AlarmCode2String(AlarmState)

    End Sub

    ''' <summary>
    ''' Opens the event window modelessly and zeroes RecordNumber, EventsSaved and Seq before its
    ''' read timer is enabled, so the first tick starts from record zero with nothing saved.
    ''' linkEventCount repeats the same steps.
    ''' </summary>
    Private Sub mnuViewEventLog_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewEventLog.Click
        frmEvents.Show()
        frmEvents.lblStatus.Text = " "
        'get and show events
        RecordNumber = 0
        EventsSaved = 0
        Seq = 0
        frmEvents.tmrRead.Enabled = True
    End Sub

    ''' <summary>
    ''' Both timers are stopped first, so no poll or receive tick touches the port while the port
    ''' dialog is open and the port is being reconfigured.
    ''' </summary>
    Private Sub mnuSetupPorts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetupPorts.Click
        'select and config serial port
        Dim r As Integer
        tmrReceive.Enabled = False
        tmrPoll.Enabled = False
        frmPorts.ShowDialog()

        ' The port is closed before its settings change, because SerialPort refuses a new PortName
        ' while it is open.
        If frmPorts.SerialPort1.IsOpen Then
            frmPorts.SerialPort1.Close()
        End If

        Try
            With frmPorts.SerialPort1
                .PortName = ComPortNumber
                ' Fixed line settings: 9600 baud, 8 data bits, no parity and one stop bit, with
                ' 100 ms read and write timeouts.
                .BaudRate = 9600
                .Parity = IO.Ports.Parity.None
                .DataBits = 8
                .StopBits = IO.Ports.StopBits.One
                .ReadTimeout = 100
                .WriteTimeout = 100
                .Open()
            End With
            ' r holds the outcome: 0 after a successful open, or the MsgBox result after a
            ' failure.
            r = 0
        Catch ex As Exception
            Beep()
            r = MsgBox("Serial port failed to open!", MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "Port Required")
            frmPorts.ShowDialog()
        End Try

        ' The failure box has only an OK button, so MsgBoxResult.Ok (1) here means the open
        ' failed. The form then goes offline with the tabs hidden and both timers left off, even
        ' though the port dialog was shown again. Success leaves r at 0 and restarts polling at
        ' sequence 1.
        If r = MsgBoxResult.Ok Then
            lblConnectStatus.Visible = False
            tabDPC.Visible = False
            mnuConnect.Checked = False
            lblActiveConfiguration.Text = "OFFLINE - Unable to open serial port"
        Else
            'start to get data
            PollSequence = 1
            tmrReceive.Enabled = True
            tmrPoll.Enabled = True
        End If
    End Sub

    Private Sub mnuSetupTagName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetupTagName.Click
        frmTagName.Show()
    End Sub

    Private Sub mnuTestSAdiagnostics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestSAdiagnostics.Click
        frmSAdiagnostics.Show()
    End Sub

    Private Sub mnuSetupEventClock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetupEventClock.Click
        frmSetClock.ShowDialog()
    End Sub

    Private Sub mnuTestValve_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestValve.Click
        Dim s1, s2 As String

        ' The warning appears only in AdvancedMode, and Cancel there returns before the valve
        ' window opens. OK, or any call outside AdvancedMode, opens it.
        If (AdvancedMode) Then
            s1 = "Never manually operate the control valve with pressure applied to the DB system." + vbCrLf + vbCrLf
            s2 = "Permanent damage could result to the DB system if the valve is manually opened with gas pressure available to rotate the turbine." + _
            "  Only operate the valve using the manual controls with the gas pressure supply blocked or removed from the DB system."
            Beep()
            Select Case MsgBox(s1 + s2, MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.OkCancel, "Manual Valve Control Warning")
                Case MsgBoxResult.Cancel
                    Exit Sub
            End Select
        End If
        frmValve.Show()
    End Sub

    Private Sub mnuCalBatVolts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalBatVolts.Click
        ' ShowDialog blocks this form until the calibration dialog closes, unlike the Show calls
        ' used for the test and event windows.
        frmCalBattery.ShowDialog()
    End Sub

    Private Sub mnuCalBatTemp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalBatTemp.Click
        frmCalTemperature.ShowDialog()
    End Sub

    Private Sub mnuCalGeneratorCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalGeneratorCurrent.Click
        frmCalGenCurrent.ShowDialog()
    End Sub

    Private Sub mnuCalGenVolts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCalGenVolts.Click
        frmCalGenVolts.ShowDialog()
    End Sub

    ''' <summary>
    ''' A SoftRev above 9 opens frmSetupAlarms and 9 or below opens the legacy dialog, so SoftRev 10
    ''' gets the new one. cmdEditAlarms makes the same choice.
    ''' </summary>
    Private Sub mnuSetupAlarms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetupAlarms.Click
        If SoftRev > 9 Then
            frmSetupAlarms.ShowDialog()
        Else
            frmSetupAlarmsLegacy.ShowDialog()
        End If
    End Sub

    Private Sub cmdEditAlarms_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdEditAlarms.LinkClicked
        If SoftRev > 9 Then
            frmSetupAlarms.ShowDialog()
        Else
            frmSetupAlarmsLegacy.ShowDialog()
        End If
    End Sub

    Private Sub mnuTestCharger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestCharger.Click
        frmTestCharger.Show()
    End Sub

    Private Sub linkEventCount_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkEventCount.LinkClicked
        frmEvents.Show()
        frmEvents.lblStatus.Text = " "
        'get and show events
        RecordNumber = 0
        EventsSaved = 0
        Seq = 0
        frmEvents.tmrRead.Enabled = True
    End Sub

    Private Sub mnuSetupCharger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetupCharger.Click
        frmSetupCharger.ShowDialog()
    End Sub

    Private Sub mnuSetupServiceReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetupServiceReminder.Click
        frmSetupServiceReminder.ShowDialog()
    End Sub

    Private Sub cmdEditConfiguration_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdEditConfiguration.LinkClicked
        frmSetupCharger.ShowDialog()
    End Sub

    ''' <summary>
    ''' End stops the program at once, so FormClosing handlers and pending Finally blocks elsewhere
    ''' do not run.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        End
    End Sub

    ''' <summary>
    ''' The caution box must be confirmed with OK; Cancel returns without opening the edit window.
    ''' </summary>
    Private Sub mnuEditControl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditControl.Click
        Select Case MsgBox("Editing control parameters should only be done by trained personel." + vbCrLf + "Cancel unless you know what you are doing.", _
                           MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground + MsgBoxStyle.OkCancel, "Edit Control Parameters")
            Case MsgBoxResult.Cancel
                Exit Sub
        End Select

        frmEditControl.Show()

    End Sub

    ''' <summary>
    ''' Shows the connecting label, hides the tabs and restarts polling from sequence 1. tmrReceive
    ''' is not touched here and keeps whatever state it had.
    ''' </summary>
    Private Sub mnuConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuConnect.Click
        lblConnectStatus.Visible = True
        tabDPC.Visible = False
        PollSequence = 1
        tmrPoll.Enabled = True
    End Sub

    Private Sub mnuTestAlarms_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTestAlarms.Click
        frmTestAlarms.Show()
    End Sub

    Private Sub mnuAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAbout.Click
        frmAbout.Show()
    End Sub

End Class
