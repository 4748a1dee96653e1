''' <summary>
''' Records an operator-measured battery temperature as a calibration value, then asks for a service
''' date. The save handler stops the main form's timers, converts a Celsius entry to Fahrenheit,
''' packs it with FloatToBytes, calls CalibrateBatteryTemp and shows frmSA modally before checking
''' Seq, which it resets first. Typing enables Update, and Cancel confirms only while Update is
''' enabled.
''' </summary>
Public Class frmCalTemperature

    ''' <summary>
    ''' Refreshes the reading and unit label each time the form is shown, and keeps Update off
    ''' until the operator types.
    ''' </summary>
    Private Sub frmCalTemperature_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Hiding the form, by Cancel or after a successful save, comes through this branch and
        ' calls EnableForms.
        If Not Visible Then EnableForms() : Return
        txtMeasured.Text = Format(BatteryTemperature, "##0")
        If ChargerOptions And COpts.CelciusEnable Then
            lblBatTempUnits.Text = Convert.ToChar(176) & "C"
        Else
            lblBatTempUnits.Text = Convert.ToChar(176) & "F"
        End If
        cmdSave.Enabled = False
    End Sub

    Private Sub frmCalTemperature_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If cmdSave.Enabled Then
            Beep()
            If MsgBox("OK to cancel calibration?", vbOKCancel Or vbQuestion Or MsgBoxStyle.MsgBoxSetForeground, "Cancel...") = MsgBoxResult.Cancel Then Exit Sub
        End If
        Me.Hide()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim tmp As Single
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        Seq = 0                                     'command worked OK?
        ' Val reads the leading number; an empty box gives 0, which is sent as is, or as 32 in
        ' Celsius mode.
        tmp = Val(txtMeasured.Text)
        ' Example: 25 entered in Celsius mode becomes 25 * 1.8 + 32 = 77 before packing.
        If ChargerOptions And COpts.CelciusEnable Then
            tmp = tmp * 1.8 + 32                    'calibrate always operates in Fahrenheit
        End If
        FloatToBytes(tmp)                           'setup Q_Bytes() with measured temp
        CalibrateBatteryTemp()                      'save to NVRAM
        frmSA.lblStatus.Text = "Adjusting Battery Temperature Offset..."
        frmSA.tmrSave.Enabled = True                'start progress bar
        frmSA.ShowDialog()                          'monitor
        ' Any Seq other than 60 after the dialog closes counts as failure; the form stays open and
        ' the date dialog is skipped.
        If Seq <> 60 Then                           'failed?
            Beep()
            tmp = MsgBox("Error calibrating the battery temperature monitor.", vbOKOnly + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "Calibration Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        ' The date dialog runs before polling resumes, so polling stays off while it is open.
        frmCalDate.ShowDialog()                    'save next service date
        frmMain.tmrPoll.Enabled = True
        Me.Hide()
    End Sub

    Private Sub txtMeasured_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMeasured.KeyPress
        ' Same filter as the voltage form: digits, backspace, '.' and Delete enable Update, Enter
        ' saves once it is enabled, and other keys are dropped.
        If e.KeyChar = Chr(13) And cmdSave.Enabled Then
            cmdSave.PerformClick()
        ElseIf e.KeyChar > "/"c And e.KeyChar < ":"c Or e.KeyChar = Chr(8) Or e.KeyChar = "."c Or e.KeyChar = Chr(127) Then
            cmdSave.Enabled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtMeasured_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtMeasured.TextChanged

    End Sub
End Class
