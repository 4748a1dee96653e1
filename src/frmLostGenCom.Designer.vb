<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLostGenCom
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
        Me.components = New System.ComponentModel.Container()
        Me.lblLink = New System.Windows.Forms.Label()
        Me.tmrGenComLinkError = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'lblLink
        '
        Me.lblLink.BackColor = System.Drawing.Color.LemonChiffon
        Me.lblLink.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLink.ForeColor = System.Drawing.Color.Black
        Me.lblLink.Location = New System.Drawing.Point(3, 9)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(189, 21)
        Me.lblLink.TabIndex = 93
        Me.lblLink.Text = "NO GENERATOR COM LINK"
        Me.lblLink.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblLink.Visible = False
        '
        'tmrGenComLinkError
        '
        Me.tmrGenComLinkError.Enabled = True
        Me.tmrGenComLinkError.Interval = 500
        '
        'frmLostGenCom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.Color.LemonChiffon
        Me.ClientSize = New System.Drawing.Size(193, 22)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblLink)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmLostGenCom"
        Me.Opacity = 0.7
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TopMost = True
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lblLink As System.Windows.Forms.Label
    Friend WithEvents tmrGenComLinkError As System.Windows.Forms.Timer
End Class
