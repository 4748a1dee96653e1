''' <summary>
''' A test form for the charger. It can force a charge current, set the charging bit in the charger
''' status (after safety checks and a confirmation) or clear the lowest status bit, and it unlocks
''' advanced tools when A, D, T are typed in order. The three send buttons follow one pattern: stop
''' frmMain's poll and receive timers, set Seq to 0, prepare the outgoing value, call the send
''' routine, then show frmSA modally with its save timer running. When the dialog closes, Seq equal
''' to 60 counts as success and any other value shows an error. Either way, polling is turned back
''' on.
''' </summary>
Public Class frmTestCharger
    Private Sub cmdSend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSend.Click
        ' Force Charger Current
        Dim Amp As Single = CSng(Val(txtCurrent.Text))
        Dim resp As Integer
        ' Only requests above 0.5 are refused while the battery reads above the charged setpoint,
        ' so a small or zero current can still be sent.
        If Amp > 0.5 AndAlso BatteryVolts > SetpointVoltsCharged Then
            resp = MsgBox("The measured battery voltage indicates that the battery fully charged." & vbCr & "Allow the battery to discharge before testing.", _
                          MsgBoxStyle.OkOnly + MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Test Charge Power Level")
            Exit Sub
        End If
        ' Polling stops first, so regular requests cannot mix with this sequence. Seq is cleared
        ' so the check after the dialog only sees this run's progress.
        frmMain.tmrPoll.Enabled = False     ' Wait to start a new sequence
        frmMain.tmrReceive.Enabled = False
        Seq = 0
        ' The entry is scaled by 1,000,000 before conversion, so 2.5 becomes 2,500,000. This
        ' conversion must come before ForcedChargeCurrent is called.
        FloatToBytes(Amp * 1000000)
        ForcedChargeCurrent()
        frmSA.lblStatus.Text = "Saving new Charge Setting..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        ' Seq should be 60 when the modal dialog returns; any other value means the save did not
        ' finish.
        If Seq <> 60 Then
            Beep()
            resp = MsgBox("Error saving new charge power.", MsgBoxStyle.OkOnly + _
                          MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Test Error")
            ' On failure, polling resumes but focus stays here so the user can retry.
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True      ' Load is left at new forced charge current until...
        frmMain.Focus()     ' ...Manual LOAD is performed
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' The form is hidden, not closed, so the same instance and its controls stay in place for
        ' the next show.
        Me.Hide()
        frmMain.Focus()
    End Sub

    Private Sub frmTestCharger_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' AdvancedMode is set to -1 (True) by the key handler below. The taller height reveals the
        ' power setting group.
        If AdvancedMode Then
            grpPowerSetting.Visible = True
            Me.Height = 285
        Else
            grpPowerSetting.Visible = False
            Me.Height = 180
        End If
    End Sub

    Private Sub cmdStart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStart.Click
        Dim resp As Integer
        ' An ESD alarm blocks starting only when ESD is enabled in ChargerOptions.
        If (ChargerOptions And COpts.ESDenable) Then
            If (AlarmState And Alarms.AlarmESDInput) Then
                Beep()
                resp = MsgBox("ESD detected. Remove ESD condition first.", MsgBoxStyle.OkOnly + _
                              MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Start Generator")
                Exit Sub
            End If
        End If
        If (ChargerStatus And CStats.StatusChargerDisabled) Then
            Beep()
            resp = MsgBox("Diagnostics shutdown detected. Remove error condition first.", MsgBoxStyle.OkOnly + _
                          MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Start Generator")
            Exit Sub
        End If
        If (AlarmState And Alarms.Alarm4SWDisabled) Then
            Beep()
            resp = MsgBox("Power switch is in disable position.", MsgBoxStyle.OkOnly + _
                          MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Start Generator")
            Exit Sub
        End If
        resp = MsgBox("OK to START the generator?", MsgBoxStyle.OkCancel + _
                      MsgBoxStyle.Question + CType(&H40000, MsgBoxStyle), "Start Generator")
        If resp = MsgBoxResult.Ok Then
            ' OR sets the StatusCharging bit and keeps the other status bits. CByte raises an
            ' error if the result is above 255.
            FB(0) = CByte(ChargerStatus Or CStats.StatusCharging)
            frmMain.tmrPoll.Enabled = False     ' Wait to start a new sequence
            frmMain.tmrReceive.Enabled = False
            Seq = 0
            UpdateChargerStatus()
            frmSA.lblStatus.Text = "Updating Charger Status..."
            frmSA.tmrSave.Enabled = True
            frmSA.ShowDialog()
            If Seq <> 60 Then
                Beep()
                resp = MsgBox("Error saving new charge status.", MsgBoxStyle.OkOnly + _
                              MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Test Error")
                frmMain.tmrPoll.Enabled = True
                Exit Sub
            End If
            frmMain.tmrPoll.Enabled = True
            frmMain.Focus()
        End If
    End Sub

    Private Sub cmdStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStop.Click
        ' AND 254 clears only bit 0 and keeps the rest, so status 5 becomes 4.
        FB(0) = CByte(ChargerStatus And 254)
        frmMain.tmrPoll.Enabled = False     ' Wait to start a new sequence
        frmMain.tmrReceive.Enabled = False
        Seq = 0
        UpdateChargerStatus()
        frmSA.lblStatus.Text = "Updating Charger Status..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        If Seq <> 60 Then
            Beep()
            Dim resp As Integer = MsgBox("Error saving new charge status.", MsgBoxStyle.OkOnly + _
                          MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Test Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
        frmMain.Focus()
    End Sub

    Private Sub cmdClose_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cmdClose.KeyPress
        ' The Close button's key presses drive a small state machine: AdvancedModeKey goes from 0
        ' to 3 as A, D, T arrive in order. The match is case sensitive. A wrong letter resets the
        ' count, a second A toggles it back to 0, and other keys leave it unchanged.
        If e.KeyChar = "A" Then
            If AdvancedModeKey = 0 Then
                AdvancedModeKey = 1
            Else
                AdvancedModeKey = 0
            End If
            e.Handled = True
        End If
        If e.KeyChar = "D" Then
            If AdvancedModeKey = 1 Then
                AdvancedModeKey = 2
            Else
                AdvancedModeKey = 0
            End If
            e.Handled = True
        End If
        If e.KeyChar = "T" Then
            If AdvancedModeKey = 2 Then
                AdvancedModeKey = 3
            Else
                AdvancedModeKey = 0
            End If
            e.Handled = True
        End If
        If AdvancedModeKey = 3 Then
            ' The count resets before the prompt, so after Cancel the whole sequence must be typed
            ' again.
            AdvancedModeKey = 0
            Dim resp As Integer = MsgBox("Advanced diagnostics tools should only be enabled and used by" & vbCrLf & _
                                         "trained operators. Misuse can permanently damage your equipment." & vbCrLf & vbCrLf & _
                                         "OK to Enable Advanced Diagnostics Tools?", MsgBoxStyle.OkCancel + _
                                         MsgBoxStyle.Exclamation + CType(&H40000, MsgBoxStyle), "Enable Advanced Tools Menu Items")
            If resp = vbOK Then
                resp = MsgBox("Advanced diagnostic tools will return to disabled when you exit the program.", _
                    MsgBoxStyle.OkOnly + MsgBoxStyle.Information + CType(&H40000, MsgBoxStyle), "Enable Advanced Tools Menu Items")
                AdvancedMode = -1       ' Advanced Mode enabled
                frmMain.mnuEditControl.Visible = True
                frmMain.mnuTestSAdiagnostics.Visible = True
                ' These two menu items appear only when SoftRev is greater than 9.
                If SoftRev > 9 Then
                    frmMain.mnuEditRetry.Visible = True
                    frmMain.mnuChargeTimeout.Visible = True
                End If
                ' Same layout as the advanced branch of the Load handler, applied at once without
                ' reopening the form.
                grpPowerSetting.Visible = True
                Me.Height = 285
            End If
            e.Handled = True
        End If
    End Sub
End Class
