''' <summary>
''' Edits two alarm enable masks, shown as two columns of twelve checkboxes, and writes them back
''' through a modal save dialog. Each time the form becomes visible, the checkboxes are set from
''' Alarm1Enable and Alarm2Enable and Save is disabled; any checkbox change enables it again. Save
''' packs each column into a byte for bits 0 to 7 and a byte for bits 8 to 11, stores the four bytes
''' in FB, and stops frmMain's timers. It then calls SaveFloat(6), shows frmSA modally, and treats
''' Seq equal to 60 as success. Cancel and Save both hide the form rather than close it, and hiding
''' runs EnableForms.
''' </summary>
Public Class frmSetupAlarms
    ''' <summary>
    ''' Hidden rather than closed, so the same instance is reused and reloaded from the stored masks
    ''' when it is next shown.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Save is enabled only after a checkbox has changed, so this asks only when there are
        ' unsaved edits. Cancel leaves the dialog open.
        If cmdSave.Enabled = True Then
            Beep()
            If MsgBox("OK to cancel changes?                   ", MsgBoxStyle.OkCancel + MsgBoxStyle.Question + 262144, "Cancel...") = MsgBoxResult.Cancel Then
                Exit Sub
            End If
        End If

        ' Hiding raises VisibleChanged with Visible False, so the handler below runs EnableForms
        ' and skips the reload.
        Me.Hide()


    End Sub

    ''' <summary>
    ''' Packs the checkboxes into four bytes. FB(0) holds column 1 bits 0 to 7 with weights 1 to
    ''' 128, and FB(1) holds column 1 bits 8 to 11 with weights 1 to 8. FB(2) and FB(3) hold column
    ''' 2 the same way.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim a2 As Byte
        Dim a1 As Byte
        Dim a1b As Byte
        Dim a2b As Byte
        ' Each weight is added at most once, so a1 and a1b reach at most 255 and a2 and a2b at
        ' most 15, all within Byte range. Example: with B0, B3 and B9 checked in column 1, a1 = 1
        ' + 8 = 9 and a2 = 2.
        a1 = 0
        a2 = 0
        If lblA1B0.Checked = True Then
            a1 = a1 + 1
        End If
        If lblA1B1.Checked = True Then
            a1 = a1 + 2
        End If
        If lblA1B2.Checked = True Then
            a1 = a1 + 4
        End If
        If lblA1B3.Checked = True Then
            a1 = a1 + 8
        End If
        If lblA1B4.Checked = True Then
            a1 = a1 + 16
        End If
        If lblA1B5.Checked = True Then
            a1 = a1 + 32
        End If
        If lblA1B6.Checked = True Then
            a1 = a1 + 64
        End If
        If lblA1B7.Checked = True Then
            a1 = a1 + 128
        End If
        ' Weights restart at 1 for bits 8 to 11, so B8 is bit 0 of a2; adding 256 to a1 would
        ' overflow a Byte.
        If lblA1B8.Checked = True Then
            a2 = a2 + 1
        End If
        If lblA1B9.Checked = True Then
            a2 = a2 + 2
        End If
        If lblA1B10.Checked = True Then
            a2 = a2 + 4
        End If
        If lblA1B11.Checked = True Then
            a2 = a2 + 8
        End If
        ' Column 2 is packed exactly like column 1, into a1b for bits 0 to 7 and a2b for bits 8 to
        ' 11.
        a1b = 0
        a2b = 0
        If lblA2B0.Checked = True Then
            a1b = a1b + 1
        End If
        If lblA2B1.Checked = True Then
            a1b = a1b + 2
        End If
        If lblA2B2.Checked = True Then
            a1b = a1b + 4
        End If
        If lblA2B3.Checked = True Then
            a1b = a1b + 8
        End If
        If lblA2B4.Checked = True Then
            a1b = a1b + 16
        End If
        If lblA2B5.Checked = True Then
            a1b = a1b + 32
        End If
        If lblA2B6.Checked = True Then
            a1b = a1b + 64
        End If
        If lblA2B7.Checked = True Then
            a1b = a1b + 128
        End If
        If lblA2B8.Checked = True Then
            a2b = a2b + 1
        End If
        If lblA2B9.Checked = True Then
            a2b = a2b + 2
        End If
        If lblA2B10.Checked = True Then
            a2b = a2b + 4
        End If
        If lblA2B11.Checked = True Then
            a2b = a2b + 8
        End If
        ' The form is hidden before the save dialog appears, which also runs EnableForms through
        ' the VisibleChanged handler.
        Me.Hide()
        ' Both frmMain timers are stopped before the save sequence begins; the code below turns
        ' tmrPoll back on whichever way the save ends.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        ' Seq is cleared so that the test after ShowDialog passes only if Seq reaches 60 during
        ' this save.
        Seq = 0
        FB(0) = a1
        FB(1) = a2
        FB(2) = a1b
        FB(3) = a2b

        ' SaveFloat(6) is called only after FB holds all four bytes. frmSA is then shown modally
        ' with tmrSave running, so execution waits here until that dialog closes.
        SaveFloat(6)
        frmSA.lblStatus.Text = "Saving alarm settings..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        ' Any Seq other than 60 is reported as a failure. The form is already hidden, so the edits
        ' are dropped and the next showing reloads the stored masks.
        If Seq <> 60 Then
            Beep()
            Dim result As Single
            result = MsgBox("Error saving alarm settings.", MsgBoxStyle.Information + 262144, "Calibration Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If
        frmMain.tmrPoll.Enabled = True
    End Sub

    ''' <summary>
    ''' Runs each time the form is shown, so edits that were cancelled or left unsaved are replaced
    ''' by the stored Alarm1Enable/Alarm2Enable bits. Bit n of each mask drives checkbox Bn in its
    ''' column, for n from 0 to 11.
    ''' </summary>
    Private Sub frmSetupAlarms_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Hiding from Cancel or Save also raises this event; EnableForms then runs and the reload
        ' is skipped, so the masks are read only when the form becomes visible.
        If Not Visible Then EnableForms() : Return
        ' Checked alarms are enabled

        If (Alarm1Enable And AlEnB.AlEnBit0) Then
            lblA1B0.Checked = True
        Else
            lblA1B0.Checked = False
        End If
        ' The And result is nonzero when the bit is set, and a nonzero value converts to True in
        ' the If; the same test repeats for every bit.
        If (Alarm1Enable And AlEnB.AlEnBit1) Then
            lblA1B1.Checked = True
        Else
            lblA1B1.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit2) Then
            lblA1B2.Checked = True
        Else
            lblA1B2.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit3) Then
            lblA1B3.Checked = True
        Else
            lblA1B3.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit4) Then
            lblA1B4.Checked = True
        Else
            lblA1B4.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit5) Then
            lblA1B5.Checked = True
        Else
            lblA1B5.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit6) Then
            lblA1B6.Checked = True
        Else
            lblA1B6.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit7) Then
            lblA1B7.Checked = True
        Else
            lblA1B7.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit8) Then
            lblA1B8.Checked = True
        Else
            lblA1B8.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit9) Then
            lblA1B9.Checked = True
        Else
            lblA1B9.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit10) Then
            lblA1B10.Checked = True
        Else
            lblA1B10.Checked = False
        End If
        If (Alarm1Enable And AlEnB.AlEnBit11) Then
            lblA1B11.Checked = True
        Else
            lblA1B11.Checked = False
        End If
        ' From here the same tests read Alarm2Enable into the second column of checkboxes.
        If (Alarm2Enable And AlEnB.AlEnBit0) Then
            lblA2B0.Checked = True
        Else
            lblA2B0.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit1) Then
            lblA2B1.Checked = True
        Else
            lblA2B1.Checked = False
        End If

        If (Alarm2Enable And AlEnB.AlEnBit2) Then
            lblA2B2.Checked = True
        Else
            lblA2B2.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit3) Then
            lblA2B3.Checked = True
        Else
            lblA2B3.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit4) Then
            lblA2B4.Checked = True
        Else
            lblA2B4.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit5) Then
            lblA2B5.Checked = True
        Else
            lblA2B5.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit6) Then
            lblA2B6.Checked = True
        Else
            lblA2B6.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit7) Then
            lblA2B7.Checked = True
        Else
            lblA2B7.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit8) Then
            lblA2B8.Checked = True
        Else
            lblA2B8.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit9) Then
            lblA2B9.Checked = True
        Else
            lblA2B9.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit10) Then
            lblA2B10.Checked = True
        Else
            lblA2B10.Checked = False
        End If
        If (Alarm2Enable And AlEnB.AlEnBit11) Then
            lblA2B11.Checked = True
        Else
            lblA2B11.Checked = False
        End If
        ' Setting Checked raises CheckedChanged only when the value actually changes, so whether
        ' Save was enabled above depends on the previous box states; clearing it after all
        ' twenty-four assignments gives the same result either way.
        cmdSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Any change marks the settings dirty. This also fires when the checkboxes are loaded from the
    ''' masks, which is why the load clears the flag last.
    ''' </summary>
    Private Sub lblA1B0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B0.CheckedChanged, lblA1B6.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' One handler serves both lblA2B0 and lblA2B6, matching the way the lblA1B0 handler also
    ''' covers lblA1B6.
    ''' </summary>
    Private Sub lblA2B0_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B0.CheckedChanged, lblA2B6.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Every remaining checkbox has its own handler with this same single effect, so toggling any
    ''' box enables Save.
    ''' </summary>
    Private Sub lblA1B2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B2.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B2.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B3.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B3.CheckedChanged
        cmdSave.Enabled = True
    End Sub


    Private Sub lblA1B7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B7.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B7_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B7.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B8.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B8.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B1.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B1.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B4.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B4.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B5.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B5.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B10.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B10_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B10.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA1B11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B11.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B11_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B11.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Nothing is loaded here; the checkboxes are filled in the VisibleChanged handler, so every
    ''' showing of the reused instance is refreshed, not just the first.
    ''' </summary>
    Private Sub frmSetupAlarms_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' The B9 handlers for both columns complete the set, so all twelve boxes in each column are
    ''' wired to enable Save.
    ''' </summary>
    Private Sub lblA1B9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA1B9.CheckedChanged
        cmdSave.Enabled = True
    End Sub

    Private Sub lblA2B9_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblA2B9.CheckedChanged
        cmdSave.Enabled = True
    End Sub
End Class
