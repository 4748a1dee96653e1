Imports System.IO
''' <summary>
''' Event log screen. Two timer state machines share Seq, RecordNumber and the send and receive
''' buffers with the rest of the program: tmrRead does one request and reply, and tmrReadEvents
''' steps through a batch of records by starting tmrRead once per record.
''' </summary>
Public Class frmEvents

    ''' <summary>
    ''' One record exchange. 0 pauses main polling and builds the request, 1 loads retries, 2
    ''' transmits, 3 waits for the reply, 50 gives up, 60 handles a good reply. Both 50 and 60 turn
    ''' frmMain.tmrPoll back on.
    ''' </summary>
    Private Sub tmrRead_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRead.Tick
        Dim response As Integer

        Select Case Seq
            Case 0
                ' Main polling and receiving are paused so this exchange has the link to itself. A
                ' Retry from the user returns here and pauses them again.
                frmMain.tmrPoll.Enabled = False
                frmMain.tmrReceive.Enabled = False
                Seq = 1
                ' GetEventRecord is given RecordNumber, so callers set RecordNumber before
                ' enabling this timer. 0 fetches the header record.
                GetEventRecord(RecordNumber)
            Case 1
                ' Three retries after the first attempt, so up to four transmissions before the
                ' user is asked.
                RetryCounter = 3
                Seq = 2
            Case 2
                TransmitSA()
                frmMain.tmrReceive.Enabled = True
                Seq = 3
            Case 3
                'Waiting for reply
                'Go to next sequence when reply arrives.
                If DataStatus < 255 Then    '255 is no reply yet.
                    If DataStatus > 1 Then
                        '---Error Condition---
                        '2 = No response from device
                        '3 = Packet Error
                        If RetryCounter <> 0 Then
                            'Error, retry
                            RetryCounter = RetryCounter - 1
                            Seq = 2
                        Else
                            ' Windows Forms timers keep ticking while a message box runs its modal
                            ' loop, so the timer is stopped to keep the state machine from running
                            ' again under the box.
                            tmrRead.Enabled = False
                            ' &H40000 is the Win32 MB_TOPMOST flag, which keeps the box above
                            ' other windows.
                            response = MsgBox("Error reading event record.", MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal + CType(&H40000, MsgBoxStyle), "SA Port Error")
                            ' The timer is turned back on for both answers because Seq 0 and Seq
                            ' 50 each need one more tick to act.
                            tmrRead.Enabled = True
                            If response = MsgBoxResult.Retry Then
                                'Start over
                                Seq = 0
                            Else
                                Seq = 50    'Error, give up
                            End If
                        End If
                    Else
                        'Good packet check
                        If RecvBuffer(0) = TransBuffer(0) Then
                            'Check address byte
                            If DataStatus <> 1 Then
                                tmrRead.Enabled = False
                                response = MsgBox("Packet Error", CType(&H40000, MsgBoxStyle))
                                tmrRead.Enabled = True
                                Seq = 50    'Error, give up
                            Else
                                'Good packet!!!
                                Seq = 60
                            End If
                        Else
                            tmrRead.Enabled = False
                            response = MsgBox("Bad packet reply from SA port", MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.ApplicationModal + CType(&H40000, MsgBoxStyle), "SA Port Error")
                            tmrRead.Enabled = True
                            If response = MsgBoxResult.Retry Then
                                'Start over
                                Seq = 0
                            Else
                                Seq = 50    'Error, give up
                            End If
                        End If
                    End If
                End If
            Case 50
                'Error has already been reported, now just stop reading
                tmrRead.Enabled = False
                frmMain.tmrPoll.Enabled = True
            Case 60
                ' Stopped first so a reply is handled only once. Callers wait for Seq = 60.
                tmrRead.Enabled = False
                ' Record 0 is the header. The pointer is in bytes 2-3, the new count in 4-5 and
                ' the total in 6-7, each low byte first. For example, byte 4 = &H2C and byte 5 =
                ' &H01 give 300 new events.
                If RecordNumber = 0 Then
                    '--Extract events information--
                    NewEvents = RecvBuffer(5) * 256 + RecvBuffer(4)
                    TotalEvents = RecvBuffer(7) * 256 + RecvBuffer(6)
                    EventPointer = RecvBuffer(3) * 256 + RecvBuffer(2)  'This is the event pointer location
                    ' A fresh header restarts the read counters, and the remaining counts start
                    ' from the device totals.
                    EventsRead = 0
                    NewEventsRemaining = NewEvents
                    AllEventsRemaining = TotalEvents
                    linkNewEvents.Visible = True
                    'Display labels
                    lblNewEvents.Text = Str(NewEvents)
                    lblTotalEvents.Text = Str(TotalEvents)
                    lblEventsRead.Text = Str(EventsRead)
                    'Update link labels: Read x out of y events, etc
                    UpdateLinkButtons()
                Else
                    '---Stuff the Events into the data grid---
                    TOD_Year = RecvBuffer(2)
                    TOD_Month = RecvBuffer(3)
                    TOD_Day = RecvBuffer(4)
                    TOD_Hour = RecvBuffer(5)
                    TOD_Minute = RecvBuffer(6)
                    TOD_Second = RecvBuffer(7)
                    EventCode = RecvBuffer(8)
                    ' BytesToDate and BytesToTime take no arguments and are called after the TOD_
                    ' fields are loaded. Keep that order here and in the export.
                    TimeStamp = BytesToDate() & ", " & BytesToTime()
                    VoltsStamp = Format((RecvBuffer(11) * 256 + RecvBuffer(10)) / 1000, "##0.00V")
                    EventStamp = EventCodeToLabel(EventCode)
                    gridEvents.Rows.Add(TimeStamp, VoltsStamp, EventStamp)
                    'finally we need to save the event into the event log
                    EventLog(0, EventsSaved) = RecvBuffer(2)
                    EventLog(1, EventsSaved) = RecvBuffer(3)
                    EventLog(2, EventsSaved) = RecvBuffer(4)
                    EventLog(3, EventsSaved) = RecvBuffer(5)
                    EventLog(4, EventsSaved) = RecvBuffer(6)
                    EventLog(5, EventsSaved) = RecvBuffer(7)
                    EventLog(6, EventsSaved) = RecvBuffer(8)
                    EventLog(7, EventsSaved) = RecvBuffer(9)
                    EventLog(8, EventsSaved) = RecvBuffer(10)
                    EventLog(9, EventsSaved) = RecvBuffer(11)
                    'increment the events saved counter
                    EventsSaved = EventsSaved + 1
                    If EventsSaved > 1001 Then
                        'we don't want to overflow our event log
                        EventsSaved = 1000
                    End If
                End If
                frmMain.tmrPoll.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' The new-events link offers at most 50 per click, which matches the Events2Read cap in the
    ''' click handlers. The all-events link is shown only while more events remain than new ones.
    ''' </summary>
    Sub UpdateLinkButtons()
        '---Update link label text---

        '1.  If NewEvents > 50, display "Read the next 50 out of 100 unread New events"
        '2.  If NewEvents = 0, display " " - Also disable button so you can't click on it.
        '3.  If NewEvents = 1, display: "Read the 1 unread New event"
        '4.  If NewEvents = 2-50, display: "Read the 12 unread New events"
        If NewEventsRemaining > 50 Then
            ' Str puts a leading space before a non-negative number, and that space is the gap
            ' after "of" and "the".
            linkNewEvents.Text = "Read the next 50 out of" & Str(NewEventsRemaining) & " unread New events"
            linkNewEvents.Enabled = True
        ElseIf NewEventsRemaining = 0 Then
            linkNewEvents.Text = " "
            linkNewEvents.Enabled = False
        ElseIf NewEventsRemaining = 1 Then
            linkNewEvents.Text = "Read the" & Str(NewEventsRemaining) & " unread New event"
            linkNewEvents.Enabled = True
        Else 'do pluralized version
            linkNewEvents.Text = "Read the" & Str(NewEventsRemaining) & " unread New events"
            linkNewEvents.Enabled = True
        End If

        If AllEventsRemaining = 0 Then
            linkNewEvents.Visible = False
            If EventsRead <> 0 Then
                linkAllEvents.Text = "No more events to get."
            Else
                linkAllEvents.Text = "No events in event log."
            End If
            linkAllEvents.Visible = False
        ElseIf AllEventsRemaining > NewEventsRemaining Then
            If AllEventsRemaining > 50 Then
                linkAllEvents.Text = "Read the next 50 out of" & Str(AllEventsRemaining) & " unread events"
                linkAllEvents.Enabled = True
            Else
                linkAllEvents.Text = "Read all" & Str(AllEventsRemaining) & " unread events"
                linkAllEvents.Enabled = True
            End If
            linkAllEvents.Visible = True
        Else
            linkAllEvents.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Sends the clear command through the modal frmSA dialog, treats Seq = 60 afterwards as
    ''' success, then reads the header record again.
    ''' </summary>
    Private Sub mnuClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClear.Click
        '5.1.7.4 Clear Event Table Button, id=258

        'See if they really mean to do this
        Seq = 0
        Beep()
        Dim response As Integer = MsgBox("OK to clear ALL events in the DP event table?" & vbCrLf & "All events in the log will be permanently deleted.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + CType(&H40000, MsgBoxStyle), "Clear Event Table")
        If response = MsgBoxResult.Cancel Then
            'Exit here
            Exit Sub
        End If
        'Start command
        ClearEventTable()
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        frmSA.lblStatus.Text = "Clearing Event Table..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        ' Seq is checked only after ShowDialog returns, and any value other than 60 counts as
        ' failure.
        If Seq <> 60 Then
            Beep()
            response = MsgBox("Error clearing DP event table.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly + CType(&H40000, MsgBoxStyle), "Clear Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub    'end sub here
        End If
        'At this point, we should got a good status back
        Seq = 0
        'Update display
        'First, start reading event table from beginning
        'Set poll counter back to beginning
        RecordNumber = 0
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        tmrRead.Enabled = True
        gridEvents.RowCount = 0
        EventsSaved = 0
    End Sub

    ''' <summary>
    ''' Batch reader. State 0 works out the next record location and starts tmrRead, state 1 waits
    ''' for Seq = 60 and updates the counters, and state 2 ends the batch.
    ''' </summary>
    Private Sub tmrReadEvents_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReadEvents.Tick

        Select Case EventSeq
            Case 0
                '---On initial entry into sub---
                'See if we need to roll over back to previous page
                If EventPointer > 10 Then
                    EventPointer = EventPointer - 10
                Else
                    EventPointer = 10000
                End If
                ' RecordNumber is what tmrRead state 0 requests.
                EventLocation2Read = EventPointer    'Event2Read is also the RecordNumber
                RecordNumber = EventLocation2Read    'Save what is read off to something else.
                ' Seq 0 makes tmrRead start a new exchange rather than continue an old one.
                Seq = 0
                tmrRead.Enabled = True
                EventSeq = 1
                'Display
                lblStatus.Text = "Reading event " & Str(EventNumber) & "..."
            Case 1
                '----------------------------Section 2------------------------------------
                'Something happend in the serial interface.
                If Seq = 60 Then
                    'We got a good packet back, save event

                    '* ----When read button is operated, check to determine if the number of events read is less than what the read button intended to read.------------------
                    'If so, then it must have hit the end of the table so it sees 2 consecutive 0's
                    If EventNumber < Events2Read Then
                        EventNumber = EventNumber + 1
                        EventsRead = EventsRead + 1
                        lblEventsRead.Text = Str(EventsRead)
                        ' Both remaining counters stop at zero rather than going negative.
                        If NewEventsRemaining <> 0 Then
                            NewEventsRemaining = NewEventsRemaining - 1
                        End If
                        If AllEventsRemaining <> 0 Then
                            AllEventsRemaining = AllEventsRemaining - 1
                            EventSeq = 0
                        Else
                            'Error
                            Beep()
                            tmrReadEvents.Enabled = False
                            MsgBox("Event count error", CType(&H40000, MsgBoxStyle))
                            tmrReadEvents.Enabled = True
                            EventSeq = 2
                        End If
                    Else
                        EventsRead = EventsRead + 1
                        lblEventsRead.Text = Str(EventsRead)
                        If NewEventsRemaining <> 0 Then
                            NewEventsRemaining = NewEventsRemaining - 1
                        End If
                        If AllEventsRemaining <> 0 Then
                            AllEventsRemaining = AllEventsRemaining - 1
                        Else
                            'Error
                            Beep()
                            tmrReadEvents.Enabled = False
                            MsgBox("Event count error", CType(&H40000, MsgBoxStyle))
                            tmrReadEvents.Enabled = True
                        End If
                        EventSeq = 2
                    End If
                End If
            Case 2
                '---Turn off this timer---
                tmrReadEvents.Enabled = False
                ' Export becomes available only after a batch has finished, and both close paths
                ' turn it off again.
                mnuExport.Enabled = True
                'Update link labels. Read x out of y events, etc
                UpdateLinkButtons()
                If EventsRead = lblTotalEvents.Text Then
                    lblStatus.Text = " "
                Else
                    lblStatus.Text = Str(EventsRead) & " out of" & lblTotalEvents.Text & " events"
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The form is hidden, not closed, so the same instance is shown again. Timers stop and polling
    ''' resumes so the main screen takes the link back.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        '--Shut everything off and go home--
        tmrReadEvents.Enabled = False
        tmrRead.Enabled = False
        frmMain.tmrPoll.Enabled = True
        mnuExport.Enabled = False
        mnuPrint.Enabled = False
        gridEvents.RowCount = 0
        Me.Hide()
    End Sub

    Private Sub mnuResetNewEvents_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetNewEvents.Click
        '5.1.7.3
        'See if they really mean to do this
        Dim response As Integer = MsgBox("OK to reset the new events counter?" & vbCrLf & "Existing events will be marked as read.", MsgBoxStyle.Question + MsgBoxStyle.OkCancel + CType(&H40000, MsgBoxStyle), "Reset New Events")
        If response = MsgBoxResult.Cancel Then
            'Exit here
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        'Store reset command
        Seq = 0
        ' Set before ResetCounters is called. Seq is cleared first so that only a new good reply
        ' counts as success.
        TransBuffer(2) = 4
        ResetCounters()
        frmSA.lblStatus.Text = "Reseting New Events Counter..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        If Seq <> 60 Then
            Beep()
            response = MsgBox("Error performing reset command.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly + CType(&H40000, MsgBoxStyle), "Reset Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub    'end sub here
        End If
        'At this point, we should got a good status back
        'Update display
        'First, start reading event table from beginning
        gridEvents.RowCount = 0
        EventsSaved = 0
        'Set poll counter back to beginning
        Seq = 0
        ' After the reset the header is read again so the new and total counts show the device's
        ' new state.
        RecordNumber = 0
        tmrRead.Enabled = True
    End Sub

    Private Sub frmEvents_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '5.1.7  Event Form, id=230
    End Sub

    ''' <summary>
    ''' A batch is at most 50 records. When nothing new remains, UpdateLinkButtons has already
    ''' disabled this link.
    ''' </summary>
    Private Sub linkNewEvents_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkNewEvents.LinkClicked
        '--When read button is clicked, check to determine if the number of events read is less than what the read button intended to read.--
        '--if so, then it must have hit the end of the table so it sees 2 consecutive 0's
        If NewEventsRemaining > 50 Then
            Events2Read = 50
        Else
            Events2Read = NewEventsRemaining
        End If
        Seq = 0
        EventSeq = 0
        EventNumber = 1
        ' Each batch starts from the header pointer. tmrReadEvents moves back from there before
        ' reading the first record.
        EventLocation2Read = EventPointer
        tmrReadEvents.Enabled = True
    End Sub

    ''' <summary>
    ''' Same as the new-events link, but the size comes from AllEventsRemaining.
    ''' </summary>
    Private Sub linkAllEvents_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkAllEvents.LinkClicked
        '--When read button is clicked, check to determine if the number of events read is less than what the read button intended to read.--
        '--if so, then it must have hit the end of the table so it sees 2 consecutive 0's
        If AllEventsRemaining > 50 Then
            Events2Read = 50
        Else
            Events2Read = AllEventsRemaining
        End If
        Seq = 0
        EventSeq = 0
        EventNumber = 1
        EventLocation2Read = EventPointer
        tmrReadEvents.Enabled = True
    End Sub

    ''' <summary>
    ''' The file is written only in the FileOk handler, so cancelling the dialog writes nothing.
    ''' </summary>
    Private Sub mnuExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExport.Click
        dlgSaveFile.ShowHelp = False
        dlgSaveFile.OverwritePrompt = True
        dlgSaveFile.DefaultExt = "txt"
        dlgSaveFile.AddExtension = True
        dlgSaveFile.Filter = "txt files (*.txt)|*.txt|All files (*.*)|*.*"
        dlgSaveFile.Title = "Save Event log to Text File"
        dlgSaveFile.ValidateNames = True
        'display the save file dialog box, when finished moves to dialogFileOK
        'from there the report is actually written to file
        dlgSaveFile.ShowDialog()
    End Sub

    Private Sub CloseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseToolStripMenuItem.Click
        '--Shut everything off and go home--
        tmrReadEvents.Enabled = False
        tmrRead.Enabled = False
        frmMain.tmrPoll.Enabled = True
        mnuExport.Enabled = False
        mnuPrint.Enabled = False
        gridEvents.RowCount = 0
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The export writes a header, the device details from frmMain's labels, and then EventLog
    ''' twice: once decoded and once as raw values. With EventsSaved = 0 only the headings are
    ''' written.
    ''' </summary>
    Private Sub dlgSaveFile_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles dlgSaveFile.FileOk
        Dim i As Integer
        Dim exportdateYRHM As String
        Dim exporttimeSMC As String

        Dim filepath As String
        'creates the file path
        filepath = dlgSaveFile.FileName
        'creates a stream writer for outputing file
        Using sw As New StreamWriter(filepath)
            'writes out program info
            'should only right the program info, and today info
            sw.Write(Application.ProductName + ", " + Application.ProductVersion + ", " + Application.CompanyName + " copyright 2006, 2007" + vbCrLf + vbCrLf)
            sw.Write("Exported: " + Format(Now, "M/d/yyyy hh:mm:ss tt") + vbCrLf)
            sw.Write("Event Clock: " & frmMain.lblClockDate.Text & ", " & frmMain.lblClockTime.Text & vbCrLf)
            sw.Write(vbCrLf)
            'writes out the events tab data
            sw.Write("**CONTROLLER ID**" + vbCrLf)
            sw.Write("Tag Name: " + frmMain.lblTag.Text + vbCrLf)
            sw.Write("Model Type: " + frmMain.lblControllerType.Text + vbCrLf)
            sw.Write("Hardware Revision: " + frmMain.lblHardRev.Text + vbCrLf)
            sw.Write("Software Revision: " + frmMain.lblSoftRev.Text + vbCrLf)
            sw.Write("Calibration Date: " + frmMain.lblCalDate.Text + vbCrLf)
            sw.Write(vbCrLf)
            sw.Write("**GENERATOR ID**" + vbCrLf)
            sw.Write("Model Type: " + frmMain.lblGenType.Text + vbCrLf)
            sw.Write("Hardware Revision: " + frmMain.lblGenHardRev.Text + vbCrLf)
            sw.Write("Software Revision: " + frmMain.lblGenSoftRev.Text + vbCrLf)
            sw.Write(vbCrLf)
            sw.Write("**CONFIGURATION**" + vbCrLf)
            sw.Write("Battery Type: " + frmMain.lblBatteryType.Text + vbCrLf) 'Battery Chemistry
            sw.Write("Low Battery: " + frmMain.lblPercentDischarge.Text + vbCrLf)
            sw.Write("ESD: " + frmMain.lblESDenable.Text + vbCrLf)
            '--- Alarm lists
            sw.Write("--Enabled Alarms for Alarm 1" + vbCrLf)
            ' Bit n-1 selects lblACn. For example, Alarm1Enable = &H5 lists lblAC1 and lblAC3.
            ' Bits &H40 and &H200 are not listed.
            If (Alarm1Enable And AlEnB.AlEnBit0) <> 0 Then
                sw.Write(frmMain.lblAC1.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit1) <> 0 Then
                sw.Write(frmMain.lblAC2.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit2) <> 0 Then
                sw.Write(frmMain.lblAC3.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit3) <> 0 Then
                sw.Write(frmMain.lblAC4.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit4) <> 0 Then
                sw.Write(frmMain.lblAC5.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit5) <> 0 Then
                sw.Write(frmMain.lblAC6.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit7) <> 0 Then
                sw.Write(frmMain.lblAC8.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit8) <> 0 Then
                sw.Write(frmMain.lblAC9.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit10) <> 0 Then
                sw.Write(frmMain.lblAC11.Text + vbCrLf)
            End If
            If (Alarm1Enable And AlEnB.AlEnBit11) <> 0 Then
                sw.Write(frmMain.lblAC12.Text + vbCrLf)
            End If

            sw.Write("--Enabled Alarms for Alarm 2" + vbCrLf)
            If (Alarm2Enable And AlEnB.AlEnBit0) <> 0 Then
                sw.Write(frmMain.lblAC1.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit1) <> 0 Then
                sw.Write(frmMain.lblAC2.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit2) <> 0 Then
                sw.Write(frmMain.lblAC3.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit3) <> 0 Then
                sw.Write(frmMain.lblAC4.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit4) <> 0 Then
                sw.Write(frmMain.lblAC5.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit5) <> 0 Then
                sw.Write(frmMain.lblAC6.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit7) <> 0 Then
                sw.Write(frmMain.lblAC8.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit8) <> 0 Then
                sw.Write(frmMain.lblAC9.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit10) <> 0 Then
                sw.Write(frmMain.lblAC11.Text + vbCrLf)
            End If
            If (Alarm2Enable And AlEnB.AlEnBit11) <> 0 Then
                sw.Write(frmMain.lblAC12.Text + vbCrLf)
            End If

            sw.Write(vbCrLf) 'need an extra line, for creating space
            'Display Status---
            sw.Write("**STATUS" + "**" + vbCrLf)
            sw.Write("Battery Volts: " + frmMain.lblBatVolts.Text + vbCrLf)
            sw.Write("Battery Temperature: " + frmMain.lblBatTemp.Text + frmMain.lblBatTempUnits.Text + vbCrLf)
            sw.Write("Alarm 1: " + frmMain.lblAlarm1.Text + vbCrLf)
            sw.Write("Alarm 2: " + frmMain.lblAlarm2.Text + vbCrLf)
            sw.Write("ESD: " + frmMain.lblESD.Text + vbCrLf)
            sw.Write("Average Charge Time: " + frmMain.lblChargeTime.Text + vbCrLf)
            sw.Write("Average Discharge Time: " + frmMain.lblDischargeTime.Text + vbCrLf)
            sw.Write("Average Total Cycle Time: " + frmMain.lblTotalCycleTime.Text + vbCrLf)
            sw.Write("Total Run Time: " + frmMain.lblRunTime.Text + vbCrLf)
            sw.Write("Service Due In " + frmMain.lblServiceDue.Text + vbCrLf)
            sw.Write(vbCrLf)

            '--- Start Event Log 
            ' Export any events that have been read and cached in this form
            sw.Write("**EVENT LOG**" + vbCrLf)
            sw.Write("Event Num." & vbTab & "Event m/d/y" & vbTab & "Event Time" & vbTab & "Battery Volts" & vbTab & "Event" & vbCrLf)

            ' Cached events are written in the order they were read.
            For i = 0 To EventsSaved - 1
                ' load it into the global value
                TOD_Year = EventLog(0, i)
                TOD_Month = EventLog(1, i)
                TOD_Day = EventLog(2, i)
                TOD_Hour = EventLog(3, i)
                TOD_Minute = EventLog(4, i)
                TOD_Second = EventLog(5, i)
                EventCode = EventLog(6, i)
                ' The same millivolt formula as the grid, but without the "V" so the column holds
                ' only numbers.
                VoltsStamp = Format((EventLog(9, i) * 256 + EventLog(8, i)) / 1000, "##0.00")
                EventStamp = EventCodeToLabel(EventCode)
                '--- write out the event number 
                sw.Write(Str(i + 1) & Chr(9))
                sw.Write(BytesToDate() & Chr(9)) ' display year month date
                sw.Write(BytesToTime() & Chr(9)) ' display hour min sec
                sw.Write(VoltsStamp & Chr(9))
                sw.Write(EventStamp)
                sw.Write(vbCrLf) ' display a line between each entry
            Next

            '--- Start Event Log, in RAW Format
            ' Export any events that have been read and cached in this form
            sw.Write(vbCrLf)
            sw.Write("**EVENT LOG RAW DATA**" + vbCrLf)

            For i = 0 To EventsSaved - 1
                ' load it into the global value
                TOD_Year = EventLog(0, i)
                TOD_Month = EventLog(1, i)
                TOD_Day = EventLog(2, i)
                TOD_Hour = EventLog(3, i)
                TOD_Minute = EventLog(4, i)
                TOD_Second = EventLog(5, i)
                EventCode = EventLog(6, i)
                ' The raw section writes the millivolt integer and the numeric event code rather
                ' than the label.
                VoltsStamp = CStr(EventLog(9, i) * 256 + EventLog(8, i))
                EventStamp = CStr(EventLog(6, i))    'raw event code
                'exportdateYRHM is the export date Month, Day, Year
                exportdateYRHM = Hex(EventLog(1, i)) & "." & Hex(EventLog(2, i)) & "." & Hex(EventLog(0, i))
                exporttimeSMC = Hex(EventLog(3, i)) & "." & Hex(EventLog(4, i)) & "." & Hex(EventLog(5, i))
                '--- write out the event number incremental by 1
                sw.Write(Str(i + 1) & Chr(9))
                sw.Write(exportdateYRHM & Chr(9)) ' display month date year
                sw.Write(exporttimeSMC & Chr(9)) ' display hour min sec
                sw.Write(VoltsStamp & Chr(9))
                sw.Write(EventStamp)
                sw.Write(vbCrLf) ' display a line between each entry
            Next

            sw.Close()
        End Using
    End Sub


End Class
