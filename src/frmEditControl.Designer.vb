<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEditControl
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEditControl))
        Me.grpControlParameters = New System.Windows.Forms.GroupBox()
        Me.lblLast19 = New System.Windows.Forms.Label()
        Me.lbl19 = New System.Windows.Forms.Label()
        Me.cmdPwmRun = New System.Windows.Forms.Button()
        Me.lbl20 = New System.Windows.Forms.Label()
        Me.lblLast16 = New System.Windows.Forms.Label()
        Me.lbl16 = New System.Windows.Forms.Label()
        Me.cmdMotorPWMStepDown = New System.Windows.Forms.Button()
        Me.lbl17 = New System.Windows.Forms.Label()
        Me.lblLast12 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.cmdMotorPWMStepUp = New System.Windows.Forms.Button()
        Me.lbl13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblLast6 = New System.Windows.Forms.Label()
        Me.lblLast5 = New System.Windows.Forms.Label()
        Me.lblLast4 = New System.Windows.Forms.Label()
        Me.lblLast3 = New System.Windows.Forms.Label()
        Me.lblLast2 = New System.Windows.Forms.Label()
        Me.lblLast1 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSetpointBandLower = New System.Windows.Forms.Button()
        Me.cmdSetpointBandUpper = New System.Windows.Forms.Button()
        Me.cmdIntThresholdOpen = New System.Windows.Forms.Button()
        Me.cmdIntResetOpen = New System.Windows.Forms.Button()
        Me.cmdIntResetClose = New System.Windows.Forms.Button()
        Me.cmdPgain = New System.Windows.Forms.Button()
        Me.lbl6 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl4 = New System.Windows.Forms.Label()
        Me.lbl3 = New System.Windows.Forms.Label()
        Me.lbl2 = New System.Windows.Forms.Label()
        Me.lbl1 = New System.Windows.Forms.Label()
        Me.cmdGeneratorType = New System.Windows.Forms.ComboBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.tmrReadControls = New System.Windows.Forms.Timer(Me.components)
        Me.txtNewValue = New System.Windows.Forms.TextBox()
        Me.grpNewValue = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblMax = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblMin = New System.Windows.Forms.Label()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.cmdDefaults = New System.Windows.Forms.Button()
        Me.lblGenType = New System.Windows.Forms.Label()
        Me.grpControlParameters.SuspendLayout()
        Me.grpNewValue.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpControlParameters
        '
        Me.grpControlParameters.Controls.Add(Me.lblLast19)
        Me.grpControlParameters.Controls.Add(Me.lbl19)
        Me.grpControlParameters.Controls.Add(Me.cmdPwmRun)
        Me.grpControlParameters.Controls.Add(Me.lbl20)
        Me.grpControlParameters.Controls.Add(Me.lblLast16)
        Me.grpControlParameters.Controls.Add(Me.lbl16)
        Me.grpControlParameters.Controls.Add(Me.cmdMotorPWMStepDown)
        Me.grpControlParameters.Controls.Add(Me.lbl17)
        Me.grpControlParameters.Controls.Add(Me.lblLast12)
        Me.grpControlParameters.Controls.Add(Me.lbl12)
        Me.grpControlParameters.Controls.Add(Me.cmdMotorPWMStepUp)
        Me.grpControlParameters.Controls.Add(Me.lbl13)
        Me.grpControlParameters.Controls.Add(Me.Label14)
        Me.grpControlParameters.Controls.Add(Me.lblLast6)
        Me.grpControlParameters.Controls.Add(Me.lblLast5)
        Me.grpControlParameters.Controls.Add(Me.lblLast4)
        Me.grpControlParameters.Controls.Add(Me.lblLast3)
        Me.grpControlParameters.Controls.Add(Me.lblLast2)
        Me.grpControlParameters.Controls.Add(Me.lblLast1)
        Me.grpControlParameters.Controls.Add(Me.Label7)
        Me.grpControlParameters.Controls.Add(Me.Label6)
        Me.grpControlParameters.Controls.Add(Me.Label5)
        Me.grpControlParameters.Controls.Add(Me.Label4)
        Me.grpControlParameters.Controls.Add(Me.Label3)
        Me.grpControlParameters.Controls.Add(Me.Label2)
        Me.grpControlParameters.Controls.Add(Me.Label1)
        Me.grpControlParameters.Controls.Add(Me.cmdSetpointBandLower)
        Me.grpControlParameters.Controls.Add(Me.cmdSetpointBandUpper)
        Me.grpControlParameters.Controls.Add(Me.cmdIntThresholdOpen)
        Me.grpControlParameters.Controls.Add(Me.cmdIntResetOpen)
        Me.grpControlParameters.Controls.Add(Me.cmdIntResetClose)
        Me.grpControlParameters.Controls.Add(Me.cmdPgain)
        Me.grpControlParameters.Controls.Add(Me.lbl6)
        Me.grpControlParameters.Controls.Add(Me.lbl5)
        Me.grpControlParameters.Controls.Add(Me.lbl4)
        Me.grpControlParameters.Controls.Add(Me.lbl3)
        Me.grpControlParameters.Controls.Add(Me.lbl2)
        Me.grpControlParameters.Controls.Add(Me.lbl1)
        Me.grpControlParameters.Location = New System.Drawing.Point(12, 39)
        Me.grpControlParameters.Name = "grpControlParameters"
        Me.grpControlParameters.Size = New System.Drawing.Size(480, 243)
        Me.grpControlParameters.TabIndex = 11
        Me.grpControlParameters.TabStop = False
        Me.grpControlParameters.Text = "Control Parameters"
        '
        'lblLast19
        '
        Me.lblLast19.Location = New System.Drawing.Point(259, 219)
        Me.lblLast19.Name = "lblLast19"
        Me.lblLast19.Size = New System.Drawing.Size(99, 13)
        Me.lblLast19.TabIndex = 50
        Me.lblLast19.Text = "*"
        '
        'lbl19
        '
        Me.lbl19.AutoSize = True
        Me.lbl19.Location = New System.Drawing.Point(199, 219)
        Me.lbl19.Name = "lbl19"
        Me.lbl19.Size = New System.Drawing.Size(25, 13)
        Me.lbl19.TabIndex = 49
        Me.lbl19.Text = "500"
        '
        'cmdPwmRun
        '
        Me.cmdPwmRun.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPwmRun.Location = New System.Drawing.Point(24, 213)
        Me.cmdPwmRun.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdPwmRun.Name = "cmdPwmRun"
        Me.cmdPwmRun.Size = New System.Drawing.Size(23, 23)
        Me.cmdPwmRun.TabIndex = 47
        Me.cmdPwmRun.UseVisualStyleBackColor = True
        '
        'lbl20
        '
        Me.lbl20.Location = New System.Drawing.Point(46, 219)
        Me.lbl20.Name = "lbl20"
        Me.lbl20.Size = New System.Drawing.Size(147, 16)
        Me.lbl20.TabIndex = 48
        Me.lbl20.Text = "9. Motor PWM Maximum"
        '
        'lblLast16
        '
        Me.lblLast16.Location = New System.Drawing.Point(259, 196)
        Me.lblLast16.Name = "lblLast16"
        Me.lblLast16.Size = New System.Drawing.Size(99, 13)
        Me.lblLast16.TabIndex = 46
        Me.lblLast16.Text = "*"
        '
        'lbl16
        '
        Me.lbl16.AutoSize = True
        Me.lbl16.Location = New System.Drawing.Point(199, 196)
        Me.lbl16.Name = "lbl16"
        Me.lbl16.Size = New System.Drawing.Size(19, 13)
        Me.lbl16.TabIndex = 45
        Me.lbl16.Text = "80"
        '
        'cmdMotorPWMStepDown
        '
        Me.cmdMotorPWMStepDown.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdMotorPWMStepDown.Location = New System.Drawing.Point(24, 190)
        Me.cmdMotorPWMStepDown.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdMotorPWMStepDown.Name = "cmdMotorPWMStepDown"
        Me.cmdMotorPWMStepDown.Size = New System.Drawing.Size(23, 23)
        Me.cmdMotorPWMStepDown.TabIndex = 43
        Me.cmdMotorPWMStepDown.UseVisualStyleBackColor = True
        '
        'lbl17
        '
        Me.lbl17.Location = New System.Drawing.Point(46, 196)
        Me.lbl17.Name = "lbl17"
        Me.lbl17.Size = New System.Drawing.Size(147, 16)
        Me.lbl17.TabIndex = 44
        Me.lbl17.Text = "8. Motor PWM Step Size (-)"
        '
        'lblLast12
        '
        Me.lblLast12.Location = New System.Drawing.Point(259, 173)
        Me.lblLast12.Name = "lblLast12"
        Me.lblLast12.Size = New System.Drawing.Size(99, 13)
        Me.lblLast12.TabIndex = 42
        Me.lblLast12.Text = "*"
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.Location = New System.Drawing.Point(199, 173)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(19, 13)
        Me.lbl12.TabIndex = 41
        Me.lbl12.Text = "70"
        '
        'cmdMotorPWMStepUp
        '
        Me.cmdMotorPWMStepUp.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdMotorPWMStepUp.Location = New System.Drawing.Point(24, 167)
        Me.cmdMotorPWMStepUp.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdMotorPWMStepUp.Name = "cmdMotorPWMStepUp"
        Me.cmdMotorPWMStepUp.Size = New System.Drawing.Size(23, 23)
        Me.cmdMotorPWMStepUp.TabIndex = 39
        Me.cmdMotorPWMStepUp.UseVisualStyleBackColor = True
        '
        'lbl13
        '
        Me.lbl13.Location = New System.Drawing.Point(46, 173)
        Me.lbl13.Name = "lbl13"
        Me.lbl13.Size = New System.Drawing.Size(147, 16)
        Me.lbl13.TabIndex = 40
        Me.lbl13.Text = "7. Motor PWM Step Size (+)"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(259, 22)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(30, 13)
        Me.Label14.TabIndex = 33
        Me.Label14.Text = "Last:"
        '
        'lblLast6
        '
        Me.lblLast6.Location = New System.Drawing.Point(259, 150)
        Me.lblLast6.Name = "lblLast6"
        Me.lblLast6.Size = New System.Drawing.Size(99, 13)
        Me.lblLast6.TabIndex = 38
        Me.lblLast6.Text = "*"
        '
        'lblLast5
        '
        Me.lblLast5.Location = New System.Drawing.Point(259, 128)
        Me.lblLast5.Name = "lblLast5"
        Me.lblLast5.Size = New System.Drawing.Size(99, 13)
        Me.lblLast5.TabIndex = 37
        Me.lblLast5.Text = "*"
        '
        'lblLast4
        '
        Me.lblLast4.Location = New System.Drawing.Point(259, 106)
        Me.lblLast4.Name = "lblLast4"
        Me.lblLast4.Size = New System.Drawing.Size(99, 13)
        Me.lblLast4.TabIndex = 36
        Me.lblLast4.Text = "*"
        '
        'lblLast3
        '
        Me.lblLast3.Location = New System.Drawing.Point(259, 84)
        Me.lblLast3.Name = "lblLast3"
        Me.lblLast3.Size = New System.Drawing.Size(99, 13)
        Me.lblLast3.TabIndex = 35
        Me.lblLast3.Text = "*"
        '
        'lblLast2
        '
        Me.lblLast2.Location = New System.Drawing.Point(259, 62)
        Me.lblLast2.Name = "lblLast2"
        Me.lblLast2.Size = New System.Drawing.Size(99, 13)
        Me.lblLast2.TabIndex = 34
        Me.lblLast2.Text = "*"
        '
        'lblLast1
        '
        Me.lblLast1.Location = New System.Drawing.Point(259, 40)
        Me.lblLast1.Name = "lblLast1"
        Me.lblLast1.Size = New System.Drawing.Size(99, 13)
        Me.lblLast1.TabIndex = 33
        Me.lblLast1.Text = "*"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.Blue
        Me.Label7.Location = New System.Drawing.Point(199, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Default:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(199, 150)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "0.90 (-10%)"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(199, 128)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 13)
        Me.Label5.TabIndex = 30
        Me.Label5.Text = "1.10 (+10%)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(199, 106)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(57, 13)
        Me.Label4.TabIndex = 29
        Me.Label4.Text = "1.05 (+5%)"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(199, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 28
        Me.Label3.Text = "0.95 (-5%)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(199, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(25, 13)
        Me.Label2.TabIndex = 27
        Me.Label2.Text = "150"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(199, 40)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(13, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "1"
        '
        'cmdSetpointBandLower
        '
        Me.cmdSetpointBandLower.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSetpointBandLower.Location = New System.Drawing.Point(24, 145)
        Me.cmdSetpointBandLower.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdSetpointBandLower.Name = "cmdSetpointBandLower"
        Me.cmdSetpointBandLower.Size = New System.Drawing.Size(23, 23)
        Me.cmdSetpointBandLower.TabIndex = 7
        Me.cmdSetpointBandLower.UseVisualStyleBackColor = True
        '
        'cmdSetpointBandUpper
        '
        Me.cmdSetpointBandUpper.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSetpointBandUpper.Location = New System.Drawing.Point(24, 123)
        Me.cmdSetpointBandUpper.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdSetpointBandUpper.Name = "cmdSetpointBandUpper"
        Me.cmdSetpointBandUpper.Size = New System.Drawing.Size(23, 23)
        Me.cmdSetpointBandUpper.TabIndex = 6
        Me.cmdSetpointBandUpper.Text = " "
        Me.cmdSetpointBandUpper.UseVisualStyleBackColor = True
        '
        'cmdIntThresholdOpen
        '
        Me.cmdIntThresholdOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdIntThresholdOpen.Location = New System.Drawing.Point(24, 101)
        Me.cmdIntThresholdOpen.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdIntThresholdOpen.Name = "cmdIntThresholdOpen"
        Me.cmdIntThresholdOpen.Size = New System.Drawing.Size(23, 23)
        Me.cmdIntThresholdOpen.TabIndex = 5
        Me.cmdIntThresholdOpen.Text = " "
        Me.cmdIntThresholdOpen.UseVisualStyleBackColor = True
        '
        'cmdIntResetOpen
        '
        Me.cmdIntResetOpen.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdIntResetOpen.Location = New System.Drawing.Point(24, 79)
        Me.cmdIntResetOpen.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdIntResetOpen.Name = "cmdIntResetOpen"
        Me.cmdIntResetOpen.Size = New System.Drawing.Size(23, 23)
        Me.cmdIntResetOpen.TabIndex = 4
        Me.cmdIntResetOpen.Text = " "
        Me.cmdIntResetOpen.UseVisualStyleBackColor = True
        '
        'cmdIntResetClose
        '
        Me.cmdIntResetClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdIntResetClose.Location = New System.Drawing.Point(24, 57)
        Me.cmdIntResetClose.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdIntResetClose.Name = "cmdIntResetClose"
        Me.cmdIntResetClose.Size = New System.Drawing.Size(23, 23)
        Me.cmdIntResetClose.TabIndex = 3
        Me.cmdIntResetClose.Text = " "
        Me.cmdIntResetClose.UseVisualStyleBackColor = True
        '
        'cmdPgain
        '
        Me.cmdPgain.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPgain.Location = New System.Drawing.Point(24, 35)
        Me.cmdPgain.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdPgain.Name = "cmdPgain"
        Me.cmdPgain.Size = New System.Drawing.Size(23, 23)
        Me.cmdPgain.TabIndex = 2
        Me.cmdPgain.Text = " "
        Me.cmdPgain.UseVisualStyleBackColor = True
        '
        'lbl6
        '
        Me.lbl6.Location = New System.Drawing.Point(46, 150)
        Me.lbl6.Name = "lbl6"
        Me.lbl6.Size = New System.Drawing.Size(147, 16)
        Me.lbl6.TabIndex = 12
        Me.lbl6.Text = "6. Setpoint Deadband Lower"
        '
        'lbl5
        '
        Me.lbl5.Location = New System.Drawing.Point(46, 128)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(147, 16)
        Me.lbl5.TabIndex = 11
        Me.lbl5.Text = "5. Setpoint Deadband Upper"
        '
        'lbl4
        '
        Me.lbl4.Location = New System.Drawing.Point(46, 106)
        Me.lbl4.Name = "lbl4"
        Me.lbl4.Size = New System.Drawing.Size(147, 16)
        Me.lbl4.TabIndex = 10
        Me.lbl4.Text = "4. Valve Close DropPoint"
        '
        'lbl3
        '
        Me.lbl3.Location = New System.Drawing.Point(46, 84)
        Me.lbl3.Name = "lbl3"
        Me.lbl3.Size = New System.Drawing.Size(147, 16)
        Me.lbl3.TabIndex = 9
        Me.lbl3.Text = "3. Valve Open StopPoint"
        '
        'lbl2
        '
        Me.lbl2.Location = New System.Drawing.Point(46, 62)
        Me.lbl2.Name = "lbl2"
        Me.lbl2.Size = New System.Drawing.Size(147, 16)
        Me.lbl2.TabIndex = 8
        Me.lbl2.Text = "2. Motor PWM Minimum"
        '
        'lbl1
        '
        Me.lbl1.Location = New System.Drawing.Point(46, 40)
        Me.lbl1.Name = "lbl1"
        Me.lbl1.Size = New System.Drawing.Size(147, 16)
        Me.lbl1.TabIndex = 7
        Me.lbl1.Text = "1. Max RPM Period Delta"
        '
        'cmdGeneratorType
        '
        Me.cmdGeneratorType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmdGeneratorType.FormattingEnabled = True
        Me.cmdGeneratorType.Items.AddRange(New Object() {"2", "5", "10", "20", "30", "40", "50", "60", "70", "80", "90", "100"})
        Me.cmdGeneratorType.Location = New System.Drawing.Point(21, 12)
        Me.cmdGeneratorType.Name = "cmdGeneratorType"
        Me.cmdGeneratorType.Size = New System.Drawing.Size(47, 21)
        Me.cmdGeneratorType.TabIndex = 41
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(417, 322)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 29)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'txtNewValue
        '
        Me.txtNewValue.Location = New System.Drawing.Point(220, 35)
        Me.txtNewValue.Name = "txtNewValue"
        Me.txtNewValue.Size = New System.Drawing.Size(88, 20)
        Me.txtNewValue.TabIndex = 8
        '
        'grpNewValue
        '
        Me.grpNewValue.Controls.Add(Me.Label10)
        Me.grpNewValue.Controls.Add(Me.Label8)
        Me.grpNewValue.Controls.Add(Me.lblMax)
        Me.grpNewValue.Controls.Add(Me.Label9)
        Me.grpNewValue.Controls.Add(Me.lblMin)
        Me.grpNewValue.Controls.Add(Me.cmdSave)
        Me.grpNewValue.Controls.Add(Me.lblNote)
        Me.grpNewValue.Controls.Add(Me.txtNewValue)
        Me.grpNewValue.Location = New System.Drawing.Point(12, 285)
        Me.grpNewValue.Name = "grpNewValue"
        Me.grpNewValue.Size = New System.Drawing.Size(396, 65)
        Me.grpNewValue.TabIndex = 14
        Me.grpNewValue.TabStop = False
        Me.grpNewValue.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.ForeColor = System.Drawing.Color.Blue
        Me.Label10.Location = New System.Drawing.Point(219, 19)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(62, 13)
        Me.Label10.TabIndex = 34
        Me.Label10.Text = "New Value:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(6, 45)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(30, 13)
        Me.Label8.TabIndex = 30
        Me.Label8.Text = "Max:"
        '
        'lblMax
        '
        Me.lblMax.Location = New System.Drawing.Point(36, 45)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.Size = New System.Drawing.Size(93, 16)
        Me.lblMax.TabIndex = 28
        Me.lblMax.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 32)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(27, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Min:"
        '
        'lblMin
        '
        Me.lblMin.Location = New System.Drawing.Point(36, 33)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.Size = New System.Drawing.Size(93, 16)
        Me.lblMin.TabIndex = 27
        Me.lblMin.Text = "0"
        '
        'cmdSave
        '
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSave.Location = New System.Drawing.Point(322, 33)
        Me.cmdSave.Margin = New System.Windows.Forms.Padding(0)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(68, 23)
        Me.cmdSave.TabIndex = 9
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblNote
        '
        Me.lblNote.Location = New System.Drawing.Point(6, 16)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(207, 16)
        Me.lblNote.TabIndex = 14
        Me.lblNote.Text = "lblNote"
        '
        'cmdDefaults
        '
        Me.cmdDefaults.Location = New System.Drawing.Point(417, 288)
        Me.cmdDefaults.Name = "cmdDefaults"
        Me.cmdDefaults.Size = New System.Drawing.Size(75, 29)
        Me.cmdDefaults.TabIndex = 1
        Me.cmdDefaults.Text = "&Defaults"
        Me.cmdDefaults.UseVisualStyleBackColor = True
        '
        'lblGenType
        '
        Me.lblGenType.Location = New System.Drawing.Point(74, 14)
        Me.lblGenType.Name = "lblGenType"
        Me.lblGenType.Size = New System.Drawing.Size(418, 19)
        Me.lblGenType.TabIndex = 43
        Me.lblGenType.Text = "GenType"
        Me.lblGenType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmEditControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(503, 365)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblGenType)
        Me.Controls.Add(Me.cmdDefaults)
        Me.Controls.Add(Me.cmdGeneratorType)
        Me.Controls.Add(Me.grpNewValue)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.grpControlParameters)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEditControl"
        Me.Text = "Edit Valve Control Parameters"
        Me.grpControlParameters.ResumeLayout(False)
        Me.grpControlParameters.PerformLayout()
        Me.grpNewValue.ResumeLayout(False)
        Me.grpNewValue.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpControlParameters As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSetpointBandLower As System.Windows.Forms.Button
    Friend WithEvents cmdSetpointBandUpper As System.Windows.Forms.Button
    Friend WithEvents cmdIntThresholdOpen As System.Windows.Forms.Button
    Friend WithEvents cmdIntResetOpen As System.Windows.Forms.Button
    Friend WithEvents cmdIntResetClose As System.Windows.Forms.Button
    Friend WithEvents cmdPgain As System.Windows.Forms.Button
    Friend WithEvents lbl6 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl4 As System.Windows.Forms.Label
    Friend WithEvents lbl3 As System.Windows.Forms.Label
    Friend WithEvents lbl2 As System.Windows.Forms.Label
    Friend WithEvents lbl1 As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents tmrReadControls As System.Windows.Forms.Timer
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblLast6 As System.Windows.Forms.Label
    Friend WithEvents lblLast5 As System.Windows.Forms.Label
    Friend WithEvents lblLast4 As System.Windows.Forms.Label
    Friend WithEvents lblLast3 As System.Windows.Forms.Label
    Friend WithEvents lblLast2 As System.Windows.Forms.Label
    Friend WithEvents lblLast1 As System.Windows.Forms.Label
    Friend WithEvents txtNewValue As System.Windows.Forms.TextBox
    Friend WithEvents grpNewValue As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents lblMax As System.Windows.Forms.Label
    Friend WithEvents lblMin As System.Windows.Forms.Label
    Friend WithEvents cmdDefaults As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents cmdGeneratorType As System.Windows.Forms.ComboBox
    Friend WithEvents lblGenType As System.Windows.Forms.Label
    Friend WithEvents lblLast19 As System.Windows.Forms.Label
    Friend WithEvents lbl19 As System.Windows.Forms.Label
    Friend WithEvents cmdPwmRun As System.Windows.Forms.Button
    Friend WithEvents lbl20 As System.Windows.Forms.Label
    Friend WithEvents lblLast16 As System.Windows.Forms.Label
    Friend WithEvents lbl16 As System.Windows.Forms.Label
    Friend WithEvents cmdMotorPWMStepDown As System.Windows.Forms.Button
    Friend WithEvents lbl17 As System.Windows.Forms.Label
    Friend WithEvents lblLast12 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents cmdMotorPWMStepUp As System.Windows.Forms.Button
    Friend WithEvents lbl13 As System.Windows.Forms.Label
End Class
