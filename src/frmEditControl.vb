''' <summary>
''' Lets the user view and change a generator controller's tuning parameters, restore the
''' controller's defaults and set its generator type code. UnpackGeneratorControl decodes six 4-byte
''' floats from RecvBuffer and shows them on the parameter buttons. Clicking a parameter button
''' loads its label text and allowed range into the edit group, and Save checks the typed value,
''' packs it, picks a command code and sends it through the modal frmSA dialog. Every send stops
''' frmMain's poll and receive timers and resets Seq first, and afterwards counts as successful only
''' when Seq equals 60.
''' </summary>
Public Class frmEditControl
    Private Sub txtNewValue_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNewValue.KeyPress
        ' Restricts input to numbers and some other chars.
        If e.KeyChar = Chr(Keys.Enter) And cmdSave.Enabled = True Then
            cmdSave.PerformClick()
        ElseIf e.KeyChar > Chr(47) And e.KeyChar < Chr(58) Or e.KeyChar = Chr(Keys.Back) Or e.KeyChar = "."c Or e.KeyChar = Chr(127) Then
            cmdSave.Enabled = True
        Else
            ' Setting Handled stops the character from reaching the text box.
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' The form is hidden rather than closed, so its labels and last-sent values are still there
    ''' the next time it is shown.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        grpNewValue.Visible = False
        Me.Hide()
        frmMain.Focus()
    End Sub
    ''' <summary>
    ''' Each parameter takes four consecutive RecvBuffer bytes, starting at offset 2 and ending at
    ''' 25. The bytes are copied into FB and then BytesToFloat is called; for example, Pgain comes
    ''' from bytes 2 to 5.
    ''' </summary>
    Public Sub UnpackGeneratorControl()
        FB(0) = RecvBuffer(2)
        FB(1) = RecvBuffer(3)
        FB(2) = RecvBuffer(4)
        FB(3) = RecvBuffer(5)
        Pgain = BytesToFloat()

        FB(0) = RecvBuffer(6)
        FB(1) = RecvBuffer(7)
        FB(2) = RecvBuffer(8)
        FB(3) = RecvBuffer(9)
        IntegralResetClose = BytesToFloat()

        FB(0) = RecvBuffer(10)
        FB(1) = RecvBuffer(11)
        FB(2) = RecvBuffer(12)
        FB(3) = RecvBuffer(13)
        IntegralResetOpen = BytesToFloat()

        FB(0) = RecvBuffer(14)
        FB(1) = RecvBuffer(15)
        FB(2) = RecvBuffer(16)
        FB(3) = RecvBuffer(17)
        IntegralThresholdOpen = BytesToFloat()

        FB(0) = RecvBuffer(18)
        FB(1) = RecvBuffer(19)
        FB(2) = RecvBuffer(20)
        FB(3) = RecvBuffer(21)
        SetpointDeadbandUpper = BytesToFloat()

        FB(0) = RecvBuffer(22)
        FB(1) = RecvBuffer(23)
        FB(2) = RecvBuffer(24)
        FB(3) = RecvBuffer(25)
        SetpointDeadbandLower = BytesToFloat()

        ' "0.0###" always shows at least one decimal and at most four, so 1.23456 shows as
        ' "1.2346". "####0" drops the fraction, so 150.0 shows as "150".
        cmdPgain.Text = Format(Pgain, "0.0###")
        cmdIntResetClose.Text = Format(IntegralResetClose, "####0")
        cmdIntResetOpen.Text = Format(IntegralResetOpen, "0.0###")
        cmdIntThresholdOpen.Text = Format(IntegralThresholdOpen, "0.0###")
        cmdSetpointBandUpper.Text = Format(SetpointDeadbandUpper, "#0.0##")
        cmdSetpointBandLower.Text = Format(SetpointDeadbandLower, "#0.0##")
    End Sub
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Polling and receiving are stopped so they cannot run during the send. Seq starts from 0
        ' so the later check only sees progress from this send.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        Seq = 0

        ' Val returns 0 for text that is not a number, so an empty box is tested against the range
        ' as 0.
        Dim Param As Single = Val(txtNewValue.Text)
        Dim Answer As Single
        ' lblMin and lblMax hold the range set by whichever parameter button was clicked last. For
        ' Pgain, 25 is rejected and 5 passes.
        If Param < Val(lblMin.Text) Or Param > Val(lblMax.Text) Then
            Answer = MsgBox("New parameter is out of range.", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "Calibration Value Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If

        FloatToBytes(Param)
        ' The first character of lblNote, copied from the chosen parameter's label, picks the
        ' command code, from 76 to 81 or from 86 to 88. Answer keeps this index through the send,
        ' because the lblLast updates below depend on it.
        Answer = Val(Mid(lblNote.Text, 1, 1))

        If Answer = 1 Then
            GeneratorCalibrate(76)
        End If
        If Answer = 2 Then
            GeneratorCalibrate(77)
        End If
        If Answer = 3 Then
            GeneratorCalibrate(78)
        End If
        If Answer = 4 Then
            GeneratorCalibrate(79)
        End If
        If Answer = 5 Then
            GeneratorCalibrate(80)
        End If
        If Answer = 6 Then
            GeneratorCalibrate(81)
        End If
        If Answer = 7 Then
            GeneratorCalibrate(86)
        End If
        If Answer = 8 Then
            GeneratorCalibrate(87)
        End If
        If Answer = 9 Then
            GeneratorCalibrate(88)
        End If

        ' tmrSave is enabled before ShowDialog because ShowDialog blocks until frmSA closes. After
        ' that, Seq shows whether the send completed.
        frmSA.lblStatus.Text = "Sending new control paramter..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        If Seq <> 60 Then
            Beep()
            Answer = MsgBox("Error sending new value.", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "Update Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        ' Only after a successful send is the typed text recorded as the last value for the
        ' matching parameter.
        If Answer = 1 Then
            lblLast1.Text = txtNewValue.Text
        End If
        If Answer = 2 Then
            lblLast2.Text = txtNewValue.Text
        End If
        If Answer = 3 Then
            lblLast3.Text = txtNewValue.Text
        End If
        If Answer = 4 Then
            lblLast4.Text = txtNewValue.Text
        End If
        If Answer = 5 Then
            lblLast5.Text = txtNewValue.Text
        End If
        If Answer = 6 Then
            lblLast6.Text = txtNewValue.Text
        End If
        If Answer = 7 Then
            lblLast12.Text = txtNewValue.Text
        End If
        If Answer = 8 Then
            lblLast16.Text = txtNewValue.Text
        End If
        If Answer = 9 Then
            lblLast19.Text = txtNewValue.Text
        End If

        txtNewValue.Text = ""
        frmMain.tmrPoll.Enabled = True
        frmMain.Focus()
    End Sub
    ''' <summary>
    ''' Each parameter button copies its label into lblNote, which supplies the index Save uses. It
    ''' also sets the range that Save enforces and shows the edit group.
    ''' </summary>
    Private Sub cmdPgain_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPgain.Click
        lblNote.Text = lbl1.Text
        lblMin.Text = 0.5
        lblMax.Text = 20
        grpNewValue.Visible = True
    End Sub
    Private Sub cmdIntResetClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIntResetClose.Click
        lblNote.Text = lbl2.Text
        lblMin.Text = 100
        lblMax.Text = 200
        grpNewValue.Visible = True
    End Sub
    Private Sub cmdIntResetOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIntResetOpen.Click
        lblNote.Text = lbl3.Text
        lblMin.Text = 0.8
        lblMax.Text = 1
        grpNewValue.Visible = True
    End Sub
    Private Sub cmdIntThresholdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdIntThresholdOpen.Click
        lblNote.Text = lbl4.Text
        lblMin.Text = 0.1
        lblMax.Text = 1.5
        grpNewValue.Visible = True
    End Sub
    Private Sub cmdSetpointBandUpper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetpointBandUpper.Click
        lblNote.Text = lbl5.Text
        lblMin.Text = 1
        lblMax.Text = 1.5
        grpNewValue.Visible = True
    End Sub
    Private Sub cmdSetpointBandLower_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetpointBandLower.Click
        lblNote.Text = lbl6.Text
        lblMin.Text = 0
        lblMax.Text = 0.99999
        grpNewValue.Visible = True
    End Sub
    Private Sub cmdDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDefaults.Click
        Beep()
        Dim Answer As Single = MsgBox("Controller will restore default control values." & Chr(13) & Chr(10) & _
                                      "OK to restore default values?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "Restore Defaults")
        ' A cancel returns before the timers are touched, so polling carries on as before.
        If Answer = vbCancel Then Exit Sub
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        Seq = 0
        ' FloatToBytes is given 0 ahead of LoadDefaultGains, so no user value is passed along with
        ' the restore request.
        FloatToBytes(0)
        LoadDefaultGains()
        frmSA.lblStatus.Text = "Restoring default control parameters..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()

        If Seq <> 60 Then
            Beep()
            Answer = MsgBox("Error sending new value.", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "Update Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
        frmMain.Focus()
    End Sub
    Private Sub cmdGeneratorType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGeneratorType.SelectedIndexChanged
        Dim SelectedItem As String = cmdGeneratorType.SelectedItem
        ' Val reads the leading number of the selected item. For example, "50 watt" gives 50, and
        ' text with no leading number gives 0, which the range check rejects with a beep.
        Dim Selected As Byte = Val(SelectedItem)
        If Selected < 2 Or Selected > 100 Then Beep() : Exit Sub
        Dim Answer As Integer = MsgBox("OK to set generator type code to " & Str(Selected) & " watt?", MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, "Set Generator Type Code")
        If Answer = MsgBoxResult.Cancel Then Exit Sub
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        Seq = 0

        ' The selected code is copied into all four FB bytes before command 130 is issued.
        FB(0) = Selected
        FB(1) = Selected
        FB(2) = Selected
        FB(3) = Selected
        GeneratorCalibrate(130)
        frmSA.lblStatus.Text = "Sending new Generator Type Code..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        If Seq <> 60 Then
            Beep()
            Answer = MsgBox("Error sending new value.", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "Update Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
        ' The displayed type changes only after a confirmed send.
        lblGenType.Text = GenType2String(Selected)
        frmMain.Focus()
        Exit Sub

    End Sub
    Private Sub frmEditControl_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The form starts with the generator type shown on the main form.
        lblGenType.Text = frmMain.lblGenType.Text
    End Sub
    ''' <summary>
    ''' Motor step-up and step-down both accept 1 to 100; PWM run accepts 200 to 800. Save picks
    ''' these parameters' command codes from the first character of lbl13, lbl17 or lbl20.
    ''' </summary>
    Private Sub cmdMotorPWMStepUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMotorPWMStepUp.Click
        lblNote.Text = lbl13.Text
        lblMin.Text = 1
        lblMax.Text = 100
        grpNewValue.Visible = True
    End Sub

    Private Sub cmdMotorPWMStepDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMotorPWMStepDown.Click
        lblNote.Text = lbl17.Text
        lblMin.Text = 1
        lblMax.Text = 100
        grpNewValue.Visible = True
    End Sub

    Private Sub cmdPwmRun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPwmRun.Click
        lblNote.Text = lbl20.Text
        lblMin.Text = 200
        lblMax.Text = 800
        grpNewValue.Visible = True
    End Sub
End Class
