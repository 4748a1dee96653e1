Public Class frmCalBattery

    ''' <summary>
    ''' Confirmation is asked only once the value has been edited, since editing is what enables
    ''' Update.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If cmdSave.Enabled Then
            Beep()
            If MsgBox("OK to cancel calibration?", vbOKCancel Or vbQuestion Or MsgBoxStyle.MsgBoxSetForeground, "Cancel...") = MsgBoxResult.Cancel Then Exit Sub
        End If
        Me.Hide()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim tmp As Single
        ' Volts are sent as millivolts, so 12.6 becomes 12600.
        tmp = Val(txtMeasured.Text) * 1000
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        Seq = 0                                     'command worked OK?
        FloatToBytes(tmp)                           'setup FB() with measured voltage
        CalibrateBatteryVolts()                     'save to NVRAM
        frmSA.lblStatus.Text = "Adjusting Battery Volts Gain..."
        frmSA.tmrSave.Enabled = True                'start progress bar
        frmSA.ShowDialog()                          'monitor
        If Seq <> 60 Then                           'failed?
            Beep()
            MsgBox("Error calibrating the battery voltage monitor.", vbOKOnly + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "Calibration Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
        Me.Hide()
    End Sub

    Private Sub txtMeasured_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMeasured.KeyPress
        ' Digits, Backspace, period and Chr(127) enable Update; Enter then submits.
        If e.KeyChar = Chr(13) And cmdSave.Enabled Then
            cmdSave.PerformClick()
        ElseIf e.KeyChar > "/"c And e.KeyChar < ":"c Or e.KeyChar = Chr(8) Or e.KeyChar = "."c Or e.KeyChar = Chr(127) Then
            cmdSave.Enabled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub frmCalBattery_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then EnableForms() : Return
        ' The box shows the current reading and Update stays off until the operator types.
        txtMeasured.Text = Format(BatteryVolts, "#0.00")
        cmdSave.Enabled = False
    End Sub
End Class
