''' <summary>
''' Shows the PC's current date and time, refreshed by a timer in 24-hour or 12-hour form, and sends
''' that time to a device when Save is pressed. Save packs the fields through Bin2BCD into
''' TransBuffer, pauses frmMain's poll and receive timers, calls SetClock, then waits on frmSA's
''' modal dialog, treating Seq reaching 60 as success. Hiding the form calls EnableForms.
''' </summary>
Public Class frmSetClock

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub

    Private Sub tmrClockTick_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrClockTick.Tick
        ' "HH:mm:ss" gives 24-hour time, while "T" uses the culture's long time pattern.
        lblDate.Text = Format(Now, "d")
        If chkFormat.Checked = True Then
            lblTime.Text = Format(Now, "HH:mm:ss")
        Else
            lblTime.Text = Format(Now, "T")
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' Now is read once so every field comes from the same instant.
        Dim saveTime As Date = Now
        Dim H As Integer
        Dim Hr, hap As String
        Dim btncheck As Integer

        Me.Cursor = Cursors.WaitCursor

        TransBuffer(0) = 67     'command 67H = set event clock
        TransBuffer(1) = 9      'message length
        ' Lowercase "%m" is minutes and uppercase "%M" is month; single-character specifiers need
        ' the % prefix.
        TransBuffer(2) = Bin2BCD(CByte(Val(Format(saveTime, "%m"))))     'Minutes
        TransBuffer(3) = Bin2BCD(CByte(Val(Format(saveTime, "%d"))))     'Day 
        TransBuffer(4) = Bin2BCD(CByte(Val(Format(saveTime, "%y"))))     'Year
        If chkFormat.Checked = True Then
            ' In 24-hour mode &H80 is added to the converted hour; in 12-hour mode the hour is 1
            ' to 12 and &H20 is added for PM, so 3 PM gives Bin2BCD(3) + &H20.
            H = Bin2BCD(CByte(Val(Format(saveTime, "%H")))) + &H80
        Else
            Hr = Format(saveTime, "%h")
            hap = Format(saveTime, "%t")
            H = Bin2BCD(CByte(Val(Hr)))
            ' This relies on the culture's PM designator starting with "P".
            If hap = "P" Then
                H = H + &H20
            End If
        End If
        TransBuffer(5) = CByte(H)                                                   'Hours
        TransBuffer(6) = Bin2BCD(CByte(Val(Format(saveTime, "%M"))))                'Month
        TransBuffer(7) = Bin2BCD(CByte(Val(Format(saveTime, "%s"))))                'Seconds
        TransBuffer(8) = 0
        frmMain.tmrPoll.Enabled = False                                             'disable polling
        frmMain.tmrReceive.Enabled = False                                          'disable receive timer so if bad data does come in the 
        'buffer isn't removed before the save timer sees it
        Seq = 0
        Call SetClock()
        frmSA.lblStatus.Text = "Saving new Date and Time..."                        'show the status box until it times out
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        If Seq <> 60 Then
            Beep()
            btncheck = MsgBox("Error saving new Date and Time.", MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or CType(&H40000, MsgBoxStyle), "Save Error")
            frmMain.tmrPoll.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
        Me.Cursor = Cursors.Default
        Me.Hide()

    End Sub

    Private Sub frmSetClock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lblDate.Text = Format(Now, "d")
        ' A TOD_24Hour of -1, VB's True value, selects 24-hour display.
        If TOD_24Hour = -1 Then
            chkFormat.Checked = True
        Else
            chkFormat.Checked = False
        End If
        If chkFormat.Checked = True Then
            lblTime.Text = Format(Now, "HH:mm:ss")
        Else
            lblTime.Text = Format(Now, "T")
        End If
        tmrClockTick.Enabled = True

    End Sub

    Private Sub frmSetClock_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Cancel and a successful Save both hide the form, so EnableForms runs on either path.
        If Not Visible Then EnableForms()
    End Sub
End Class
