Imports System.IO

''' <summary>
''' One test for each job the program does, through the program's own forms with the controller
''' stand-in behind a pty.
''' </summary>
Public Class JobTests

    <Fact>
    Public Sub Job01_StartAndMonitor()
        FreshController()
        ' The live readings follow on the next tick of tmrUpdateGUI.
        WaitFor(Function() Forms.frmMain.lblBatVolts.Text = "12.60", "the battery volts")
        ' White on lblAC1 is the colour it has here with no alarm, against the LightCoral that
        ' alarm state 1 gives it in Job26.
        OnUi(Sub()
                 Dim main = Forms.frmMain
                 Assert.Equal("DB CHARGER 1", main.lblTag.Text)
                 Assert.Equal("DB Battery Charger Controller", main.lblControllerType.Text)
                 Assert.Equal("12 Volt Lead Acid", main.lblBatteryType.Text)
                 Assert.Equal("50% of Discharge", main.lblPercentDischarge.Text)
                 Assert.Equal("Enabled", main.lblESDenable.Text)
                 Assert.True(IsChecked(main.lblA2B0))
                 Assert.False(IsChecked(main.lblA2B1))
                 Assert.Equal(Color.White, main.lblAC1.BackColor)
                 Assert.Equal("Standby", main.lblMode.Text)
             End Sub)
    End Sub

    <Fact>
    Public Sub Job02_ChooseTheSerialPort()
        StartProgram()
        Open(Function() Forms.frmMain.mnuSetupPorts, Function() Forms.frmPorts)
        OnUi(Sub()
                 ' The pty's port must be offered in the list before it can be chosen.
                 Assert.Contains(PortName, Forms.frmPorts.lstPorts.Items.Cast(Of String)())
                 Forms.frmPorts.lstPorts.SelectedItem = PortName
                 Forms.frmPorts.cmdOK.PerformClick()
             End Sub)
        ' OK gives polling and the main window back.
        WaitFor(Function() Forms.frmMain.tmrPoll.Enabled, "polling")
        Assert.True(OnUi(Function() Forms.frmMain.Enabled), "the main window is usable")
        StartProgram()
        ' After a restart the chosen port is the first line of settings.ini, which shows that the
        ' choice was saved.
        Assert.Equal(PortName, File.ReadAllLines(Path.Combine(Folder, "settings.ini"))(0))
    End Sub

    <Fact>
    Public Sub Job03_ConnectAndLostController()
        StartProgram()
        StopController()
        ' With the controller stopped, the next poll fails with a box whose text has two spaces
        ' before the 2; Cancel on it leaves the program offline with Connect unchecked.
        Assert.Contains("SA Error  2", AnswerBox("Cancel"))
        WaitFor(Function() Forms.frmMain.lblActiveConfiguration.Text.StartsWith("OFFLINE") And Not Forms.frmMain.mnuConnect.Checked, "offline")
        ' File > Connect polls again once the controller answers.
        StartProgram()
        Assert.True(OnUi(Function() Forms.frmMain.mnuConnect.Checked))
    End Sub

    <Fact>
    Public Sub Job04_Exit()
        ' File > Exit ends the whole program, so this one runs as a process of its own, on its own
        ' display, with its own controller, and is driven by keys as a user does.
        StartProgram()
        Dim dir As String = Path.Combine(Folder, "exit")
        Directory.CreateDirectory(dir)
        ' The extra "0" gives this process a port and pty of its own, so the shared controller is
        ' left alone.
        Dim port As String = PortName & "0"
        Using deviceEnd = StartPair(port, Path.Combine(dir, "controller.pty"))
            Dim device As Process = StartController(New String() {}, Path.Combine(dir, "controller.pty"))
            ' The program runs with dir as its working directory, where this settings.ini names
            ' the new port.
            File.WriteAllText(Path.Combine(dir, "settings.ini"), port & vbLf)
            ' The display number lies between 200 and 699; for example, process id 12345 gives 345
            ' and so ":545".
            Dim display As String = ":" & (200 + Process.GetCurrentProcess().Id Mod 500)
            Dim x As Process = Process.Start(New ProcessStartInfo("Xvfb", display & " -screen 0 1024x768x24") With {.UseShellExecute = False})
            Try
                ' Xvfb gets a second to start before the program connects to it.
                Threading.Thread.Sleep(1000)
                Dim info As New ProcessStartInfo("mono", """" & Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "DBMonitor.exe") & """") With {
                    .UseShellExecute = False, .WorkingDirectory = dir}
                info.EnvironmentVariables("DISPLAY") = display
                Dim app As Process = Process.Start(info)
                ' xdotool waits until a window titled DB System Monitor exists, lets it settle for
                ' 3 s, moves the pointer over it, then opens the File menu with alt+f and chooses
                ' Exit with x.
                Dim keys As New ProcessStartInfo("sh", "-c ""xdotool search --sync --name 'DB System Monitor' && sleep 3 && xdotool mousemove 500 400 && sleep 0.5 && xdotool key alt+f && sleep 1 && xdotool key x""") With {.UseShellExecute = False}
                keys.EnvironmentVariables("DISPLAY") = display
                Process.Start(keys).WaitForExit(30000)
                Assert.True(app.WaitForExit(15000), "the program ended")
            Finally
                ' The controller and Xvfb are killed whether or not the program exited; the Using
                ' block closes the pty pair.
                device.Kill()
                x.Kill()
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub Job05_Gauges()
        StartProgram()
        Open(Function() Forms.frmMain.mnuViewGauges, Function() Forms.frmGauges)
        ' The label uses the format "#0.00 V", so 12.6 shows as "12.60 V"; a pointer value above
        ' 12 shows that the reading also reached the gauge control.
        WaitFor(Function() Forms.frmGauges.lblBatVolts.Text = Format(BatteryVolts, "#0.00 V") And
                           Forms.frmGauges.gaugeBattery.LinearGauges("Default").Pointers("Default").Value > 12, "the battery gauge")
        OnUi(Sub()
                 ' While the gauges are shown, the main poll timer is off; closing the window
                 ' turns it on again.
                 Assert.False(Forms.frmMain.tmrPoll.Enabled)
                 Assert.Equal(Color.Red, Forms.frmGauges.ledStandby.BackColor)
                 Forms.frmGauges.cmdClose.PerformClick()
                 Assert.True(Forms.frmMain.tmrPoll.Enabled)
             End Sub)
        ' Opened again and closed at once, the gauges leave the whole polling cycle to the main window.
        Post(Sub()
                 Forms.frmMain.mnuViewGauges.PerformClick()
                 Forms.frmGauges.cmdClose.PerformClick()
             End Sub)
        ' The pause gives any timer that is still running time to fire before the checks.
        Threading.Thread.Sleep(1500)
        OnUi(Sub()
                 Assert.True(Forms.frmMain.tmrPoll.Enabled And Forms.frmMain.tabDPC.Visible)
                 Assert.False(Forms.frmGauges.tmrUpdate.Enabled)
             End Sub)
    End Sub

    <Fact>
    Public Sub Job06_EventLog()
        FreshController()
        Open(Function() Forms.frmMain.mnuViewEventLog, Function() Forms.frmEvents)
        ' The count labels carry a leading space, so one event reads " 1".
        WaitFor(Function() Forms.frmEvents.lblTotalEvents.Text = " 1" And Forms.frmEvents.linkNewEvents.Enabled, "the header")
        OnUi(Sub() ClickLink(Forms.frmEvents.linkNewEvents))
        WaitFor(Function() Forms.frmEvents.gridEvents.Rows.Count = 1 And Forms.frmEvents.mnuExport.Enabled, "the events")
        Dim report As String = Path.Combine(Folder, "events.txt")
        OnUi(Sub()
                 Dim row = Forms.frmEvents.gridEvents.Rows(0)
                 Assert.Equal("Power ON", row.Cells(2).Value)
                 Assert.Equal("12.60V", row.Cells(1).Value)
                 Forms.frmEvents.dlgSaveFile.FileName = report
                 ' Raising OnFileOk runs the dialog's save handler with the chosen name without
                 ' the dialog being shown.
                 Raise(Forms.frmEvents.dlgSaveFile, "OnFileOk", New ComponentModel.CancelEventArgs())
                 Forms.frmEvents.cmdClose.PerformClick()
             End Sub)
        Dim text As String = File.ReadAllText(report)
        Assert.StartsWith("DB System Monitor, 1.42", text)
        Assert.Contains("Tag Name: DB CHARGER 1", text)
        ' The search starts at the **EVENT LOG** heading, so the " 1" and tab found there are the
        ' row's event number and not a header value.
        Assert.Contains(" 1" & vbTab, text.Substring(text.IndexOf("**EVENT LOG**")))
        Assert.Contains("12.60" & vbTab & "Power ON", text)
    End Sub

    <Fact>
    Public Sub Job07_ClearAndTagEvents()
        FreshController()
        Open(Function() Forms.frmMain.mnuViewEventLog, Function() Forms.frmEvents)
        ' tmrRead off means the header read has finished before anything is clicked.
        WaitFor(Function() Not Forms.frmEvents.tmrRead.Enabled And Forms.frmEvents.lblTotalEvents.Text = " 1", "the header")
        OnUi(Sub() ClickLink(Forms.frmEvents.linkNewEvents))
        WaitFor(Function() Forms.frmEvents.gridEvents.Rows.Count = 1 And Forms.frmEvents.mnuExport.Enabled, "the events")
        Post(Sub() Forms.frmEvents.mnuResetNewEvents.PerformClick())
        AnswerBox("OK")
        ' Resetting new events sets only the new count to " 0"; the total must stay above zero.
        WaitFor(Function() Forms.frmEvents.lblNewEvents.Text = " 0" And Forms.frmEvents.lblTotalEvents.Text <> " 0", "no new events")
        Post(Sub() Forms.frmEvents.mnuClear.PerformClick())
        ' Clearing asks first, and OK lets it go ahead, which empties the table.
        Assert.Contains("clear ALL events", AnswerBox("OK"))
        WaitFor(Function() Forms.frmEvents.lblTotalEvents.Text = " 0", "an empty table")
        ' The export holds none of the cleared events.
        Dim report As String = Path.Combine(Folder, "cleared.txt")
        OnUi(Sub()
                 Forms.frmEvents.dlgSaveFile.FileName = report
                 Raise(Forms.frmEvents.dlgSaveFile, "OnFileOk", New ComponentModel.CancelEventArgs())
                 Forms.frmEvents.cmdClose.PerformClick()
             End Sub)
        Assert.DoesNotContain("Power ON", File.ReadAllText(report))
    End Sub

    <Fact>
    Public Sub Job08_ChargerSetup()
        StartProgram()
        Open(Function() Forms.frmMain.mnuSetupCharger, Function() Forms.frmSetupCharger)
        Post(Sub()
                 Forms.frmSetupCharger.opt24volt.PerformClick()
                 Forms.frmSetupCharger.cmdSave.PerformClick()
             End Sub)
        ' Kept open by the warning's Cancel, the window keeps the choice for the next Save.
        Assert.Contains("24 volt mode", AnswerBox("Cancel"))
        ' The pause lets the cancelled save settle before Save is clicked again.
        Threading.Thread.Sleep(1000)
        Post(Sub() Forms.frmSetupCharger.cmdSave.PerformClick())
        Assert.Contains("24 volt mode", AnswerBox("OK"))
        WaitFor(Function() Forms.frmMain.lblBatteryType.Text = "24 Volt Lead Acid", "24 volts on the Configuration tab")
        ' And back, which the 12.6 V battery agrees with.
        Open(Function() Forms.frmMain.mnuSetupCharger, Function() Forms.frmSetupCharger)
        Post(Sub()
                 Forms.frmSetupCharger.opt12volt.PerformClick()
                 Forms.frmSetupCharger.cmdSave.PerformClick()
             End Sub)
        ' No box is answered here, so going back to 12 volts must not show the warning that 24
        ' volts gives.
        WaitFor(Function() Forms.frmMain.lblBatteryType.Text = "12 Volt Lead Acid", "12 volts on the Configuration tab")
    End Sub

    <Fact>
    Public Sub Job09_AlarmSetup()
        StartProgram()
        Open(Function() Forms.frmMain.mnuSetupAlarms, Function() Forms.frmSetupAlarms)
        ' The current state is read first, so the test flips whichever value the controller holds.
        Dim before As Boolean = OnUi(Function() Forms.frmSetupAlarms.lblA2B1.Checked)
        Post(Sub()
                 Forms.frmSetupAlarms.lblA2B1.Checked = Not before
                 Forms.frmSetupAlarms.cmdSave.PerformClick()
             End Sub)
        WaitFor(Function() IsChecked(Forms.frmMain.lblA2B1) = Not before, "the enable strip")
        ' Bits that were not edited keep their state on the main window.
        Assert.True(OnUi(Function() IsChecked(Forms.frmMain.lblA1B0)))
        ' Opened again it shows the saved masks. Bit 6 alone is an edit, which Cancel's question
        ' can keep; Cancel with nothing edited asks nothing and gives the main window back.
        Open(Function() Forms.frmMain.mnuSetupAlarms, Function() Forms.frmSetupAlarms)
        OnUi(Sub()
                 Assert.Equal(Not before, Forms.frmSetupAlarms.lblA2B1.Checked)
                 ' Save stays disabled until something is edited.
                 Assert.False(Forms.frmSetupAlarms.cmdSave.Enabled)
                 Forms.frmSetupAlarms.lblA1B6.Checked = Not Forms.frmSetupAlarms.lblA1B6.Checked
                 Assert.True(Forms.frmSetupAlarms.cmdSave.Enabled)
             End Sub)
        CancelAndKeepEditing(Function() Forms.frmSetupAlarms.cmdCancel)
        OnUi(Sub()
                 ' The main window still shows the saved bit 6, not the form's unsaved edit.
                 Assert.NotEqual(IsChecked(Forms.frmMain.lblA1B6), Forms.frmSetupAlarms.lblA1B6.Checked)
                 Assert.True(Forms.frmSetupAlarms.cmdSave.Enabled)
             End Sub)
        Post(Sub() Forms.frmSetupAlarms.cmdCancel.PerformClick())
        ' This time OK on the question discards the edit and closes the window.
        AnswerBox("OK")
        Open(Function() Forms.frmMain.mnuSetupAlarms, Function() Forms.frmSetupAlarms)
        OnUi(Sub() Forms.frmSetupAlarms.cmdCancel.PerformClick())
        WaitFor(Function() Not Forms.frmSetupAlarms.Visible And Forms.frmMain.Enabled, "the main window to be usable")
    End Sub

    <Fact>
    Public Sub Job10_EventClock()
        StartProgram()
        Open(Function() Forms.frmMain.mnuSetupEventClock, Function() Forms.frmSetClock)
        Post(Sub()
                 ' Checking chkFormat asks for a 24-hour clock; Save sends command 67 with length
                 ' 9.
                 Forms.frmSetClock.chkFormat.Checked = True
                 Forms.frmSetClock.cmdSave.PerformClick()
             End Sub)
        WaitForController(67, 9)
        ' A 24-hour time has no AM or PM at its end and begins with the hour as "HH" formats it.
        WaitFor(Function() Not Forms.frmMain.lblClockTime.Text.EndsWith("M") And
                           Forms.frmMain.lblClockTime.Text.StartsWith(Format(Now, "HH")), "a 24-hour clock")
        Assert.Equal(Format(Now, "MM/dd/yy"), OnUi(Function() Forms.frmMain.lblClockDate.Text))
    End Sub

    <Fact>
    Public Sub Job11_ResetAverageCycleTimers()
        FreshController()
        ' FreshController starts with an average charge time of 1:30:00; Reset, confirmed with OK,
        ' turns both averages to Unknown.
        WaitFor(Function() Forms.frmMain.lblChargeTime.Text = "1:30:00", "the average charge time")
        Post(Sub() Forms.frmMain.mnuResetDutyCycle.PerformClick())
        AnswerBox("OK")
        WaitFor(Function() Forms.frmMain.lblChargeTime.Text = "Unknown" And Forms.frmMain.lblDischargeTime.Text = "Unknown", "unknown averages")
    End Sub

    <Fact>
    Public Sub Job12_ServiceReminder()
        StartProgram()
        Open(Function() Forms.frmMain.mnuSetupServiceReminder, Function() Forms.frmSetupServiceReminder)
        TypeAndClick(Function() Forms.frmSetupServiceReminder.txtServiceInterval, "100", Function() Forms.frmSetupServiceReminder.cmdSave)
        ' The new interval shows on the main window in hours.
        WaitFor(Function() Forms.frmMain.lblServiceDue.Text = "100 hours", "the new interval")
        Open(Function() Forms.frmMain.mnuSetupServiceReminder, Function() Forms.frmSetupServiceReminder)
        Post(Sub() ClickLink(Forms.frmSetupServiceReminder.cmdResetTotal))
        AnswerBox("OK")
        ' Confirming the reset link sends command 80 with length 2, after which the run time reads
        ' zero.
        WaitForController(80, 2)
        WaitFor(Function() Forms.frmMain.lblRunTime.Text = "0:00:00", "no run time")
        Post(Sub() Forms.frmSetupServiceReminder.cmdCancel.PerformClick())
        ' Cancel then asks a question, and OK closes the window.
        AnswerBox("OK")
    End Sub

    <Fact>
    Public Sub Job13_TagName()
        StartProgram()
        Open(Function() Forms.frmMain.mnuSetupTagName, Function() Forms.frmTagName)
        WaitFor(Function() Forms.frmTagName.txtTagName.Text = TagName, "the tag in the box")
        ' The window stays open beside the main one, and an edit outlives a visit there.
        OnUi(Sub()
                 ' The "7" is the edit that must survive; the pauses give each Activate time to
                 ' take effect.
                 Forms.frmTagName.txtTagName.Text = "7"
                 Forms.frmMain.Activate()
             End Sub)
        Threading.Thread.Sleep(500)
        OnUi(Sub() Forms.frmTagName.Activate())
        Threading.Thread.Sleep(1000)
        Assert.Equal("7", OnUi(Function() Forms.frmTagName.txtTagName.Text))
        TypeAndClick(Function() Forms.frmTagName.txtTagName, "PUMP STATION 4", Function() Forms.frmTagName.cmdSave)
        WaitFor(Function() Forms.frmMain.lblTag.Text = "PUMP STATION 4", "the new tag on the I.D. tab")
        ' Save hides the window once the new tag is sent.
        Assert.False(OnUi(Function() Forms.frmTagName.Visible))
    End Sub

    <Fact>
    Public Sub Job14_BatteryVoltsCalibration()
        StartProgram()
        ' Calibrating to 13.20 and then back to 12.60 leaves the battery at the reading that Job01
        ' expects.
        For Each volts As String In New String() {"13.20", "12.60"}
            Open(Function() Forms.frmMain.mnuCalBatVolts, Function() Forms.frmCalBattery)
            ' Each time it opens, the box is filled with the reading the main window shows.
            WaitFor(Function() Forms.frmCalBattery.txtMeasured.Text = Forms.frmMain.lblBatVolts.Text, "the reading in the box")
            TypeAndClick(Function() Forms.frmCalBattery.txtMeasured, volts, Function() Forms.frmCalBattery.cmdSave)
            WaitFor(Function() Forms.frmMain.lblBatVolts.Text = volts, "the calibrated reading " & volts)
        Next
        Open(Function() Forms.frmMain.mnuCalBatVolts, Function() Forms.frmCalBattery)
        EditIsKeptAtCancel(Function() Forms.frmCalBattery.txtMeasured, Function() Forms.frmCalBattery.cmdSave, Function() Forms.frmCalBattery.cmdCancel)
    End Sub

    <Fact>
    Public Sub Job15_BatteryTemperatureCalibration()
        StartProgram()
        Open(Function() Forms.frmMain.mnuCalBatTemp, Function() Forms.frmCalTemperature)
        TypeAndClick(Function() Forms.frmCalTemperature.txtMeasured, "80", Function() Forms.frmCalTemperature.cmdSave)
        ' A saved temperature calibration opens frmCalDate, and the date chosen there shows on the
        ' main window as a long date ("D").
        WaitFor(Function() Forms.frmCalDate.Visible, "the calibration date")
        OnUi(Sub()
                 Forms.frmCalDate.dateCalDate.Value = New DateTime(2026, 11, 3)
                 Forms.frmCalDate.cmdUpdate.PerformClick()
             End Sub)
        WaitFor(Function() Forms.frmMain.lblCalDate.Text = New DateTime(2026, 11, 3).ToString("D") And
                           Forms.frmMain.lblBatTemp.Text = "80", "the date and temperature")
        ' Opened again it shows the current reading, with Update off until the operator types.
        Open(Function() Forms.frmMain.mnuCalBatTemp, Function() Forms.frmCalTemperature)
        OnUi(Sub()
                 Assert.Equal("80", Forms.frmCalTemperature.txtMeasured.Text)
                 Assert.False(Forms.frmCalTemperature.cmdSave.Enabled)
             End Sub)
        EditIsKeptAtCancel(Function() Forms.frmCalTemperature.txtMeasured, Function() Forms.frmCalTemperature.cmdSave, Function() Forms.frmCalTemperature.cmdCancel)
    End Sub

    <Fact>
    Public Sub Job16_GeneratorCurrentCalibration()
        StartProgram()
        Open(Function() Forms.frmMain.mnuCalGeneratorCurrent, Function() Forms.frmCalGenCurrent)
        ' Zero sends parameter &H49 with no value typed.
        Post(Sub() Forms.frmCalGenCurrent.cmdZero.PerformClick())
        WaitForController(75, 7, &H49)
        OnUi(Sub() Forms.frmCalGenCurrent.tabCalCurrent.SelectedTab = Forms.frmCalGenCurrent.tabSpan)
        TypeAndClick(Function() Forms.frmCalGenCurrent.txtMeasured, "1.5", Function() Forms.frmCalGenCurrent.cmdSpan)
        ' Span sends parameter &H4A with 1.5 in the float layout of Job17: exponent byte 127 is
        ' 2^0 and 64, 0 make 16384, which over 32768 is 0.5, so the value is 1 + 0.5.
        WaitForController(75, 7, &H4A, 127, 64, 0, 0)
        OnUi(Sub() Forms.frmCalGenCurrent.cmdCancel.PerformClick())
    End Sub

    <Fact>
    Public Sub Job17_GeneratorVoltsCalibration()
        StartProgram()
        Open(Function() Forms.frmMain.mnuCalGenVolts, Function() Forms.frmCalGenVolts)
        ' The edit-and-cancel check closes the window, so it is opened again before the real
        ' entry.
        EditIsKeptAtCancel(Function() Forms.frmCalGenVolts.txtMeasured, Function() Forms.frmCalGenVolts.cmdSave, Function() Forms.frmCalGenVolts.cmdCancel)
        Open(Function() Forms.frmMain.mnuCalGenVolts, Function() Forms.frmCalGenVolts)
        ' 15 V is sent as 15000 mV; in the bytes expected below, 140 is 127 + 13, and 106, 96 make
        ' 27232, which over 32768 is the mantissa's 0.8310546875.
        TypeAndClick(Function() Forms.frmCalGenVolts.txtMeasured, "15", Function() Forms.frmCalGenVolts.cmdSave)
        ' 15000 mV as the controller's float: exponent 13, mantissa 1.8310546875.
        WaitForController(75, 7, 75, 140, 106, 96, 0)
        WaitFor(Function() Not Forms.frmCalGenVolts.Visible, "the window to close")
    End Sub

    <Fact>
    Public Sub Job18_AlarmOutputTest()
        StartProgram()
        Open(Function() Forms.frmMain.mnuTestAlarms, Function() Forms.frmTestAlarms)
        Post(Sub() Raise(Forms.frmTestAlarms.chkAlarm2, "OnClick", EventArgs.Empty))
        ' With only alarm 2 clicked, the byte 2 follows command 72 and length 3; closing the
        ' window then sends 0.
        WaitForController(72, 3, 2)
        Post(Sub() Forms.frmTestAlarms.cmdClose.PerformClick())
        WaitForController(72, 3, 0)
        WaitFor(Function() Not Forms.frmTestAlarms.Visible, "the window to close")
    End Sub

    <Fact>
    Public Sub Job19_ChargerTest()
        StartProgram()
        ' The charger, valve and parameter windows are used only after Unlock.
        Unlock()
        Open(Function() Forms.frmMain.mnuTestCharger, Function() Forms.frmTestCharger)
        Post(Sub() Forms.frmTestCharger.cmdStart.PerformClick())
        ' Start asks for confirmation with a box that names START; OK sends it, and the mode
        ' becomes Charging.
        Assert.Contains("START", AnswerBox("OK"))
        WaitFor(Function() Forms.frmMain.lblMode.Text = "Charging", "charging")
        Post(Sub()
                 Forms.frmTestCharger.txtCurrent.Text = "2.5"
                 Forms.frmTestCharger.cmdSend.PerformClick()
             End Sub)
        ' The typed current of 2.5 goes out as command 78 with length 6, and Stop then returns the
        ' mode to Standby.
        WaitForController(78, 6)
        Post(Sub() Forms.frmTestCharger.cmdStop.PerformClick())
        WaitFor(Function() Forms.frmMain.lblMode.Text = "Standby", "standby")
        OnUi(Sub() Forms.frmTestCharger.cmdClose.PerformClick())
    End Sub

    <Fact>
    Public Sub Job20_ControlValve()
        StartProgram()
        Unlock()
        Post(Sub() Forms.frmMain.mnuTestValve.PerformClick())
        ' The valve menu first warns against operating the valve by hand; OK opens the window.
        Assert.Contains("Never manually operate", AnswerBox("OK"))
        WaitFor(Function() Forms.frmValve.Visible, "the valve window")
        ' Shown, with no click on it, the window has the advanced buttons.
        WaitFor(Function() Forms.frmValve.cmdValveOpen.Visible, "the valve buttons")
        OnUi(Sub() Forms.frmValve.cmdValveOpen.PerformClick())
        ' The opened and closed labels are shown or hidden to match the last command sent.
        WaitFor(Function() Forms.frmValve.lblOpened.Visible And Not Forms.frmValve.lblClosed.Visible, "valve opened")
        OnUi(Sub() Forms.frmValve.cmdValveClose.PerformClick())
        WaitFor(Function() Forms.frmValve.lblClosed.Visible, "valve closed")
        OnUi(Sub() Forms.frmValve.cmdClose.PerformClick())
    End Sub

    <Fact>
    Public Sub Job21_SADiagnostics()
        StartProgram()
        Unlock()
        Open(Function() Forms.frmMain.mnuTestSAdiagnostics, Function() Forms.frmSAdiagnostics)
        ' The traces show a received status of 1 and a transmitted packet that begins with " 6".
        WaitFor(Function() Forms.frmSAdiagnostics.lblReceive.Text.StartsWith("[Status= 1") And
                           Forms.frmSAdiagnostics.lblTransmit.Text.StartsWith(" 6"), "a traced packet")
        OnUi(Sub() Forms.frmSAdiagnostics.cmdPause.PerformClick())
        Dim paused As String = OnUi(Function() Forms.frmSAdiagnostics.lblTransmit.Text)
        ' A poll is the command, the length 2 and the checksum, and no byte after it.
        Assert.Matches("^ 6[234], 2, 254,$", paused)
        Threading.Thread.Sleep(1500)
        ' An unchanged text after 1.5 s shows that Pause froze the transmit trace.
        Assert.Equal(paused, OnUi(Function() Forms.frmSAdiagnostics.lblTransmit.Text))
        OnUi(Sub() Forms.frmSAdiagnostics.Hide())
    End Sub

    <Fact>
    Public Sub Job22_ControlParameters()
        StartProgram()
        Unlock()
        Post(Sub() Forms.frmMain.mnuEditControl.PerformClick())
        AnswerBox("OK")
        WaitFor(Function() Forms.frmEditControl.Visible, "the control window")
        OnUi(Sub() Forms.frmEditControl.cmdPgain.PerformClick())
        ' A value out of its range is refused, and polling goes on.
        TypeAndClick(Function() Forms.frmEditControl.txtNewValue, "25", Function() Forms.frmEditControl.cmdSave)
        ' 25 is refused for the gain that cmdPgain selected.
        Assert.Contains("out of range", AnswerBox("OK"))
        WaitFor(Function() Forms.frmMain.tmrPoll.Enabled, "polling after the refused parameter")
        TypeAndClick(Function() Forms.frmEditControl.txtNewValue, "5", Function() Forms.frmEditControl.cmdSave)
        WaitFor(Function() Forms.frmEditControl.lblLast1.Text = "5", "the sent parameter")
        ' 5 goes out as parameter 76 with 129, 32, 0: exponent byte 129 is 2^2 and 32, 0 make
        ' 8192, which over 32768 is 0.25, so the value is 4 × 1.25.
        WaitForController(75, 7, 76, 129, 32, 0, 0)
        ' The generator type is chosen as the item whose Val is 30; OK on the question makes the
        ' main window show the 30 W type.
        Post(Sub() Forms.frmEditControl.cmdGeneratorType.SelectedItem = Forms.frmEditControl.cmdGeneratorType.Items.Cast(Of Object)().First(Function(i) Val(i) = 30))
        AnswerBox("OK")
        WaitFor(Function() Forms.frmMain.lblGenType.Text = "DB 30 Watt Generator", "the new generator type")
        Post(Sub() Forms.frmEditControl.cmdDefaults.PerformClick())
        AnswerBox("OK")
        ' Defaults, confirmed with OK, sends command 69 with length 2.
        WaitForController(69, 2)
        OnUi(Sub() Forms.frmEditControl.cmdClose.PerformClick())
    End Sub

    <Fact>
    Public Sub Job23_AlarmRetryParameters()
        StartProgram()
        Unlock()
        Post(Sub() Forms.frmMain.mnuEditRetry.PerformClick())
        ' The read values are a 1-hour delay and 5 retries; the test sets 7 retries and 30
        ' minutes.
        WaitFor(Function() Forms.frmEditRetry.Visible And Forms.frmEditRetry.txtRetryDelayHours.Text = "1", "the read parameters")
        Assert.Equal("5", OnUi(Function() Forms.frmEditRetry.txtRetryTimes.Text))
        OnUi(Sub() Forms.frmEditRetry.txtRetryTimes.Text = "7")
        TypeAndClick(Function() Forms.frmEditRetry.txtRetryDelayMins, "30", Function() Forms.frmEditRetry.cmdSave)
        ' The delay goes out as 61, 7, 81 with 24, 21, 0, 0, low byte first: 21 × 256 + 24 = 5400
        ' s, which is 1 h 30 min; the retry count follows as parameter 77 with 7.
        WaitForController(61, 7, 81, 24, 21, 0, 0)
        WaitForController(61, 7, 77, 7, 0, 0, 0)
    End Sub

    <Fact>
    Public Sub Job24_ChargeTimeout()
        StartProgram()
        Unlock()
        Post(Sub() Forms.frmMain.mnuChargeTimeout.PerformClick())
        WaitFor(Function() Forms.frmSetupChargeTimeout.Visible And Forms.frmSetupChargeTimeout.txtChargeTimeout.Text = "120", "the read timeout")
        TypeAndClick(Function() Forms.frmSetupChargeTimeout.txtChargeTimeout, "48", Function() Forms.frmSetupChargeTimeout.cmdSave)
        ' 48 hours is 172800 seconds.
        WaitForController(61, 7, 73, 0, 163, 2, 0)
    End Sub

    <Fact>
    Public Sub Job25_About()
        StartProgram()
        Open(Function() Forms.frmMain.mnuAbout, Function() Forms.frmAbout)
        OnUi(Sub()
                 Assert.Equal("DB System Monitor", Forms.frmAbout.lblProduct.Text)
                 ' The version here matches the "1.42" at the head of the export in Job06.
                 Assert.Equal("Version 1.42", Forms.frmAbout.lblVersion.Text)
                 Forms.frmAbout.cmdOK.PerformClick()
             End Sub)
    End Sub

    <Fact>
    Public Sub Job26_AlarmDisplays()
        StartProgram("--alarms", "1")
        ' Alarm state 1 opens the lost-link window and turns lblAC1 LightCoral.
        WaitFor(Function() Forms.frmLostGenCom.Visible And Forms.frmMain.lblAC1.BackColor = Color.LightCoral, "the lost link window")

        StartProgram("--retry")
        WaitFor(Function() Forms.frmMain.lblMode.Text = "Wait to Retry" And Forms.frmMain.lblRetryTimes.Text = "1/5", "the retry wait")
        ' In the retry wait the lost-link window is hidden and the countdown has started below one
        ' hour.
        WaitFor(Function() Not Forms.frmLostGenCom.Visible And Forms.frmMain.lblRetryTimer.Text.StartsWith("0:59:"), "the countdown")

        StartProgram("--rev", "9")
        ' Controls on a tab page that is not selected report Visible as False, so the
        ' Configuration tab is selected before the legacy panel is checked.
        OnUi(Sub() Forms.frmMain.tabDPC.SelectedTab = Forms.frmMain.tabConfiguration)
        WaitFor(Function() Forms.frmMain.panelLegacyAlarms.Visible, "the legacy alarm panel")
        ' Firmware revision 9 puts the program in legacy mode.
        Assert.Equal("ONLINE - Running in Legacy Mode", OnUi(Function() Forms.frmMain.lblActiveConfiguration.Text))
        ' Setup > Alarms opens the legacy form for this firmware. An edit outlives Cancel's question,
        ' and Cancel with nothing edited asks nothing.
        Open(Function() Forms.frmMain.mnuSetupAlarms, Function() Forms.frmSetupAlarmsLegacy)
        Dim edited As Boolean = OnUi(Function() Not Forms.frmSetupAlarmsLegacy.lblA1B3.Checked)
        OnUi(Sub() Forms.frmSetupAlarmsLegacy.lblA1B3.Checked = edited)
        CancelAndKeepEditing(Function() Forms.frmSetupAlarmsLegacy.cmdCancel)
        Assert.Equal(edited, OnUi(Function() Forms.frmSetupAlarmsLegacy.lblA1B3.Checked))
        Post(Sub() Forms.frmSetupAlarmsLegacy.cmdCancel.PerformClick())
        AnswerBox("OK")
        Open(Function() Forms.frmMain.mnuSetupAlarms, Function() Forms.frmSetupAlarmsLegacy)
        Post(Sub() Forms.frmSetupAlarmsLegacy.cmdCancel.PerformClick())
        WaitFor(Function() Not Forms.frmSetupAlarmsLegacy.Visible And Forms.frmMain.Enabled, "the main window to be usable")
        ' The last restart returns to a start without options.
        StartProgram()
    End Sub
End Class
