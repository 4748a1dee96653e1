<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEvents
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
        Me.components = New System.ComponentModel.Container
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEvents))
        Me.tmrRead = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblEventsRead = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTotalEvents = New System.Windows.Forms.Label
        Me.lblNewEvents = New System.Windows.Forms.Label
        Me.linkAllEvents = New System.Windows.Forms.LinkLabel
        Me.linkNewEvents = New System.Windows.Forms.LinkLabel
        Me.tmrReadEvents = New System.Windows.Forms.Timer(Me.components)
        Me.cmdClose = New System.Windows.Forms.Button
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.CloseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEvents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetNewEvents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClear = New System.Windows.Forms.ToolStripMenuItem
        Me.gridEvents = New System.Windows.Forms.DataGridView
        Me.colTime = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colVolts = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colEventName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.lblStatus = New System.Windows.Forms.Label
        Me.dlgSaveFile = New System.Windows.Forms.SaveFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        CType(Me.gridEvents, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tmrRead
        '
        Me.tmrRead.Interval = 5
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblEventsRead)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblTotalEvents)
        Me.GroupBox1.Controls.Add(Me.lblNewEvents)
        Me.GroupBox1.Controls.Add(Me.linkAllEvents)
        Me.GroupBox1.Controls.Add(Me.linkNewEvents)
        Me.GroupBox1.Location = New System.Drawing.Point(16, 47)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.GroupBox1.Size = New System.Drawing.Size(749, 76)
        Me.GroupBox1.TabIndex = 10
        Me.GroupBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(567, 49)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(89, 17)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Events Read"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblEventsRead
        '
        Me.lblEventsRead.Location = New System.Drawing.Point(655, 49)
        Me.lblEventsRead.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblEventsRead.Name = "lblEventsRead"
        Me.lblEventsRead.Size = New System.Drawing.Size(85, 21)
        Me.lblEventsRead.TabIndex = 25
        Me.lblEventsRead.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(587, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(70, 17)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "All Events"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(572, 17)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 17)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "New Events"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblTotalEvents
        '
        Me.lblTotalEvents.Location = New System.Drawing.Point(655, 33)
        Me.lblTotalEvents.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblTotalEvents.Name = "lblTotalEvents"
        Me.lblTotalEvents.Size = New System.Drawing.Size(85, 22)
        Me.lblTotalEvents.TabIndex = 22
        Me.lblTotalEvents.Text = "0"
        '
        'lblNewEvents
        '
        Me.lblNewEvents.Location = New System.Drawing.Point(655, 17)
        Me.lblNewEvents.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblNewEvents.Name = "lblNewEvents"
        Me.lblNewEvents.Size = New System.Drawing.Size(85, 18)
        Me.lblNewEvents.TabIndex = 21
        Me.lblNewEvents.Text = "0"
        '
        'linkAllEvents
        '
        Me.linkAllEvents.AutoSize = True
        Me.linkAllEvents.Location = New System.Drawing.Point(8, 42)
        Me.linkAllEvents.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linkAllEvents.Name = "linkAllEvents"
        Me.linkAllEvents.Size = New System.Drawing.Size(74, 17)
        Me.linkAllEvents.TabIndex = 1
        Me.linkAllEvents.TabStop = True
        Me.linkAllEvents.Text = "All Events:"
        Me.linkAllEvents.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'linkNewEvents
        '
        Me.linkNewEvents.AutoSize = True
        Me.linkNewEvents.Location = New System.Drawing.Point(8, 17)
        Me.linkNewEvents.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.linkNewEvents.Name = "linkNewEvents"
        Me.linkNewEvents.Size = New System.Drawing.Size(82, 17)
        Me.linkNewEvents.TabIndex = 0
        Me.linkNewEvents.TabStop = True
        Me.linkNewEvents.Text = "New Events"
        Me.linkNewEvents.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'tmrReadEvents
        '
        Me.tmrReadEvents.Interval = 5
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(676, 553)
        Me.cmdClose.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(97, 30)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuEvents})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(8, 2, 0, 2)
        Me.MenuStrip1.Size = New System.Drawing.Size(781, 28)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExport, Me.mnuPrint, Me.ToolStripSeparator2, Me.CloseToolStripMenuItem})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(44, 24)
        Me.mnuFile.Text = "&File"
        '
        'mnuExport
        '
        Me.mnuExport.Enabled = False
        Me.mnuExport.Name = "mnuExport"
        Me.mnuExport.Size = New System.Drawing.Size(202, 24)
        Me.mnuExport.Text = "E&xport to text file..."
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = False
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.Size = New System.Drawing.Size(202, 24)
        Me.mnuPrint.Text = "&Print..."
        Me.mnuPrint.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(199, 6)
        '
        'CloseToolStripMenuItem
        '
        Me.CloseToolStripMenuItem.Name = "CloseToolStripMenuItem"
        Me.CloseToolStripMenuItem.Size = New System.Drawing.Size(202, 24)
        Me.CloseToolStripMenuItem.Text = "&Close"
        '
        'mnuEvents
        '
        Me.mnuEvents.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuResetNewEvents, Me.mnuClear})
        Me.mnuEvents.Name = "mnuEvents"
        Me.mnuEvents.Size = New System.Drawing.Size(63, 24)
        Me.mnuEvents.Text = "&Events"
        '
        'mnuResetNewEvents
        '
        Me.mnuResetNewEvents.Name = "mnuResetNewEvents"
        Me.mnuResetNewEvents.Size = New System.Drawing.Size(244, 24)
        Me.mnuResetNewEvents.Text = "Tag New Events as read..."
        '
        'mnuClear
        '
        Me.mnuClear.Name = "mnuClear"
        Me.mnuClear.Size = New System.Drawing.Size(244, 24)
        Me.mnuClear.Text = "Clear All Events..."
        '
        'gridEvents
        '
        Me.gridEvents.AllowUserToAddRows = False
        Me.gridEvents.AllowUserToDeleteRows = False
        Me.gridEvents.AllowUserToResizeColumns = False
        Me.gridEvents.AllowUserToResizeRows = False
        Me.gridEvents.BackgroundColor = System.Drawing.SystemColors.Control
        Me.gridEvents.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.gridEvents.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Blue
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.gridEvents.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.gridEvents.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.gridEvents.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colTime, Me.colVolts, Me.colEventName})
        Me.gridEvents.Location = New System.Drawing.Point(16, 162)
        Me.gridEvents.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.gridEvents.Name = "gridEvents"
        Me.gridEvents.ReadOnly = True
        Me.gridEvents.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        Me.gridEvents.RowHeadersVisible = False
        Me.gridEvents.RowHeadersWidth = 16
        Me.gridEvents.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.gridEvents.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.gridEvents.ShowEditingIcon = False
        Me.gridEvents.Size = New System.Drawing.Size(749, 383)
        Me.gridEvents.TabIndex = 15
        '
        'colTime
        '
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        Me.colTime.DefaultCellStyle = DataGridViewCellStyle2
        Me.colTime.HeaderText = "Time Stamp m/d/y,H:M:S"
        Me.colTime.Name = "colTime"
        Me.colTime.ReadOnly = True
        Me.colTime.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colTime.Width = 150
        '
        'colVolts
        '
        Me.colVolts.HeaderText = "Battery"
        Me.colVolts.Name = "colVolts"
        Me.colVolts.ReadOnly = True
        Me.colVolts.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colVolts.Width = 70
        '
        'colEventName
        '
        Me.colEventName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colEventName.HeaderText = "Event"
        Me.colEventName.Name = "colEventName"
        Me.colEventName.ReadOnly = True
        Me.colEventName.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatus.Location = New System.Drawing.Point(12, 143)
        Me.lblStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(48, 17)
        Me.lblStatus.TabIndex = 21
        Me.lblStatus.Text = "Status"
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'dlgSaveFile
        '
        Me.dlgSaveFile.DefaultExt = "txt"
        Me.dlgSaveFile.Title = "Save Events to File"
        '
        'frmEvents
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(781, 590)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblStatus)
        Me.Controls.Add(Me.gridEvents)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4, 4, 4, 4)
        Me.MaximizeBox = False
        Me.Name = "frmEvents"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "  Event Log"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.gridEvents, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tmrRead As System.Windows.Forms.Timer
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents tmrReadEvents As System.Windows.Forms.Timer
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuEvents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetNewEvents As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents linkAllEvents As System.Windows.Forms.LinkLabel
    Friend WithEvents linkNewEvents As System.Windows.Forms.LinkLabel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblEventsRead As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblTotalEvents As System.Windows.Forms.Label
    Friend WithEvents lblNewEvents As System.Windows.Forms.Label
    Friend WithEvents gridEvents As System.Windows.Forms.DataGridView
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents colTime As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colVolts As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colEventName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents dlgSaveFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CloseToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
