Option Explicit On

Imports System.IO.Ports

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub tmrUpdateGUI_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdateGUI.Tick
        ' This only raises a flag. The gauges are redrawn where UpdateStatsFlag is read, not in
        ' this tick.
        UpdateStatsFlag = 1  'update gauges
    End Sub
    '====================================================================================================================
    'Receive Timer event triggers when we check to see if data was placed into SA's port and it caused an IRQ3 
    'yet since we used DTR to alert that data was present (or soon will be)
    'Since we are a PC and someone else has control here, this maybe will take longer than we expected.
    'It is sort of like sending a packet over the Internet. We keep trying to service our serial port
    'until one of 4 things happen. Either we receive a good packet, we get a bad checksum, we get an error from frmPorts, or we
    'run out of time (600 mS) Time is protected here with overlapping timers. If this timer expires before our serial transaction is complete, we have failed!
    '====================================================================================================================
    Private Sub tmrReceive_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReceive.Tick
        Dim temp As String
        Dim index As Integer

        ' 255 means the transaction is not finished yet; the timer stays enabled and this check
        ' repeats on the next tick.
        If DataStatus = 255 Then Exit Sub
        'trace monitor diagnostics
        tmrReceive.Enabled = False
        If (frmSAdiagnostics.Visible = True) AndAlso (Pause_SAdiag <> False) Then
            frmSAdiagnostics.lblReceive.Text = "{"
            temp = "[" & "Status=" & Str(DataStatus) & " BR=" & Str(BR - 1) & "]"
            ' The loop runs from index 0 up to the value held in RecvBuffer(1), not up to the
            ' buffer size.
            For index = 0 To RecvBuffer(1)
                temp = temp & Str(RecvBuffer(index)) & ","
            Next index
            frmSAdiagnostics.lblReceive.Text = temp
        End If
        'end trace monitor diagnostics
        'Update dispaly with new value received (if any)
        If DataStatus <> 1 Then GoTo Receive_End
        ' The first reply byte names the packet type; an unknown type is ignored.
        Select Case RecvBuffer(0)
            Case &H3E  'byte=3e, parameter group 1
                UnPackSettings()
                BuildSettings()
            Case &H3F  'byte=3f,parameter group 2
                UnPackID()
                BuildID()
            Case &H40  'byte=40, status
                UnPackStatus()
                BuildStatus()
                ' Bit 0 of AlarmState drives the lost communication window, which is shown or
                ' hidden on every status reply.
                If (AlarmState And Alarms.AlarmLostGenLink) Then
                    frmLostGenCom.Show()
                Else
                    frmLostGenCom.Hide()
                End If
            Case &H42  'byte=42, float EEPROM
                GetEEPROMFloat()
            Case &H51
                UnPackRetryStatus()
                BuildRetryStatus()
            Case Else
        End Select
