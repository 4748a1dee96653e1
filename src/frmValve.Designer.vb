<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmValve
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmValve))
        Me.cmdValveClose = New System.Windows.Forms.Button()
        Me.cmdValveOpen = New System.Windows.Forms.Button()
        Me.lblPosition = New System.Windows.Forms.Label()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        Me.tmrGenComLinkError = New System.Windows.Forms.Timer(Me.components)
        Me.cmdValveStop = New System.Windows.Forms.Button()
        Me.ledStop = New System.Windows.Forms.PictureBox()
        Me.lblClosed = New System.Windows.Forms.Label()
        Me.ledOpen = New System.Windows.Forms.PictureBox()
        Me.lblOpened = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ledClose = New System.Windows.Forms.PictureBox()
        CType(Me.ledStop, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledOpen, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledClose, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdValveClose
        '
        Me.cmdValveClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdValveClose.Location = New System.Drawing.Point(8, 105)
        Me.cmdValveClose.Name = "cmdValveClose"
        Me.cmdValveClose.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.cmdValveClose.Size = New System.Drawing.Size(80, 46)
        Me.cmdValveClose.TabIndex = 1
        Me.cmdValveClose.TabStop = False
        Me.cmdValveClose.Text = "CLOSE"
        Me.cmdValveClose.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdValveClose.UseVisualStyleBackColor = True
        Me.cmdValveClose.Visible = False
        '
        'cmdValveOpen
        '
        Me.cmdValveOpen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdValveOpen.Location = New System.Drawing.Point(198, 105)
        Me.cmdValveOpen.Name = "cmdValveOpen"
        Me.cmdValveOpen.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.cmdValveOpen.Size = New System.Drawing.Size(80, 46)
        Me.cmdValveOpen.TabIndex = 3
        Me.cmdValveOpen.TabStop = False
        Me.cmdValveOpen.Text = "OPEN"
        Me.cmdValveOpen.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdValveOpen.UseVisualStyleBackColor = True
        Me.cmdValveOpen.Visible = False
        '
        'lblPosition
        '
        Me.lblPosition.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPosition.Location = New System.Drawing.Point(8, 191)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.Size = New System.Drawing.Size(150, 13)
        Me.lblPosition.TabIndex = 65
        Me.lblPosition.Text = "Position Sensor"
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(213, 185)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(65, 23)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'tmrUpdate
        '
        '
        'tmrGenComLinkError
        '
        Me.tmrGenComLinkError.Interval = 500
        '
        'cmdValveStop
        '
        Me.cmdValveStop.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdValveStop.Location = New System.Drawing.Point(103, 105)
        Me.cmdValveStop.Name = "cmdValveStop"
        Me.cmdValveStop.Padding = New System.Windows.Forms.Padding(0, 0, 0, 3)
        Me.cmdValveStop.Size = New System.Drawing.Size(80, 46)
        Me.cmdValveStop.TabIndex = 2
        Me.cmdValveStop.TabStop = False
        Me.cmdValveStop.Text = "STOP"
        Me.cmdValveStop.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdValveStop.UseVisualStyleBackColor = True
        Me.cmdValveStop.Visible = False
        '
        'ledStop
        '
        Me.ledStop.BackColor = System.Drawing.SystemColors.Control
        Me.ledStop.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledStop.Location = New System.Drawing.Point(107, 24)
        Me.ledStop.Name = "ledStop"
        Me.ledStop.Size = New System.Drawing.Size(8, 8)
        Me.ledStop.TabIndex = 97
        Me.ledStop.TabStop = False
        '
        'lblClosed
        '
        Me.lblClosed.BackColor = System.Drawing.Color.Red
        Me.lblClosed.ForeColor = System.Drawing.Color.White
        Me.lblClosed.Location = New System.Drawing.Point(8, 52)
        Me.lblClosed.Margin = New System.Windows.Forms.Padding(0)
        Me.lblClosed.Name = "lblClosed"
        Me.lblClosed.Size = New System.Drawing.Size(86, 24)
        Me.lblClosed.TabIndex = 99
        Me.lblClosed.Text = "MAX CLOSED"
        Me.lblClosed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblClosed.Visible = False
        '
        'ledOpen
        '
        Me.ledOpen.BackColor = System.Drawing.SystemColors.Control
        Me.ledOpen.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledOpen.Location = New System.Drawing.Point(199, 24)
        Me.ledOpen.Name = "ledOpen"
        Me.ledOpen.Size = New System.Drawing.Size(8, 8)
        Me.ledOpen.TabIndex = 100
        Me.ledOpen.TabStop = False
        '
        'lblOpened
        '
        Me.lblOpened.BackColor = System.Drawing.Color.Red
        Me.lblOpened.ForeColor = System.Drawing.Color.White
        Me.lblOpened.Location = New System.Drawing.Point(192, 52)
        Me.lblOpened.Margin = New System.Windows.Forms.Padding(0)
        Me.lblOpened.Name = "lblOpened"
        Me.lblOpened.Size = New System.Drawing.Size(86, 24)
        Me.lblOpened.TabIndex = 101
        Me.lblOpened.Text = "MAX OPEN"
        Me.lblOpened.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblOpened.Visible = False
        '
        'Label1
        '
        Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(8, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(86, 30)
        Me.Label1.TabIndex = 102
        Me.Label1.Text = "      CLOSING"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label2
        '
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(100, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 30)
        Me.Label2.TabIndex = 103
        Me.Label2.Text = "      STOPPED"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(192, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(86, 30)
        Me.Label3.TabIndex = 104
        Me.Label3.Text = "      OPENING"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ledClose
        '
        Me.ledClose.BackColor = System.Drawing.SystemColors.Control
        Me.ledClose.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledClose.Location = New System.Drawing.Point(15, 24)
        Me.ledClose.Name = "ledClose"
        Me.ledClose.Size = New System.Drawing.Size(8, 8)
        Me.ledClose.TabIndex = 98
        Me.ledClose.TabStop = False
        '
        'frmValve
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(287, 218)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblOpened)
        Me.Controls.Add(Me.ledOpen)
        Me.Controls.Add(Me.lblClosed)
        Me.Controls.Add(Me.ledClose)
        Me.Controls.Add(Me.ledStop)
        Me.Controls.Add(Me.cmdValveStop)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdValveClose)
        Me.Controls.Add(Me.cmdValveOpen)
        Me.Controls.Add(Me.lblPosition)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label3)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmValve"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "  Control Valve Test"
        Me.TopMost = True
        CType(Me.ledStop, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledOpen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledClose, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdValveClose As System.Windows.Forms.Button
    Friend WithEvents cmdValveOpen As System.Windows.Forms.Button
    Friend WithEvents lblPosition As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents tmrGenComLinkError As System.Windows.Forms.Timer
    Friend WithEvents cmdValveStop As System.Windows.Forms.Button
    Friend WithEvents ledStop As System.Windows.Forms.PictureBox
    Friend WithEvents lblClosed As System.Windows.Forms.Label
    Friend WithEvents ledOpen As System.Windows.Forms.PictureBox
    Friend WithEvents lblOpened As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ledClose As System.Windows.Forms.PictureBox
End Class
