<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSetupCharger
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSetupCharger))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.opt24volt = New System.Windows.Forms.RadioButton
        Me.opt12volt = New System.Windows.Forms.RadioButton
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.optC = New System.Windows.Forms.RadioButton
        Me.optF = New System.Windows.Forms.RadioButton
        Me.lblPercentDischarge = New System.Windows.Forms.Label
        Me.Label62 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.optESD = New System.Windows.Forms.CheckBox
        Me.grpSetpoints = New System.Windows.Forms.GroupBox
        Me.lblSetpointLow = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.lblSetpointFull = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.lstPercentDischarge = New System.Windows.Forms.ComboBox
        Me.txtPercentDischarge = New System.Windows.Forms.Label
        Me.lblSelectedIndex = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.grpSetpoints.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(287, 189)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(73, 23)
        Me.cmdCancel.TabIndex = 0
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Location = New System.Drawing.Point(366, 189)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(73, 23)
        Me.cmdSave.TabIndex = 7
        Me.cmdSave.Text = "&Update"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.opt24volt)
        Me.GroupBox1.Controls.Add(Me.opt12volt)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(163, 69)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        '
        'opt24volt
        '
        Me.opt24volt.AutoSize = True
        Me.opt24volt.Location = New System.Drawing.Point(15, 42)
        Me.opt24volt.Name = "opt24volt"
        Me.opt24volt.Size = New System.Drawing.Size(109, 17)
        Me.opt24volt.TabIndex = 2
        Me.opt24volt.Text = "24 Volt Lead Acid"
        Me.opt24volt.UseVisualStyleBackColor = True
        '
        'opt12volt
        '
        Me.opt12volt.AutoSize = True
        Me.opt12volt.Checked = True
        Me.opt12volt.Location = New System.Drawing.Point(15, 19)
        Me.opt12volt.Name = "opt12volt"
        Me.opt12volt.Size = New System.Drawing.Size(109, 17)
        Me.opt12volt.TabIndex = 1
        Me.opt12volt.TabStop = True
        Me.opt12volt.Text = "12 Volt Lead Acid"
        Me.opt12volt.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.optC)
        Me.GroupBox4.Controls.Add(Me.optF)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 87)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(163, 69)
        Me.GroupBox4.TabIndex = 65
        Me.GroupBox4.TabStop = False
        '
        'optC
        '
        Me.optC.AutoSize = True
        Me.optC.Location = New System.Drawing.Point(15, 42)
        Me.optC.Name = "optC"
        Me.optC.Size = New System.Drawing.Size(58, 17)
        Me.optC.TabIndex = 4
        Me.optC.Text = "Celsius"
        Me.optC.UseVisualStyleBackColor = True
        '
        'optF
        '
        Me.optF.AutoSize = True
        Me.optF.Checked = True
        Me.optF.Location = New System.Drawing.Point(15, 19)
        Me.optF.Name = "optF"
        Me.optF.Size = New System.Drawing.Size(75, 17)
        Me.optF.TabIndex = 3
        Me.optF.TabStop = True
        Me.optF.Text = "Fahrenheit"
        Me.optF.UseVisualStyleBackColor = True
        '
        'lblPercentDischarge
        '
        Me.lblPercentDischarge.Location = New System.Drawing.Point(211, 49)
        Me.lblPercentDischarge.Name = "lblPercentDischarge"
        Me.lblPercentDischarge.Size = New System.Drawing.Size(86, 16)
        Me.lblPercentDischarge.TabIndex = 68
        Me.lblPercentDischarge.Text = "% of Discharge"
        Me.lblPercentDischarge.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(218, 31)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(79, 16)
        Me.Label62.TabIndex = 67
        Me.Label62.Text = "Low Battery"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.optESD)
        Me.GroupBox2.Location = New System.Drawing.Point(10, 162)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(165, 44)
        Me.GroupBox2.TabIndex = 62
        Me.GroupBox2.TabStop = False
        '
        'optESD
        '
        Me.optESD.AutoSize = True
        Me.optESD.Checked = True
        Me.optESD.CheckState = System.Windows.Forms.CheckState.Checked
        Me.optESD.Location = New System.Drawing.Point(17, 19)
        Me.optESD.Name = "optESD"
        Me.optESD.Size = New System.Drawing.Size(111, 17)
        Me.optESD.TabIndex = 5
        Me.optESD.Text = "Enable ESD Input"
        Me.optESD.UseVisualStyleBackColor = True
        '
        'grpSetpoints
        '
        Me.grpSetpoints.Controls.Add(Me.lblSetpointLow)
        Me.grpSetpoints.Controls.Add(Me.Label23)
        Me.grpSetpoints.Controls.Add(Me.lblSetpointFull)
        Me.grpSetpoints.Controls.Add(Me.Label25)
        Me.grpSetpoints.Location = New System.Drawing.Point(221, 87)
        Me.grpSetpoints.Name = "grpSetpoints"
        Me.grpSetpoints.Size = New System.Drawing.Size(180, 59)
        Me.grpSetpoints.TabIndex = 69
        Me.grpSetpoints.TabStop = False
        Me.grpSetpoints.Text = "Setpoints"
        '
        'lblSetpointLow
        '
        Me.lblSetpointLow.AutoSize = True
        Me.lblSetpointLow.BackColor = System.Drawing.SystemColors.Control
        Me.lblSetpointLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetpointLow.Location = New System.Drawing.Point(107, 35)
        Me.lblSetpointLow.Name = "lblSetpointLow"
        Me.lblSetpointLow.Size = New System.Drawing.Size(44, 16)
        Me.lblSetpointLow.TabIndex = 44
        Me.lblSetpointLow.Text = "12.2 V"
        Me.lblSetpointLow.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Control
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(12, 34)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 16)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Low Battery:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblSetpointFull
        '
        Me.lblSetpointFull.BackColor = System.Drawing.SystemColors.Control
        Me.lblSetpointFull.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointFull.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetpointFull.Location = New System.Drawing.Point(107, 19)
        Me.lblSetpointFull.Name = "lblSetpointFull"
        Me.lblSetpointFull.Size = New System.Drawing.Size(69, 16)
        Me.lblSetpointFull.TabIndex = 42
        Me.lblSetpointFull.Text = "15.1 V"
        Me.lblSetpointFull.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Control
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(12, 18)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 16)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "Full Charge:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lstPercentDischarge
        '
        Me.lstPercentDischarge.FormattingEnabled = True
        Me.lstPercentDischarge.Items.AddRange(New Object() {"20%  12.2V", "30%  12.0V", "40%  11.8V", "50%  11.6V", "60%  11.4V", "70%  11.2V", "80%  11.0V"})
        Me.lstPercentDischarge.Location = New System.Drawing.Point(344, 44)
        Me.lstPercentDischarge.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.lstPercentDischarge.Name = "lstPercentDischarge"
        Me.lstPercentDischarge.Size = New System.Drawing.Size(50, 21)
        Me.lstPercentDischarge.TabIndex = 6
        '
        'txtPercentDischarge
        '
        Me.txtPercentDischarge.BackColor = System.Drawing.SystemColors.Control
        Me.txtPercentDischarge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPercentDischarge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.txtPercentDischarge.Location = New System.Drawing.Point(200, 173)
        Me.txtPercentDischarge.Name = "txtPercentDischarge"
        Me.txtPercentDischarge.Size = New System.Drawing.Size(69, 16)
        Me.txtPercentDischarge.TabIndex = 71
        Me.txtPercentDischarge.Text = "80"
        Me.txtPercentDischarge.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.txtPercentDischarge.Visible = False
        '
        'lblSelectedIndex
        '
        Me.lblSelectedIndex.BackColor = System.Drawing.SystemColors.Control
        Me.lblSelectedIndex.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSelectedIndex.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSelectedIndex.Location = New System.Drawing.Point(200, 189)
        Me.lblSelectedIndex.Name = "lblSelectedIndex"
        Me.lblSelectedIndex.Size = New System.Drawing.Size(69, 16)
        Me.lblSelectedIndex.TabIndex = 72
        Me.lblSelectedIndex.Text = "1"
        Me.lblSelectedIndex.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblSelectedIndex.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.Label1.Location = New System.Drawing.Point(328, 44)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(34, 32)
        Me.Label1.TabIndex = 73
        Me.Label1.Text = "20%" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'frmSetupCharger
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(451, 228)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSelectedIndex)
        Me.Controls.Add(Me.txtPercentDischarge)
        Me.Controls.Add(Me.lstPercentDischarge)
        Me.Controls.Add(Me.grpSetpoints)
        Me.Controls.Add(Me.lblPercentDischarge)
        Me.Controls.Add(Me.Label62)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSetupCharger"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "  Setup Charger"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.grpSetpoints.ResumeLayout(False)
        Me.grpSetpoints.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents opt24volt As System.Windows.Forms.RadioButton
    Friend WithEvents opt12volt As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents optC As System.Windows.Forms.RadioButton
    Friend WithEvents optF As System.Windows.Forms.RadioButton
    Friend WithEvents lblPercentDischarge As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents optESD As System.Windows.Forms.CheckBox
    Friend WithEvents grpSetpoints As System.Windows.Forms.GroupBox
    Friend WithEvents lblSetpointLow As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents lblSetpointFull As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents lstPercentDischarge As System.Windows.Forms.ComboBox
    Friend WithEvents txtPercentDischarge As System.Windows.Forms.Label
    Friend WithEvents lblSelectedIndex As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