Receive_End:
    End Sub

    '====================================================================================================================
    'This is our basic software polling loop, defined by PollSequence
    'Since we need to become a command master and serialize the request for information from the controller
    'A glitch in communication would cause the entire monitor to freeze. Now we only miss that one variable
    'It should be noted that we are putting time from data being avaliable until we receive it in serial port
    'This bought time is what dictates the poll rate to get all the information polled at the LARGER of the calling time (tmrPoll)
    'Worst case, we are calling RS-232 once every (100mS+10mS)*10 commands+10mS or 1.13 seconds
    '====================================================================================================================
    Private Sub tmrPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrPoll.Tick
        Dim temp As String
        ' Each command takes three ticks in order: reset retries, send and arm tmrReceive, then
        ' check DataStatus.
        Select Case PollSequence
            Case 1
                RetryCounter = 3
                PollSequence = 2
            Case 2
                ReadSettings()
                tmrReceive.Enabled = True
                PollSequence = 3
            Case 3
                ' DataStatus 255 or above means the reply is still pending, so the sequence stays
                ' here and this step is checked again on the next tick.
                If DataStatus >= 255 Then Exit Sub
                ' 0 and 1 both move on, but tmrReceive only unpacks data when DataStatus is
                ' exactly 1.
                If DataStatus <= 1 Then
                    PollSequence = 4  'go to next command in sequence
                ElseIf RetryCounter <> 0 Then
                    RetryCounter -= 1
                    PollSequence = 2  're-poll this line
                Else
                    ' Polling stops before the modal box so ticks cannot run the sequence while
                    ' the user decides.
                    tmrPoll.Enabled = False
                    temp = " "
                    If DataStatus = 2 Then temp = "Unable to communicate with controller on SA serial port." & vbCrLf & "Check serial port connections and controller power."
                    If DataStatus = 3 Then temp = "Checksum Error"
                    ' 262144 is the Win32 MB_TOPMOST flag, which keeps the box in front of other
                    ' windows.
                    If MsgBox("SA Error " & Str(DataStatus) & vbCrLf & vbCrLf & temp, vbRetryCancel + vbInformation + 262144, "SA Port Error") = vbRetry Then
                        ' Retry restarts the whole cycle at settings; the tabs stay hidden until
                        ' step 13 calls DPCOnline again.
                        PollSequence = 1  'try again
                        lblConnectStatus.Visible = True
                        tabDPC.Visible = False
                        tmrPoll.Enabled = True
                    Else
                        ' Cancel leaves tmrPoll disabled, so nothing polls again until it is
                        ' re-enabled elsewhere.
                        DPCOffline()
                    End If
                End If
            Case 4
                RetryCounter = 3
                PollSequence = 5
            Case 5
                ReadID()
                tmrReceive.Enabled = True
                PollSequence = 6
            Case 6
                If DataStatus >= 255 Then Exit Sub
                If DataStatus <= 1 Then
                    PollSequence = 7  'go to next command in sequence
                ElseIf RetryCounter <> 0 Then
                    RetryCounter -= 1
                    PollSequence = 5  're-poll this line
                Else
                    tmrPoll.Enabled = False
                    temp = " "
                    If DataStatus = 2 Then temp = "Unable to communicate with controller on SA serial port." & vbCrLf & "Check serial port connections and controller power."
                    If DataStatus = 3 Then temp = "Checksum Error"
                    If MsgBox("SA Error " & Str(DataStatus) & vbCrLf & vbCrLf & temp, vbRetryCancel + vbInformation + 262144, "SA Port Error") = vbRetry Then
                        PollSequence = 1  'try again
                        lblConnectStatus.Visible = True
                        tabDPC.Visible = False
                        tmrPoll.Enabled = True
                    Else
                        DPCOffline()
                    End If
                End If

            Case 7
                RetryCounter = 3
                PollSequence = 8
            Case 8
                ReadStatus()
                tmrReceive.Enabled = True
                PollSequence = 9
            Case 9
                If DataStatus >= 255 Then Exit Sub
                If DataStatus <= 1 Then
                    PollSequence = 10  'go to next command in sequence
                ElseIf RetryCounter <> 0 Then
                    RetryCounter -= 1
                    PollSequence = 8  're-poll this line
                Else
                    tmrPoll.Enabled = False
                    temp = " "
                    If DataStatus = 2 Then temp = "Unable to communicate with controller on SA serial port." & vbCrLf & "Check serial port connections and controller power."
                    If DataStatus = 3 Then temp = "Checksum Error"
                    If MsgBox("SA Error " & Str(DataStatus) & vbCrLf & vbCrLf & temp, vbRetryCancel + vbInformation + 262144, "SA Port Error") = vbRetry Then
                        PollSequence = 1  'try again
                        lblConnectStatus.Visible = True
                        tabDPC.Visible = False
                        tmrPoll.Enabled = True
                    Else
                        DPCOffline()
                    End If
                End If
            Case 10
                ' Bit &H10 of ChargerStatus comes from the status read in steps 7 to 9, so this
                ' step must follow them.
                If (ChargerStatus And CStats.StatusRetry) Then
                    WaitingFlag = 1
                Else
                    WaitingFlag = 0
                End If
                ' RetryCounter is reset only when the waiting read will actually be sent.
                If WaitingFlag = 1 Then
                    RetryCounter = 3
                    PollSequence = 11
                Else
                    ' When not waiting, steps 11 and 12 each just add 1, so the cycle passes from
                    ' 10 to 13 over three ticks without sending anything.
                    PollSequence += 1
                End If
            Case 11
                If WaitingFlag = 1 Then
                    ReadWaiting()
                    tmrReceive.Enabled = True
                    PollSequence = 12
                Else
                    PollSequence += 1
                End If
            Case 12
                If WaitingFlag = 1 Then    'skip polling if dpc is not in wait mode
                    If DataStatus >= 255 Then Exit Sub
                    If DataStatus <= 1 Then
                        PollSequence = 13  'go to next command in sequence
                    ElseIf RetryCounter <> 0 Then
                        RetryCounter -= 1
                        PollSequence = 11  're-poll this line
                    Else
                        tmrPoll.Enabled = False
                        temp = " "
                        If DataStatus = 2 Then temp = "Unable to communicate with controller on SA serial port." & vbCrLf & "Check serial port connections and controller power."
                        If DataStatus = 3 Then temp = "Checksum Error"
                        If MsgBox("SA Error " & Str(DataStatus) & vbCrLf & vbCrLf & temp, vbRetryCancel + vbInformation + 262144, "SA Port Error") = vbRetry Then
                            PollSequence = 1  'try again
                            lblConnectStatus.Visible = True
                            tabDPC.Visible = False
                            tmrPoll.Enabled = True
                        Else
                            DPCOffline()
                        End If

                    End If
                Else
                    PollSequence += 1
                End If
            Case 13
                ' Reached once every full cycle, so the online labels and legacy panel are
                ' refreshed on every pass.
                DPCOnline()
                PollSequence += 1
            Case 14
                ' Wraps back to step 1 so the cycle runs for as long as tmrPoll is enabled.
                PollSequence = 1
        End Select
    End Sub

    Private Sub frmMain_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.ControlKey Then
            Dim temp As Integer
            temp = MsgBox("control", vbOKOnly + vbApplicationModal + 262144, Nothing)
        End If
    End Sub

    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'check advanced mode
        AdvancedMode = False
        ' The advanced menus are shown only when AdvancedMode is set, and the retry and charge
        ' timeout items also need SoftRev above 9.
        If AdvancedMode <> False Then
            mnuEditControl.Visible = True
            mnuTestSAdiagnostics.Visible = True
            If SoftRev > 9 Then
                mnuEditRetry.Visible = True
                mnuChargeTimeout.Visible = True
            End If
        Else
            mnuEditControl.Visible = False
            mnuTestSAdiagnostics.Visible = False
            mnuEditRetry.Visible = False
            mnuChargeTimeout.Visible = False
        End If
        'end check advanced mode
        'check for ini file
        Dim strm As System.IO.StreamReader
        Dim Response As Integer
        Try
            strm = New System.IO.StreamReader("settings.ini")
            ' Only the first line of settings.ini is read, and it holds the port name. If the file
            ' is missing, ComPortNumber keeps its current value.
            ComPortNumber = strm.ReadLine
            strm.Close()
        Catch ex As Exception
            Response = MsgBox("An initial configuration was not found." & vbCrLf & vbCrLf & "An RS-232 serial communications port is not setup.", vbInformation + 262144, "No Initial Configuration")
        End Try
        'end check for ini file
        'check for com port setup
        If frmPorts.SerialPort1.IsOpen Then frmPorts.SerialPort1.Close()
        ' A name shorter than 3 characters counts as no port chosen, so the user is asked to pick
        ' one.
        If Len(ComPortNumber) < 3 Then frmPorts.ShowDialog()
        ' This is checked again because the user may close the dialog without choosing a port.
        If Len(ComPortNumber) < 3 Then
            Beep()
            Response = MsgBox("A serial port is required to configure or test the DB system.", vbExclamation + 262144, "Port Required")
        End If
        Try
            With frmPorts.SerialPort1
                .PortName = ComPortNumber
                ' The controller link uses 9600 baud, 8 data bits, no parity and 1 stop bit.
                .BaudRate = 9600
                .Parity = Parity.None
                .DataBits = 8
                .StopBits = StopBits.One
                ' The 100 ms read and write timeouts keep a single serial call well inside the
                ' receive window.
                .ReadTimeout = 100
                .WriteTimeout = 100
                .Open()
            End With
        Catch ex As Exception
            Beep()
            Response = MsgBox("Serial port failed to open!", vbExclamation + 262144, "Port Required")
            ' If the port fails to open, frmPorts is shown again; this routine does not retry Open
            ' afterwards.
            frmPorts.ShowDialog()
        End Try
        lblComPort.Text = ComPortNumber
        'end check for com port setup
        PollSequence = 1 'start polling heartbeat
    End Sub

    Public Sub DPCOnline()
        lblConnectStatus.Visible = False
        tabDPC.Visible = True
        mnuConnect.Checked = True
        'report low rev levels in title
        If SoftRev < 10 And SoftRev > 0 Then 'controller is running in legacy protocol mode
            lblActiveConfiguration.Text = "ONLINE - Running in Legacy Mode"
        Else
            lblActiveConfiguration.Text = "ONLINE"
        End If
        'end report low rev levels in  title
        'activate legacy alarm panel
        If SoftRev < 10 And SoftRev > 0 Then 'controller is running in legacy protocol mode
            ' The panel is moved to a fixed position each time it is shown.
            panelLegacyAlarms.Left = 199
            panelLegacyAlarms.Top = 31
            panelLegacyAlarms.Visible = True
        Else
            panelLegacyAlarms.Visible = False
        End If
        'end activate legacy alarm panel
    End Sub

    ''' <summary>
    ''' This only changes the display; callers are responsible for stopping tmrPoll.
    ''' </summary>
    Public Sub DPCOffline()
        lblConnectStatus.Visible = False
        tabDPC.Visible = False
        mnuConnect.Checked = False
        lblActiveConfiguration.Text = "OFFLINE - Unable to connect to controller on SA port"
    End Sub

    Private Sub mnuViewGauges_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewGauges.Click
        ' Closing the gauges view re-enables the menus and restarts polling, which is the only
        ' place here that turns tmrPoll back on.
        If mnuViewGauges.Checked = True Then
            mnuViewGauges.Checked = False
            mnuSetup.Enabled = True
            mnuCalibrate.Enabled = True
            mnuTest.Enabled = True
            mnuViewEventLog.Enabled = True
            tabDPC.Visible = True
            ' The gauges timer is stopped before the form is hidden, so it does not keep updating
            ' a hidden window.
            frmGauges.tmrUpdate.Enabled = False
            tmrPoll.Enabled = True
            frmLostGenCom.Hide()
            frmGauges.Hide()
        Else
            mnuViewGauges.Checked = True
            mnuSetup.Enabled = False
            mnuCalibrate.Enabled = False
            mnuTest.Enabled = False
            mnuViewEventLog.Enabled = False
            frmGauges.Show()
        End If
    End Sub
End Class
