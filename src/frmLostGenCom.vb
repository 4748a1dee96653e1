''' <summary>
''' Makes the lblLink label blink by flipping its visibility on each tick of the form's timer.
''' </summary>
Public Class frmLostGenCom

    Private Sub tmrGenComLinkError_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrGenComLinkError.Tick

        ' One full on/off blink spans two timer ticks.
        If lblLink.Visible = True Then
            lblLink.Visible = False
        Else
            lblLink.Visible = True
        End If

    End Sub
End Class
