<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGauges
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
        Dim GaugeLabel1 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim LinearGauge1 As Dundas.Gauges.WinControl.LinearGauge = New Dundas.Gauges.WinControl.LinearGauge
        Dim LinearPointer1 As Dundas.Gauges.WinControl.LinearPointer = New Dundas.Gauges.WinControl.LinearPointer
        Dim LinearRange1 As Dundas.Gauges.WinControl.LinearRange = New Dundas.Gauges.WinControl.LinearRange
        Dim LinearRange2 As Dundas.Gauges.WinControl.LinearRange = New Dundas.Gauges.WinControl.LinearRange
        Dim LinearRange3 As Dundas.Gauges.WinControl.LinearRange = New Dundas.Gauges.WinControl.LinearRange
        Dim LinearScale1 As Dundas.Gauges.WinControl.LinearScale = New Dundas.Gauges.WinControl.LinearScale
        Dim InputValue1 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge1 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer1 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale11 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim GaugeLabel5 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim InputValue5 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge2 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer2 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularScale12 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim GaugeLabel2 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim InputValue2 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge3 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer3 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularRange1 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularScale13 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim GaugeLabel3 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim InputValue3 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim CircularGauge4 As Dundas.Gauges.WinControl.CircularGauge = New Dundas.Gauges.WinControl.CircularGauge
        Dim CircularPointer4 As Dundas.Gauges.WinControl.CircularPointer = New Dundas.Gauges.WinControl.CircularPointer
        Dim CircularRange2 As Dundas.Gauges.WinControl.CircularRange = New Dundas.Gauges.WinControl.CircularRange
        Dim CircularScale14 As Dundas.Gauges.WinControl.CircularScale = New Dundas.Gauges.WinControl.CircularScale
        Dim GaugeLabel4 As Dundas.Gauges.WinControl.GaugeLabel = New Dundas.Gauges.WinControl.GaugeLabel
        Dim InputValue4 As Dundas.Gauges.WinControl.InputValue = New Dundas.Gauges.WinControl.InputValue
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGauges))
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.ledCharging = New System.Windows.Forms.PictureBox
        Me.ledStandby = New System.Windows.Forms.PictureBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblBatTemp = New System.Windows.Forms.Label
        Me.lblBatVolts = New System.Windows.Forms.Label
        Me.gaugeBattery = New Dundas.Gauges.WinControl.GaugeContainer
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.gaugeGenWatts = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gaugeGenVolts = New Dundas.Gauges.WinControl.GaugeContainer
        Me.gaugeGenAmps = New Dundas.Gauges.WinControl.GaugeContainer
        Me.Label12 = New System.Windows.Forms.Label
        Me.ledDisabled = New System.Windows.Forms.PictureBox
        Me.gaugeRPM = New Dundas.Gauges.WinControl.GaugeContainer
        Me.tmrUpdate = New System.Windows.Forms.Timer(Me.components)
        CType(Me.ledCharging, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledStandby, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.gaugeBattery, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.gaugeGenWatts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gaugeGenVolts, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gaugeGenAmps, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ledDisabled, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gaugeRPM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(278, 188)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(50, 14)
        Me.Label13.TabIndex = 65
        Me.Label13.Text = "Charging"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(278, 172)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(47, 14)
        Me.Label14.TabIndex = 63
        Me.Label14.Text = "Standby"
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(532, 411)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(65, 23)
        Me.cmdClose.TabIndex = 0
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'ledCharging
        '
        Me.ledCharging.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ledCharging.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledCharging.Location = New System.Drawing.Point(266, 189)
        Me.ledCharging.Name = "ledCharging"
        Me.ledCharging.Size = New System.Drawing.Size(10, 10)
        Me.ledCharging.TabIndex = 64
        Me.ledCharging.TabStop = False
        '
        'ledStandby
        '
        Me.ledStandby.BackColor = System.Drawing.Color.Red
        Me.ledStandby.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledStandby.Location = New System.Drawing.Point(266, 173)
        Me.ledStandby.Name = "ledStandby"
        Me.ledStandby.Size = New System.Drawing.Size(10, 10)
        Me.ledStandby.TabIndex = 62
        Me.ledStandby.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.lblBatTemp)
        Me.GroupBox1.Controls.Add(Me.lblBatVolts)
        Me.GroupBox1.Controls.Add(Me.gaugeBattery)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(18, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(579, 126)
        Me.GroupBox1.TabIndex = 79
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Battery"
        '
        'lblBatTemp
        '
        Me.lblBatTemp.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatTemp.Location = New System.Drawing.Point(296, 16)
        Me.lblBatTemp.Name = "lblBatTemp"
        Me.lblBatTemp.Size = New System.Drawing.Size(128, 22)
        Me.lblBatTemp.TabIndex = 83
        Me.lblBatTemp.Text = "70F"
        Me.lblBatTemp.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblBatVolts
        '
        Me.lblBatVolts.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatVolts.Location = New System.Drawing.Point(156, 16)
        Me.lblBatVolts.Name = "lblBatVolts"
        Me.lblBatVolts.Size = New System.Drawing.Size(128, 22)
        Me.lblBatVolts.TabIndex = 82
        Me.lblBatVolts.Text = "0.00 V"
        Me.lblBatVolts.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'gaugeBattery
        '
        Me.gaugeBattery.BackColor = System.Drawing.Color.Transparent
        Me.gaugeBattery.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.gaugeBattery.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gaugeBattery.BackFrame.FrameColor = System.Drawing.Color.Black
        Me.gaugeBattery.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gaugeBattery.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeBattery.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Simple
        Me.gaugeBattery.BackFrame.FrameWidth = 0
        Me.gaugeBattery.InternalBackgroundPaint = False
        '
        '
        '
        GaugeLabel1.BackColor = System.Drawing.Color.Empty
        GaugeLabel1.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel1.Location.X = 3.5!
        GaugeLabel1.Location.Y = 60.0!
        GaugeLabel1.Name = "Label1"
        GaugeLabel1.Parent = "LinearGauges.Default"
        GaugeLabel1.ResizeMode = Dundas.Gauges.WinControl.ResizeMode.AutoFit
        GaugeLabel1.Size.Height = 20.0!
        GaugeLabel1.Size.Width = 23.0!
        GaugeLabel1.Text = "Volts"
        Me.gaugeBattery.Labels.Add(GaugeLabel1)
        '
        '
        '
        LinearGauge1.BackFrame.BackColor = System.Drawing.Color.White
        LinearGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        LinearGauge1.BackFrame.BorderWidth = 2
        LinearGauge1.BackFrame.FrameColor = System.Drawing.Color.Black
        LinearGauge1.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        LinearGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        LinearGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        LinearGauge1.BackFrame.FrameWidth = 0.0!
        LinearGauge1.Location.X = 0.0!
        LinearGauge1.Location.Y = 0.0!
        LinearGauge1.Name = "Default"
        LinearGauge1.Orientation = Dundas.Gauges.WinControl.GaugeOrientation.Auto
        '
        '
        '
        LinearPointer1.DistanceFromScale = -5.0!
        LinearPointer1.FillColor = System.Drawing.Color.OrangeRed
        LinearPointer1.Name = "Default"
        LinearPointer1.ShadowOffset = 3.0!
        LinearPointer1.ThermometerBackColor = System.Drawing.Color.Empty
        LinearPointer1.ThermometerBackGradientEndColor = System.Drawing.Color.Empty
        LinearGauge1.Pointers.Add(LinearPointer1)
        '
        '
        '
        LinearRange1.BorderWidth = 0
        LinearRange1.DistanceFromScale = 0.0!
        LinearRange1.EndValue = 10.0!
        LinearRange1.FillColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer))
        LinearRange1.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        LinearRange1.Name = "Low"
        LinearRange1.Placement = Dundas.Gauges.WinControl.Placement.Cross
        LinearRange1.StartValue = 8.0!
        '
        '
        '
        LinearRange2.DistanceFromScale = 0.0!
        LinearRange2.EndValue = 14.0!
        LinearRange2.FillColor = System.Drawing.Color.FromArgb(CType(CType(100, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LinearRange2.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        LinearRange2.Name = "Good"
        LinearRange2.Placement = Dundas.Gauges.WinControl.Placement.Cross
        LinearRange2.StartValue = 10.0!
        '
        '
        '
        LinearRange3.DistanceFromScale = 0.0!
        LinearRange3.EndValue = 16.0!
        LinearRange3.FillColor = System.Drawing.Color.FromArgb(CType(CType(164, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        LinearRange3.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        LinearRange3.Name = "High"
        LinearRange3.Placement = Dundas.Gauges.WinControl.Placement.Cross
        LinearRange3.StartValue = 14.0!
        LinearGauge1.Ranges.Add(LinearRange1)
        LinearGauge1.Ranges.Add(LinearRange2)
        LinearGauge1.Ranges.Add(LinearRange3)
        '
        '
        '
        LinearScale1.BorderWidth = 1
        LinearScale1.EndMargin = 4.0!
        LinearScale1.FillColor = System.Drawing.Color.Transparent
        LinearScale1.FillGradientEndColor = System.Drawing.Color.Black
        LinearScale1.Interval = 1.0!
        LinearScale1.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        LinearScale1.LabelStyle.FontUnit = Dundas.Gauges.WinControl.FontUnit.Default
        LinearScale1.LabelStyle.FormatString = "N0"
        LinearScale1.MajorTickMark.BorderWidth = 0
        LinearScale1.MajorTickMark.EnableGradient = False
        LinearScale1.MajorTickMark.FillColor = System.Drawing.Color.Black
        LinearScale1.MajorTickMark.Length = 10.0!
        LinearScale1.MajorTickMark.Width = 2.0!
        LinearScale1.Maximum = 16.0!
        LinearScale1.Minimum = 8.0!
        LinearScale1.MinorTickMark.BorderColor = System.Drawing.Color.Gray
        LinearScale1.MinorTickMark.BorderWidth = 0
        LinearScale1.MinorTickMark.EnableGradient = False
        LinearScale1.MinorTickMark.FillColor = System.Drawing.Color.Gray
        LinearScale1.MinorTickMark.Length = 10.0!
        LinearScale1.MinorTickMark.Width = 1.0!
        LinearScale1.Name = "Default"
        LinearScale1.ShadowOffset = 0.0!
        LinearScale1.StartMargin = 4.0!
        LinearScale1.TickMarksOnTop = True
        LinearScale1.Width = 10.0!
        LinearGauge1.Scales.Add(LinearScale1)
        LinearGauge1.Size.Height = 100.0!
        LinearGauge1.Size.Width = 100.0!
        Me.gaugeBattery.LinearGauges.Add(LinearGauge1)
        Me.gaugeBattery.Location = New System.Drawing.Point(10, 44)
        Me.gaugeBattery.Name = "gaugeBattery"
        Me.gaugeBattery.Size = New System.Drawing.Size(559, 70)
        Me.gaugeBattery.TabIndex = 59
        '
        '
        '
        InputValue1.Name = "Default"
        Me.gaugeBattery.Values.Add(InputValue1)
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.gaugeGenWatts)
        Me.GroupBox2.Controls.Add(Me.gaugeGenVolts)
        Me.GroupBox2.Controls.Add(Me.gaugeGenAmps)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.ledDisabled)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.gaugeRPM)
        Me.GroupBox2.Controls.Add(Me.ledCharging)
        Me.GroupBox2.Controls.Add(Me.ledStandby)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(18, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(579, 261)
        Me.GroupBox2.TabIndex = 80
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Charger"
        '
        'gaugeGenWatts
        '
        Me.gaugeGenWatts.BackColor = System.Drawing.Color.Transparent
        Me.gaugeGenWatts.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.gaugeGenWatts.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gaugeGenWatts.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.gaugeGenWatts.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gaugeGenWatts.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeGenWatts.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gaugeGenWatts.BackFrame.FrameWidth = 0
        '
        '
        '
        CircularGauge1.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge1.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge1.BackFrame.BorderWidth = 3
        CircularGauge1.BackFrame.FrameColor = System.Drawing.Color.Black
        CircularGauge1.BackFrame.FrameGradientEndColor = System.Drawing.Color.Navy
        CircularGauge1.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        CircularGauge1.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge1.BackFrame.FrameWidth = 1.0!
        CircularGauge1.Location.X = 0.0!
        CircularGauge1.Location.Y = 0.0!
        CircularGauge1.Name = "Default"
        CircularGauge1.PivotPoint.X = 50.0!
        CircularGauge1.PivotPoint.Y = 50.0!
        '
        '
        '
        CircularPointer1.CapFillColor = System.Drawing.Color.Silver
        CircularPointer1.CapReflection = True
        CircularPointer1.CapWidth = 18.0!
        CircularPointer1.DampeningSweepTime = 10.0!
        CircularPointer1.FillColor = System.Drawing.Color.Red
        CircularPointer1.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer1.Name = "Default"
        CircularPointer1.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer1.Width = 6.0!
        CircularGauge1.Pointers.Add(CircularPointer1)
        '
        '
        '
        CircularScale11.BorderColor = System.Drawing.Color.White
        CircularScale11.FillColor = System.Drawing.Color.Black
        CircularScale11.LabelStyle.DistanceFromScale = 5.0!
        CircularScale11.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        CircularScale11.LabelStyle.FontUnit = Dundas.Gauges.WinControl.FontUnit.Default
        CircularScale11.LabelStyle.RotateLabels = False
        CircularScale11.MajorTickMark.BorderWidth = 0
        CircularScale11.MajorTickMark.EnableGradient = False
        CircularScale11.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale11.MajorTickMark.Length = 15.0!
        CircularScale11.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale11.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale11.MajorTickMark.Width = 2.0!
        CircularScale11.Maximum = 16.0!
        CircularScale11.MinorTickMark.BorderWidth = 0
        CircularScale11.MinorTickMark.EnableGradient = False
        CircularScale11.MinorTickMark.FillColor = System.Drawing.Color.DimGray
        CircularScale11.MinorTickMark.Length = 15.0!
        CircularScale11.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale11.MinorTickMark.Width = 1.0!
        CircularScale11.Name = "Default"
        CircularScale11.Radius = 46.0!
        CircularScale11.ShadowOffset = 0.0!
        CircularScale11.Width = 1.0!
        CircularGauge1.Scales.Add(CircularScale11)
        CircularGauge1.Size.Height = 100.0!
        CircularGauge1.Size.Width = 100.0!
        Me.gaugeGenWatts.CircularGauges.Add(CircularGauge1)
        Me.gaugeGenWatts.InternalBackgroundPaint = False
        '
        '
        '
        GaugeLabel5.BackColor = System.Drawing.Color.Empty
        GaugeLabel5.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel5.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        GaugeLabel5.Location.X = 35.0!
        GaugeLabel5.Location.Y = 31.72727!
        GaugeLabel5.Name = "Units"
        GaugeLabel5.Parent = "CircularGauges.Default"
        GaugeLabel5.ResizeMode = Dundas.Gauges.WinControl.ResizeMode.AutoFit
        GaugeLabel5.Size.Height = 6.0!
        GaugeLabel5.Size.Width = 40.0!
        GaugeLabel5.Text = "Watts"
        Me.gaugeGenWatts.Labels.Add(GaugeLabel5)
        Me.gaugeGenWatts.Location = New System.Drawing.Point(117, 118)
        Me.gaugeGenWatts.Name = "gaugeGenWatts"
        Me.gaugeGenWatts.Size = New System.Drawing.Size(121, 133)
        Me.gaugeGenWatts.TabIndex = 90
        '
        '
        '
        InputValue5.Name = "Default"
        Me.gaugeGenWatts.Values.Add(InputValue5)
        '
        'gaugeGenVolts
        '
        Me.gaugeGenVolts.BackColor = System.Drawing.Color.Transparent
        Me.gaugeGenVolts.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.gaugeGenVolts.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gaugeGenVolts.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.gaugeGenVolts.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gaugeGenVolts.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeGenVolts.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gaugeGenVolts.BackFrame.FrameWidth = 0
        '
        '
        '
        CircularGauge2.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge2.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge2.BackFrame.BorderWidth = 3
        CircularGauge2.BackFrame.FrameColor = System.Drawing.Color.Black
        CircularGauge2.BackFrame.FrameGradientEndColor = System.Drawing.Color.Navy
        CircularGauge2.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        CircularGauge2.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge2.BackFrame.FrameWidth = 1.0!
        CircularGauge2.Location.X = 0.0!
        CircularGauge2.Location.Y = 0.0!
        CircularGauge2.Name = "Default"
        CircularGauge2.PivotPoint.X = 50.0!
        CircularGauge2.PivotPoint.Y = 50.0!
        '
        '
        '
        CircularPointer2.CapFillColor = System.Drawing.Color.Silver
        CircularPointer2.CapReflection = True
        CircularPointer2.CapWidth = 18.0!
        CircularPointer2.DampeningSweepTime = 10.0!
        CircularPointer2.FillColor = System.Drawing.Color.Red
        CircularPointer2.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer2.Name = "Default"
        CircularPointer2.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer2.Width = 6.0!
        CircularGauge2.Pointers.Add(CircularPointer2)
        '
        '
        '
        CircularScale12.BorderColor = System.Drawing.Color.White
        CircularScale12.FillColor = System.Drawing.Color.Black
        CircularScale12.LabelStyle.DistanceFromScale = 5.0!
        CircularScale12.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        CircularScale12.LabelStyle.FontUnit = Dundas.Gauges.WinControl.FontUnit.Default
        CircularScale12.LabelStyle.RotateLabels = False
        CircularScale12.MajorTickMark.BorderWidth = 0
        CircularScale12.MajorTickMark.EnableGradient = False
        CircularScale12.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale12.MajorTickMark.Length = 15.0!
        CircularScale12.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale12.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale12.MajorTickMark.Width = 2.0!
        CircularScale12.Maximum = 20.0!
        CircularScale12.MinorTickMark.BorderWidth = 0
        CircularScale12.MinorTickMark.EnableGradient = False
        CircularScale12.MinorTickMark.FillColor = System.Drawing.Color.DimGray
        CircularScale12.MinorTickMark.Length = 15.0!
        CircularScale12.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale12.MinorTickMark.Width = 1.0!
        CircularScale12.Name = "Default"
        CircularScale12.Radius = 46.0!
        CircularScale12.ShadowOffset = 0.0!
        CircularScale12.Width = 1.0!
        CircularGauge2.Scales.Add(CircularScale12)
        CircularGauge2.Size.Height = 100.0!
        CircularGauge2.Size.Width = 100.0!
        Me.gaugeGenVolts.CircularGauges.Add(CircularGauge2)
        Me.gaugeGenVolts.InternalBackgroundPaint = False
        '
        '
        '
        GaugeLabel2.BackColor = System.Drawing.Color.Empty
        GaugeLabel2.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel2.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        GaugeLabel2.Location.X = 35.72727!
        GaugeLabel2.Location.Y = 31.72727!
        GaugeLabel2.Name = "RPM"
        GaugeLabel2.Parent = "CircularGauges.Default"
        GaugeLabel2.ResizeMode = Dundas.Gauges.WinControl.ResizeMode.AutoFit
        GaugeLabel2.Size.Height = 6.0!
        GaugeLabel2.Size.Width = 40.0!
        GaugeLabel2.Text = "Volts"
        Me.gaugeGenVolts.Labels.Add(GaugeLabel2)
        Me.gaugeGenVolts.Location = New System.Drawing.Point(20, 21)
        Me.gaugeGenVolts.Name = "gaugeGenVolts"
        Me.gaugeGenVolts.Size = New System.Drawing.Size(121, 133)
        Me.gaugeGenVolts.TabIndex = 89
        '
        '
        '
        InputValue2.Name = "Default"
        Me.gaugeGenVolts.Values.Add(InputValue2)
        '
        'gaugeGenAmps
        '
        Me.gaugeGenAmps.BackColor = System.Drawing.Color.Transparent
        Me.gaugeGenAmps.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.gaugeGenAmps.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gaugeGenAmps.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.gaugeGenAmps.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gaugeGenAmps.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeGenAmps.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gaugeGenAmps.BackFrame.FrameWidth = 0
        '
        '
        '
        CircularGauge3.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge3.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge3.BackFrame.BorderWidth = 3
        CircularGauge3.BackFrame.FrameColor = System.Drawing.Color.Black
        CircularGauge3.BackFrame.FrameGradientEndColor = System.Drawing.Color.Navy
        CircularGauge3.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        CircularGauge3.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge3.BackFrame.FrameWidth = 1.0!
        CircularGauge3.Location.X = 0.0!
        CircularGauge3.Location.Y = 0.0!
        CircularGauge3.Name = "Default"
        CircularGauge3.PivotPoint.X = 50.0!
        CircularGauge3.PivotPoint.Y = 50.0!
        '
        '
        '
        CircularPointer3.CapFillColor = System.Drawing.Color.Silver
        CircularPointer3.CapReflection = True
        CircularPointer3.CapWidth = 18.0!
        CircularPointer3.DampeningSweepTime = 10.0!
        CircularPointer3.FillColor = System.Drawing.Color.Red
        CircularPointer3.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer3.Name = "Default"
        CircularPointer3.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer3.Width = 6.0!
        CircularGauge3.Pointers.Add(CircularPointer3)
        CircularRange1.DistanceFromScale = 0.0!
        CircularRange1.EndValue = 1.0!
        CircularRange1.EndWidth = 10.0!
        CircularRange1.FillColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularRange1.FillGradientType = Dundas.Gauges.WinControl.RangeGradientType.None
        CircularRange1.Name = "Default"
        CircularRange1.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularRange1.StartValue = 0.5!
        CircularRange1.StartWidth = 10.0!
        CircularGauge3.Ranges.Add(CircularRange1)
        '
        '
        '
        CircularScale13.BorderColor = System.Drawing.Color.White
        CircularScale13.FillColor = System.Drawing.Color.Black
        CircularScale13.LabelStyle.DistanceFromScale = 5.0!
        CircularScale13.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        CircularScale13.LabelStyle.FontUnit = Dundas.Gauges.WinControl.FontUnit.Default
        CircularScale13.LabelStyle.RotateLabels = False
        CircularScale13.MajorTickMark.BorderWidth = 0
        CircularScale13.MajorTickMark.EnableGradient = False
        CircularScale13.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale13.MajorTickMark.Length = 15.0!
        CircularScale13.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale13.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale13.MajorTickMark.Width = 2.0!
        CircularScale13.Maximum = 4.0!
        CircularScale13.MinorTickMark.BorderWidth = 0
        CircularScale13.MinorTickMark.EnableGradient = False
        CircularScale13.MinorTickMark.FillColor = System.Drawing.Color.DimGray
        CircularScale13.MinorTickMark.Length = 15.0!
        CircularScale13.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale13.MinorTickMark.Width = 0.0!
        CircularScale13.Name = "Default"
        CircularScale13.Radius = 46.0!
        CircularScale13.ShadowOffset = 0.0!
        CircularScale13.Width = 1.0!
        CircularGauge3.Scales.Add(CircularScale13)
        CircularGauge3.Size.Height = 100.0!
        CircularGauge3.Size.Width = 100.0!
        Me.gaugeGenAmps.CircularGauges.Add(CircularGauge3)
        Me.gaugeGenAmps.InternalBackgroundPaint = False
        '
        '
        '
        GaugeLabel3.BackColor = System.Drawing.Color.Empty
        GaugeLabel3.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel3.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        GaugeLabel3.Location.X = 36.72727!
        GaugeLabel3.Location.Y = 31.72727!
        GaugeLabel3.Name = "RPM"
        GaugeLabel3.Parent = "CircularGauges.Default"
        GaugeLabel3.ResizeMode = Dundas.Gauges.WinControl.ResizeMode.AutoFit
        GaugeLabel3.Size.Height = 6.0!
        GaugeLabel3.Size.Width = 40.0!
        GaugeLabel3.Text = "Amps"
        Me.gaugeGenAmps.Labels.Add(GaugeLabel3)
        Me.gaugeGenAmps.Location = New System.Drawing.Point(217, 21)
        Me.gaugeGenAmps.Name = "gaugeGenAmps"
        Me.gaugeGenAmps.Size = New System.Drawing.Size(121, 133)
        Me.gaugeGenAmps.TabIndex = 88
        '
        '
        '
        InputValue3.Name = "Default"
        Me.gaugeGenAmps.Values.Add(InputValue3)
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(278, 204)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 14)
        Me.Label12.TabIndex = 81
        Me.Label12.Text = "Disabled"
        '
        'ledDisabled
        '
        Me.ledDisabled.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ledDisabled.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ledDisabled.Location = New System.Drawing.Point(266, 205)
        Me.ledDisabled.Name = "ledDisabled"
        Me.ledDisabled.Size = New System.Drawing.Size(10, 10)
        Me.ledDisabled.TabIndex = 80
        Me.ledDisabled.TabStop = False
        '
        'gaugeRPM
        '
        Me.gaugeRPM.BackColor = System.Drawing.Color.Transparent
        Me.gaugeRPM.BackFrame.BackColor = System.Drawing.Color.Gold
        Me.gaugeRPM.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        Me.gaugeRPM.BackFrame.FrameColor = System.Drawing.Color.DimGray
        Me.gaugeRPM.BackFrame.FrameGradientEndColor = System.Drawing.Color.Black
        Me.gaugeRPM.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Rectangular
        Me.gaugeRPM.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.None
        Me.gaugeRPM.BackFrame.FrameWidth = 3.0!
        '
        '
        '
        CircularGauge4.BackFrame.BackColor = System.Drawing.Color.White
        CircularGauge4.BackFrame.BackGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularGauge4.BackFrame.BorderWidth = 2
        CircularGauge4.BackFrame.FrameColor = System.Drawing.Color.Black
        CircularGauge4.BackFrame.FrameGradientEndColor = System.Drawing.Color.Navy
        CircularGauge4.BackFrame.FrameShape = Dundas.Gauges.WinControl.BackFrameShape.Circular
        CircularGauge4.BackFrame.FrameStyle = Dundas.Gauges.WinControl.BackFrameStyle.Edged
        CircularGauge4.BackFrame.FrameWidth = 1.0!
        CircularGauge4.Location.X = 0.0!
        CircularGauge4.Location.Y = 0.0!
        CircularGauge4.Name = "Default"
        CircularGauge4.PivotPoint.X = 50.0!
        CircularGauge4.PivotPoint.Y = 50.0!
        '
        '
        '
        CircularPointer4.CapFillColor = System.Drawing.Color.Silver
        CircularPointer4.CapReflection = True
        CircularPointer4.CapWidth = 18.0!
        CircularPointer4.DampeningSweepTime = 10.0!
        CircularPointer4.FillColor = System.Drawing.Color.Red
        CircularPointer4.FillGradientType = Dundas.Gauges.WinControl.GradientType.None
        CircularPointer4.Name = "Default"
        CircularPointer4.NeedleStyle = Dundas.Gauges.WinControl.NeedleStyle.Style4
        CircularPointer4.ShadowOffset = 3.0!
        CircularPointer4.Width = 6.0!
        CircularGauge4.Pointers.Add(CircularPointer4)
        CircularRange2.BorderWidth = 0
        CircularRange2.DistanceFromScale = 0.0!
        CircularRange2.EndValue = 3000.0!
        CircularRange2.EndWidth = 10.0!
        CircularRange2.FillColor = System.Drawing.Color.FromArgb(CType(CType(68, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer))
        CircularRange2.Name = "Red"
        CircularRange2.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularRange2.StartValue = 1500.0!
        CircularRange2.StartWidth = 10.0!
        CircularGauge4.Ranges.Add(CircularRange2)
        '
        '
        '
        CircularScale14.BorderColor = System.Drawing.Color.White
        CircularScale14.FillColor = System.Drawing.Color.Black
        CircularScale14.LabelStyle.DistanceFromScale = 5.0!
        CircularScale14.LabelStyle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        CircularScale14.LabelStyle.FontUnit = Dundas.Gauges.WinControl.FontUnit.Default
        CircularScale14.LabelStyle.RotateLabels = False
        CircularScale14.LabelStyle.ShowEndLabels = False
        CircularScale14.MajorTickMark.BorderWidth = 0
        CircularScale14.MajorTickMark.EnableGradient = False
        CircularScale14.MajorTickMark.FillColor = System.Drawing.Color.Black
        CircularScale14.MajorTickMark.Length = 15.0!
        CircularScale14.MajorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale14.MajorTickMark.Shape = Dundas.Gauges.WinControl.MarkerStyle.Triangle
        CircularScale14.MajorTickMark.Width = 2.0!
        CircularScale14.Maximum = 2500.0!
        CircularScale14.MinorTickMark.BorderWidth = 0
        CircularScale14.MinorTickMark.EnableGradient = False
        CircularScale14.MinorTickMark.FillColor = System.Drawing.Color.DimGray
        CircularScale14.MinorTickMark.Length = 15.0!
        CircularScale14.MinorTickMark.Placement = Dundas.Gauges.WinControl.Placement.Outside
        CircularScale14.MinorTickMark.Width = 1.0!
        CircularScale14.Name = "Default"
        CircularScale14.Radius = 46.0!
        CircularScale14.ShadowOffset = 0.0!
        CircularScale14.Width = 1.0!
        CircularGauge4.Scales.Add(CircularScale14)
        CircularGauge4.Size.Height = 100.0!
        CircularGauge4.Size.Width = 100.0!
        Me.gaugeRPM.CircularGauges.Add(CircularGauge4)
        Me.gaugeRPM.InternalBackgroundPaint = False
        '
        '
        '
        GaugeLabel4.BackColor = System.Drawing.Color.Empty
        GaugeLabel4.BackGradientEndColor = System.Drawing.Color.Empty
        GaugeLabel4.Font = New System.Drawing.Font("MS Reference Sans Serif", 8.25!)
        GaugeLabel4.Location.X = 42.72727!
        GaugeLabel4.Location.Y = 35.72727!
        GaugeLabel4.Name = "RPM"
        GaugeLabel4.Parent = "CircularGauges.Default"
        GaugeLabel4.ResizeMode = Dundas.Gauges.WinControl.ResizeMode.AutoFit
        GaugeLabel4.Size.Height = 6.0!
        GaugeLabel4.Size.Width = 30.0!
        GaugeLabel4.Text = "RPM"
        Me.gaugeRPM.Labels.Add(GaugeLabel4)
        Me.gaugeRPM.Location = New System.Drawing.Point(359, 30)
        Me.gaugeRPM.Name = "gaugeRPM"
        Me.gaugeRPM.Size = New System.Drawing.Size(196, 212)
        Me.gaugeRPM.TabIndex = 79
        '
        '
        '
        InputValue4.Name = "Default"
        Me.gaugeRPM.Values.Add(InputValue4)
        '
        'tmrUpdate
        '
        Me.tmrUpdate.Interval = 200
        '
        'frmGauges
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(616, 442)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmGauges"
        Me.Text = "  DB Gauges"
        CType(Me.ledCharging, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledStandby, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.gaugeBattery, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.gaugeGenWatts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gaugeGenVolts, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gaugeGenAmps, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ledDisabled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gaugeRPM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents ledCharging As System.Windows.Forms.PictureBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents ledStandby As System.Windows.Forms.PictureBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents gaugeRPM As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents ledDisabled As System.Windows.Forms.PictureBox
    Friend WithEvents gaugeBattery As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents tmrUpdate As System.Windows.Forms.Timer
    Friend WithEvents gaugeGenVolts As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gaugeGenAmps As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents gaugeGenWatts As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents lblBatVolts As System.Windows.Forms.Label
    Friend WithEvents lblBatTemp As System.Windows.Forms.Label
End Class
