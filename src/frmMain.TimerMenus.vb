' Main-form menu handlers: resetting the controller's average charge and discharge cycle timers
' asks first, halts tmrPoll and tmrReceive, and stages a packet through SetConfiguration. It then
' shows frmSA modally so its tmrSave sequence sends the packet and leaves Seq at 60 on success.
' The other items open setup forms.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub mnuResetDutyCycle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetDutyCycle.Click
        Dim slask As Integer

        slask = MsgBox("OK to reset the average Charge and Discharge cycle timers?", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.MsgBoxSetForeground, "Reset Average Cycle Timers")
        ' Cancel leaves before any timer is touched, so polling keeps running.
        If slask = MsgBoxResult.Cancel Then
            Exit Sub
        End If

        'stop the polling
        tmrPoll.Enabled = False

        'stop update routine
        tmrReceive.Enabled = False

        'start SA communications to reset duty cycle timers
        Seq = 0
        ' Bytes 2 and 3 of the packet carry the current ChargerOptions and PercentDischarge
        ' values.
        TransBuffer(2) = ChargerOptions
        TransBuffer(3) = PercentDischarge

        'transmit pack to S.A.
        SetConfiguration()

        'display status
        frmSA.lblStatus.Text = "Reseting the Average Cycle Timers..."
        frmSA.tmrSave.Enabled = True
        ' ShowDialog blocks until frmSA hides itself, which its tmrSave does at Seq 50 (abort) or
        ' 60 (success).
        frmSA.ShowDialog()
        'see if save worked
        If Seq <> 60 Then
            Beep()
            slask = MsgBox("Error reseting average cycle timers.", MsgBoxStyle.OkOnly + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "SA Command Error")
            tmrPoll.Enabled = True
            Exit Sub
        End If

        tmrPoll.Enabled = True

    End Sub

    Private Sub mnuChargeTimeout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuChargeTimeout.Click
        frmSetupChargeTimeout.Show()
    End Sub

    Private Sub mnuEditRetry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEditRetry.Click
        frmEditRetry.Show()
    End Sub

    Private Sub lblCalDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblCalDate.Click

    End Sub

End Class
