<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSAdiagnostics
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSAdiagnostics))
        Me.lblTransmit = New System.Windows.Forms.Label
        Me.lblReceive = New System.Windows.Forms.Label
        Me.cmdPause = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'lblTransmit
        '
        Me.lblTransmit.BackColor = System.Drawing.SystemColors.Window
        Me.lblTransmit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblTransmit.Location = New System.Drawing.Point(12, 9)
        Me.lblTransmit.Name = "lblTransmit"
        Me.lblTransmit.Size = New System.Drawing.Size(328, 85)
        Me.lblTransmit.TabIndex = 0
        Me.lblTransmit.Text = "Transmit"
        '
        'lblReceive
        '
        Me.lblReceive.BackColor = System.Drawing.SystemColors.Window
        Me.lblReceive.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblReceive.Location = New System.Drawing.Point(12, 105)
        Me.lblReceive.Name = "lblReceive"
        Me.lblReceive.Size = New System.Drawing.Size(328, 111)
        Me.lblReceive.TabIndex = 1
        Me.lblReceive.Text = "Receive"
        '
        'cmdPause
        '
        Me.cmdPause.Location = New System.Drawing.Point(100, 229)
        Me.cmdPause.Name = "cmdPause"
        Me.cmdPause.Size = New System.Drawing.Size(154, 23)
        Me.cmdPause.TabIndex = 2
        Me.cmdPause.Text = "Run/Pause"
        Me.cmdPause.UseVisualStyleBackColor = True
        '
        'frmSAdiagnostics
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(353, 263)
        Me.Controls.Add(Me.cmdPause)
        Me.Controls.Add(Me.lblReceive)
        Me.Controls.Add(Me.lblTransmit)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSAdiagnostics"
        Me.Text = "  SA Diagnostics"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblTransmit As System.Windows.Forms.Label
    Friend WithEvents lblReceive As System.Windows.Forms.Label
    Friend WithEvents cmdPause As System.Windows.Forms.Button
End Class
