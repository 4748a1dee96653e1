''' <summary>
''' Records an operator-measured generator voltage as a calibration value. The save handler stops
''' the main form's timers, packs the value with FloatToBytes, issues GeneratorCalibrate(75), then
''' shows frmSA modally and checks Seq once that dialog closes, so Seq is reset first. Typing
''' enables Update, showing the form disables it, and Cancel asks for confirmation only while Update
''' is enabled.
''' </summary>
Public Class frmCalGenVolts

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If cmdSave.Enabled Then
            Beep()
            If MsgBox("OK to cancel calibration?", vbOKCancel Or vbQuestion Or MsgBoxStyle.MsgBoxSetForeground, "Cancel...") = MsgBoxResult.Cancel Then Exit Sub
        End If
        Me.Hide()
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim tmp As Single
        ' Volts become millivolts: 12.5 gives 12500, inside 10000 to 30000; 9.99 gives 9990 and an
        ' empty box gives 0, both rejected before any timer is touched.
        tmp = Val(txtMeasured.Text) * 1000
        If tmp < 10000 Or tmp > 30000 Then
            MsgBox("The generator voltage must be between 10 and 30 volts before calibration.", vbOKOnly + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "Calibration Value Error")
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        Seq = 0                                     'command worked OK?
        FloatToBytes(tmp)                           'setup Q_Bytes() with measured voltage
        GeneratorCalibrate(75)                      'save to NVRAM
        frmSA.lblStatus.Text = "Adjusting Generator Volts Gain..."
        frmSA.tmrSave.Enabled = True                'start progress bar
        frmSA.ShowDialog()                          'monitor
        ' Seq is read only after frmSA closes; any value other than 60 counts as failure and the
        ' form stays open for another try.
        If Seq <> 60 Then                           'failed?
            Beep()
            MsgBox("Error calibrating the generator voltage monitor.", vbOKOnly + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "Calibration Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
        Me.Hide()
    End Sub

    Private Sub txtMeasured_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMeasured.KeyPress
        ' Enter saves only once Update is on; digits (the characters between '/' and ':'),
        ' backspace, '.' and Delete enable it, and every other key is swallowed, so a second '.'
        ' still gets through.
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

    Private Sub frmCalGenVolts_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then EnableForms() : Return
        ' This runs each time the form is shown, so the box shows the current reading and Update
        ' stays off until the operator types.
        txtMeasured.Text = Format(GeneratorVolts, "#0.00")
        cmdSave.Enabled = False
    End Sub

    Private Sub frmCalGenVolts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
