''' <summary>
''' Edits the controller's tag name. Each time the form is shown it loads TagName and disables Save,
''' and any keypress enables it. Save stops polling, fills NewTag, calls UpdateTag and waits in
''' frmSA's dialog, counting Seq at 60 as success. Cancel asks first only when edits are unsaved.
''' </summary>
Public Class frmTagName

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim i As Integer
        If cmdSave.Enabled Then
            Beep()
            i = MsgBox("OK to cancel changes to the Tag Name?", _
                        MsgBoxStyle.OkCancel Or MsgBoxStyle.Question Or MsgBoxStyle.MsgBoxSetForeground, "Cancel...")
            If i = MsgBoxResult.Cancel Then Exit Sub
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The tag goes to the controller as 20 characters, padded with spaces, one byte each.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim i As Integer
        ' Text past 20 characters is dropped.
        Dim Tag As String = Mid(txtTagName.Text & Space(20), 1, 20)

        For i = 0 To 19
            NewTag(i) = Asc(Tag.Chars(i))
        Next i

        ' Only tmrPoll is turned back on afterwards, whatever the outcome.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False
        ' Seq starts at 0, and the dialog must leave it at 60 for success.
        Seq = 0
        UpdateTag()
        frmSA.lblStatus.Text = "Saving new Tag Name..."
        frmSA.tmrSave.Enabled = True
        frmSA.ShowDialog()

        If Seq <> 60 Then
            Beep()
            i = MsgBox("Error saving new Tag Name.", _
                    MsgBoxStyle.OkOnly Or MsgBoxStyle.Information Or MsgBoxStyle.MsgBoxSetForeground, _
                    "Save Error")
            frmMain.tmrPoll.Enabled = True
            ' The form stays open with Save still enabled, so the user can retry.
            Exit Sub
        End If

        frmMain.tmrPoll.Enabled = True
        Me.Hide()
    End Sub

    Private Sub txtTagName_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTagName.KeyPress
        ' Enter saves once a change has enabled Save; any other key is an edit.
        If e.KeyChar = Chr(13) And cmdSave.Enabled Then
            cmdSave.PerformClick()
            e.Handled = True
        Else
            cmdSave.Enabled = True
        End If
    End Sub

    Private Sub frmTagName_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' VisibleChanged also fires on Hide, so only showing reloads the name.
        If Not Visible Then Return
        txtTagName.Text = TagName
        cmdSave.Enabled = False
    End Sub
End Class
