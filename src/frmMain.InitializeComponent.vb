Option Strict Off
Option Explicit On

Imports System.IO.Ports
Imports Microsoft.VisualBasic.ControlChars

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuConnect = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuView = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuViewGauges = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuViewEventLog = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetup = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetupCharger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetupAlarms = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetupEventClock = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuResetDutyCycle = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetupServiceReminder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetupTagName = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuSetupPorts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalibrate = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalBatVolts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalBatTemp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalGeneratorCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCalGenVolts = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTest = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestAlarms = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestCharger = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestValve = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTestSAdiagnostics = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditControl = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuEditRetry = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuChargeTimeout = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuAbout = New System.Windows.Forms.ToolStripMenuItem()
        Me.tabDPC = New System.Windows.Forms.TabControl()
        Me.tabID = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblGenHardRev = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblGenSoftRev = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.lblGenType = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.lblCalDate = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblControllerType = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblSoftRev = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblHardRev = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lblTag = New System.Windows.Forms.Label()
        Me.tabStatus = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.lblAllAlarms = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.lblESD = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.lblAlarm2 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lblRetryTimer = New System.Windows.Forms.Label()
        Me.lblRetryTimes = New System.Windows.Forms.Label()
        Me.lblChargeTime = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblDischargeTime = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblGenStatus = New System.Windows.Forms.Label()
        Me.lblServiceDue = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.lblTotalCycleTime = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblRunTime = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblWatts = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lblGenVolts = New System.Windows.Forms.Label()
        Me.lblRPM = New System.Windows.Forms.Label()
        Me.lblChargeCurrent = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lblSetpointCurrent = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblSetpointLow = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblSetpointFull = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.lblAlarm1 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.linkEventCount = New System.Windows.Forms.LinkLabel()
        Me.lblClockTime = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lblClockDate = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.lblBatTempUnits = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblBatteryTitle = New System.Windows.Forms.Label()
        Me.lblBatTemp = New System.Windows.Forms.Label()
        Me.lblBatVolts = New System.Windows.Forms.Label()
        Me.tabConfiguration = New System.Windows.Forms.TabPage()
        Me.panelLegacyAlarms = New System.Windows.Forms.Panel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Legacy10A = New System.Windows.Forms.Label()
        Me.Legacy10B = New System.Windows.Forms.Label()
        Me.Legacy10C = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Legacy9A = New System.Windows.Forms.Label()
        Me.Legacy9B = New System.Windows.Forms.Label()
        Me.Legacy8C = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Legacy5A = New System.Windows.Forms.Label()
        Me.Legacy5B = New System.Windows.Forms.Label()
        Me.Legacy4A = New System.Windows.Forms.Label()
        Me.Legacy4B = New System.Windows.Forms.Label()
        Me.Legacy8A = New System.Windows.Forms.Label()
        Me.Legacy8B = New System.Windows.Forms.Label()
        Me.Legacy7A = New System.Windows.Forms.Label()
        Me.Legacy7B = New System.Windows.Forms.Label()
        Me.Legacy3A = New System.Windows.Forms.Label()
        Me.Legacy3B = New System.Windows.Forms.Label()
        Me.Legacy2A = New System.Windows.Forms.Label()
        Me.Legacy2B = New System.Windows.Forms.Label()
        Me.Legacy6A = New System.Windows.Forms.Label()
        Me.Legacy6B = New System.Windows.Forms.Label()
        Me.Legacy1A = New System.Windows.Forms.Label()
        Me.Legacy1B = New System.Windows.Forms.Label()
        Me.Legacy9C = New System.Windows.Forms.Label()
        Me.Legacy5C = New System.Windows.Forms.Label()
        Me.Legacy4C = New System.Windows.Forms.Label()
        Me.Legacy7C = New System.Windows.Forms.Label()
        Me.Legacy3C = New System.Windows.Forms.Label()
        Me.Legacy2C = New System.Windows.Forms.Label()
        Me.Legacy6C = New System.Windows.Forms.Label()
        Me.Legacy1C = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.lblA1B2 = New System.Windows.Forms.Label()
        Me.lblA2B2 = New System.Windows.Forms.Label()
        Me.lblAC3 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblA1B6 = New System.Windows.Forms.Label()
        Me.lblA2B6 = New System.Windows.Forms.Label()
        Me.lblAC7 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblA1B11 = New System.Windows.Forms.Label()
        Me.lblA2B11 = New System.Windows.Forms.Label()
        Me.lblAC12 = New System.Windows.Forms.Label()
        Me.cmdEditConfiguration = New System.Windows.Forms.LinkLabel()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.cmdEditAlarms = New System.Windows.Forms.LinkLabel()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lblA1B10 = New System.Windows.Forms.Label()
        Me.lblA2B10 = New System.Windows.Forms.Label()
        Me.lblAC6 = New System.Windows.Forms.Label()
        Me.lblESDenable = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblBatteryType = New System.Windows.Forms.Label()
        Me.lblPercentDischarge = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.lblA1B9 = New System.Windows.Forms.Label()
        Me.lblA2B9 = New System.Windows.Forms.Label()
        Me.lblA1B8 = New System.Windows.Forms.Label()
        Me.lblA2B8 = New System.Windows.Forms.Label()
        Me.lblA1B7 = New System.Windows.Forms.Label()
        Me.lblA2B7 = New System.Windows.Forms.Label()
        Me.lblA1B5 = New System.Windows.Forms.Label()
        Me.lblA2B5 = New System.Windows.Forms.Label()
        Me.lblA1B4 = New System.Windows.Forms.Label()
        Me.lblA2B4 = New System.Windows.Forms.Label()
        Me.lblA1B3 = New System.Windows.Forms.Label()
        Me.lblA2B3 = New System.Windows.Forms.Label()
        Me.lblA1B1 = New System.Windows.Forms.Label()
        Me.lblA2B1 = New System.Windows.Forms.Label()
        Me.lblA1B0 = New System.Windows.Forms.Label()
        Me.lblA2B0 = New System.Windows.Forms.Label()
        Me.lblAC11 = New System.Windows.Forms.Label()
        Me.lblAC10 = New System.Windows.Forms.Label()
        Me.lblAC9 = New System.Windows.Forms.Label()
        Me.lblAC8 = New System.Windows.Forms.Label()
        Me.lblAC5 = New System.Windows.Forms.Label()
        Me.lblAC4 = New System.Windows.Forms.Label()
        Me.lblAC2 = New System.Windows.Forms.Label()
        Me.lblAC1 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.lblComPort = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblActiveConfiguration = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrReceive = New System.Windows.Forms.Timer(Me.components)
        Me.tmrPoll = New System.Windows.Forms.Timer(Me.components)
        Me.lblConnectStatus = New System.Windows.Forms.Label()
        Me.tmrUpdateGUI = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        Me.tabDPC.SuspendLayout()
        Me.tabID.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.tabStatus.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.tabConfiguration.SuspendLayout()
        Me.panelLegacyAlarms.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuView, Me.mnuSetup, Me.mnuCalibrate, Me.mnuTest, Me.mnuHelp})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(530, 24)
        Me.MenuStrip1.TabIndex = 14
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuConnect, Me.ToolStripSeparator1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(35, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuConnect
        '
        Me.mnuConnect.Checked = True
        Me.mnuConnect.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuConnect.Name = "mnuConnect"
        Me.mnuConnect.Size = New System.Drawing.Size(130, 22)
        Me.mnuConnect.Text = "Connect..."
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(127, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.mnuExit.Size = New System.Drawing.Size(130, 22)
        Me.mnuExit.Text = "E&xit"
        '
        'mnuView
        '
        Me.mnuView.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewGauges, Me.ToolStripSeparator5, Me.mnuViewEventLog})
        Me.mnuView.Name = "mnuView"
        Me.mnuView.Size = New System.Drawing.Size(41, 20)
        Me.mnuView.Text = "&View"
        '
        'mnuViewGauges
        '
        Me.mnuViewGauges.Name = "mnuViewGauges"
        Me.mnuViewGauges.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.mnuViewGauges.Size = New System.Drawing.Size(163, 22)
        Me.mnuViewGauges.Text = "DPB Gauges..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(160, 6)
        '
        'mnuViewEventLog
        '
        Me.mnuViewEventLog.Name = "mnuViewEventLog"
        Me.mnuViewEventLog.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.mnuViewEventLog.Size = New System.Drawing.Size(163, 22)
        Me.mnuViewEventLog.Text = "&Event Log..."
        '
        'mnuSetup
        '
        Me.mnuSetup.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetupCharger, Me.mnuSetupAlarms, Me.mnuSetupEventClock, Me.mnuResetDutyCycle, Me.mnuSetupServiceReminder, Me.mnuSetupTagName, Me.ToolStripSeparator3, Me.mnuSetupPorts})
        Me.mnuSetup.Name = "mnuSetup"
        Me.mnuSetup.Size = New System.Drawing.Size(47, 20)
        Me.mnuSetup.Text = "&Setup"
        '
        'mnuSetupCharger
        '
        Me.mnuSetupCharger.Name = "mnuSetupCharger"
        Me.mnuSetupCharger.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.mnuSetupCharger.Size = New System.Drawing.Size(199, 22)
        Me.mnuSetupCharger.Text = "Charger..."
        '
        'mnuSetupAlarms
        '
        Me.mnuSetupAlarms.Name = "mnuSetupAlarms"
        Me.mnuSetupAlarms.ShortcutKeys = System.Windows.Forms.Keys.F6
        Me.mnuSetupAlarms.Size = New System.Drawing.Size(199, 22)
        Me.mnuSetupAlarms.Text = "&Alarms..."
        '
        'mnuSetupEventClock
        '
        Me.mnuSetupEventClock.Name = "mnuSetupEventClock"
        Me.mnuSetupEventClock.ShortcutKeys = System.Windows.Forms.Keys.F7
        Me.mnuSetupEventClock.Size = New System.Drawing.Size(199, 22)
        Me.mnuSetupEventClock.Text = "&Event Clock..."
        '
        'mnuResetDutyCycle
        '
        Me.mnuResetDutyCycle.Name = "mnuResetDutyCycle"
        Me.mnuResetDutyCycle.Size = New System.Drawing.Size(199, 22)
        Me.mnuResetDutyCycle.Text = "Reset Avg Cycle Timers..."
        '
        'mnuSetupServiceReminder
        '
        Me.mnuSetupServiceReminder.Name = "mnuSetupServiceReminder"
        Me.mnuSetupServiceReminder.ShortcutKeys = System.Windows.Forms.Keys.F8
        Me.mnuSetupServiceReminder.Size = New System.Drawing.Size(199, 22)
        Me.mnuSetupServiceReminder.Text = "Service &Reminder..."
        '
        'mnuSetupTagName
        '
        Me.mnuSetupTagName.Name = "mnuSetupTagName"
        Me.mnuSetupTagName.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.mnuSetupTagName.Size = New System.Drawing.Size(199, 22)
        Me.mnuSetupTagName.Text = "&Tag Name..."
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(196, 6)
        '
        'mnuSetupPorts
        '
        Me.mnuSetupPorts.Name = "mnuSetupPorts"
        Me.mnuSetupPorts.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuSetupPorts.Size = New System.Drawing.Size(199, 22)
        Me.mnuSetupPorts.Text = "Serial &Ports..."
        '
        'mnuCalibrate
        '
        Me.mnuCalibrate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCalBatVolts, Me.mnuCalBatTemp, Me.mnuCalGeneratorCurrent, Me.mnuCalGenVolts})
        Me.mnuCalibrate.Name = "mnuCalibrate"
        Me.mnuCalibrate.Size = New System.Drawing.Size(62, 20)
        Me.mnuCalibrate.Text = "&Calibrate"
        '
        'mnuCalBatVolts
        '
        Me.mnuCalBatVolts.Name = "mnuCalBatVolts"
        Me.mnuCalBatVolts.Size = New System.Drawing.Size(175, 22)
        Me.mnuCalBatVolts.Text = "Battery &Volts..."
        '
        'mnuCalBatTemp
        '
        Me.mnuCalBatTemp.Name = "mnuCalBatTemp"
        Me.mnuCalBatTemp.Size = New System.Drawing.Size(175, 22)
        Me.mnuCalBatTemp.Text = "Battery &Temp..."
        '
        'mnuCalGeneratorCurrent
        '
        Me.mnuCalGeneratorCurrent.Name = "mnuCalGeneratorCurrent"
        Me.mnuCalGeneratorCurrent.Size = New System.Drawing.Size(175, 22)
        Me.mnuCalGeneratorCurrent.Text = "Generator &Current..."
        '
        'mnuCalGenVolts
        '
        Me.mnuCalGenVolts.Name = "mnuCalGenVolts"
        Me.mnuCalGenVolts.Size = New System.Drawing.Size(175, 22)
        Me.mnuCalGenVolts.Text = "Generator Volts..."
        '
        'mnuTest
        '
        Me.mnuTest.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTestAlarms, Me.mnuTestCharger, Me.mnuTestValve, Me.mnuTestSAdiagnostics, Me.mnuEditControl, Me.mnuEditRetry, Me.mnuChargeTimeout})
        Me.mnuTest.Name = "mnuTest"
        Me.mnuTest.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuTest.Size = New System.Drawing.Size(40, 20)
        Me.mnuTest.Text = "&Test"
        '
        'mnuTestAlarms
        '
        Me.mnuTestAlarms.Name = "mnuTestAlarms"
        Me.mnuTestAlarms.Size = New System.Drawing.Size(205, 22)
        Me.mnuTestAlarms.Text = "Alarm Outputs..."
        '
        'mnuTestCharger
        '
        Me.mnuTestCharger.Name = "mnuTestCharger"
        Me.mnuTestCharger.ShortcutKeys = CType((System.Windows.Forms.Keys.Alt Or System.Windows.Forms.Keys.T), System.Windows.Forms.Keys)
        Me.mnuTestCharger.Size = New System.Drawing.Size(205, 22)
        Me.mnuTestCharger.Text = "Charger..."
        '
        'mnuTestValve
        '
        Me.mnuTestValve.Name = "mnuTestValve"
        Me.mnuTestValve.Size = New System.Drawing.Size(205, 22)
        Me.mnuTestValve.Text = "Control Valve..."
        '
        'mnuTestSAdiagnostics
        '
        Me.mnuTestSAdiagnostics.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.mnuTestSAdiagnostics.Name = "mnuTestSAdiagnostics"
        Me.mnuTestSAdiagnostics.Size = New System.Drawing.Size(205, 22)
        Me.mnuTestSAdiagnostics.Text = "SA Diagnostics"
        '
        'mnuEditControl
        '
        Me.mnuEditControl.Name = "mnuEditControl"
        Me.mnuEditControl.Size = New System.Drawing.Size(205, 22)
        Me.mnuEditControl.Text = "Edit Control Parameters..."
        '
        'mnuEditRetry
        '
        Me.mnuEditRetry.Name = "mnuEditRetry"
        Me.mnuEditRetry.Size = New System.Drawing.Size(205, 22)
        Me.mnuEditRetry.Text = "Alarm Retry Parameters..."
        '
        'mnuChargeTimeout
        '
        Me.mnuChargeTimeout.Name = "mnuChargeTimeout"
        Me.mnuChargeTimeout.Size = New System.Drawing.Size(205, 22)
        Me.mnuChargeTimeout.Text = "Charge Timeout Warning..."
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(40, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'mnuAbout
        '
        Me.mnuAbout.Name = "mnuAbout"
        Me.mnuAbout.Size = New System.Drawing.Size(115, 22)
        Me.mnuAbout.Text = "&About..."
        '
        'tabDPC
        '
        Me.tabDPC.Controls.Add(Me.tabID)
        Me.tabDPC.Controls.Add(Me.tabStatus)
        Me.tabDPC.Controls.Add(Me.tabConfiguration)
        Me.tabDPC.Location = New System.Drawing.Point(34, 35)
        Me.tabDPC.Name = "tabDPC"
        Me.tabDPC.SelectedIndex = 0
        Me.tabDPC.Size = New System.Drawing.Size(461, 324)
        Me.tabDPC.TabIndex = 15
        Me.tabDPC.Visible = False
        '
        'tabID
        '
        Me.tabID.BackColor = System.Drawing.Color.White
        Me.tabID.Controls.Add(Me.GroupBox2)
        Me.tabID.Controls.Add(Me.GroupBox1)
        Me.tabID.Location = New System.Drawing.Point(4, 22)
        Me.tabID.Name = "tabID"
        Me.tabID.Padding = New System.Windows.Forms.Padding(3)
        Me.tabID.Size = New System.Drawing.Size(453, 298)
        Me.tabID.TabIndex = 0
        Me.tabID.Text = "I.D."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label29)
        Me.GroupBox2.Controls.Add(Me.lblGenHardRev)
        Me.GroupBox2.Controls.Add(Me.Label31)
        Me.GroupBox2.Controls.Add(Me.lblGenSoftRev)
        Me.GroupBox2.Controls.Add(Me.Label33)
        Me.GroupBox2.Controls.Add(Me.lblGenType)
        Me.GroupBox2.Location = New System.Drawing.Point(17, 148)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(416, 86)
        Me.GroupBox2.TabIndex = 17
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Generator"
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(7, 36)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(109, 20)
        Me.Label29.TabIndex = 23
        Me.Label29.Text = "Hardware Revision:"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblGenHardRev
        '
        Me.lblGenHardRev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenHardRev.Location = New System.Drawing.Point(114, 40)
        Me.lblGenHardRev.Name = "lblGenHardRev"
        Me.lblGenHardRev.Size = New System.Drawing.Size(206, 16)
        Me.lblGenHardRev.TabIndex = 22
        Me.lblGenHardRev.Text = "*"
        Me.lblGenHardRev.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(6, 56)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(109, 17)
        Me.Label31.TabIndex = 21
        Me.Label31.Text = "Firmware Revision:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblGenSoftRev
        '
        Me.lblGenSoftRev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenSoftRev.Location = New System.Drawing.Point(114, 57)
        Me.lblGenSoftRev.Name = "lblGenSoftRev"
        Me.lblGenSoftRev.Size = New System.Drawing.Size(206, 16)
        Me.lblGenSoftRev.TabIndex = 20
        Me.lblGenSoftRev.Text = "*"
        Me.lblGenSoftRev.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(7, 16)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(109, 20)
        Me.Label33.TabIndex = 19
        Me.Label33.Text = "Model:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblGenType
        '
        Me.lblGenType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenType.Location = New System.Drawing.Point(114, 16)
        Me.lblGenType.Name = "lblGenType"
        Me.lblGenType.Size = New System.Drawing.Size(206, 20)
        Me.lblGenType.TabIndex = 18
        Me.lblGenType.Text = "*"
        Me.lblGenType.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.lblCalDate)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.lblControllerType)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.lblSoftRev)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.lblHardRev)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.lblTag)
        Me.GroupBox1.Location = New System.Drawing.Point(17, 17)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(416, 114)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Controller"
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(7, 86)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(109, 17)
        Me.Label6.TabIndex = 27
        Me.Label6.Text = "Calibration Date:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblCalDate
        '
        Me.lblCalDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCalDate.Location = New System.Drawing.Point(114, 87)
        Me.lblCalDate.Name = "lblCalDate"
        Me.lblCalDate.Size = New System.Drawing.Size(206, 16)
        Me.lblCalDate.TabIndex = 26
        Me.lblCalDate.Text = "*"
        Me.lblCalDate.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(7, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(109, 20)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "Model:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblControllerType
        '
        Me.lblControllerType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblControllerType.Location = New System.Drawing.Point(114, 33)
        Me.lblControllerType.Name = "lblControllerType"
        Me.lblControllerType.Size = New System.Drawing.Size(206, 20)
        Me.lblControllerType.TabIndex = 22
        Me.lblControllerType.Text = "*"
        Me.lblControllerType.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(8, 69)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(109, 17)
        Me.Label4.TabIndex = 21
        Me.Label4.Text = "Firmware Revision:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblSoftRev
        '
        Me.lblSoftRev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftRev.Location = New System.Drawing.Point(114, 70)
        Me.lblSoftRev.Name = "lblSoftRev"
        Me.lblSoftRev.Size = New System.Drawing.Size(206, 16)
        Me.lblSoftRev.TabIndex = 20
        Me.lblSoftRev.Text = "*"
        Me.lblSoftRev.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 20)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Hardware Revision:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblHardRev
        '
        Me.lblHardRev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHardRev.Location = New System.Drawing.Point(114, 53)
        Me.lblHardRev.Name = "lblHardRev"
        Me.lblHardRev.Size = New System.Drawing.Size(206, 16)
        Me.lblHardRev.TabIndex = 18
        Me.lblHardRev.Text = "*"
        Me.lblHardRev.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(7, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(109, 17)
        Me.Label1.TabIndex = 17
        Me.Label1.Text = "Tag:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblTag
        '
        Me.lblTag.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTag.Location = New System.Drawing.Point(114, 13)
        Me.lblTag.Name = "lblTag"
        Me.lblTag.Size = New System.Drawing.Size(206, 20)
        Me.lblTag.TabIndex = 16
        Me.lblTag.Text = "*"
        Me.lblTag.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'tabStatus
        '
        Me.tabStatus.BackColor = System.Drawing.Color.White
        Me.tabStatus.Controls.Add(Me.Panel3)
        Me.tabStatus.Controls.Add(Me.Panel5)
        Me.tabStatus.Controls.Add(Me.Panel2)
        Me.tabStatus.Controls.Add(Me.Panel7)
        Me.tabStatus.Controls.Add(Me.Panel6)
        Me.tabStatus.Controls.Add(Me.Panel4)
        Me.tabStatus.Controls.Add(Me.Panel1)
        Me.tabStatus.Location = New System.Drawing.Point(4, 22)
        Me.tabStatus.Name = "tabStatus"
        Me.tabStatus.Padding = New System.Windows.Forms.Padding(3)
        Me.tabStatus.Size = New System.Drawing.Size(453, 298)
        Me.tabStatus.TabIndex = 1
        Me.tabStatus.Text = "Status"
        Me.tabStatus.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.SystemColors.Window
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.lblAllAlarms)
        Me.Panel3.Location = New System.Drawing.Point(6, 226)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(209, 34)
        Me.Panel3.TabIndex = 33
        '
        'lblAllAlarms
        '
        Me.lblAllAlarms.BackColor = System.Drawing.SystemColors.Window
        Me.lblAllAlarms.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllAlarms.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAllAlarms.Location = New System.Drawing.Point(2, 0)
        Me.lblAllAlarms.Name = "lblAllAlarms"
        Me.lblAllAlarms.Size = New System.Drawing.Size(202, 32)
        Me.lblAllAlarms.TabIndex = 20
        Me.lblAllAlarms.Text = "*"
        Me.lblAllAlarms.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.SystemColors.Window
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.lblESD)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Location = New System.Drawing.Point(6, 272)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(210, 20)
        Me.Panel5.TabIndex = 32
        '
        'lblESD
        '
        Me.lblESD.BackColor = System.Drawing.SystemColors.Window
        Me.lblESD.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblESD.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblESD.Location = New System.Drawing.Point(37, -1)
        Me.lblESD.Name = "lblESD"
        Me.lblESD.Size = New System.Drawing.Size(167, 19)
        Me.lblESD.TabIndex = 20
        Me.lblESD.Text = "*"
        Me.lblESD.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(0, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(32, 20)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "ESD"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.Window
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.lblAlarm2)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Location = New System.Drawing.Point(110, 173)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(105, 54)
        Me.Panel2.TabIndex = 26
        '
        'lblAlarm2
        '
        Me.lblAlarm2.BackColor = System.Drawing.SystemColors.Window
        Me.lblAlarm2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarm2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAlarm2.Location = New System.Drawing.Point(-1, 19)
        Me.lblAlarm2.Name = "lblAlarm2"
        Me.lblAlarm2.Size = New System.Drawing.Size(102, 32)
        Me.lblAlarm2.TabIndex = 20
        Me.lblAlarm2.Text = "*"
        Me.lblAlarm2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(-1, -1)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(104, 20)
        Me.Label5.TabIndex = 11
        Me.Label5.Text = "Alarm 2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.SystemColors.Window
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.GroupBox4)
        Me.Panel7.Controls.Add(Me.GroupBox3)
        Me.Panel7.Controls.Add(Me.Label21)
        Me.Panel7.ForeColor = System.Drawing.Color.White
        Me.Panel7.Location = New System.Drawing.Point(222, 6)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(226, 286)
        Me.Panel7.TabIndex = 25
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lblRetryTimer)
        Me.GroupBox4.Controls.Add(Me.lblRetryTimes)
        Me.GroupBox4.Controls.Add(Me.lblChargeTime)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.lblDischargeTime)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.lblGenStatus)
        Me.GroupBox4.Controls.Add(Me.lblServiceDue)
        Me.GroupBox4.Controls.Add(Me.Label49)
        Me.GroupBox4.Controls.Add(Me.lblTotalCycleTime)
        Me.GroupBox4.Controls.Add(Me.Label36)
        Me.GroupBox4.Controls.Add(Me.lblRunTime)
        Me.GroupBox4.Controls.Add(Me.Label27)
        Me.GroupBox4.Controls.Add(Me.lblMode)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.lblWatts)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Controls.Add(Me.lblGenVolts)
        Me.GroupBox4.Controls.Add(Me.lblRPM)
        Me.GroupBox4.Controls.Add(Me.lblChargeCurrent)
        Me.GroupBox4.Location = New System.Drawing.Point(5, 96)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(213, 185)
        Me.GroupBox4.TabIndex = 42
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Generator"
        '
        'lblRetryTimer
        '
        Me.lblRetryTimer.AutoSize = True
        Me.lblRetryTimer.BackColor = System.Drawing.SystemColors.Window
        Me.lblRetryTimer.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetryTimer.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblRetryTimer.Location = New System.Drawing.Point(6, 33)
        Me.lblRetryTimer.Name = "lblRetryTimer"
        Me.lblRetryTimer.Size = New System.Drawing.Size(15, 16)
        Me.lblRetryTimer.TabIndex = 72
        Me.lblRetryTimer.Text = "0"
        Me.lblRetryTimer.Visible = False
        '
        'lblRetryTimes
        '
        Me.lblRetryTimes.AutoSize = True
        Me.lblRetryTimes.BackColor = System.Drawing.SystemColors.Window
        Me.lblRetryTimes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRetryTimes.ForeColor = System.Drawing.Color.MediumBlue
        Me.lblRetryTimes.Location = New System.Drawing.Point(6, 50)
        Me.lblRetryTimes.Name = "lblRetryTimes"
        Me.lblRetryTimes.Size = New System.Drawing.Size(26, 16)
        Me.lblRetryTimes.TabIndex = 71
        Me.lblRetryTimes.Text = "0/0"
        Me.lblRetryTimes.Visible = False
        '
        'lblChargeTime
        '
        Me.lblChargeTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblChargeTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChargeTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChargeTime.Location = New System.Drawing.Point(114, 98)
        Me.lblChargeTime.Name = "lblChargeTime"
        Me.lblChargeTime.Size = New System.Drawing.Size(96, 16)
        Me.lblChargeTime.TabIndex = 70
        Me.lblChargeTime.Text = "0"
        Me.lblChargeTime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.Window
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label18.Location = New System.Drawing.Point(4, 98)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(115, 16)
        Me.Label18.TabIndex = 69
        Me.Label18.Text = "Avg Charge Time:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblDischargeTime
        '
        Me.lblDischargeTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblDischargeTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDischargeTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDischargeTime.Location = New System.Drawing.Point(114, 114)
        Me.lblDischargeTime.Name = "lblDischargeTime"
        Me.lblDischargeTime.Size = New System.Drawing.Size(96, 16)
        Me.lblDischargeTime.TabIndex = 68
        Me.lblDischargeTime.Text = "0"
        Me.lblDischargeTime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.Window
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(4, 114)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 16)
        Me.Label14.TabIndex = 67
        Me.Label14.Text = "Avg Discharge Time:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblGenStatus
        '
        Me.lblGenStatus.BackColor = System.Drawing.SystemColors.Window
        Me.lblGenStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenStatus.Location = New System.Drawing.Point(4, 82)
        Me.lblGenStatus.Name = "lblGenStatus"
        Me.lblGenStatus.Size = New System.Drawing.Size(72, 16)
        Me.lblGenStatus.TabIndex = 66
        Me.lblGenStatus.Text = "Gen Status"
        Me.lblGenStatus.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.lblGenStatus.Visible = False
        '
        'lblServiceDue
        '
        Me.lblServiceDue.BackColor = System.Drawing.SystemColors.Window
        Me.lblServiceDue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblServiceDue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblServiceDue.Location = New System.Drawing.Point(114, 162)
        Me.lblServiceDue.Name = "lblServiceDue"
        Me.lblServiceDue.Size = New System.Drawing.Size(96, 16)
        Me.lblServiceDue.TabIndex = 65
        Me.lblServiceDue.Text = "0.0 hours"
        Me.lblServiceDue.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.Window
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(4, 162)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(115, 16)
        Me.Label49.TabIndex = 64
        Me.Label49.Text = "Service Due In:"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblTotalCycleTime
        '
        Me.lblTotalCycleTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblTotalCycleTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCycleTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalCycleTime.Location = New System.Drawing.Point(114, 130)
        Me.lblTotalCycleTime.Name = "lblTotalCycleTime"
        Me.lblTotalCycleTime.Size = New System.Drawing.Size(96, 16)
        Me.lblTotalCycleTime.TabIndex = 63
        Me.lblTotalCycleTime.Text = "0"
        Me.lblTotalCycleTime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.SystemColors.Window
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(4, 130)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(115, 16)
        Me.Label36.TabIndex = 62
        Me.Label36.Text = "Avg Total Cycle Time:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblRunTime
        '
        Me.lblRunTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblRunTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRunTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRunTime.Location = New System.Drawing.Point(114, 146)
        Me.lblRunTime.Name = "lblRunTime"
        Me.lblRunTime.Size = New System.Drawing.Size(96, 16)
        Me.lblRunTime.TabIndex = 61
        Me.lblRunTime.Text = "0.0 hours"
        Me.lblRunTime.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.Window
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(4, 146)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 16)
        Me.Label27.TabIndex = 60
        Me.Label27.Text = "Total Run Time:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.BackColor = System.Drawing.SystemColors.Window
        Me.lblMode.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMode.Location = New System.Drawing.Point(6, 16)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(56, 16)
        Me.lblMode.TabIndex = 58
        Me.lblMode.Text = "Standby"
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.Window
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(162, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(35, 20)
        Me.Label15.TabIndex = 57
        Me.Label15.Text = "Watts"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWatts
        '
        Me.lblWatts.BackColor = System.Drawing.SystemColors.Window
        Me.lblWatts.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWatts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWatts.Location = New System.Drawing.Point(91, 10)
        Me.lblWatts.Name = "lblWatts"
        Me.lblWatts.Size = New System.Drawing.Size(73, 20)
        Me.lblWatts.TabIndex = 53
        Me.lblWatts.Text = "0"
        Me.lblWatts.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.Window
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(162, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(48, 20)
        Me.Label13.TabIndex = 56
        Me.Label13.Text = "milliamps"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.Window
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label11.Location = New System.Drawing.Point(162, 30)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(30, 20)
        Me.Label11.TabIndex = 55
        Me.Label11.Text = "Volts"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Window
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(162, 70)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(31, 20)
        Me.Label7.TabIndex = 54
        Me.Label7.Text = "RPM"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblGenVolts
        '
        Me.lblGenVolts.BackColor = System.Drawing.SystemColors.Window
        Me.lblGenVolts.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGenVolts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblGenVolts.Location = New System.Drawing.Point(84, 30)
        Me.lblGenVolts.Name = "lblGenVolts"
        Me.lblGenVolts.Size = New System.Drawing.Size(80, 20)
        Me.lblGenVolts.TabIndex = 52
        Me.lblGenVolts.Text = "0"
        Me.lblGenVolts.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblRPM
        '
        Me.lblRPM.BackColor = System.Drawing.SystemColors.Window
        Me.lblRPM.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRPM.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRPM.Location = New System.Drawing.Point(46, 70)
        Me.lblRPM.Name = "lblRPM"
        Me.lblRPM.Size = New System.Drawing.Size(118, 20)
        Me.lblRPM.TabIndex = 51
        Me.lblRPM.Text = "0"
        Me.lblRPM.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblChargeCurrent
        '
        Me.lblChargeCurrent.BackColor = System.Drawing.SystemColors.Window
        Me.lblChargeCurrent.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChargeCurrent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblChargeCurrent.Location = New System.Drawing.Point(69, 50)
        Me.lblChargeCurrent.Name = "lblChargeCurrent"
        Me.lblChargeCurrent.Size = New System.Drawing.Size(95, 20)
        Me.lblChargeCurrent.TabIndex = 50
        Me.lblChargeCurrent.Text = "0"
        Me.lblChargeCurrent.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lblSetpointCurrent)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.lblSetpointLow)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.lblSetpointFull)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Location = New System.Drawing.Point(5, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(213, 67)
        Me.GroupBox3.TabIndex = 41
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Setpoints"
        '
        'lblSetpointCurrent
        '
        Me.lblSetpointCurrent.BackColor = System.Drawing.SystemColors.Window
        Me.lblSetpointCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointCurrent.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetpointCurrent.Location = New System.Drawing.Point(108, 47)
        Me.lblSetpointCurrent.Name = "lblSetpointCurrent"
        Me.lblSetpointCurrent.Size = New System.Drawing.Size(69, 16)
        Me.lblSetpointCurrent.TabIndex = 46
        Me.lblSetpointCurrent.Text = "*"
        Me.lblSetpointCurrent.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.Window
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(13, 46)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(89, 16)
        Me.Label19.TabIndex = 45
        Me.Label19.Text = "Charge Current:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblSetpointLow
        '
        Me.lblSetpointLow.BackColor = System.Drawing.SystemColors.Window
        Me.lblSetpointLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointLow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetpointLow.Location = New System.Drawing.Point(108, 31)
        Me.lblSetpointLow.Name = "lblSetpointLow"
        Me.lblSetpointLow.Size = New System.Drawing.Size(69, 16)
        Me.lblSetpointLow.TabIndex = 44
        Me.lblSetpointLow.Text = "*"
        Me.lblSetpointLow.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.Window
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label23.Location = New System.Drawing.Point(13, 30)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(89, 16)
        Me.Label23.TabIndex = 43
        Me.Label23.Text = "Low Battery:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblSetpointFull
        '
        Me.lblSetpointFull.BackColor = System.Drawing.SystemColors.Window
        Me.lblSetpointFull.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSetpointFull.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSetpointFull.Location = New System.Drawing.Point(108, 15)
        Me.lblSetpointFull.Name = "lblSetpointFull"
        Me.lblSetpointFull.Size = New System.Drawing.Size(69, 16)
        Me.lblSetpointFull.TabIndex = 42
        Me.lblSetpointFull.Text = "*"
        Me.lblSetpointFull.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.Window
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label25.Location = New System.Drawing.Point(13, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(89, 16)
        Me.Label25.TabIndex = 41
        Me.Label25.Text = "Full Charge:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(-1, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(226, 20)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "Charger"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.SystemColors.Window
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.lblAlarm1)
        Me.Panel6.Controls.Add(Me.Label20)
        Me.Panel6.Location = New System.Drawing.Point(6, 173)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(105, 54)
        Me.Panel6.TabIndex = 24
        '
        'lblAlarm1
        '
        Me.lblAlarm1.BackColor = System.Drawing.SystemColors.Window
        Me.lblAlarm1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAlarm1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAlarm1.Location = New System.Drawing.Point(0, 19)
        Me.lblAlarm1.Name = "lblAlarm1"
        Me.lblAlarm1.Size = New System.Drawing.Size(104, 33)
        Me.lblAlarm1.TabIndex = 20
        Me.lblAlarm1.Text = "*"
        Me.lblAlarm1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(-1, -1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(105, 20)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Alarm 1"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.SystemColors.Window
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.linkEventCount)
        Me.Panel4.Controls.Add(Me.lblClockTime)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.lblClockDate)
        Me.Panel4.Location = New System.Drawing.Point(6, 90)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(210, 72)
        Me.Panel4.TabIndex = 23
        '
        'linkEventCount
        '
        Me.linkEventCount.LinkColor = System.Drawing.Color.Navy
        Me.linkEventCount.Location = New System.Drawing.Point(108, 48)
        Me.linkEventCount.Name = "linkEventCount"
        Me.linkEventCount.Size = New System.Drawing.Size(96, 15)
        Me.linkEventCount.TabIndex = 20
        Me.linkEventCount.TabStop = True
        Me.linkEventCount.Text = "0 Events"
        Me.linkEventCount.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblClockTime
        '
        Me.lblClockTime.BackColor = System.Drawing.SystemColors.Window
        Me.lblClockTime.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClockTime.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClockTime.Location = New System.Drawing.Point(2, 22)
        Me.lblClockTime.Name = "lblClockTime"
        Me.lblClockTime.Size = New System.Drawing.Size(149, 23)
        Me.lblClockTime.TabIndex = 19
        Me.lblClockTime.Text = "12:59:59 AM"
        Me.lblClockTime.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.RoyalBlue
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(0, -2)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(208, 20)
        Me.Label10.TabIndex = 18
        Me.Label10.Text = "Event Clock"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblClockDate
        '
        Me.lblClockDate.BackColor = System.Drawing.SystemColors.Window
        Me.lblClockDate.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClockDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblClockDate.Location = New System.Drawing.Point(2, 45)
        Me.lblClockDate.Name = "lblClockDate"
        Me.lblClockDate.Size = New System.Drawing.Size(136, 23)
        Me.lblClockDate.TabIndex = 17
        Me.lblClockDate.Text = "01-01-2011"
        Me.lblClockDate.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Window
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.lblBatTempUnits)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.lblBatteryTitle)
        Me.Panel1.Controls.Add(Me.lblBatTemp)
        Me.Panel1.Controls.Add(Me.lblBatVolts)
        Me.Panel1.Location = New System.Drawing.Point(6, 6)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(210, 72)
        Me.Panel1.TabIndex = 22
        '
        'lblBatTempUnits
        '
        Me.lblBatTempUnits.BackColor = System.Drawing.SystemColors.Window
        Me.lblBatTempUnits.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatTempUnits.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatTempUnits.Location = New System.Drawing.Point(176, 41)
        Me.lblBatTempUnits.Name = "lblBatTempUnits"
        Me.lblBatTempUnits.Size = New System.Drawing.Size(29, 13)
        Me.lblBatTempUnits.TabIndex = 34
        Me.lblBatTempUnits.Text = "*"
        Me.lblBatTempUnits.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.SystemColors.Window
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(94, 41)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(30, 13)
        Me.Label17.TabIndex = 33
        Me.Label17.Text = "Volts"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'lblBatteryTitle
        '
        Me.lblBatteryTitle.BackColor = System.Drawing.Color.RoyalBlue
        Me.lblBatteryTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatteryTitle.ForeColor = System.Drawing.Color.White
        Me.lblBatteryTitle.Location = New System.Drawing.Point(-1, 0)
        Me.lblBatteryTitle.Name = "lblBatteryTitle"
        Me.lblBatteryTitle.Size = New System.Drawing.Size(210, 20)
        Me.lblBatteryTitle.TabIndex = 19
        Me.lblBatteryTitle.Text = "Battery"
        Me.lblBatteryTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBatTemp
        '
        Me.lblBatTemp.BackColor = System.Drawing.SystemColors.Window
        Me.lblBatTemp.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatTemp.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatTemp.Location = New System.Drawing.Point(118, 32)
        Me.lblBatTemp.Name = "lblBatTemp"
        Me.lblBatTemp.Size = New System.Drawing.Size(62, 26)
        Me.lblBatTemp.TabIndex = 9
        Me.lblBatTemp.Text = "*"
        Me.lblBatTemp.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'lblBatVolts
        '
        Me.lblBatVolts.BackColor = System.Drawing.SystemColors.Window
        Me.lblBatVolts.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatVolts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBatVolts.Location = New System.Drawing.Point(11, 32)
        Me.lblBatVolts.Name = "lblBatVolts"
        Me.lblBatVolts.Size = New System.Drawing.Size(88, 26)
        Me.lblBatVolts.TabIndex = 2
        Me.lblBatVolts.Text = "0.00"
        Me.lblBatVolts.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'tabConfiguration
        '
        Me.tabConfiguration.BackColor = System.Drawing.Color.White
        Me.tabConfiguration.Controls.Add(Me.panelLegacyAlarms)
        Me.tabConfiguration.Controls.Add(Me.Label38)
        Me.tabConfiguration.Controls.Add(Me.lblA1B2)
        Me.tabConfiguration.Controls.Add(Me.lblA2B2)
        Me.tabConfiguration.Controls.Add(Me.lblAC3)
        Me.tabConfiguration.Controls.Add(Me.Label42)
        Me.tabConfiguration.Controls.Add(Me.lblA1B6)
        Me.tabConfiguration.Controls.Add(Me.lblA2B6)
        Me.tabConfiguration.Controls.Add(Me.lblAC7)
        Me.tabConfiguration.Controls.Add(Me.Label3)
        Me.tabConfiguration.Controls.Add(Me.lblA1B11)
        Me.tabConfiguration.Controls.Add(Me.lblA2B11)
        Me.tabConfiguration.Controls.Add(Me.lblAC12)
        Me.tabConfiguration.Controls.Add(Me.cmdEditConfiguration)
        Me.tabConfiguration.Controls.Add(Me.Label51)
        Me.tabConfiguration.Controls.Add(Me.cmdEditAlarms)
        Me.tabConfiguration.Controls.Add(Me.Label46)
        Me.tabConfiguration.Controls.Add(Me.lblA1B10)
        Me.tabConfiguration.Controls.Add(Me.lblA2B10)
        Me.tabConfiguration.Controls.Add(Me.lblAC6)
        Me.tabConfiguration.Controls.Add(Me.lblESDenable)
        Me.tabConfiguration.Controls.Add(Me.Label47)
        Me.tabConfiguration.Controls.Add(Me.Label45)
        Me.tabConfiguration.Controls.Add(Me.Label44)
        Me.tabConfiguration.Controls.Add(Me.Label43)
        Me.tabConfiguration.Controls.Add(Me.Label41)
        Me.tabConfiguration.Controls.Add(Me.Label40)
        Me.tabConfiguration.Controls.Add(Me.Label39)
        Me.tabConfiguration.Controls.Add(Me.Label37)
        Me.tabConfiguration.Controls.Add(Me.Label35)
        Me.tabConfiguration.Controls.Add(Me.lblBatteryType)
        Me.tabConfiguration.Controls.Add(Me.lblPercentDischarge)
        Me.tabConfiguration.Controls.Add(Me.Label62)
        Me.tabConfiguration.Controls.Add(Me.Label61)
        Me.tabConfiguration.Controls.Add(Me.lblA1B9)
        Me.tabConfiguration.Controls.Add(Me.lblA2B9)
        Me.tabConfiguration.Controls.Add(Me.lblA1B8)
        Me.tabConfiguration.Controls.Add(Me.lblA2B8)
        Me.tabConfiguration.Controls.Add(Me.lblA1B7)
        Me.tabConfiguration.Controls.Add(Me.lblA2B7)
        Me.tabConfiguration.Controls.Add(Me.lblA1B5)
        Me.tabConfiguration.Controls.Add(Me.lblA2B5)
        Me.tabConfiguration.Controls.Add(Me.lblA1B4)
        Me.tabConfiguration.Controls.Add(Me.lblA2B4)
        Me.tabConfiguration.Controls.Add(Me.lblA1B3)
        Me.tabConfiguration.Controls.Add(Me.lblA2B3)
        Me.tabConfiguration.Controls.Add(Me.lblA1B1)
        Me.tabConfiguration.Controls.Add(Me.lblA2B1)
        Me.tabConfiguration.Controls.Add(Me.lblA1B0)
        Me.tabConfiguration.Controls.Add(Me.lblA2B0)
        Me.tabConfiguration.Controls.Add(Me.lblAC11)
        Me.tabConfiguration.Controls.Add(Me.lblAC10)
        Me.tabConfiguration.Controls.Add(Me.lblAC9)
        Me.tabConfiguration.Controls.Add(Me.lblAC8)
        Me.tabConfiguration.Controls.Add(Me.lblAC5)
        Me.tabConfiguration.Controls.Add(Me.lblAC4)
        Me.tabConfiguration.Controls.Add(Me.lblAC2)
        Me.tabConfiguration.Controls.Add(Me.lblAC1)
        Me.tabConfiguration.Controls.Add(Me.Label58)
        Me.tabConfiguration.Controls.Add(Me.Label59)
        Me.tabConfiguration.Controls.Add(Me.Label64)
        Me.tabConfiguration.Controls.Add(Me.Label52)
        Me.tabConfiguration.Location = New System.Drawing.Point(4, 22)
        Me.tabConfiguration.Name = "tabConfiguration"
        Me.tabConfiguration.Padding = New System.Windows.Forms.Padding(3)
        Me.tabConfiguration.Size = New System.Drawing.Size(453, 298)
        Me.tabConfiguration.TabIndex = 2
        Me.tabConfiguration.Text = "Configuration"
        '
        'panelLegacyAlarms
        '
        Me.panelLegacyAlarms.BackColor = System.Drawing.Color.White
        Me.panelLegacyAlarms.Controls.Add(Me.Label9)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy10A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy10B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy10C)
        Me.panelLegacyAlarms.Controls.Add(Me.Label26)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy9A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy9B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy8C)
        Me.panelLegacyAlarms.Controls.Add(Me.Label34)
        Me.panelLegacyAlarms.Controls.Add(Me.Label48)
        Me.panelLegacyAlarms.Controls.Add(Me.Label50)
        Me.panelLegacyAlarms.Controls.Add(Me.Label53)
        Me.panelLegacyAlarms.Controls.Add(Me.Label54)
        Me.panelLegacyAlarms.Controls.Add(Me.Label55)
        Me.panelLegacyAlarms.Controls.Add(Me.Label56)
        Me.panelLegacyAlarms.Controls.Add(Me.Label57)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy5A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy5B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy4A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy4B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy8A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy8B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy7A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy7B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy3A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy3B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy2A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy2B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy6A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy6B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy1A)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy1B)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy9C)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy5C)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy4C)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy7C)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy3C)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy2C)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy6C)
        Me.panelLegacyAlarms.Controls.Add(Me.Legacy1C)
        Me.panelLegacyAlarms.Location = New System.Drawing.Point(6, 81)
        Me.panelLegacyAlarms.Name = "panelLegacyAlarms"
        Me.panelLegacyAlarms.Size = New System.Drawing.Size(239, 211)
        Me.panelLegacyAlarms.TabIndex = 76
        Me.panelLegacyAlarms.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.LightYellow
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(0, 140)
        Me.Label9.Margin = New System.Windows.Forms.Padding(0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(26, 16)
        Me.Label9.TabIndex = 107
        Me.Label9.Text = "10"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy10A
        '
        Me.Legacy10A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy10A.Location = New System.Drawing.Point(25, 140)
        Me.Legacy10A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy10A.Name = "Legacy10A"
        Me.Legacy10A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy10A.TabIndex = 106
        Me.Legacy10A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy10B
        '
        Me.Legacy10B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy10B.Location = New System.Drawing.Point(40, 140)
        Me.Legacy10B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy10B.Name = "Legacy10B"
        Me.Legacy10B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy10B.TabIndex = 105
        Me.Legacy10B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy10C
        '
        Me.Legacy10C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy10C.Location = New System.Drawing.Point(55, 140)
        Me.Legacy10C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy10C.Name = "Legacy10C"
        Me.Legacy10C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy10C.TabIndex = 104
        Me.Legacy10C.Text = "Temperature Sensor Malfunction"
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.LightYellow
        Me.Label26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(0, 125)
        Me.Label26.Margin = New System.Windows.Forms.Padding(0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(26, 16)
        Me.Label26.TabIndex = 103
        Me.Label26.Text = "9"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy9A
        '
        Me.Legacy9A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy9A.Location = New System.Drawing.Point(25, 125)
        Me.Legacy9A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy9A.Name = "Legacy9A"
        Me.Legacy9A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy9A.TabIndex = 102
        Me.Legacy9A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy9B
        '
        Me.Legacy9B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy9B.Location = New System.Drawing.Point(40, 125)
        Me.Legacy9B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy9B.Name = "Legacy9B"
        Me.Legacy9B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy9B.TabIndex = 101
        Me.Legacy9B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy8C
        '
        Me.Legacy8C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy8C.Location = New System.Drawing.Point(55, 110)
        Me.Legacy8C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy8C.Name = "Legacy8C"
        Me.Legacy8C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy8C.TabIndex = 100
        Me.Legacy8C.Text = "Unable to maintain full charge"
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.MistyRose
        Me.Label34.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(0, 60)
        Me.Label34.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(26, 16)
        Me.Label34.TabIndex = 99
        Me.Label34.Text = "5"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.Color.MistyRose
        Me.Label48.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(0, 45)
        Me.Label48.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(26, 16)
        Me.Label48.TabIndex = 98
        Me.Label48.Text = "4"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label50
        '
        Me.Label50.BackColor = System.Drawing.Color.LightYellow
        Me.Label50.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(0, 110)
        Me.Label50.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(26, 16)
        Me.Label50.TabIndex = 97
        Me.Label50.Text = "8"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.LightYellow
        Me.Label53.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(0, 95)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(26, 16)
        Me.Label53.TabIndex = 96
        Me.Label53.Text = "7"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label54
        '
        Me.Label54.BackColor = System.Drawing.Color.MistyRose
        Me.Label54.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.Location = New System.Drawing.Point(0, 30)
        Me.Label54.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(26, 16)
        Me.Label54.TabIndex = 95
        Me.Label54.Text = "3"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.MistyRose
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(0, 15)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(26, 16)
        Me.Label55.TabIndex = 94
        Me.Label55.Text = "2"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.LightYellow
        Me.Label56.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(0, 80)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(26, 16)
        Me.Label56.TabIndex = 93
        Me.Label56.Text = "6"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.MistyRose
        Me.Label57.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(0, 0)
        Me.Label57.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(26, 16)
        Me.Label57.TabIndex = 92
        Me.Label57.Text = "1"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy5A
        '
        Me.Legacy5A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy5A.Location = New System.Drawing.Point(25, 60)
        Me.Legacy5A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy5A.Name = "Legacy5A"
        Me.Legacy5A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy5A.TabIndex = 91
        Me.Legacy5A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy5B
        '
        Me.Legacy5B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy5B.Location = New System.Drawing.Point(40, 60)
        Me.Legacy5B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy5B.Name = "Legacy5B"
        Me.Legacy5B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy5B.TabIndex = 90
        Me.Legacy5B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy4A
        '
        Me.Legacy4A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy4A.Location = New System.Drawing.Point(25, 45)
        Me.Legacy4A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy4A.Name = "Legacy4A"
        Me.Legacy4A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy4A.TabIndex = 89
        Me.Legacy4A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy4B
        '
        Me.Legacy4B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy4B.Location = New System.Drawing.Point(40, 45)
        Me.Legacy4B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy4B.Name = "Legacy4B"
        Me.Legacy4B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy4B.TabIndex = 88
        Me.Legacy4B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy8A
        '
        Me.Legacy8A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy8A.Location = New System.Drawing.Point(25, 110)
        Me.Legacy8A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy8A.Name = "Legacy8A"
        Me.Legacy8A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy8A.TabIndex = 87
        Me.Legacy8A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy8B
        '
        Me.Legacy8B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy8B.Location = New System.Drawing.Point(40, 110)
        Me.Legacy8B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy8B.Name = "Legacy8B"
        Me.Legacy8B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy8B.TabIndex = 86
        Me.Legacy8B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy7A
        '
        Me.Legacy7A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy7A.Location = New System.Drawing.Point(25, 95)
        Me.Legacy7A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy7A.Name = "Legacy7A"
        Me.Legacy7A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy7A.TabIndex = 85
        Me.Legacy7A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy7B
        '
        Me.Legacy7B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy7B.Location = New System.Drawing.Point(40, 95)
        Me.Legacy7B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy7B.Name = "Legacy7B"
        Me.Legacy7B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy7B.TabIndex = 84
        Me.Legacy7B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy3A
        '
        Me.Legacy3A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy3A.Location = New System.Drawing.Point(25, 30)
        Me.Legacy3A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy3A.Name = "Legacy3A"
        Me.Legacy3A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy3A.TabIndex = 83
        Me.Legacy3A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy3B
        '
        Me.Legacy3B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy3B.Location = New System.Drawing.Point(40, 30)
        Me.Legacy3B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy3B.Name = "Legacy3B"
        Me.Legacy3B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy3B.TabIndex = 82
        Me.Legacy3B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy2A
        '
        Me.Legacy2A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy2A.Location = New System.Drawing.Point(25, 15)
        Me.Legacy2A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy2A.Name = "Legacy2A"
        Me.Legacy2A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy2A.TabIndex = 81
        Me.Legacy2A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy2B
        '
        Me.Legacy2B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy2B.Location = New System.Drawing.Point(40, 15)
        Me.Legacy2B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy2B.Name = "Legacy2B"
        Me.Legacy2B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy2B.TabIndex = 80
        Me.Legacy2B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy6A
        '
        Me.Legacy6A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy6A.Location = New System.Drawing.Point(25, 80)
        Me.Legacy6A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy6A.Name = "Legacy6A"
        Me.Legacy6A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy6A.TabIndex = 79
        Me.Legacy6A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy6B
        '
        Me.Legacy6B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy6B.Location = New System.Drawing.Point(40, 80)
        Me.Legacy6B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy6B.Name = "Legacy6B"
        Me.Legacy6B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy6B.TabIndex = 78
        Me.Legacy6B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy1A
        '
        Me.Legacy1A.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy1A.Location = New System.Drawing.Point(25, 0)
        Me.Legacy1A.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy1A.Name = "Legacy1A"
        Me.Legacy1A.Size = New System.Drawing.Size(16, 16)
        Me.Legacy1A.TabIndex = 77
        Me.Legacy1A.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy1B
        '
        Me.Legacy1B.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy1B.Location = New System.Drawing.Point(40, 0)
        Me.Legacy1B.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy1B.Name = "Legacy1B"
        Me.Legacy1B.Size = New System.Drawing.Size(16, 16)
        Me.Legacy1B.TabIndex = 76
        Me.Legacy1B.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Legacy9C
        '
        Me.Legacy9C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy9C.Location = New System.Drawing.Point(55, 125)
        Me.Legacy9C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy9C.Name = "Legacy9C"
        Me.Legacy9C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy9C.TabIndex = 75
        Me.Legacy9C.Text = "Service due"
        '
        'Legacy5C
        '
        Me.Legacy5C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy5C.Location = New System.Drawing.Point(55, 60)
        Me.Legacy5C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy5C.Name = "Legacy5C"
        Me.Legacy5C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy5C.TabIndex = 74
        Me.Legacy5C.Text = "Generator over-rev shutdown"
        '
        'Legacy4C
        '
        Me.Legacy4C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy4C.Location = New System.Drawing.Point(55, 45)
        Me.Legacy4C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy4C.Name = "Legacy4C"
        Me.Legacy4C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy4C.TabIndex = 73
        Me.Legacy4C.Text = "Control valve failed"
        '
        'Legacy7C
        '
        Me.Legacy7C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy7C.Location = New System.Drawing.Point(55, 95)
        Me.Legacy7C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy7C.Name = "Legacy7C"
        Me.Legacy7C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy7C.TabIndex = 72
        Me.Legacy7C.Text = "Unable to generate max power"
        '
        'Legacy3C
        '
        Me.Legacy3C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy3C.Location = New System.Drawing.Point(55, 30)
        Me.Legacy3C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy3C.Name = "Legacy3C"
        Me.Legacy3C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy3C.TabIndex = 71
        Me.Legacy3C.Text = "Valve full open but no RPM detected"
        '
        'Legacy2C
        '
        Me.Legacy2C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy2C.Location = New System.Drawing.Point(55, 15)
        Me.Legacy2C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy2C.Name = "Legacy2C"
        Me.Legacy2C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy2C.TabIndex = 70
        Me.Legacy2C.Text = "ESD Input detected"
        '
        'Legacy6C
        '
        Me.Legacy6C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy6C.Location = New System.Drawing.Point(55, 80)
        Me.Legacy6C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy6C.Name = "Legacy6C"
        Me.Legacy6C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy6C.TabIndex = 69
        Me.Legacy6C.Text = "Controller switch in disable position"
        '
        'Legacy1C
        '
        Me.Legacy1C.BackColor = System.Drawing.Color.White
        Me.Legacy1C.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Legacy1C.Location = New System.Drawing.Point(55, 0)
        Me.Legacy1C.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Legacy1C.Name = "Legacy1C"
        Me.Legacy1C.Size = New System.Drawing.Size(184, 16)
        Me.Legacy1C.TabIndex = 68
        Me.Legacy1C.Text = "Lost generator com link"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.LightYellow
        Me.Label38.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(199, 174)
        Me.Label38.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(26, 16)
        Me.Label38.TabIndex = 75
        Me.Label38.Text = "9"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B2
        '
        Me.lblA1B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B2.Location = New System.Drawing.Point(224, 174)
        Me.lblA1B2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B2.Name = "lblA1B2"
        Me.lblA1B2.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B2.TabIndex = 74
        Me.lblA1B2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B2
        '
        Me.lblA2B2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B2.Location = New System.Drawing.Point(239, 174)
        Me.lblA2B2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B2.Name = "lblA2B2"
        Me.lblA2B2.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B2.TabIndex = 73
        Me.lblA2B2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAC3
        '
        Me.lblAC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC3.Location = New System.Drawing.Point(254, 174)
        Me.lblAC3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC3.Name = "lblAC3"
        Me.lblAC3.Size = New System.Drawing.Size(184, 16)
        Me.lblAC3.TabIndex = 72
        Me.lblAC3.Text = "ESD Input detected"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.MistyRose
        Me.Label42.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(199, 106)
        Me.Label42.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 16)
        Me.Label42.TabIndex = 71
        Me.Label42.Text = "6"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B6
        '
        Me.lblA1B6.BackColor = System.Drawing.Color.White
        Me.lblA1B6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B6.Location = New System.Drawing.Point(224, 106)
        Me.lblA1B6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B6.Name = "lblA1B6"
        Me.lblA1B6.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B6.TabIndex = 70
        Me.lblA1B6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B6
        '
        Me.lblA2B6.BackColor = System.Drawing.Color.White
        Me.lblA2B6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B6.Location = New System.Drawing.Point(239, 106)
        Me.lblA2B6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B6.Name = "lblA2B6"
        Me.lblA2B6.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B6.TabIndex = 69
        Me.lblA2B6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAC7
        '
        Me.lblAC7.BackColor = System.Drawing.Color.White
        Me.lblAC7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAC7.Location = New System.Drawing.Point(254, 106)
        Me.lblAC7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC7.Name = "lblAC7"
        Me.lblAC7.Size = New System.Drawing.Size(184, 16)
        Me.lblAC7.TabIndex = 68
        Me.lblAC7.Text = "Control Valve Position Sensor Failed"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.LightYellow
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(199, 204)
        Me.Label3.Margin = New System.Windows.Forms.Padding(0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 67
        Me.Label3.Text = "11"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B11
        '
        Me.lblA1B11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B11.Location = New System.Drawing.Point(224, 204)
        Me.lblA1B11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B11.Name = "lblA1B11"
        Me.lblA1B11.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B11.TabIndex = 66
        Me.lblA1B11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B11
        '
        Me.lblA2B11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B11.Location = New System.Drawing.Point(239, 204)
        Me.lblA2B11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B11.Name = "lblA2B11"
        Me.lblA2B11.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B11.TabIndex = 65
        Me.lblA2B11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAC12
        '
        Me.lblAC12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC12.Location = New System.Drawing.Point(254, 204)
        Me.lblAC12.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC12.Name = "lblAC12"
        Me.lblAC12.Size = New System.Drawing.Size(184, 16)
        Me.lblAC12.TabIndex = 64
        Me.lblAC12.Text = "Temperature Sensor Failed"
        '
        'cmdEditConfiguration
        '
        Me.cmdEditConfiguration.LinkColor = System.Drawing.Color.Navy
        Me.cmdEditConfiguration.Location = New System.Drawing.Point(6, 9)
        Me.cmdEditConfiguration.Name = "cmdEditConfiguration"
        Me.cmdEditConfiguration.Size = New System.Drawing.Size(116, 15)
        Me.cmdEditConfiguration.TabIndex = 63
        Me.cmdEditConfiguration.TabStop = True
        Me.cmdEditConfiguration.Text = "Edit Configuration..."
        Me.cmdEditConfiguration.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label51
        '
        Me.Label51.Location = New System.Drawing.Point(277, 15)
        Me.Label51.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(65, 16)
        Me.Label51.TabIndex = 62
        Me.Label51.Text = "Enabled"
        '
        'cmdEditAlarms
        '
        Me.cmdEditAlarms.LinkColor = System.Drawing.Color.Navy
        Me.cmdEditAlarms.Location = New System.Drawing.Point(364, 9)
        Me.cmdEditAlarms.Name = "cmdEditAlarms"
        Me.cmdEditAlarms.Size = New System.Drawing.Size(80, 15)
        Me.cmdEditAlarms.TabIndex = 59
        Me.cmdEditAlarms.TabStop = True
        Me.cmdEditAlarms.Text = "Edit alarms..."
        Me.cmdEditAlarms.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.LightYellow
        Me.Label46.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(199, 189)
        Me.Label46.Margin = New System.Windows.Forms.Padding(0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(26, 16)
        Me.Label46.TabIndex = 58
        Me.Label46.Text = "10"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B10
        '
        Me.lblA1B10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B10.Location = New System.Drawing.Point(224, 189)
        Me.lblA1B10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B10.Name = "lblA1B10"
        Me.lblA1B10.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B10.TabIndex = 57
        Me.lblA1B10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B10
        '
        Me.lblA2B10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B10.Location = New System.Drawing.Point(239, 189)
        Me.lblA2B10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B10.Name = "lblA2B10"
        Me.lblA2B10.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B10.TabIndex = 56
        Me.lblA2B10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAC6
        '
        Me.lblAC6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC6.Location = New System.Drawing.Point(254, 91)
        Me.lblAC6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC6.Name = "lblAC6"
        Me.lblAC6.Size = New System.Drawing.Size(184, 16)
        Me.lblAC6.TabIndex = 55
        Me.lblAC6.Text = "Turbine RPM Sensor failed"
        '
        'lblESDenable
        '
        Me.lblESDenable.Location = New System.Drawing.Point(85, 62)
        Me.lblESDenable.Name = "lblESDenable"
        Me.lblESDenable.Size = New System.Drawing.Size(98, 16)
        Me.lblESDenable.TabIndex = 54
        Me.lblESDenable.Text = "Enabled"
        Me.lblESDenable.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label47
        '
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.Location = New System.Drawing.Point(6, 62)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(79, 16)
        Me.Label47.TabIndex = 53
        Me.Label47.Text = "ESD Input:"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.LightYellow
        Me.Label45.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(199, 219)
        Me.Label45.Margin = New System.Windows.Forms.Padding(0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(26, 16)
        Me.Label45.TabIndex = 52
        Me.Label45.Text = "12"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.MistyRose
        Me.Label44.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(199, 76)
        Me.Label44.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(26, 16)
        Me.Label44.TabIndex = 51
        Me.Label44.Text = "4"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.MistyRose
        Me.Label43.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(199, 62)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(26, 16)
        Me.Label43.TabIndex = 50
        Me.Label43.Text = "3"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.MistyRose
        Me.Label41.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.Location = New System.Drawing.Point(199, 91)
        Me.Label41.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(26, 16)
        Me.Label41.TabIndex = 48
        Me.Label41.Text = "5"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.LightYellow
        Me.Label40.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(199, 159)
        Me.Label40.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(26, 16)
        Me.Label40.TabIndex = 47
        Me.Label40.Text = "8"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.MistyRose
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(199, 47)
        Me.Label39.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(26, 16)
        Me.Label39.TabIndex = 46
        Me.Label39.Text = "2"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.LightYellow
        Me.Label37.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(199, 145)
        Me.Label37.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(26, 16)
        Me.Label37.TabIndex = 44
        Me.Label37.Text = "7"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.MistyRose
        Me.Label35.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(199, 32)
        Me.Label35.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(26, 16)
        Me.Label35.TabIndex = 43
        Me.Label35.Text = "1"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblBatteryType
        '
        Me.lblBatteryType.Location = New System.Drawing.Point(85, 31)
        Me.lblBatteryType.Name = "lblBatteryType"
        Me.lblBatteryType.Size = New System.Drawing.Size(98, 16)
        Me.lblBatteryType.TabIndex = 41
        Me.lblBatteryType.Text = "12V"
        Me.lblBatteryType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPercentDischarge
        '
        Me.lblPercentDischarge.Location = New System.Drawing.Point(85, 46)
        Me.lblPercentDischarge.Name = "lblPercentDischarge"
        Me.lblPercentDischarge.Size = New System.Drawing.Size(95, 16)
        Me.lblPercentDischarge.TabIndex = 40
        Me.lblPercentDischarge.Text = "20% of Discharge"
        Me.lblPercentDischarge.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label62
        '
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(6, 46)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(82, 16)
        Me.Label62.TabIndex = 36
        Me.Label62.Text = "Low Battery:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label61
        '
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 31)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(85, 16)
        Me.Label61.TabIndex = 35
        Me.Label61.Text = "Battery Type:"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblA1B9
        '
        Me.lblA1B9.BackColor = System.Drawing.Color.White
        Me.lblA1B9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B9.Location = New System.Drawing.Point(224, 219)
        Me.lblA1B9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B9.Name = "lblA1B9"
        Me.lblA1B9.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B9.TabIndex = 29
        Me.lblA1B9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B9
        '
        Me.lblA2B9.BackColor = System.Drawing.Color.White
        Me.lblA2B9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B9.Location = New System.Drawing.Point(239, 219)
        Me.lblA2B9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B9.Name = "lblA2B9"
        Me.lblA2B9.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B9.TabIndex = 28
        Me.lblA2B9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B8
        '
        Me.lblA1B8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B8.Location = New System.Drawing.Point(224, 76)
        Me.lblA1B8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B8.Name = "lblA1B8"
        Me.lblA1B8.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B8.TabIndex = 27
        Me.lblA1B8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B8
        '
        Me.lblA2B8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B8.Location = New System.Drawing.Point(239, 76)
        Me.lblA2B8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B8.Name = "lblA2B8"
        Me.lblA2B8.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B8.TabIndex = 26
        Me.lblA2B8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B7
        '
        Me.lblA1B7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B7.Location = New System.Drawing.Point(224, 62)
        Me.lblA1B7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B7.Name = "lblA1B7"
        Me.lblA1B7.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B7.TabIndex = 25
        Me.lblA1B7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B7
        '
        Me.lblA2B7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B7.Location = New System.Drawing.Point(239, 62)
        Me.lblA2B7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B7.Name = "lblA2B7"
        Me.lblA2B7.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B7.TabIndex = 24
        Me.lblA2B7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B5
        '
        Me.lblA1B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B5.Location = New System.Drawing.Point(224, 91)
        Me.lblA1B5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B5.Name = "lblA1B5"
        Me.lblA1B5.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B5.TabIndex = 21
        Me.lblA1B5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B5
        '
        Me.lblA2B5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B5.Location = New System.Drawing.Point(239, 91)
        Me.lblA2B5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B5.Name = "lblA2B5"
        Me.lblA2B5.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B5.TabIndex = 20
        Me.lblA2B5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B4
        '
        Me.lblA1B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B4.Location = New System.Drawing.Point(224, 159)
        Me.lblA1B4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B4.Name = "lblA1B4"
        Me.lblA1B4.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B4.TabIndex = 19
        Me.lblA1B4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B4
        '
        Me.lblA2B4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B4.Location = New System.Drawing.Point(239, 159)
        Me.lblA2B4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B4.Name = "lblA2B4"
        Me.lblA2B4.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B4.TabIndex = 18
        Me.lblA2B4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B3
        '
        Me.lblA1B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B3.Location = New System.Drawing.Point(224, 47)
        Me.lblA1B3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B3.Name = "lblA1B3"
        Me.lblA1B3.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B3.TabIndex = 17
        Me.lblA1B3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B3
        '
        Me.lblA2B3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B3.Location = New System.Drawing.Point(239, 47)
        Me.lblA2B3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B3.Name = "lblA2B3"
        Me.lblA2B3.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B3.TabIndex = 16
        Me.lblA2B3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B1
        '
        Me.lblA1B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B1.Location = New System.Drawing.Point(224, 145)
        Me.lblA1B1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B1.Name = "lblA1B1"
        Me.lblA1B1.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B1.TabIndex = 13
        Me.lblA1B1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B1
        '
        Me.lblA2B1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B1.Location = New System.Drawing.Point(239, 145)
        Me.lblA2B1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B1.Name = "lblA2B1"
        Me.lblA2B1.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B1.TabIndex = 12
        Me.lblA2B1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA1B0
        '
        Me.lblA1B0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA1B0.Location = New System.Drawing.Point(224, 32)
        Me.lblA1B0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA1B0.Name = "lblA1B0"
        Me.lblA1B0.Size = New System.Drawing.Size(16, 16)
        Me.lblA1B0.TabIndex = 11
        Me.lblA1B0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblA2B0
        '
        Me.lblA2B0.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblA2B0.Location = New System.Drawing.Point(239, 32)
        Me.lblA2B0.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblA2B0.Name = "lblA2B0"
        Me.lblA2B0.Size = New System.Drawing.Size(16, 16)
        Me.lblA2B0.TabIndex = 10
        Me.lblA2B0.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAC11
        '
        Me.lblAC11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC11.Location = New System.Drawing.Point(254, 189)
        Me.lblAC11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC11.Name = "lblAC11"
        Me.lblAC11.Size = New System.Drawing.Size(184, 16)
        Me.lblAC11.TabIndex = 9
        Me.lblAC11.Text = "Service due"
        '
        'lblAC10
        '
        Me.lblAC10.BackColor = System.Drawing.Color.White
        Me.lblAC10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAC10.Location = New System.Drawing.Point(254, 219)
        Me.lblAC10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC10.Name = "lblAC10"
        Me.lblAC10.Size = New System.Drawing.Size(184, 16)
        Me.lblAC10.TabIndex = 8
        Me.lblAC10.Text = "Unable to reach full charge"
        '
        'lblAC9
        '
        Me.lblAC9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC9.Location = New System.Drawing.Point(254, 76)
        Me.lblAC9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC9.Name = "lblAC9"
        Me.lblAC9.Size = New System.Drawing.Size(184, 16)
        Me.lblAC9.TabIndex = 7
        Me.lblAC9.Text = "Generator over-rev shutdown"
        '
        'lblAC8
        '
        Me.lblAC8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC8.Location = New System.Drawing.Point(254, 62)
        Me.lblAC8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC8.Name = "lblAC8"
        Me.lblAC8.Size = New System.Drawing.Size(184, 16)
        Me.lblAC8.TabIndex = 6
        Me.lblAC8.Text = "Control valve failed"
        '
        'lblAC5
        '
        Me.lblAC5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC5.Location = New System.Drawing.Point(254, 159)
        Me.lblAC5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC5.Name = "lblAC5"
        Me.lblAC5.Size = New System.Drawing.Size(184, 16)
        Me.lblAC5.TabIndex = 4
        Me.lblAC5.Text = "Unable to generate max power"
        '
        'lblAC4
        '
        Me.lblAC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC4.Location = New System.Drawing.Point(254, 47)
        Me.lblAC4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC4.Name = "lblAC4"
        Me.lblAC4.Size = New System.Drawing.Size(184, 16)
        Me.lblAC4.TabIndex = 3
        Me.lblAC4.Text = "Valve full open but no RPM detected"
        '
        'lblAC2
        '
        Me.lblAC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC2.Location = New System.Drawing.Point(254, 145)
        Me.lblAC2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC2.Name = "lblAC2"
        Me.lblAC2.Size = New System.Drawing.Size(184, 16)
        Me.lblAC2.TabIndex = 1
        Me.lblAC2.Text = "Controller switch in disable position"
        '
        'lblAC1
        '
        Me.lblAC1.BackColor = System.Drawing.Color.White
        Me.lblAC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblAC1.Location = New System.Drawing.Point(254, 32)
        Me.lblAC1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAC1.Name = "lblAC1"
        Me.lblAC1.Size = New System.Drawing.Size(184, 16)
        Me.lblAC1.TabIndex = 0
        Me.lblAC1.Text = "Lost generator com link"
        '
        'Label58
        '
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.Location = New System.Drawing.Point(224, 16)
        Me.Label58.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(16, 16)
        Me.Label58.TabIndex = 34
        Me.Label58.Text = "1"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.Location = New System.Drawing.Point(239, 16)
        Me.Label59.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(16, 16)
        Me.Label59.TabIndex = 33
        Me.Label59.Text = "2"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(221, 5)
        Me.Label64.Margin = New System.Windows.Forms.Padding(0, 0, 2, 0)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(52, 16)
        Me.Label64.TabIndex = 38
        Me.Label64.Text = "Alarms"
        '
        'Label52
        '
        Me.Label52.Image = My.Resources.Resources.check6x6
        Me.Label52.Location = New System.Drawing.Point(269, 14)
        Me.Label52.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(10, 16)
        Me.Label52.TabIndex = 61
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblComPort, Me.lblActiveConfiguration})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 379)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(530, 22)
        Me.StatusStrip.SizingGrip = False
        Me.StatusStrip.TabIndex = 16
        Me.StatusStrip.Text = "StatusStrip1"
        '
        'lblComPort
        '
        Me.lblComPort.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblComPort.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblComPort.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblComPort.DoubleClickEnabled = True
        Me.lblComPort.Name = "lblComPort"
        Me.lblComPort.Size = New System.Drawing.Size(43, 17)
        Me.lblComPort.Text = "Com #"
        '
        'lblActiveConfiguration
        '
        Me.lblActiveConfiguration.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblActiveConfiguration.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.lblActiveConfiguration.Name = "lblActiveConfiguration"
        Me.lblActiveConfiguration.Size = New System.Drawing.Size(472, 17)
        Me.lblActiveConfiguration.Spring = True
        Me.lblActiveConfiguration.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tmrReceive
        '
        Me.tmrReceive.Interval = 15
        '
        'tmrPoll
        '
        Me.tmrPoll.Enabled = True
        Me.tmrPoll.Interval = 10
        '
        'lblConnectStatus
        '
        Me.lblConnectStatus.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.lblConnectStatus.AutoSize = True
        Me.lblConnectStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblConnectStatus.Location = New System.Drawing.Point(36, 61)
        Me.lblConnectStatus.Name = "lblConnectStatus"
        Me.lblConnectStatus.Size = New System.Drawing.Size(204, 13)
        Me.lblConnectStatus.TabIndex = 17
        Me.lblConnectStatus.Text = "Looking for controller on SA port..."
        '
        'tmrUpdateGUI
        '
        Me.tmrUpdateGUI.Enabled = True
        Me.tmrUpdateGUI.Interval = 950
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(530, 401)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.tabDPC)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.lblConnectStatus)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.Name = "frmMain"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DB System Monitor v1.42"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabDPC.ResumeLayout(False)
        Me.tabID.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.tabStatus.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.tabConfiguration.ResumeLayout(False)
        Me.panelLegacyAlarms.ResumeLayout(False)
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
