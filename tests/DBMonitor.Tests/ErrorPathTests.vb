Imports System.IO

''' <summary>
''' The error paths that the jobs' code checks: the receive rules, a silent controller, entries
''' out of range, a port that cannot open, and a start refused by the controller's state.
''' </summary>
Public Class ErrorPathTests

    <Fact>
    Public Sub ReceiveChecksLengthChecksumAndErrorCodes()
        StartProgram()
        ' The test answers in the controller's place, once the last poll is done.
        OnUi(Sub() Forms.frmMain.tmrPoll.Enabled = False)
        Threading.Thread.Sleep(700)
        StopController()
        ' A buffer size of 1 turns off FileStream's own buffering, so each reply goes to the pty
        ' when it is written.
        Dim answers As New FileStream(Path.Combine(Folder, "controller.pty"), FileMode.Open, FileAccess.Write, FileShare.ReadWrite, 1)
        ' The overlong reply is 122 bytes, with 62 and 200 as its first two bytes and zeros after
        ' them.
        Dim overlong(121) As Byte
        overlong(0) = 62 : overlong(1) = 200
        ' Each key is a reply and its value the DataStatus it must produce. The first two replies
        ' differ only in their last byte, so statuses 1 and 3 turn on that byte alone; {7, 2, 254}
        ' is the poll with another first byte; {62, 2, 254} sends the poll back unchanged; the
        ' empty reply sends nothing at all.
        Dim cases As New Dictionary(Of Byte(), Integer) From {
            {New Byte() {62, 3, 0, 253}, 1},
            {New Byte() {62, 3, 0, 250}, 3},
            {New Byte() {7, 2, 254}, 7},
            {New Byte() {62, 2, 254}, 5},
            {overlong, 4},
            {New Byte() {}, 2}}
        ' Each round starts one poll with ReadSettings, reads its three bytes from the
        ' controller's end of the pair, checks that they are the poll, then writes the reply and
        ' waits for the status that belongs to it.
        For Each reply In cases
            OnUi(Sub() ReadSettings())
            Dim request(2) As Byte
            ControllerEnd.Read(request, 0, 3)
            Assert.Equal(New Byte() {62, 2, 254}, request)
            answers.Write(reply.Key, 0, reply.Key.Length)
            answers.Flush()
            WaitFor(Function() DataStatus = reply.Value, "status " & reply.Value)
        Next
        answers.Close()
        StartProgram()
    End Sub

    <Fact>
    Public Sub WriteToSilentControllerReportsError()
        StartProgram()
        OnUi(Sub() Forms.frmMain.tmrPoll.Enabled = False)
        Threading.Thread.Sleep(700)
        StopController()
        Open(Function() Forms.frmMain.mnuTestAlarms, Function() Forms.frmTestAlarms)
        ' CheckBox has no PerformClick, so its OnClick is raised directly; it is posted rather
        ' than run with OnUi because the boxes it opens must be answered from here.
        Post(Sub() Raise(Forms.frmTestAlarms.chkAlarm1, "OnClick", EventArgs.Empty))
        Assert.Contains("Unable to communicate", AnswerBox("Cancel"))
        Assert.Equal("Error setting the alarm outputs.", AnswerBox("OK"))
        ' The output the controller did not confirm shows as released.
        WaitFor(Function() Not Forms.frmTestAlarms.chkAlarm1.Checked, "output 1 released")
        OnUi(Sub() Forms.frmTestAlarms.cmdClose.PerformClick())
        ' Polling resumes and finds no controller either.
        Assert.Contains("SA Error  2", AnswerBox("Cancel"))
        StartProgram()
        ' Command 72 is the one that JobTests' alarm test waits for, so this checks that no alarm
        ' write queued while the controller was stopped reached it after the restart.
        Assert.False(ControllerGot(72), "the controller got the packets sent while it was off")
    End Sub

    <Fact>
    Public Sub EntriesOutOfRangeAreRefused()
        StartProgram()
        Open(Function() Forms.frmMain.mnuCalGenVolts, Function() Forms.frmCalGenVolts)
        ' 9.5 lies below the 10 V floor that the message names.
        TypeAndClick(Function() Forms.frmCalGenVolts.txtMeasured, "9.5", Function() Forms.frmCalGenVolts.cmdSave)
        Assert.Contains("between 10 and 30 volts", AnswerBox("OK"))
        ' After the refusal the window stays open and polling is running again; And evaluates both
        ' sides on the UI thread.
        Assert.True(OnUi(Function() Forms.frmCalGenVolts.Visible And Forms.frmMain.tmrPoll.Enabled))
        OnUi(Sub() Forms.frmCalGenVolts.Hide())

        Open(Function() Forms.frmMain.mnuSetupServiceReminder, Function() Forms.frmSetupServiceReminder)
        ' The refused interval is handled like the volts: a message, then the window still open
        ' and polling on.
        TypeAndClick(Function() Forms.frmSetupServiceReminder.txtServiceInterval, "1193047", Function() Forms.frmSetupServiceReminder.cmdSave)
        Assert.Contains("out of range", AnswerBox("OK"))
        Assert.True(OnUi(Function() Forms.frmSetupServiceReminder.Visible And Forms.frmMain.tmrPoll.Enabled))
        OnUi(Sub() Forms.frmSetupServiceReminder.Hide())
    End Sub

    <Fact>
    Public Sub PortThatCannotOpenGoesOffline()
        StartProgram()
        Open(Function() Forms.frmMain.mnuSetupPorts, Function() Forms.frmPorts)
        OnUi(Sub()
                 ' The typed name is not an item of the list, so cmdOK is enabled by hand before
                 ' the click.
                 Forms.frmPorts.lstPorts.Text = "/dev/ttyUSB77"
                 Forms.frmPorts.cmdOK.Enabled = True
                 Forms.frmPorts.cmdOK.PerformClick()
             End Sub)
        Assert.Equal("Serial port failed to open!", AnswerBox("OK"))
        ' After the failure the port list comes back, and cancelling it leaves the program
        ' offline.
        WaitFor(Function() Forms.frmPorts.Visible, "the port list again")
        OnUi(Sub() Forms.frmPorts.cmdCancel.PerformClick())
        WaitFor(Function() Forms.frmMain.lblActiveConfiguration.Text = "OFFLINE - Unable to open serial port", "offline")
        ' Choosing the controller's port brings it back.
        Open(Function() Forms.frmMain.mnuSetupPorts, Function() Forms.frmPorts)
        OnUi(Sub()
                 Forms.frmPorts.lstPorts.SelectedItem = PortName
                 Forms.frmPorts.cmdOK.PerformClick()
             End Sub)
        StartProgram()
    End Sub

    <Fact>
    Public Sub ChargerStartRefusedBySwitchOrEsd()
        ' Each round restarts the program with alarm state 2 or 4 and expects the start to be
        ' refused with that state's message.
        For Each alarm In New Dictionary(Of String, String) From {{"2", "Power switch is in disable position."}, {"4", "ESD detected. Remove ESD condition first."}}
            StartProgram("--alarms", alarm.Key)
            WaitFor(Function() AlarmState = CInt(alarm.Key), "the alarm")
            Open(Function() Forms.frmMain.mnuTestCharger, Function() Forms.frmTestCharger)
            Post(Sub() Forms.frmTestCharger.cmdStart.PerformClick())
            Assert.Equal(alarm.Value, AnswerBox("OK"))
            OnUi(Sub() Forms.frmTestCharger.cmdClose.PerformClick())
        Next
        StartProgram()
        ' Neither refused start may have sent a packet with command 79 to the controller.
        Assert.False(ControllerGot(79))
    End Sub
End Class
