<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTestAlarms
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkAlarm1 = New System.Windows.Forms.CheckBox
        Me.chkAlarm2 = New System.Windows.Forms.CheckBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 30)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "Check an output to drive it into alarm; clear it to release it."
        '
        'chkAlarm1
        '
        Me.chkAlarm1.AutoSize = True
        Me.chkAlarm1.Location = New System.Drawing.Point(30, 55)
        Me.chkAlarm1.Name = "chkAlarm1"
        Me.chkAlarm1.Size = New System.Drawing.Size(97, 17)
        Me.chkAlarm1.TabIndex = 1
        Me.chkAlarm1.Text = "Alarm Output 1"
        Me.chkAlarm1.UseVisualStyleBackColor = True
        '
        'chkAlarm2
        '
        Me.chkAlarm2.AutoSize = True
        Me.chkAlarm2.Location = New System.Drawing.Point(30, 80)
        Me.chkAlarm2.Name = "chkAlarm2"
        Me.chkAlarm2.Size = New System.Drawing.Size(97, 17)
        Me.chkAlarm2.TabIndex = 2
        Me.chkAlarm2.Text = "Alarm Output 2"
        Me.chkAlarm2.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(179, 112)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(73, 23)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmTestAlarms
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(264, 147)
        Me.ControlBox = False
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkAlarm1)
        Me.Controls.Add(Me.chkAlarm2)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "frmTestAlarms"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "  Test Alarm Outputs"
        Me.TopMost = True
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkAlarm1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlarm2 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
