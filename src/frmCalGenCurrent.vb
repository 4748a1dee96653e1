Public Class frmCalGenCurrent

  Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
    Me.Hide()
  End Sub


  Private Sub frmCalGenCurrent_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
    If Not Visible Then EnableForms() : Return
    ' Span starts disabled on each activation and needs a fresh accepted keystroke.
    cmdSpan.Enabled = False
  End Sub

  ' allow only valid number characters in Measured Current field
  Private Sub txtMeasured_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMeasured.KeyPress

    If e.KeyChar = ChrW(13) And cmdSpan.Enabled Then
      cmdSpan.PerformClick()
    ElseIf (e.KeyChar > ChrW(47) And e.KeyChar < ChrW(58)) Or e.KeyChar = ChrW(8) _
          Or e.KeyChar = ChrW(46) Or e.KeyChar = ChrW(127) Then
      ' Make Span button available when we have a valid number
      cmdSpan.Enabled = True
    Else
      ' Every other character, including a minus sign, is dropped.
      e.Handled = True
    End If

  End Sub

  Private Sub cmdZero_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZero.Click
    'Uses global: (changes)Seq
    'Uses sub: FloatToBytes, GeneratorCalibrate

    ' Turn off polling so we don't interfere with the save
    frmMain.tmrPoll.Enabled = False
    frmMain.tmrReceive.Enabled = False

    Seq = 0 'Set wait variable
    FloatToBytes(0) ' save zero so we can update saved calibration factor later
    GeneratorCalibrate(&H49) 'send zero current calibration command
    frmSA.lblStatus.Text = "Adjusting Generator Current Zero..."
    frmSA.tmrSave.Enabled = True
    ' ShowDialog blocks until frmSA closes, so the Seq check below runs only after the wait ends.
    frmSA.ShowDialog()

    ' Seq was cleared to 0 before the command, so any value other than 60 after the wait is
    ' reported as a failure.
    If Seq <> 60 Then
      Beep()
      MsgBox("Error calibrating the generator charge current monitor.", MsgBoxStyle.Information Or 262144, _
              "Calibration Error")
      frmMain.tmrPoll.Enabled = True

      Exit Sub
    End If

    frmMain.tmrPoll.Enabled = True

  End Sub

  Private Sub cmdSpan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSpan.Click
    'Uses global: (changes)Seq
    'Uses sub: FloatToBytes, GeneratorCalibrate

    ' Turn off polling so we don't interfere with the save
    frmMain.tmrPoll.Enabled = False
    frmMain.tmrReceive.Enabled = False

    Seq = 0 'Set wait variable
    ' Val reads only the leading number and gives 0 for text with none, e.g. "12.5" gives 12.5 and
    ' "1.2.3" gives 1.2.
    Dim DecOffset As Single = Val(txtMeasured.Text)
    FloatToBytes(DecOffset) ' save span so we can update saved calibration factor later
    GeneratorCalibrate(&H4A)
    frmSA.lblStatus.Text = "Adjusting Generator Current Span..."
    frmSA.tmrSave.Enabled = True
    frmSA.ShowDialog()

    If Seq <> 60 Then
      Beep()
      MsgBox("Error calibrating the generator charge current monitor.", MsgBoxStyle.Information Or 262144, _
             "Calibration Error")
      frmMain.tmrPoll.Enabled = True

      Exit Sub
    End If

    frmMain.tmrPoll.Enabled = True

  End Sub
End Class
