''' <summary>
''' Sets Pause_SAdiag to 1 whenever the form becomes visible or is activated, and the pause button
''' toggles it between 0 and 1.
''' </summary>
Public Class frmSAdiagnostics

    Private Sub frmSAdiagnostics_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.VisibleChanged
        If Not Visible Then Return
        Pause_SAdiag = 1
    End Sub

    Private Sub cmdPause_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPause.Click
        If Pause_SAdiag = 0 Then
            Pause_SAdiag = 1
        Else
            Pause_SAdiag = 0
        End If

    End Sub

End Class
