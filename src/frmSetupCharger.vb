Public Class frmSetupCharger
    'Data entry form for module charger settings
    Friend BatVolts As Single       'Charger setpoints
    Friend BatScale As Integer      '0=12 volt batteries, 1=24 volt batteries
    Friend Temperature As Single
    Friend TempScale As Integer       '1=Celsius, 0=Fahrenheit
    Friend VoltsLow As Single

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim result As Integer

        nm = 0   'clear the value
        ' Val returns 0 if the hidden label holds no leading number.
        dp = Val(txtPercentDischarge.Text)     'set the percent discharge

        ' nm is a bit set: b0 = ESD, b1 = Celsius, b2 = 24 volt. For example, Celsius with ESD on
        ' 24 volt gives 2 + 1 + 4 = 7.
        If optC.Checked Then nm = nm + 2  'set celsius - b1 = 1
        If optESD.Checked Then nm = nm + 1 'esd - b0 = 1
        If opt24volt.Checked Then
            ' 17 volts separates the two battery sizes. A reading of exactly 17 raises no warning
            ' for either choice.
            If BatteryVolts < 17 Then
                Beep()
                result = MsgBox("The measured battery voltage is only " & Format(BatteryVolts, "##0.00 volts! ") & vbCr _
                & "Setting the charger to the 24 volt setting can permanently" & vbCr _
                & "damage a 12 volt battery due to overcharging." & vbCr & vbCr _
                & "OK to set the charger to 24 volt mode?", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + 262144, "Verify Battery Type")
                ' On Cancel the dialog stays open and nothing is sent.
                If result = MsgBoxResult.Cancel Then       'don't set new config
                    Exit Sub
                End If
            End If
            nm = nm + 4                 '24 volt batteries - b2 = 1
        Else
            If BatteryVolts > 17 Then
                Beep()
                result = MsgBox("The measured battery voltage is " & Format(BatteryVolts, "##0.00 volts! ") & vbCr _
                & "Setting the charger to the 12 volt setting can permanently" & vbCr _
                & "damage a 24 volt battery due to undercharging." & vbCr & vbCr _
                & "OK to set the charger to 12 volt mode?", MsgBoxStyle.Exclamation + MsgBoxStyle.OkCancel + 262144, "Verify Battery Type")
                If result = MsgBoxResult.Cancel Then       'don't set new config
                    Exit Sub
                End If
            End If
        End If

        ' Polling and receiving stop before the configuration is sent so their traffic does not
        ' mix with the save exchange. Only polling is restarted below, on both the failure and
        ' success paths.
        frmMain.tmrPoll.Enabled = False
        frmMain.tmrReceive.Enabled = False

        Seq = 0
        ' The options byte goes in slot 2 and the discharge percent in slot 3.
        TransBuffer(2) = nm
        TransBuffer(3) = dp

        SetConfiguration()

        frmSA.lblStatus.Text = "Saving new Configuration..."    'Save and read back array 

        frmSA.tmrSave.Enabled = True
        ' ShowDialog blocks here while frmSA.tmrSave runs the save, so Seq is read only after that
        ' dialog closes.
        frmSA.ShowDialog()                  'The Dialog box allow the execution to continue in timer

        ' The save counts as done only when the timer sequence has reached 60. Any other value,
        ' including the 0 set above, is reported as a failure and the form stays open.
        If Seq <> 60 Then
            Beep()
            result = MsgBox("Error saving new configuration.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly + 262144, "Save Error")
            frmMain.tmrPoll.Enabled = True
            Exit Sub
        End If

        frmMain.tmrPoll.Enabled = True       'resume polling
        ' The form is hidden rather than closed, so its fields survive and are refreshed the next
        ' time it is shown.
        Me.Hide()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Hide this window. Return to Main form.

        If cmdSave.Enabled = True Then          'changes
            Beep()
            Dim result As Integer = MsgBox("OK to cancel changes to charger settings?", _
            MsgBoxStyle.OkCancel + MsgBoxStyle.Question + 262144, "Cancel...") 'Display messagebox. 
            ' Cancel keeps the unsaved changes on screen.
            If result = MsgBoxResult.Cancel Then Exit Sub
        End If
        Me.Hide()

    End Sub

    Private Sub frmSetupCharger_Activated(ByVal sender As Object, ByVal e As EventArgs) Handles Me.VisibleChanged
        If Not Visible Then EnableForms() : Return
        'Every time the form is shown, set the controls to the current values,
        'in case the charger enters charge and changes all of these values

        If AdvancedMode Then
            lstPercentDischarge.Show()
            Label1.Hide()
        Else
            lstPercentDischarge.Hide()
            Label1.Show()
        End If


        BatVolts = SetpointVoltsCharged       'Full charge setpoint
        If (ChargerOptions And COpts.Charger24Volts) <> 0 Then  'b2 = 24 Volt batt selected
            BatScale = 1                    'set 24 volt
            opt24volt.Checked = True
            lstPercentDischarge.Items.Clear()
            lstPercentDischarge.Items.Add("20%")
            lstPercentDischarge.Items.Add("30%")
            lstPercentDischarge.Items.Add("40%")
            lstPercentDischarge.Items.Add("50%")
            lstPercentDischarge.Items.Add("60%")
            lstPercentDischarge.Items.Add("70%")
            lstPercentDischarge.Items.Add("80%")

        Else
            BatScale = 0                    'set 12 volt
            opt12volt.Checked = True
            lstPercentDischarge.Items.Clear()
            lstPercentDischarge.Items.Add("20%")
            lstPercentDischarge.Items.Add("30%")
            lstPercentDischarge.Items.Add("40%")
            lstPercentDischarge.Items.Add("50%")
            lstPercentDischarge.Items.Add("60%")
            lstPercentDischarge.Items.Add("70%")
            lstPercentDischarge.Items.Add("80%")

        End If
        
        ' Any value other than 20 to 80 in steps of 10 leaves no item selected, and
        ' lblSelectedIndex then stores -1.
        Select Case PercentDischarge
            Case 20
                lstPercentDischarge.SelectedIndex = 0
            Case 30
                lstPercentDischarge.SelectedIndex = 1
            Case 40
                lstPercentDischarge.SelectedIndex = 2
            Case 50
                lstPercentDischarge.SelectedIndex = 3
            Case 60
                lstPercentDischarge.SelectedIndex = 4
            Case 70
                lstPercentDischarge.SelectedIndex = 5
            Case 80
                lstPercentDischarge.SelectedIndex = 6
        End Select

        lblSelectedIndex.Text = lstPercentDischarge.SelectedIndex


        Temperature = BatteryTemperature
        If (ChargerOptions And COpts.CelciusEnable) <> 0 Then  'b1 = celsius selected
            optC.Checked = True                'set celsius else fahrenheit
            optF.Checked = False
            TempScale = 1                     'set celsius
        Else
            optF.Checked = True
            optC.Checked = False
            TempScale = 0                     'set fahrenheit
        End If

        If (ChargerOptions And COpts.ESDenable) <> 0 Then 'b0=1 esd enabled
            optESD.Checked = True
        Else
            optESD.Checked = False
        End If

        Dim ST As String = "Settings at " & Format(Temperature, "##0")
        ' Any nonzero TempScale counts as True, meaning Celsius.
        If TempScale Then
            ST = ST & Convert.ToChar(176) & "C"
        Else
            ST = ST & Convert.ToChar(176) & "F"
        End If

        grpSetpoints.Text = ST           'display setpoints  
        lblSetpointFull.Text = Format(SetpointVoltsCharged, "#0.00 V")    'Charged setpoint
        ' This runs after SelectedIndex is set, which fires SelectedIndexChanged and rewrites this
        ' label. The charger's own low setpoint is what ends up shown.
        lblSetpointLow.Text = Format(SetpointVoltsLow, "#0.00 V")        'Low voltage

        ' Setting Checked in code does not raise the Click handlers, so Save starts disabled after
        ' each refresh.
        cmdSave.Enabled = False     'No changes yet.

    End Sub

    Private Sub opt12volt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt12volt.Click
        ' The guard keeps repeated clicks from halving more than once, e.g. 30.20 V becomes 15.10
        ' V.
        If BatScale <> 0 Then
            BatScale = 0        'Use 12 volt scale
            BatVolts = BatVolts / 2
            lblSetpointFull.Text = Format(BatVolts, "#0.00 V")
            lstPercentDischarge.Items.Clear()
            lstPercentDischarge.Items.Add("20%")
            lstPercentDischarge.Items.Add("30%")
            lstPercentDischarge.Items.Add("40%")
            lstPercentDischarge.Items.Add("50%")
            lstPercentDischarge.Items.Add("60%")
            lstPercentDischarge.Items.Add("70%")
            lstPercentDischarge.Items.Add("80%")
            ' The list was just refilled, so the selection is restored from the hidden index
            ' label.
            lstPercentDischarge.SelectedIndex = CInt(lblSelectedIndex.Text)
           
        End If
        cmdSave.Enabled = True     'Change made. New disk data can be saved.
    End Sub

    Private Sub opt24volt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opt24volt.Click
        ' The guard keeps repeated clicks from doubling more than once, e.g. 15.10 V becomes 30.20
        ' V.
        If BatScale = 0 Then
            BatScale = 1        'Use 24 volt scale
            BatVolts = BatVolts * 2
            lblSetpointFull.Text = Format(BatVolts, "#0.00 V")
            lstPercentDischarge.Items.Clear()
            lstPercentDischarge.Items.Add("20%")
            lstPercentDischarge.Items.Add("30%")
            lstPercentDischarge.Items.Add("40%")
            lstPercentDischarge.Items.Add("50%")
            lstPercentDischarge.Items.Add("60%")
            lstPercentDischarge.Items.Add("70%")
            lstPercentDischarge.Items.Add("80%")
            lstPercentDischarge.SelectedIndex = CInt(lblSelectedIndex.Text)

        End If
        cmdSave.Enabled = True     'Change made. New disk data can be saved.
    End Sub

    Private Sub optF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optF.Click
        If TempScale Then       '0 = Fahrenheit
            TempScale = 0       'change to fahrenheit
            ' For example, 25 °C becomes 77 °F.
            Temperature = Temperature * 1.8 + 32      'convert from celsius
            grpSetpoints.Text = "Settings at " & Format(Temperature, "##0") & Convert.ToChar(176) & "F"
        End If
        cmdSave.Enabled = True     'Change made. New disk data can be saved.
    End Sub

    Private Sub optC_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optC.Click
        If TempScale = 0 Then       '0 = Fahrenheit
            TempScale = 1       'change to celsius
            ' For example, 77 °F becomes 25 °C.
            Temperature = (Temperature - 32) / 1.8    'convert from fahrenheit
            grpSetpoints.Text = "Settings at " & Format(Temperature, "##0") & Convert.ToChar(176) & "C"
        End If
        cmdSave.Enabled = True
    End Sub

    Private Sub optESD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optESD.Click
        cmdSave.Enabled = True
    End Sub

    Private Sub lstPercentDischarge_DropDown(ByVal sender As Object, ByVal e As EventArgs) Handles lstPercentDischarge.DropDown
        ' Just opening the list enables Save, even if the selection is left unchanged.
        cmdSave.Enabled = True
    End Sub

    Private Sub lstPercentDischarge_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstPercentDischarge.SelectedIndexChanged
        ' With an item like "50%  11.6V", this takes "50" as the percent and "11.6V" as the low
        ' setpoint.
        txtPercentDischarge.Text = Mid(lstPercentDischarge.SelectedItem, 1, 2)
        lblSetpointLow.Text = Mid(lstPercentDischarge.SelectedItem, 5, 6)
        lblSelectedIndex.Text = lstPercentDischarge.SelectedIndex
    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
