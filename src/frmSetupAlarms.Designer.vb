<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetupAlarms
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetupAlarms))
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblA1B6 = New System.Windows.Forms.CheckBox
        Me.lblA2B6 = New System.Windows.Forms.CheckBox
        Me.lblA2B5 = New System.Windows.Forms.CheckBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblA1B5 = New System.Windows.Forms.CheckBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblA1B8 = New System.Windows.Forms.CheckBox
        Me.lblA1B7 = New System.Windows.Forms.CheckBox
        Me.lblA1B3 = New System.Windows.Forms.CheckBox
        Me.lblA2B8 = New System.Windows.Forms.CheckBox
        Me.lblA2B7 = New System.Windows.Forms.CheckBox
        Me.lblA2B3 = New System.Windows.Forms.CheckBox
        Me.lblA1B0 = New System.Windows.Forms.CheckBox
        Me.lblA2B0 = New System.Windows.Forms.CheckBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.lblA1B9 = New System.Windows.Forms.CheckBox
        Me.lblA2B9 = New System.Windows.Forms.CheckBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.lblA1B2 = New System.Windows.Forms.CheckBox
        Me.lblA2B2 = New System.Windows.Forms.CheckBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.lblA1B11 = New System.Windows.Forms.CheckBox
        Me.lblA2B11 = New System.Windows.Forms.CheckBox
        Me.lblA1B10 = New System.Windows.Forms.CheckBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.lblA1B4 = New System.Windows.Forms.CheckBox
        Me.lblA1B1 = New System.Windows.Forms.CheckBox
        Me.lblA2B10 = New System.Windows.Forms.CheckBox
        Me.lblA2B4 = New System.Windows.Forms.CheckBox
        Me.lblA2B1 = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 509)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(440, 13)
        Me.Label6.TabIndex = 123
        Me.Label6.Text = "Latched alarms require the operator to make repairs and reset the charger to clea" & _
            "r the alarm."
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 522)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(367, 13)
        Me.Label7.TabIndex = 124
        Me.Label7.Text = "Non-Latched alarms are cleared automatically after the condition is removed."
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(410, 540)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 23)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Location = New System.Drawing.Point(489, 540)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(73, 23)
        Me.cmdSave.TabIndex = 23
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.lblA1B6)
        Me.GroupBox1.Controls.Add(Me.lblA2B6)
        Me.GroupBox1.Controls.Add(Me.lblA2B5)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.lblA1B5)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblA1B8)
        Me.GroupBox1.Controls.Add(Me.lblA1B7)
        Me.GroupBox1.Controls.Add(Me.lblA1B3)
        Me.GroupBox1.Controls.Add(Me.lblA2B8)
        Me.GroupBox1.Controls.Add(Me.lblA2B7)
        Me.GroupBox1.Controls.Add(Me.lblA2B3)
        Me.GroupBox1.Controls.Add(Me.lblA1B0)
        Me.GroupBox1.Controls.Add(Me.lblA2B0)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 25)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(543, 226)
        Me.GroupBox1.TabIndex = 145
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Major Alarms"
        '
        'Label4
        '
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(21, 188)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(461, 35)
        Me.Label4.TabIndex = 170
        Me.Label4.Text = "Major alarms will disable the charger when detected.  Controller Alarm LED will f" & _
            "lash red when an enabled major alarm is detected."
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.MistyRose
        Me.Label19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label19.Location = New System.Drawing.Point(25, 160)
        Me.Label19.Margin = New System.Windows.Forms.Padding(0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(24, 20)
        Me.Label19.TabIndex = 168
        Me.Label19.Text = "6"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B6
        '
        Me.lblA1B6.AutoSize = True
        Me.lblA1B6.Location = New System.Drawing.Point(56, 164)
        Me.lblA1B6.Name = "lblA1B6"
        Me.lblA1B6.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B6.TabIndex = 164
        Me.lblA1B6.UseVisualStyleBackColor = True
        '
        'lblA2B6
        '
        Me.lblA2B6.AutoSize = True
        Me.lblA2B6.Location = New System.Drawing.Point(77, 163)
        Me.lblA2B6.Name = "lblA2B6"
        Me.lblA2B6.Size = New System.Drawing.Size(244, 17)
        Me.lblA2B6.TabIndex = 165
        Me.lblA2B6.Text = "Control Valve Position Sensor Failed (Latched)"
        Me.lblA2B6.UseVisualStyleBackColor = True
        '
        'lblA2B5
        '
        Me.lblA2B5.AutoSize = True
        Me.lblA2B5.Location = New System.Drawing.Point(78, 140)
        Me.lblA2B5.Name = "lblA2B5"
        Me.lblA2B5.Size = New System.Drawing.Size(204, 17)
        Me.lblA2B5.TabIndex = 143
        Me.lblA2B5.Text = "Turbine RPM Sensor Failed (Latched)"
        Me.lblA2B5.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(21, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(32, 13)
        Me.Label21.TabIndex = 162
        Me.Label21.Text = "Num."
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.MistyRose
        Me.Label13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label13.Location = New System.Drawing.Point(25, 113)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(24, 20)
        Me.Label13.TabIndex = 161
        Me.Label13.Text = "4"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.MistyRose
        Me.Label12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label12.Location = New System.Drawing.Point(25, 90)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(24, 20)
        Me.Label12.TabIndex = 160
        Me.Label12.Text = "3"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.MistyRose
        Me.Label16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label16.Location = New System.Drawing.Point(25, 137)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(24, 20)
        Me.Label16.TabIndex = 150
        Me.Label16.Text = "5"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.MistyRose
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.Location = New System.Drawing.Point(25, 67)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(24, 20)
        Me.Label11.TabIndex = 159
        Me.Label11.Text = "2"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B5
        '
        Me.lblA1B5.AutoSize = True
        Me.lblA1B5.Location = New System.Drawing.Point(57, 141)
        Me.lblA1B5.Name = "lblA1B5"
        Me.lblA1B5.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B5.TabIndex = 142
        Me.lblA1B5.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.MistyRose
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Location = New System.Drawing.Point(25, 42)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(24, 20)
        Me.Label9.TabIndex = 157
        Me.Label9.Text = "1"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(76, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 19)
        Me.Label2.TabIndex = 156
        Me.Label2.Text = "2"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(54, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(18, 19)
        Me.Label1.TabIndex = 155
        Me.Label1.Text = "1"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B8
        '
        Me.lblA1B8.AutoSize = True
        Me.lblA1B8.Location = New System.Drawing.Point(57, 117)
        Me.lblA1B8.Name = "lblA1B8"
        Me.lblA1B8.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B8.TabIndex = 153
        Me.lblA1B8.UseVisualStyleBackColor = True
        '
        'lblA1B7
        '
        Me.lblA1B7.AutoSize = True
        Me.lblA1B7.Location = New System.Drawing.Point(57, 94)
        Me.lblA1B7.Name = "lblA1B7"
        Me.lblA1B7.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B7.TabIndex = 151
        Me.lblA1B7.UseVisualStyleBackColor = True
        '
        'lblA1B3
        '
        Me.lblA1B3.AutoSize = True
        Me.lblA1B3.Location = New System.Drawing.Point(57, 71)
        Me.lblA1B3.Name = "lblA1B3"
        Me.lblA1B3.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B3.TabIndex = 149
        Me.lblA1B3.UseVisualStyleBackColor = True
        '
        'lblA2B8
        '
        Me.lblA2B8.AutoSize = True
        Me.lblA2B8.Location = New System.Drawing.Point(78, 116)
        Me.lblA2B8.Name = "lblA2B8"
        Me.lblA2B8.Size = New System.Drawing.Size(281, 17)
        Me.lblA2B8.TabIndex = 154
        Me.lblA2B8.Text = "Generator RPM or Voltage Output Too High (Latched)"
        Me.lblA2B8.UseVisualStyleBackColor = True
        '
        'lblA2B7
        '
        Me.lblA2B7.AutoSize = True
        Me.lblA2B7.Location = New System.Drawing.Point(78, 93)
        Me.lblA2B7.Name = "lblA2B7"
        Me.lblA2B7.Size = New System.Drawing.Size(168, 17)
        Me.lblA2B7.TabIndex = 152
        Me.lblA2B7.Text = "Control Valve Failed (Latched)"
        Me.lblA2B7.UseVisualStyleBackColor = True
        '
        'lblA2B3
        '
        Me.lblA2B3.AutoSize = True
        Me.lblA2B3.Location = New System.Drawing.Point(78, 70)
        Me.lblA2B3.Name = "lblA2B3"
        Me.lblA2B3.Size = New System.Drawing.Size(302, 17)
        Me.lblA2B3.TabIndex = 150
        Me.lblA2B3.Text = "Control Valve is Full Open but no RPM Detected (Latched)"
        Me.lblA2B3.UseVisualStyleBackColor = True
        '
        'lblA1B0
        '
        Me.lblA1B0.AutoSize = True
        Me.lblA1B0.Checked = True
        Me.lblA1B0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.lblA1B0.Location = New System.Drawing.Point(57, 46)
        Me.lblA1B0.Name = "lblA1B0"
        Me.lblA1B0.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B0.TabIndex = 145
        Me.lblA1B0.UseVisualStyleBackColor = True
        '
        'lblA2B0
        '
        Me.lblA2B0.AutoSize = True
        Me.lblA2B0.Location = New System.Drawing.Point(78, 45)
        Me.lblA2B0.Name = "lblA2B0"
        Me.lblA2B0.Size = New System.Drawing.Size(270, 17)
        Me.lblA2B0.TabIndex = 146
        Me.lblA2B0.Text = "Lost Generator Communications Link (Non-Latched)"
        Me.lblA2B0.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.LightYellow
        Me.Label20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label20.Location = New System.Drawing.Point(24, 156)
        Me.Label20.Margin = New System.Windows.Forms.Padding(0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(24, 20)
        Me.Label20.TabIndex = 169
        Me.Label20.Text = "12"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B9
        '
        Me.lblA1B9.AutoSize = True
        Me.lblA1B9.Location = New System.Drawing.Point(56, 160)
        Me.lblA1B9.Name = "lblA1B9"
        Me.lblA1B9.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B9.TabIndex = 166
        Me.lblA1B9.UseVisualStyleBackColor = True
        '
        'lblA2B9
        '
        Me.lblA2B9.AutoSize = True
        Me.lblA2B9.Location = New System.Drawing.Point(76, 159)
        Me.lblA2B9.Name = "lblA2B9"
        Me.lblA2B9.Size = New System.Drawing.Size(234, 17)
        Me.lblA2B9.TabIndex = 167
        Me.lblA2B9.Text = "Unable to Reach Full Charge (Non-Latched)"
        Me.lblA2B9.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.LightYellow
        Me.Label10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label10.Location = New System.Drawing.Point(24, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 20)
        Me.Label10.TabIndex = 158
        Me.Label10.Text = "9"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B2
        '
        Me.lblA1B2.AutoSize = True
        Me.lblA1B2.Location = New System.Drawing.Point(56, 91)
        Me.lblA1B2.Name = "lblA1B2"
        Me.lblA1B2.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B2.TabIndex = 147
        Me.lblA1B2.UseVisualStyleBackColor = True
        '
        'lblA2B2
        '
        Me.lblA2B2.AutoSize = True
        Me.lblA2B2.Location = New System.Drawing.Point(76, 91)
        Me.lblA2B2.Name = "lblA2B2"
        Me.lblA2B2.Size = New System.Drawing.Size(193, 17)
        Me.lblA2B2.TabIndex = 148
        Me.lblA2B2.Text = "ESD Input Detected (Non-Latched)"
        Me.lblA2B2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Controls.Add(Me.lblA1B9)
        Me.GroupBox2.Controls.Add(Me.lblA2B9)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.lblA1B11)
        Me.GroupBox2.Controls.Add(Me.lblA2B11)
        Me.GroupBox2.Controls.Add(Me.lblA1B10)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.lblA1B4)
        Me.GroupBox2.Controls.Add(Me.lblA1B1)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.lblA2B10)
        Me.GroupBox2.Controls.Add(Me.lblA2B4)
        Me.GroupBox2.Controls.Add(Me.lblA2B1)
        Me.GroupBox2.Controls.Add(Me.lblA2B2)
        Me.GroupBox2.Controls.Add(Me.lblA1B2)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 258)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(543, 227)
        Me.GroupBox2.TabIndex = 146
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Minor Alarms"
        '
        'Label5
        '
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(21, 188)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(458, 32)
        Me.Label5.TabIndex = 166
        Me.Label5.Text = "Minor alarms are informative but do not typically prevent charging. The Alarm LED" & _
            "s flash yellow on the controller if enabled."
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(21, 22)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(32, 13)
        Me.Label22.TabIndex = 165
        Me.Label22.Text = "Num."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(76, 22)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(18, 19)
        Me.Label23.TabIndex = 164
        Me.Label23.Text = "2"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(54, 22)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(18, 19)
        Me.Label24.TabIndex = 163
        Me.Label24.Text = "1"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B11
        '
        Me.lblA1B11.AutoSize = True
        Me.lblA1B11.Location = New System.Drawing.Point(56, 137)
        Me.lblA1B11.Name = "lblA1B11"
        Me.lblA1B11.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B11.TabIndex = 146
        Me.lblA1B11.UseVisualStyleBackColor = True
        '
        'lblA2B11
        '
        Me.lblA2B11.AutoSize = True
        Me.lblA2B11.Location = New System.Drawing.Point(76, 136)
        Me.lblA2B11.Name = "lblA2B11"
        Me.lblA2B11.Size = New System.Drawing.Size(224, 17)
        Me.lblA2B11.TabIndex = 147
        Me.lblA2B11.Text = "Temperature Sensor Failed (Non-Latched)"
        Me.lblA2B11.UseVisualStyleBackColor = True
        '
        'lblA1B10
        '
        Me.lblA1B10.AutoSize = True
        Me.lblA1B10.Location = New System.Drawing.Point(56, 114)
        Me.lblA1B10.Name = "lblA1B10"
        Me.lblA1B10.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B10.TabIndex = 144
        Me.lblA1B10.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.LightYellow
        Me.Label18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label18.Location = New System.Drawing.Point(24, 133)
        Me.Label18.Margin = New System.Windows.Forms.Padding(0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(24, 20)
        Me.Label18.TabIndex = 152
        Me.Label18.Text = "11"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.LightYellow
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Location = New System.Drawing.Point(24, 110)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(24, 20)
        Me.Label17.TabIndex = 151
        Me.Label17.Text = "10"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.LightYellow
        Me.Label15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label15.Location = New System.Drawing.Point(24, 65)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(24, 20)
        Me.Label15.TabIndex = 149
        Me.Label15.Text = "8"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.LightYellow
        Me.Label14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label14.Location = New System.Drawing.Point(24, 41)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(24, 20)
        Me.Label14.TabIndex = 148
        Me.Label14.Text = "7"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B4
        '
        Me.lblA1B4.AutoSize = True
        Me.lblA1B4.Location = New System.Drawing.Point(56, 68)
        Me.lblA1B4.Name = "lblA1B4"
        Me.lblA1B4.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B4.TabIndex = 140
        Me.lblA1B4.UseVisualStyleBackColor = True
        '
        'lblA1B1
        '
        Me.lblA1B1.AutoSize = True
        Me.lblA1B1.Location = New System.Drawing.Point(56, 44)
        Me.lblA1B1.Name = "lblA1B1"
        Me.lblA1B1.Size = New System.Drawing.Size(15, 14)
        Me.lblA1B1.TabIndex = 138
        Me.lblA1B1.UseVisualStyleBackColor = True
        '
        'lblA2B10
        '
        Me.lblA2B10.AutoSize = True
        Me.lblA2B10.Location = New System.Drawing.Point(76, 113)
        Me.lblA2B10.Name = "lblA2B10"
        Me.lblA2B10.Size = New System.Drawing.Size(232, 17)
        Me.lblA2B10.TabIndex = 145
        Me.lblA2B10.Text = "Generator Run Time Service Due (Latched)"
        Me.lblA2B10.UseVisualStyleBackColor = True
        '
        'lblA2B4
        '
        Me.lblA2B4.AutoSize = True
        Me.lblA2B4.Location = New System.Drawing.Point(77, 67)
        Me.lblA2B4.Name = "lblA2B4"
        Me.lblA2B4.Size = New System.Drawing.Size(383, 17)
        Me.lblA2B4.TabIndex = 141
        Me.lblA2B4.Text = "Unable to Generate Maximum Power with Control Valve Full Open (Latched)"
        Me.lblA2B4.UseVisualStyleBackColor = True
        '
        'lblA2B1
        '
        Me.lblA2B1.AutoSize = True
        Me.lblA2B1.Location = New System.Drawing.Point(77, 44)
        Me.lblA2B1.Name = "lblA2B1"
        Me.lblA2B1.Size = New System.Drawing.Size(275, 17)
        Me.lblA2B1.TabIndex = 139
        Me.lblA2B1.Text = "Controller Switch is in Disable Position (Non-Latched)"
        Me.lblA2B1.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 496)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(143, 13)
        Me.Label3.TabIndex = 172
        Me.Label3.Text = "Checked alarms are Enabled"
        '
        'frmSetupAlarms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(574, 577)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetupAlarms"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "  Setup Alarms"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblA1B8 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B7 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B3 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B8 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B7 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B3 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B2 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B0 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B0 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents lblA1B11 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B11 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B10 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B5 As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents lblA1B5 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B1 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B10 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B4 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblA1B9 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA1B6 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B9 As System.Windows.Forms.CheckBox
    Friend WithEvents lblA2B6 As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label

End Class
