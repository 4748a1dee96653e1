''' <summary>
''' Reads a charge timeout from the device when the form loads, shows it in whole hours, and writes
''' an edited value back as seconds. Each exchange follows the same order. First it stops frmMain's
''' poll and receive timers and resets Seq. Then it queues a ReadFloat or SaveFloat call, starts
''' frmSA's tmrSave and waits on frmSA as a modal dialog. The exchange counts as successful only if
''' Seq is 60 afterwards. Typing into the box enables Save, and Cancel uses that to decide whether
''' to confirm.
''' </summary>
Public Class frmSetupChargeTimeout

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Cancel button handler

        Dim i As Integer
        ' Save is enabled only once an accepted key has been typed, so an untouched form closes
        ' without asking.
        If cmdSave.Enabled Then
            Beep()
            i = MsgBox("OK to cancel changes to Charge Timeout Warning?", _
                        MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, "Cancel...")
            If i = MsgBoxResult.Cancel Then Exit Sub
        End If

        Me.Close()
       
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' New time value: 0 to 1000 hours

        Dim i As Integer

        ' Val reads the leading number, so empty text gives 0 and is accepted; the bound keeps the
        ' product in range, as 1000 hours becomes 3,600,000 seconds.
        If Val(txtChargeTimeout.Text) > 1000 Or Val(txtChargeTimeout.Text) < 0 Then
            Beep()
            i = MsgBox("Enter a value between 0 and 1000 hours.", _
                    MsgBoxStyle.OkOnly Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, "Duration Too Long")
            Exit Sub
        End If

        ' Both timers are stopped so the frmSA exchange runs alone; afterwards only tmrPoll is
        ' switched back on.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        ' Seq is reset so that a value of 60 can only come from this exchange.
        Seq = 0

        'Send new value:
        Dim lVal As UInteger
        ' Hours are sent as seconds: 12 hours becomes 43,200.
        lVal = Val(txtChargeTimeout.Text) * 3600
        LongToBytes(lVal)
        SaveFloat(73)

        frmSA.lblStatus.Text = "Saving new Charge Timeout..."
        frmSA.tmrSave.Enabled = True
        ' tmrSave is enabled before ShowDialog so it runs while this modal call blocks; the
        ' outcome is read from Seq once frmSA closes.
        frmSA.ShowDialog()


        ' On failure the form stays open with the typed value, so the user can try again.
        If Seq <> 60 Then
            Beep()
            i = MsgBox("Error saving new Charge Timeout value.", _
                    MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, _
                    "Communication Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If

        frmMain.tmrPoll.Enabled = True

        Me.Close()
        frmMain.Focus()

    End Sub

    Private Sub txtChargeTimeout_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtChargeTimeout.KeyPress
        'Enter digits only or *enter* to execute cmdSave

        If e.KeyChar = Chr(13) And cmdSave.Enabled = True Then
            cmdSave.PerformClick()
        ElseIf (e.KeyChar > Chr(47) And e.KeyChar < Chr(58)) Or (e.KeyChar = Chr(8)) Or e.KeyChar = Chr(127) Then
            ' Digits, backspace and delete pass through and mark the value as changed; every other
            ' key is discarded, including Enter while Save is disabled.
            cmdSave.Enabled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtServiceInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtChargeTimeout.TextChanged

    End Sub

    Private Sub frmSetupChargerTimeout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim i As Integer

        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        'Get Charge Timeout:
        Seq = 0
        ReadFloat(73)
        frmSA.lblStatus.Text = "Retreiving Charge Timeout Value..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()


        ' If the read fails, the form closes from inside Load and never shows a value.
        If Seq <> 60 Then
            Beep()
            i = MsgBox("Error retreiving Charge Timeout Value.", _
                    MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, _
                    "Communication Error")
            frmMain.tmrPoll.Enabled = True
            Me.Close()
            Exit Sub
        End If

        'Response received:
        'Convert response bytes to longint seconds:
        Dim lVal As UInteger

        lVal = BytesToLong()

        ' Seconds become hours; the quotient is rounded on assignment, so 5,400 seconds (1.5)
        ' shows as 2.
        lVal = lVal / 3600

        txtChargeTimeout.Text = lVal

        frmMain.tmrPoll.Enabled = True
        frmMain.Focus()

        Me.Focus()


    End Sub
End Class
