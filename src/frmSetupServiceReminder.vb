''' <summary>
''' Edits a service interval in hours, which is sent to the device as seconds, and offers a link
''' that resets the run-time totals after confirmation. Save and reset use the same exchange. Each
''' one stops frmMain's poll and receive timers, resets Seq, queues the command, and then waits on
''' frmSA while its tmrSave runs. A final Seq of 60 is taken as success. The form is hidden rather
''' than closed, and its VisibleChanged handler calls EnableForms whenever it disappears.
''' </summary>
Public Class frmSetupServiceReminder

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Cancel button handler

        Dim i As Integer
        If cmdSave.Enabled Then
            Beep()
            i = MsgBox("OK to cancel changes to Service Due timer?", _
                        MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, "Cancel...")
            If i = MsgBoxResult.Cancel Then Exit Sub
        End If


        ' Hiding keeps this form instance; the hide triggers VisibleChanged, which calls
        ' EnableForms.
        Me.Hide()
    End Sub


    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' New interval: 0 to 1193046 hours

        Dim i As Integer

        Dim lVal As Long
        lVal = Val(txtServiceInterval.Text)
        ' 1193046 is the largest hour count whose seconds fit a UInteger: 1,193,046 × 3600 =
        ' 4,294,965,600, while one more hour would pass 4,294,967,295. Empty text gives 0, which
        ' passes.
        If lVal < 0 Or lVal > 1193046 Then
            i = MsgBox("Specified service interval is out of range.", _
                       MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, _
                       "Service Interval Value Error")
            Exit Sub
        End If

        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        Seq = 0

        'Send new value:
        'Service Interval is a long integer (seconds)
        Dim uVal As UInteger
        ' The hours are converted to seconds, so 24 hours becomes 86,400.
        uVal = Val(txtServiceInterval.Text) * 3600
        LongToBytes(uVal)
        SaveFloat(30)

        frmSA.lblStatus.Text = "Saving new Service Reminder..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()


        ' Any Seq other than 60 after frmSA closes counts as a failed save; the form stays visible
        ' with the typed value, and tmrPoll is restarted.
        If Seq <> 60 Then
            Beep()
            i = MsgBox("Error saving new service due reminder.", _
                    MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, _
                    "Calibration Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If

        frmMain.tmrPoll.Enabled = True

        Me.Hide()

    End Sub

    Private Sub txtServiceInterval_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtServiceInterval.KeyPress
        'Enter digits only or *enter* to execute cmdSave

        If e.KeyChar = Chr(13) And cmdSave.Enabled = True Then
            cmdSave.PerformClick()
        ElseIf (e.KeyChar > Chr(47) And e.KeyChar < Chr(58)) Or (e.KeyChar = Chr(8)) Or e.KeyChar = Chr(127) Then
            ' Only digits, backspace and delete reach the box, and each of them enables Save,
            ' which Cancel checks before asking.
            cmdSave.Enabled = True
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub txtServiceInterval_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtServiceInterval.TextChanged

    End Sub

    Private Sub cmdResetTotal_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles cmdResetTotal.LinkClicked

        Dim i As Integer

        ' The reset needs no value from the text box and leaves Save's state unchanged; Cancel
        ' here sends nothing.
        i = MsgBox("OK to reset the Average Duty Cycle and Total Run-Time?", _
            MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, _
            "Reset Total Run-Time")
        If i = MsgBoxResult.Cancel Then Exit Sub


        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        Seq = 0

        'Send New Value:
        ResetRunTime()

        frmSA.lblStatus.Text = "Sending command to Reset Run-Time..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()


        ' The same Seq check used by Save decides success, but here the form stays open either
        ' way.
        If Seq <> 60 Then
            Beep()
            i = MsgBox("Error sending new value.", _
                    MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, _
                    "Update Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If

        frmMain.tmrPoll.Enabled = True

    End Sub

    Private Sub frmSetupServiceReminder_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub frmSetupServiceReminder_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' EnableForms runs on every path that hides the form, whether through Cancel, a successful
        ' Save or some other hide.
        If Not Visible Then EnableForms()
    End Sub
End Class
