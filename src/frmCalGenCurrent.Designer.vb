<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCalGenCurrent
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
      Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCalGenCurrent))
      Me.cmdCancel = New System.Windows.Forms.Button()
      Me.tabCalCurrent = New System.Windows.Forms.TabControl()
      Me.tabZero = New System.Windows.Forms.TabPage()
      Me.Label4 = New System.Windows.Forms.Label()
      Me.Label3 = New System.Windows.Forms.Label()
      Me.Label2 = New System.Windows.Forms.Label()
      Me.cmdZero = New System.Windows.Forms.Button()
      Me.tabSpan = New System.Windows.Forms.TabPage()
      Me.Label8 = New System.Windows.Forms.Label()
      Me.lblHighUnits = New System.Windows.Forms.Label()
      Me.txtMeasured = New System.Windows.Forms.TextBox()
      Me.Label5 = New System.Windows.Forms.Label()
      Me.Label7 = New System.Windows.Forms.Label()
      Me.Label9 = New System.Windows.Forms.Label()
      Me.cmdSpan = New System.Windows.Forms.Button()
      Me.tabCalCurrent.SuspendLayout()
      Me.tabZero.SuspendLayout()
      Me.tabSpan.SuspendLayout()
      Me.SuspendLayout()
      '
      'cmdCancel
      '
      Me.cmdCancel.Location = New System.Drawing.Point(391, 216)
      Me.cmdCancel.Name = "cmdCancel"
      Me.cmdCancel.Size = New System.Drawing.Size(73, 23)
      Me.cmdCancel.TabIndex = 0
      Me.cmdCancel.Text = "&Close"
      Me.cmdCancel.UseVisualStyleBackColor = True
      '
      'tabCalCurrent
      '
      Me.tabCalCurrent.Controls.Add(Me.tabZero)
      Me.tabCalCurrent.Controls.Add(Me.tabSpan)
      Me.tabCalCurrent.Location = New System.Drawing.Point(12, 12)
      Me.tabCalCurrent.Name = "tabCalCurrent"
      Me.tabCalCurrent.SelectedIndex = 0
      Me.tabCalCurrent.Size = New System.Drawing.Size(452, 197)
      Me.tabCalCurrent.TabIndex = 1
      '
      'tabZero
      '
      Me.tabZero.Controls.Add(Me.Label4)
      Me.tabZero.Controls.Add(Me.Label3)
      Me.tabZero.Controls.Add(Me.Label2)
      Me.tabZero.Controls.Add(Me.cmdZero)
      Me.tabZero.Location = New System.Drawing.Point(4, 22)
      Me.tabZero.Name = "tabZero"
      Me.tabZero.Padding = New System.Windows.Forms.Padding(3)
      Me.tabZero.Size = New System.Drawing.Size(444, 171)
      Me.tabZero.TabIndex = 0
      Me.tabZero.Text = "Zero"
      Me.tabZero.UseVisualStyleBackColor = True
      '
      'Label4
      '
      Me.Label4.Location = New System.Drawing.Point(16, 59)
      Me.Label4.Name = "Label4"
      Me.Label4.Size = New System.Drawing.Size(406, 22)
      Me.Label4.TabIndex = 80
      Me.Label4.Text = "3: Select the Span Tab and follow the Span directions to complete the calibration" & _
          ". "
      '
      'Label3
      '
      Me.Label3.Location = New System.Drawing.Point(16, 37)
      Me.Label3.Name = "Label3"
      Me.Label3.Size = New System.Drawing.Size(375, 22)
      Me.Label3.TabIndex = 79
      Me.Label3.Text = "2: Click [Zero] to update the Generator Controller. "
      '
      'Label2
      '
      Me.Label2.Location = New System.Drawing.Point(16, 15)
      Me.Label2.Name = "Label2"
      Me.Label2.Size = New System.Drawing.Size(375, 22)
      Me.Label2.TabIndex = 78
      Me.Label2.Text = "1: Generator must be stopped, not charging, to calibrate the zero value. "
      '
      'cmdZero
      '
      Me.cmdZero.Location = New System.Drawing.Point(365, 142)
      Me.cmdZero.Name = "cmdZero"
      Me.cmdZero.Size = New System.Drawing.Size(73, 23)
      Me.cmdZero.TabIndex = 2
      Me.cmdZero.Text = "&Zero"
      Me.cmdZero.UseVisualStyleBackColor = True
      '
      'tabSpan
      '
      Me.tabSpan.Controls.Add(Me.Label8)
      Me.tabSpan.Controls.Add(Me.lblHighUnits)
      Me.tabSpan.Controls.Add(Me.txtMeasured)
      Me.tabSpan.Controls.Add(Me.Label5)
      Me.tabSpan.Controls.Add(Me.Label7)
      Me.tabSpan.Controls.Add(Me.Label9)
      Me.tabSpan.Controls.Add(Me.cmdSpan)
      Me.tabSpan.Location = New System.Drawing.Point(4, 22)
      Me.tabSpan.Name = "tabSpan"
      Me.tabSpan.Padding = New System.Windows.Forms.Padding(3)
      Me.tabSpan.Size = New System.Drawing.Size(444, 171)
      Me.tabSpan.TabIndex = 1
      Me.tabSpan.Text = "Span"
      Me.tabSpan.UseVisualStyleBackColor = True
      '
      'Label8
      '
      Me.Label8.AutoSize = True
      Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.Label8.Location = New System.Drawing.Point(270, 97)
      Me.Label8.Name = "Label8"
      Me.Label8.Size = New System.Drawing.Size(79, 18)
      Me.Label8.TabIndex = 87
      Me.Label8.Text = "milliamps"
      '
      'lblHighUnits
      '
      Me.lblHighUnits.AutoSize = True
      Me.lblHighUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.lblHighUnits.Location = New System.Drawing.Point(77, 97)
      Me.lblHighUnits.Name = "lblHighUnits"
      Me.lblHighUnits.Size = New System.Drawing.Size(123, 18)
      Me.lblHighUnits.TabIndex = 86
      Me.lblHighUnits.Text = "Charge Current"
      '
      'txtMeasured
      '
      Me.txtMeasured.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
      Me.txtMeasured.Location = New System.Drawing.Point(203, 94)
      Me.txtMeasured.Margin = New System.Windows.Forms.Padding(6, 3, 3, 3)
      Me.txtMeasured.Name = "txtMeasured"
      Me.txtMeasured.Size = New System.Drawing.Size(64, 24)
      Me.txtMeasured.TabIndex = 3
      Me.txtMeasured.Text = "0"
      '
      'Label5
      '
      Me.Label5.Location = New System.Drawing.Point(16, 59)
      Me.Label5.Name = "Label5"
      Me.Label5.Size = New System.Drawing.Size(406, 22)
      Me.Label5.TabIndex = 84
      Me.Label5.Text = "3: Click [Span] to update the Generator Controller. "
      '
      'Label7
      '
      Me.Label7.Location = New System.Drawing.Point(16, 37)
      Me.Label7.Name = "Label7"
      Me.Label7.Size = New System.Drawing.Size(375, 22)
      Me.Label7.TabIndex = 83
      Me.Label7.Text = "2: Enter the charge current value in milliamps below. "
      '
      'Label9
      '
      Me.Label9.Location = New System.Drawing.Point(16, 15)
      Me.Label9.Name = "Label9"
      Me.Label9.Size = New System.Drawing.Size(375, 22)
      Me.Label9.TabIndex = 82
      Me.Label9.Text = "1: Apply a know charge current (See manul for details). "
      '
      'cmdSpan
      '
      Me.cmdSpan.Location = New System.Drawing.Point(365, 142)
      Me.cmdSpan.Name = "cmdSpan"
      Me.cmdSpan.Size = New System.Drawing.Size(73, 23)
      Me.cmdSpan.TabIndex = 4
      Me.cmdSpan.Text = "&Span"
      Me.cmdSpan.UseVisualStyleBackColor = True
      '
      'frmCalGenCurrent
      '
      Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
      Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
      Me.ClientSize = New System.Drawing.Size(474, 247)
      Me.ControlBox = False
      Me.Controls.Add(Me.tabCalCurrent)
      Me.Controls.Add(Me.cmdCancel)
      Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
      Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
      Me.Name = "frmCalGenCurrent"
      Me.ShowIcon = False
      Me.ShowInTaskbar = False
      Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
      Me.Text = "  Calibrate Generator Current Monitor"
      Me.TopMost = True
      Me.tabCalCurrent.ResumeLayout(False)
      Me.tabZero.ResumeLayout(False)
      Me.tabSpan.ResumeLayout(False)
      Me.tabSpan.PerformLayout()
      Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents tabCalCurrent As System.Windows.Forms.TabControl
    Friend WithEvents tabZero As System.Windows.Forms.TabPage
    Friend WithEvents cmdZero As System.Windows.Forms.Button
    Friend WithEvents tabSpan As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdSpan As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblHighUnits As System.Windows.Forms.Label
    Friend WithEvents txtMeasured As System.Windows.Forms.TextBox
End Class
