''' <summary>
''' Edits two retry settings held at addresses 77 (retry times limit) and 81 (retry delay in
''' seconds), reading both when the form loads and writing both back on save. Each transfer sets Seq
''' to 0, calls ReadFloat or SaveFloat with the address, sets the status text on frmSA, enables
''' frmSA's tmrSave and shows frmSA modally. A transfer counts as successful only if Seq is 60 when
''' that dialog returns. frmMain's tmrPoll and tmrReceive are disabled before the transfers, and
''' tmrPoll is re-enabled after them. cmdSave becomes enabled once a digit or delete key is typed.
''' </summary>
Public Class frmEditRetry

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' An enabled Save button means the user has typed into a field, so only then is
        ' confirmation asked before discarding.
        If cmdSave.Enabled = True Then
            Dim response As Integer
            Beep()
            response = MsgBox("OK to cancel changes to Alarm Retry Parameters?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + 262144, "Cancel...")
            ' Choosing Cancel in the prompt leaves the form open with its edits intact.
            If response = MsgBoxResult.Cancel Then Exit Sub
            Me.Close()
        Else
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' The three range checks run first and stop at the first failure, so nothing is sent to the
    ''' device unless all the entered values pass.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim response As Integer
        Dim DelaySecs As UInteger
        Dim DelayVal As UInteger

        'Test for delay value entered
        If Val(txtRetryDelayHours.Text) > 1000000 Or Val(txtRetryDelayHours.Text) < 0 Then
            Beep()
            response = MsgBox("Enter a value between 0 and 1,000,000 hours.", _
                MsgBoxStyle.Question + 262144, "Delay Value Error")
            Exit Sub
        End If
        'Test for valid number
        If Val(txtRetryDelayMins.Text) > 59 Or Val(txtRetryDelayMins.Text) < 0 Then
            Beep()
            response = MsgBox("Enter a value between 0 and 59 minutes.", _
                MsgBoxStyle.Question + 262144, "Delay Value Error")
            Exit Sub
        End If

        'Test for retry number entered
        If Val(txtRetryTimes.Text) > 255 Or Val(txtRetryTimes.Text) < 0 Then
            Beep()
            response = MsgBox("Enter a value between 0 and 255 times.", _
                MsgBoxStyle.Question + 262144, "Retry Times Limit Error")
            Exit Sub
        End If

        'Encode delay to bytes and save
        DelaySecs = CUInt((Val(txtRetryDelayHours.Text) * 3600) + (Val(txtRetryDelayMins.Text) * 60))
        ' Zero hours and zero minutes total 0 seconds and are rejected here.
        If DelaySecs < 1 Then
            Beep()
            response = MsgBox("Enter a total Retry Delay valve of at least 1 minute.", _
                MsgBoxStyle.Question + 262144, "Delay Value Error")
            Exit Sub
        End If

        ' Both main-form timers are stopped before the frmSA exchanges begin.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        Seq = 0
        LongToBytes(DelaySecs)
        SaveFloat(81)
        frmSA.lblStatus.Text = "Saving Retry Delay..."
        frmSA.tmrSave.Enabled = True
        ' ShowDialog blocks until frmSA closes, so Seq is read only after the transfer has
        ' finished.
        frmSA.ShowDialog()
        ' If the delay write fails, the form stays open and the retry count is not written.
        If Seq <> 60 Then
            Beep()
            response = MsgBox("Error saving Retry Delay Parameter.", _
                MsgBoxStyle.Information + 262144, "Communication Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If

        'Encode number of retries and save
        Seq = 0
        ' The retry count, from 0 to 255, is sent to address 77 the same way the delay was sent to
        ' address 81.
        DelayVal = CUInt(Val(txtRetryTimes.Text))
        LongToBytes(DelayVal)
        SaveFloat(77)
        frmSA.lblStatus.Text = "Saving Retry Times Limit..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        If Seq <> 60 Then
            Beep()
            response = MsgBox("Error saving Retry Times Limit Parameter.", _
                MsgBoxStyle.Information + 262144, "Communication Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
        ' The form closes only after both writes have returned Seq 60.
        Me.Close()
        frmMain.Focus()
    End Sub

    Private Sub txtRetryDelayHours_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRetryDelayHours.KeyPress
        ' Enter saves only after an edit. Characters between '/' and ':' (the digits 0-9),
        ' backspace (8) and 127 are accepted and enable Save. Every other key is swallowed.
        If e.KeyChar = ChrW(13) And cmdSave.Enabled = True Then
            cmdSave.PerformClick()
        ElseIf (e.KeyChar > "/"c And e.KeyChar < ":"c) Or e.KeyChar = ChrW(8) Or e.KeyChar = ChrW(127) Then
            cmdSave.Enabled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtRetryDelayMins_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRetryDelayMins.KeyPress
        ' This uses the same key rules as the hours box.
        If e.KeyChar = ChrW(13) And cmdSave.Enabled = True Then
            cmdSave.PerformClick()
        ElseIf (e.KeyChar > "/"c And e.KeyChar < ":"c) Or e.KeyChar = ChrW(8) Or e.KeyChar = ChrW(127) Then
            cmdSave.Enabled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtRetryTimes_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRetryTimes.KeyPress
        ' This uses the same key rules as the hours box.
        If e.KeyChar = ChrW(13) And cmdSave.Enabled = True Then
            cmdSave.PerformClick()
        ElseIf (e.KeyChar > "/"c And e.KeyChar < ":"c) Or e.KeyChar = ChrW(8) Or e.KeyChar = ChrW(127) Then
            cmdSave.Enabled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub frmEditRetry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim DelayVal As UInteger
        Dim response As Integer
        Dim Alarm2DelayHour As Integer
        Dim Alarm2DelayMin As Integer

        ' The count is read before the delay. A failure on either read closes the form before any
        ' field is filled in.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        'Main retry times limit is stored in address 77
        Seq = 0
        ReadFloat(77)
        frmSA.lblStatus.Text = "Retreiving Retry Times Limit..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()

        If Seq <> 60 Then
            Beep()
            response = MsgBox("Error retreiving Retry Times Limit...", _
                MsgBoxStyle.Information + 262144, _
                "Communication Error")
            frmMain.tmrPoll.Enabled = True
            Me.Close()
            Exit Sub
        End If
        ' BytesToLong is called after the read at address 77 has completed.
        DelayVal = CUInt(BytesToLong())
        Me.txtRetryTimes.Text = CStr(DelayVal)

        'Delay2 is stored in address 81, returns seconds
        Seq = 0
        ReadFloat(81)
        frmSA.lblStatus.Text = "Retreiving Retry Delay..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()

        If Seq <> 60 Then
            Beep()
            response = MsgBox("Error retreiving Retry Delay...", _
                MsgBoxStyle.Information + 262144, _
                "Communication Error")
            frmMain.tmrPoll.Enabled = True
            Me.Close()
            Exit Sub
        End If

        DelayVal = CUInt(BytesToLong())
        ' A stored delay of 0 shows as 0 hours and 0 minutes, which Save will reject unless the
        ' user changes it.
        If DelayVal <> 0 Then
            ' Seconds are split into hours and minutes, and leftover seconds are dropped. For
            ' example, 9059 gives Int(2.516) = 2 hours, and Int(150.98) - 120 = 30 minutes.
            Alarm2DelayHour = CInt(Int(DelayVal / 3600))
            Alarm2DelayMin = CInt(Int(DelayVal / 60) - (Alarm2DelayHour * 60))
        Else
            Alarm2DelayHour = 0
            Alarm2DelayMin = 0
        End If
        Me.txtRetryDelayHours.Text = CStr(Alarm2DelayHour)
        Me.txtRetryDelayMins.Text = CStr(Alarm2DelayMin)

        ' Polling resumes after both reads succeed, and focus returns to this form.
        frmMain.tmrPoll.Enabled = True
        frmMain.Focus()
        Me.Focus()
    End Sub
End Class
