Public Class frmValve
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' The form is only hidden, so its update timer must be stopped here and the main poll
        ' resumed.
        Me.Hide()

        frmMain.tabDPC.Visible = True
        tmrUpdate.Enabled = False
        frmMain.tmrPoll.Enabled = True
    End Sub

    Private Sub frmValve_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated, MyBase.VisibleChanged
        If Not Visible Then Return
        ' set buttons are visible or not
        If AdvancedMode Then
            cmdValveClose.Visible = True
            cmdValveStop.Visible = True
            cmdValveOpen.Visible = True
        End If

        ' Focus stays on STOP so a key press on the dialog stops the valve rather than repeating
        ' open or close.
        cmdValveStop.Select()

        ' No interval is set in the designer, so this ticks every 100 ms.
        tmrUpdate.Enabled = True
    End Sub

    Private Sub frmValve_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    Private Sub cmdValveOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdValveOpen.Click
        'test valve

        If GeneratorMode = 3 Or GeneratorMode = 4 Then
            MsgBox("Cannot use Manual Valve Control when in Diagnostic Shutdown.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly + MsgBoxStyle.MsgBoxSetForeground, "Error: Cannot Perform")
            Exit Sub
        End If

        GenMode = 70

        TestValve(GenMode)

        frmMain.tmrReceive.Enabled = True
        frmPorts.tmrRecvTimeout.Enabled = True

        cmdValveStop.Select()
    End Sub

    Private Sub cmdValveStop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdValveStop.Click
        'test valve

        If GeneratorMode = 3 Or GeneratorMode = 4 Then
            MsgBox("Cannot use Manual Valve Control when in Diagnostic Shutdown.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly + MsgBoxStyle.MsgBoxSetForeground, "Error: Cannot Perform")
            Exit Sub
        End If

        GenMode = 72

        TestValve(GenMode)

        frmMain.tmrReceive.Enabled = True
        frmPorts.tmrRecvTimeout.Enabled = True
    End Sub

    Private Sub cmdValveClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdValveClose.Click
        'test valve

        If GeneratorMode = 3 Or GeneratorMode = 4 Then
            MsgBox("Cannot use Manual Valve Control when in Diagnostic Shutdown.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly + MsgBoxStyle.MsgBoxSetForeground, "Error: Cannot Perform")
            Exit Sub
        End If

        GenMode = 71

        TestValve(GenMode)

        frmMain.tmrReceive.Enabled = True
        frmPorts.tmrRecvTimeout.Enabled = True

        cmdValveStop.Select()
    End Sub

    ''' <summary>
    ''' Example: GeneratorStatus = &amp;H41 sets bits 0 and 6, so MAX OPEN and OPENING show, STOPPED
    ''' is off, and the sensor reads BLOCKED because bit 7 is clear.
    ''' </summary>
    Private Sub tmrUpdate_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrUpdate.Tick
        ' await update of valve status from generator status word

        'update status of valve opened indicator
        If (GeneratorStatus And (1 << 0)) Then  'test for valve opened bit
            lblOpened.Visible = True
        Else
            lblOpened.Visible = False
        End If

        'update status of valve closed indicator
        If (GeneratorStatus And (1 << 1)) Then  'test for valve closed bit
            lblClosed.Visible = True
        Else
            lblClosed.Visible = False
        End If

        'update status of valve close direction
        If (GeneratorStatus And (1 << 5)) Then  'test for valve closing bit
            ledClose.BackColor = System.Drawing.Color.Red
        Else
            ledClose.BackColor = System.Drawing.SystemColors.Control
        End If

        'update status of valve open direction
        If (GeneratorStatus And (1 << 6)) Then  'test for valve opening bit
            ledOpen.BackColor = System.Drawing.Color.Red
        Else
            ledOpen.BackColor = System.Drawing.SystemColors.Control
        End If

        'update status of valve stopped
        If (ledOpen.BackColor = System.Drawing.SystemColors.Control) And (ledClose.BackColor = System.Drawing.SystemColors.Control) Then  'test for neither direction active
            ledStop.BackColor = System.Drawing.Color.Red
        Else
            ledStop.BackColor = System.Drawing.SystemColors.Control
        End If

        'update status of position sensor indicator
        If (GeneratorStatus And (1 << 7)) Then  'test for position sensor bit
            lblPosition.Text = "Position Sensor: CLEAR"
        Else
            lblPosition.Text = "Position Sensor: BLOCKED"
        End If
    End Sub

End Class
