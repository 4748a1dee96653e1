Public Class frmSA
    ''' <summary>
    ''' Ticks advance Seq: 0 init, 1 retry setup, 2 transmit, 3 verify, 50 abort, 60 success. The
    ''' caller reads Seq after the form hides.
    ''' </summary>
    Private Sub tmrSave_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSave.Tick
        Dim slask As Integer
        Dim tempstr As String

        Select Case Seq
            Case 0
                'first time here so init variables
                Seq = 1

            Case 1
                'start our connection
                RetryCounter = 3
                ' Three retries allow up to four transmissions before the error box.
                Seq = 2

            Case 2
                TransmitSA()
                frmMain.tmrReceive.Enabled = True
                Seq = 3

            Case 3
                'verify successful transmission

                If DataStatus >= 255 Then
                    'transmit data pending
                    'so do nothing
                Else
                    ' 255 means still waiting; values above 1 are errors (2 timeout, 3 checksum, 4
                    ' overflow, 5 short reply).
                    If DataStatus > 1 Then
                        'there was an error.
                        'see if retries left if not exit
                        If RetryCounter <> 0 Then
                            RetryCounter = RetryCounter - 1
                            Seq = 2
                        Else
                            'transmission is done but not sucessful
                            tmrSave.Enabled = False

                            tempstr = ""
                            If DataStatus = 2 Then
                                tempstr = "Unable to communicate with controller on SA serial port." & vbCrLf & "Check serial port conncetions and controller power."
                            End If

                            slask = MsgBox("Error " & Str(DataStatus) & vbCrLf & vbCrLf & tempstr, MsgBoxStyle.RetryCancel + MsgBoxStyle.Information + MsgBoxStyle.MsgBoxSetForeground, "SA Port Error")
                            ' The timer stays off while the box is open so ticks cannot re-enter
                            ' Seq 3. Turning it back on lets the next tick act on Seq 0 or 50.
                            tmrSave.Enabled = True
                            If slask = MsgBoxResult.Retry Then
                                ' Seq 0 runs state 1 again, which resets RetryCounter to 3.
                                Seq = 0
                            Else
                                Seq = 50
                            End If
                        End If
                    Else
                        ' The reply's command byte must echo the one that was sent.
                        If RecvBuffer(0) = TransBuffer(0) Then
                            'transmission received ok
                            'see if packet is error free
                            If DataStatus = 1 Then
                                'good pack so so done
                                Seq = 60
                            Else
                                ' Stopped under the box like the other errors, then the exchange ends.
                                tmrSave.Enabled = False
                                slask = MsgBox("Packet error", MsgBoxStyle.OkOnly + MsgBoxStyle.MsgBoxSetForeground)
                                tmrSave.Enabled = True
                                Seq = 50
                            End If
                        Else
                            'oops this is bad, cause we got the wrong packet
                            tmrSave.Enabled = False
                            slask = MsgBox("Bad packet reply from SA Port", MsgBoxStyle.RetryCancel + MsgBoxStyle.Exclamation + MsgBoxStyle.MsgBoxSetForeground, "SA Port Error")
                            tmrSave.Enabled = True
                            If slask = MsgBoxResult.Retry Then
                                Seq = 0
                            Else
                                Seq = 50
                            End If
                        End If
                    End If
                End If

            Case 50
                'error, so abort
                tmrSave.Enabled = False
                Me.Hide()
                frmMain.Focus()

            Case 60
                'done sucessfully
                tmrSave.Enabled = False
                Me.Hide()
                frmMain.Focus()
        End Select
    End Sub

    Private Sub frmSA_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        If Not Visible Then EnableForms()
    End Sub
End Class
