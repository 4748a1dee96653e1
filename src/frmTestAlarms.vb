Public Class frmTestAlarms

    ''' <summary>
    ''' Sends the test mode byte through frmSA: bit 0 drives alarm output 1, bit 1 alarm output 2,
    ''' and 0 releases both. Returns False when the controller did not confirm it.
    ''' </summary>
    Private Function SendTestMode(ByVal Outputs As Byte) As Boolean
        Dim i As Integer
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        Seq = 0
        TransBuffer(2) = Outputs
        TestMode()
        frmSA.lblStatus.Text = "Setting Alarm Outputs..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        If Seq <> 60 Then
            Beep()
            i = MsgBox("Error setting the alarm outputs.", _
                    MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, _
                    "Test Error")
            frmMain.tmrPoll.Enabled = True
            Return False
        End If
        frmMain.tmrPoll.Enabled = True
        Return True
    End Function

    ''' <summary>
    ''' A click sends both boxes; if the controller does not confirm, the clicked box goes back.
    ''' </summary>
    Private Sub chkAlarm_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAlarm1.Click, chkAlarm2.Click
        Dim Outputs As Byte = 0
        If chkAlarm1.Checked Then Outputs = Outputs Or 1
        If chkAlarm2.Checked Then Outputs = Outputs Or 2
        If Not SendTestMode(Outputs) Then
            CType(sender, CheckBox).Checked = Not CType(sender, CheckBox).Checked
        End If
    End Sub

    ''' <summary>
    ''' Releases any output still driven before the form hides.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        If chkAlarm1.Checked Or chkAlarm2.Checked Then
            If Not SendTestMode(0) Then Exit Sub
            chkAlarm1.Checked = False
            chkAlarm2.Checked = False
        End If
        Me.Hide()
        frmMain.Focus()
    End Sub
End Class
