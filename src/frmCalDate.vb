Option Strict On
Option Explicit On
Public Class frmCalDate
    ''' <summary>
    ''' Cancel only hides the form, so the picker keeps its date and the labels are refilled from it
    ''' on the next showing.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub
    Private Sub dateCalDate_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dateCalDate.ValueChanged
        'use dateCalDate.value to update labels with new date whenever date is changed
        lblMonth.Text = CStr(dateCalDate.Value.Month)
        lblDay.Text = CStr(dateCalDate.Value.Day)
        'this kluge is required to get lblYear to contain just the right two digits
        If Len(dateCalDate.Value.Year) > 2 Then
            ' Mid takes the third and fourth characters of the year text, so 2024 shows as "24".
            lblYear.Text = (Mid(CStr(dateCalDate.Value.Year), 3, 2))
        Else : lblYear.Text = CStr(dateCalDate.Value.Year)
        End If
    End Sub
    Private Sub frmCalDate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.VisibleChanged
        ' Hiding the form calls EnableForms and stops; showing or activating it refreshes the
        ' labels from the picker.
        If Not Visible Then EnableForms() : Return
        lblMonth.Text = CStr(dateCalDate.Value.Month)
        lblDay.Text = CStr(dateCalDate.Value.Day)
        Dim S1 As String
        S1 = dateCalDate.Value.Year.ToString
        If Len(S1) > 2 Then lblYear.Text = Mid(S1, 3, 2) Else lblYear.Text = S1
    End Sub
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As EventArgs) Handles cmdUpdate.Click
        Dim I1 As Integer
        ' Seq is cleared so the value checked after the dialog comes only from this save.
        Seq = 0
        ' The date is taken from the label text rather than the picker, and a month that isn't a
        ' number becomes 0.
        FB(0) = CByte(Val(lblMonth.Text))
        FB(1) = CByte(Val(lblDay.Text))
        FB(2) = CByte(Val(lblYear.Text))
        FB(3) = 0
        If FB(0) < 1 Or FB(0) > 12 Then I1 = MsgBox("Month Error", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "Error") : Exit Sub
        If FB(0) < 1 Or FB(0) > 31 Then I1 = MsgBox("Day Error", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "Error") : Exit Sub
        If FB(0) < 0 Or FB(0) > 99 Then I1 = MsgBox("Year Error", MsgBoxStyle.Critical Or MsgBoxStyle.MsgBoxSetForeground, "Error") : Exit Sub
        Call SaveFloat(1) 'sub to save the Cal data
        ' Polling and receiving stop while frmSA runs the save; ShowDialog blocks until that form
        ' closes.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        frmSA.lblStatus.Text = "Saving Calibration Date..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()
        ' Only Seq reaching 60 counts as success; otherwise polling resumes and this form stays
        ' open.
        If Seq <> 60 Then Beep() : I1 = MsgBox("Error saving new Cal Date.", MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, "Save Error") : frmMain.tmrPoll.Enabled = True : Exit Sub
        frmMain.tmrPoll.Enabled = True
        Me.Hide()
    End Sub
End Class
