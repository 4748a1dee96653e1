''' <summary>
''' Each check box lblAxBn stands for bit n of the alarm enable mask of CPU x, as read from
''' Alarm1Enable and Alarm2Enable each time the form is shown. Bits 0 to 7 travel in one byte and
''' bits 8 to 11 in the low nibble of a second byte.
''' </summary>
Public Class frmSetupAlarmsLegacy

    ''' <summary>
    ''' Choosing Cancel in the prompt exits here and leaves the form open with every edited box as
    ''' it is; choosing OK falls through to Hide.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' cmdSave is enabled only after a box has changed since the form was shown, so an
        ' untouched dialog closes without asking.
        If cmdSave.Enabled = True Then
            Beep()
            If MsgBox("OK to cancel changes?                   ", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkCancel + MsgBoxStyle.Question + 262144, "Cancel...") = MsgBoxResult.Cancel Then Exit Sub
        End If
        ' Hide keeps the instance. The next showing reloads every box from the stored masks, so
        ' cancelled changes are dropped.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Packs the two sets of twelve boxes into four bytes, hides the form, and places the bytes in
    ''' FB for SaveFloat(6). It then waits on the modal frmSA dialog and reports an error unless Seq
    ''' ends at 60.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' CPU1 and CPU2 carry bits 0 to 7 of each mask. temp1 and temp2 carry bits 8 to 11 shifted
        ' down, so bit 8 becomes value 1.
        Dim CPU1, CPU2 As Byte
        Dim temp1, temp2 As Byte
        Dim temp As Single
        CPU1 = 0 'set all bytes to "0"
        CPU2 = 0
        temp1 = 0
        temp2 = 0
        ' Each checked box adds its bit weight. For example, with B0, B2 and B4 checked, CPU1 is 1
        ' + 4 + 16 = 21. All eight weights together reach only 255, so the Byte cannot overflow.
        If lblA1B0.Checked = True Then CPU1 += 1   ' Lost Generator Communications Link Status (Non-Latched)
        If lblA1B1.Checked = True Then CPU1 += 2
        If lblA1B2.Checked = True Then CPU1 += 4   ' ESD input activated (Non-Latched)
        If lblA1B3.Checked = True Then CPU1 += 8
        If lblA1B4.Checked = True Then CPU1 += 16   ' Max power on Generator with control valve full open (Latched)
        If lblA1B5.Checked = True Then CPU1 += 32  ' Max charge with control valve full open (Latched)
        If lblA1B6.Checked = True Then CPU1 += 64  ' Reserved
        If lblA1B7.Checked = True Then CPU1 += 128
        ' The upper bits go to a separate byte at weights 1 to 8. For example, B8 and B11 checked
        ' give temp1 = 1 + 8 = 9. At most 15 is possible, so the top nibble of this byte stays
        ' zero.
        If lblA1B8.Checked = True Then temp1 += 1
        If lblA1B9.Checked = True Then temp1 += 2  ' Reserved
        If lblA1B10.Checked = True Then temp1 += 4  ' Generator Run Time Service Due (latched)
        If lblA1B11.Checked = True Then temp1 += 8  ' Battery Temperature Sensor Malfunction Detected (Non-Latched)

        If lblA2B0.Checked = True Then CPU2 += 1
        If lblA2B1.Checked = True Then CPU2 += 2
        If lblA2B2.Checked = True Then CPU2 += 4
        If lblA2B3.Checked = True Then CPU2 += 8
        If lblA2B4.Checked = True Then CPU2 += 16
        If lblA2B5.Checked = True Then CPU2 += 32  ' Max charge voltage with control valve full open (Latched)
        If lblA2B6.Checked = True Then CPU2 += 64  ' Reserved
        If lblA2B7.Checked = True Then CPU2 += 128
        If lblA2B8.Checked = True Then temp2 += 1
        If lblA2B9.Checked = True Then temp2 += 2  ' Reserved
        If lblA2B10.Checked = True Then temp2 += 4  ' Generator Run Time Service Due (Latched)
        If lblA2B11.Checked = True Then temp2 += 8
        ' The form is hidden before the send. When it is shown again, it reloads every box
        ' from Alarm1Enable and Alarm2Enable rather than keeping these choices.
        Me.Hide()

        ' Both timers are switched off for the whole save. Only tmrPoll is switched back on
        ' afterwards, on both the error path and the success path.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        ' Seq is set to 0 before the send, and after the dialog returns only a value of 60 counts
        ' as success. The reset keeps a value left from an earlier exchange from passing the
        ' check.
        Seq = 0
        ' Byte order in FB is CPU 1 low byte, CPU 1 upper nibble, CPU 2 low byte, CPU 2 upper
        ' nibble.
        FB(0) = CPU1
        FB(1) = temp1
        FB(2) = CPU2
        FB(3) = temp2
        SaveFloat(6)
        frmSA.lblStatus.Text = "Saving alarm settings..."
        ' The timer is started before ShowDialog because ShowDialog blocks this method until frmSA
        ' closes.
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()

        ' This check runs only once frmSA has closed, so Seq reflects however far the save got.
        If Seq <> 60 Then
            Beep()
            temp = MsgBox("Error saving alarm settings.", MsgBoxStyle.ApplicationModal + MsgBoxStyle.OkOnly + MsgBoxStyle.Information + 262144, "Calibration Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
    End Sub

    ''' <summary>
    ''' This handler runs on every visibility change, not only when the form is shown. On hiding it
    ''' calls EnableForms and returns. On showing it sets each box from the stored masks.
    ''' </summary>
    Private Sub frmSetupAlarmsLegacy_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        If Not Visible Then EnableForms() : Return
        ' CPU 1 = A1 CPU 2 = A2
        If Alarm1Enable And AlEnB.AlEnBit0 Then
            ' The test is a bitwise And of the mask with the bit constant, and any non-zero result
            ' checks the box. A box whose bit is clear is explicitly unchecked, so no state
            ' carries over from an earlier showing.
            lblA1B0.Checked = True
        Else : lblA1B0.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit1 Then
            lblA1B1.Checked = True
        Else : lblA1B1.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit2 Then
            lblA1B2.Checked = True
        Else : lblA1B2.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit3 Then
            lblA1B3.Checked = True
        Else : lblA1B3.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit4 Then
            lblA1B4.Checked = True
        Else : lblA1B4.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit5 Then
            lblA1B5.Checked = True
        Else : lblA1B5.Checked = False
        End If

        If Alarm1Enable And AlEnB.AlEnBit7 Then
            lblA1B7.Checked = True
        Else : lblA1B7.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit8 Then
            lblA1B8.Checked = True
        Else : lblA1B8.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit10 Then
            lblA1B10.Checked = True
        Else : lblA1B10.Checked = False
        End If
        If Alarm1Enable And AlEnB.AlEnBit11 Then
            lblA1B11.Checked = True
        Else : lblA1B11.Checked = False
        End If

        ' The same tests are repeated against Alarm2Enable for the CPU 2 boxes, with the same bit
        ' constants used for CPU 1.
        If Alarm2Enable And AlEnB.AlEnBit0 Then
            lblA2B0.Checked = True
        Else : lblA2B0.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit1 Then
            lblA2B1.Checked = True
        Else : lblA2B1.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit2 Then
            lblA2B2.Checked = True
        Else : lblA2B2.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit3 Then
            lblA2B3.Checked = True
        Else : lblA2B3.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit4 Then
            lblA2B4.Checked = True
        Else : lblA2B4.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit5 Then
            lblA2B5.Checked = True
        Else : lblA2B5.Checked = False
        End If

        If Alarm2Enable And AlEnB.AlEnBit7 Then
            lblA2B7.Checked = True
        Else : lblA2B7.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit8 Then
            lblA2B8.Checked = True
        Else : lblA2B8.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit10 Then
            lblA2B10.Checked = True
        Else : lblA2B10.Checked = False
        End If
        If Alarm2Enable And AlEnB.AlEnBit11 Then
            lblA2B11.Checked = True
        Else : lblA2B11.Checked = False
        End If
        ' This must come after every box is set. Loading a box can raise its CheckedChanged
        ' handler, which enables Save, so clearing Save earlier would leave it enabled even when
        ' the user has changed nothing.
        cmdSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Each box handler does only one thing: it enables Save, so that both saving and the cancel
    ''' prompt become available after any change.
    ''' </summary>
    Private Sub lblA1B0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B0.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B0.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B2.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B2.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B3.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B3.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B7.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B7.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' The upper-bit boxes enable Save in the same way as the low-byte boxes, even though their
    ''' bits are stored in the second byte of each pair.
    ''' </summary>
    Private Sub lblA1B8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B8.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B8.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B1.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B1.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B4.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B4.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B5.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B5.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Changes to the bit 10 boxes also enable Save, which makes the cancel prompt appear if the
    ''' form is closed afterwards.
    ''' </summary>
    Private Sub lblA1B10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B10.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B10.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA1B11.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' This is the last of the box handlers. Each box that should mark the form as changed needs a
    ''' handler like these.
    ''' </summary>
    Private Sub lblA2B11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblA2B11.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Nothing is loaded here, because the form may be shown many times while loading happens only
    ''' once. All box state comes from the VisibleChanged handler on each showing.
    ''' </summary>
    Private Sub frmSetupAlarmsLegacy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
