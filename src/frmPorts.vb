''' <summary>
''' Lets the user pick a serial port, saved to settings.ini and ComPortNumber, and owns the receive
''' path. While DataStatus is 255, bytes from SerialPort1, taken in by DataReceived or the
''' tmrRecvPoll tick, go into RecvBuffer at index BR. Once the length byte is reached, the checksum
''' is checked and DataStatus gets a result code. tmrRecvTimeout sets it to 2 if no full reply
''' arrives, and frmSA's state machine then reads DataStatus and RecvBuffer.
''' </summary>
Public Class frmPorts

    Private Sub frmPorts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'find all ports and place into combo box
        Dim Myports() As String

        Myports = System.IO.Ports.SerialPort.GetPortNames()
        lstPorts.Items.Clear()
        ' OK stays disabled until the list is clicked or its selection changes.
        cmdOK.Enabled = False

        Dim strPort As String
        For Each strPort In Myports
            lstPorts.Items.Add(strPort)
        Next

        ' A name shorter than three characters is treated as no port chosen yet.
        If Len(ComPortNumber) < 3 Then
            lblCurrentPort.Text = "Select an RS-232 serial port"
        Else
            lblCurrentPort.Text = "Using " & ComPortNumber
        End If
    End Sub

    ' The event (where it fires) and tmrRecvPoll take turns at the receive code.
    Private ReadOnly RecvLock As New Object

    ''' <summary>
    ''' Bytes are collected only while DataStatus is 255 (reply pending), so a finished result is
    ''' not overwritten. This event runs off the UI thread; tmrRecvPoll runs it on the UI thread.
    ''' </summary>
    Private Sub SerialPort1_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs) Handles SerialPort1.DataReceived

        Dim ckSum As Integer
        Dim K As Integer
        SyncLock RecvLock
            If DataStatus = 255 Then
                While SerialPort1.BytesToRead <> 0

                    RecvBuffer(BR) = SerialPort1.ReadByte()

                    ' RecvBuffer(1) holds the reply length: when the write index reaches it, the
                    ' byte just stored is the checksum and the reply is complete.
                    If BR = RecvBuffer(1) Then
                        tmrRecvTimeout.Enabled = False
                        SerialPort1.DiscardInBuffer()

                        'do data packet checking
                        ckSum = 0
                        For K = 1 To BR - 1
                            ckSum = Fix(ckSum + RecvBuffer(K))
                            ckSum = ckSum And &HFF
                        Next K
                        ' Two's complement of the byte sum over indexes 1 to BR-1: a sum of &H05
                        ' gives &HFA + 1 = &HFB, while a sum of 0 gives 256, folded to 0 below.
                        ckSum = (Not (ckSum) And &HFF) + 1
                        If ckSum = 256 Then
                            ckSum = 0
                        End If

                        If ckSum <> RecvBuffer(BR) Then
                            DataStatus = 3 'checksum error
                        Else
                            DataStatus = 1
                            ' Reply codes below &H3C are copied into DataStatus, so frmSA treats
                            ' any such value above 1 as an error.
                            If RecvBuffer(0) < &H3C Then
                                DataStatus = RecvBuffer(0)
                            End If
                            If RecvBuffer(0) = &H3E Then 'send a/d data
                                ' An &H3E reply with a length under 3 is marked 5.
                                If RecvBuffer(1) < 3 Then
                                    DataStatus = 5
                                End If
                            End If
                        End If

                    End If
                    BR = BR + 1
                    ' Past 100 bytes the reply is abandoned: BR is capped, the length byte is set
                    ' to 255 so BR can no longer match it, and DataStatus 4 marks the overflow.
                    If BR > 100 Then
                        BR = 100
                        RecvBuffer(1) = 255
                        tmrRecvTimeout.Enabled = False
                        SerialPort1.DiscardInBuffer()
                        SerialPort1.DiscardOutBuffer()
                        DataStatus = 4
                    End If

                End While
            End If
        End SyncLock
    End Sub

    ''' <summary>
    ''' Mono never raises DataReceived, so this 50 ms tick runs the same receive code.
    ''' </summary>
    Private Sub tmrRecvPoll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRecvPoll.Tick
        ' Passing Nothing works because the handler never reads its event args.
        If SerialPort1.IsOpen Then SerialPort1_DataReceived(SerialPort1, Nothing)
    End Sub

    Private Sub tmrRecvTimeout_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrRecvTimeout.Tick
        tmrRecvTimeout.Enabled = False
        ' frmSA shows its cannot-communicate message for code 2.
        DataStatus = 2
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Hide()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'save new com port setups
        Dim slask As String
        slask = lstPorts.Text
        ' A relative path, so settings.ini lands in the current working directory and is replaced
        ' on each save.
        Dim objWriter As New System.IO.StreamWriter("settings.ini")
        objWriter.WriteLine(slask)
        objWriter.Close()
        ComPortNumber = slask

        'update on main form
        frmMain.lblComPort.Text = ComPortNumber

        Me.Hide()
    End Sub

    Private Sub lstPorts_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPorts.Click
        cmdOK.Enabled = True
    End Sub

    Private Sub lstPorts_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPorts.SelectedIndexChanged
        cmdOK.Enabled = True
    End Sub

    Private Sub frmPorts_VisibleChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.VisibleChanged
        ' Both Cancel and OK hide the form, so EnableForms runs on either path.
        If Not Visible Then EnableForms()
    End Sub
End Class
