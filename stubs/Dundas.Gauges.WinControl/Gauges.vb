' STAND-IN: replaces the commercial gauge control that src/frmGauges.vb and its designer use,
' which cannot be had here. It holds only the members that those two files touch, collections
' indexed by name, and draws plainly: each scale with its coloured ranges and tick labels, the
' pointer at its value, and the text labels. Location, Size and PivotPoint are percent of the
' control.

Public Enum GradientType
    ''' <summary>
    ''' In this stub each of these enums has only the one member the forms set; the real library's
    ''' enums offer further values, and this stub draws none of them differently.
    ''' </summary>
    None
End Enum
Public Enum RangeGradientType
    None
End Enum
Public Enum BackFrameShape
    Rectangular
    Circular
End Enum
Public Enum BackFrameStyle
    None
    Simple
    Edged
End Enum
Public Enum FontUnit
    [Default]
End Enum
Public Enum GaugeOrientation
    Auto
End Enum
Public Enum MarkerStyle
    Triangle
End Enum
Public Enum NeedleStyle
    Style4
End Enum
Public Enum Placement
    Cross
    Outside
End Enum
Public Enum ResizeMode
    AutoFit
End Enum

''' <summary>A point or a size in percent of the control.</summary>
Public Class Percent
    Public Property X As Single
    Public Property Y As Single
    Public Property Width As Single = 100
    Public Property Height As Single = 100
End Class

Public Class BackFrame
    Public Property BackColor As Color = Color.White
    Public Property BackGradientType As GradientType
    Public Property BorderWidth As Integer
    Public Property FrameColor As Color = Color.Black
    Public Property FrameGradientEndColor As Color
    Public Property FrameShape As BackFrameShape
    Public Property FrameStyle As BackFrameStyle
    Public Property FrameWidth As Single
End Class

''' <summary>
''' Anything a collection holds. Owner is the gauge or control that holds the collection; a change
''' to a value walks up to the control and repaints it.
''' </summary>
Public Class GaugeItem
    Public Property Name As String
    Friend Owner As Object

    Protected Sub Changed()
        Dim o As Object = Owner
        While TypeOf o Is GaugeItem
            o = DirectCast(o, GaugeItem).Owner
        End While
        If TypeOf o Is Control Then DirectCast(o, Control).Invalidate()
    End Sub
End Class

Public Class GaugeCollection(Of T As GaugeItem)
    Inherits System.Collections.ObjectModel.Collection(Of T)
    Private ReadOnly _owner As Object

    Friend Sub New(ByVal owner As Object)
        _owner = owner
    End Sub

    Default Public Overloads ReadOnly Property Item(ByVal name As String) As T
        Get
            For Each i As T In Me
                If i.Name = name Then Return i
            Next
            Throw New ArgumentException("No item named " & name)
        End Get
    End Property

    Protected Overrides Sub InsertItem(ByVal index As Integer, ByVal item As T)
        item.Owner = _owner
        MyBase.InsertItem(index, item)
    End Sub
End Class

Public Class TickMark
    Public Property BorderColor As Color
    Public Property BorderWidth As Integer
    Public Property EnableGradient As Boolean
    Public Property FillColor As Color = Color.Black
    Public Property Length As Single
    Public Property Width As Single
    Public Property Placement As Placement
    Public Property Shape As MarkerStyle
End Class

Public Class LabelStyle
    Public Property DistanceFromScale As Single
    Public Property Font As Font
    Public Property FontUnit As FontUnit
    Public Property RotateLabels As Boolean
    Public Property ShowEndLabels As Boolean = True
    Public Property FormatString As String = "G4"
End Class

Public Class GaugeScale
    Inherits GaugeItem
    Private _minimum As Double, _maximum As Double = 100

    Public Property Minimum As Double
        Get
            Return _minimum
        End Get
        Set(ByVal value As Double)
            _minimum = value : Changed()
        End Set
    End Property
    Public Property Maximum As Double
        Get
            Return _maximum
        End Get
        Set(ByVal value As Double)
            _maximum = value : Changed()
        End Set
    End Property
    Public Property Interval As Double
    Public Property BorderColor As Color
    Public Property BorderWidth As Integer
    Public Property FillColor As Color
    Public Property FillGradientEndColor As Color
    Public Property ShadowOffset As Single
    Public Property Width As Single
    Public ReadOnly Property LabelStyle As New LabelStyle
    Public ReadOnly Property MajorTickMark As New TickMark
    Public ReadOnly Property MinorTickMark As New TickMark

    ''' <summary>Where v lies between Minimum and Maximum, from 0 to 1.</summary>
    Friend Function Fraction(ByVal v As Double) As Single
        If _maximum = _minimum Then Return 0
        Return CSng(Math.Max(0, Math.Min(1, (v - _minimum) / (_maximum - _minimum))))
    End Function

    ''' <summary>The values of the major ticks: Interval apart, or ten steps.</summary>
    Friend Function Ticks() As List(Of Double)
        Dim stepSize As Double = If(Interval > 0, Interval, (_maximum - _minimum) / 10)
        Dim list As New List(Of Double)
        If stepSize <= 0 Then Return list
        Dim v As Double = _minimum
        While v <= _maximum + stepSize / 1000
            list.Add(v)
            v += stepSize
        End While
        If Not LabelStyle.ShowEndLabels AndAlso list.Count > 1 Then list.RemoveAt(list.Count - 1)
        Return list
    End Function
End Class

Public Class LinearScale
    Inherits GaugeScale
    Public Property StartMargin As Single
    Public Property EndMargin As Single
    Public Property TickMarksOnTop As Boolean
End Class

Public Class CircularScale
    Inherits GaugeScale
    Public Property Radius As Single = 40
End Class

Public Class GaugeRange
    Inherits GaugeItem
    Private _start As Double, _end As Double

    Public Property StartValue As Double
        Get
            Return _start
        End Get
        Set(ByVal value As Double)
            _start = value : Changed()
        End Set
    End Property
    Public Property EndValue As Double
        Get
            Return _end
        End Get
        Set(ByVal value As Double)
            _end = value : Changed()
        End Set
    End Property
    Public Property BorderWidth As Integer
    Public Property DistanceFromScale As Single
    Public Property FillColor As Color = Color.Red
    Public Property FillGradientType As RangeGradientType
    Public Property Placement As Placement
End Class

Public Class LinearRange
    Inherits GaugeRange
End Class

Public Class CircularRange
    Inherits GaugeRange
    Public Property StartWidth As Single
    Public Property EndWidth As Single
End Class

Public Class GaugePointer
    Inherits GaugeItem
    Private _value As Double

    Public Property Value As Double
        Get
            Return _value
        End Get
        Set(ByVal v As Double)
            _value = v : Changed()
        End Set
    End Property
    Public Property FillColor As Color = Color.Red
    Public Property ShadowOffset As Single
End Class

Public Class LinearPointer
    Inherits GaugePointer
    Public Property DistanceFromScale As Single
    Public Property ThermometerBackColor As Color
    Public Property ThermometerBackGradientEndColor As Color
End Class

Public Class CircularPointer
    Inherits GaugePointer
    Public Property CapFillColor As Color = Color.Silver
    Public Property CapReflection As Boolean
    Public Property CapWidth As Single
    ''' <summary>
    ''' This stub only stores the sweep time and draws a new Value at once on the next repaint; the
    ''' real circular pointer uses this time to move the needle gradually towards a new value.
    ''' </summary>
    Public Property DampeningSweepTime As Single
    Public Property FillGradientType As GradientType
    Public Property NeedleStyle As NeedleStyle
    Public Property Width As Single
End Class

Public Class LinearGauge
    Inherits GaugeItem
    Public ReadOnly Property BackFrame As New BackFrame
    Public ReadOnly Property Location As New Percent
    Public ReadOnly Property Size As New Percent
    Public Property Orientation As GaugeOrientation
    Public ReadOnly Property Pointers As GaugeCollection(Of LinearPointer)
    Public ReadOnly Property Ranges As GaugeCollection(Of LinearRange)
    Public ReadOnly Property Scales As GaugeCollection(Of LinearScale)

    Public Sub New()
        Pointers = New GaugeCollection(Of LinearPointer)(Me)
        Ranges = New GaugeCollection(Of LinearRange)(Me)
        Scales = New GaugeCollection(Of LinearScale)(Me)
    End Sub
End Class

Public Class CircularGauge
    Inherits GaugeItem
    Public ReadOnly Property BackFrame As New BackFrame
    Public ReadOnly Property Location As New Percent
    Public ReadOnly Property Size As New Percent
    Public ReadOnly Property PivotPoint As New Percent With {.X = 50, .Y = 50}
    Public ReadOnly Property Pointers As GaugeCollection(Of CircularPointer)
    Public ReadOnly Property Ranges As GaugeCollection(Of CircularRange)
    Public ReadOnly Property Scales As GaugeCollection(Of CircularScale)

    Public Sub New()
        Pointers = New GaugeCollection(Of CircularPointer)(Me)
        Ranges = New GaugeCollection(Of CircularRange)(Me)
        Scales = New GaugeCollection(Of CircularScale)(Me)
    End Sub
End Class

Public Class GaugeLabel
    Inherits GaugeItem
    Public Property Text As String
    Public Property BackColor As Color
    Public Property BackGradientEndColor As Color
    Public Property Font As Font
    Public Property Parent As String
    Public Property ResizeMode As ResizeMode
    Public ReadOnly Property Location As New Percent
    Public ReadOnly Property Size As New Percent
End Class

''' <summary>
''' This stub's InputValue holds nothing but its Name; the real control's input values carry a value
''' of their own that gauges can follow.
''' </summary>
Public Class InputValue
    Inherits GaugeItem
End Class

Public Class GaugeContainer
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Public ReadOnly Property BackFrame As New BackFrame
    Public Property InternalBackgroundPaint As Boolean
    Public ReadOnly Property Labels As GaugeCollection(Of GaugeLabel)
    Public ReadOnly Property LinearGauges As GaugeCollection(Of LinearGauge)
    Public ReadOnly Property CircularGauges As GaugeCollection(Of CircularGauge)
    Public ReadOnly Property Values As GaugeCollection(Of InputValue)

    Public Sub New()
        SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        Labels = New GaugeCollection(Of GaugeLabel)(Me)
        LinearGauges = New GaugeCollection(Of LinearGauge)(Me)
        CircularGauges = New GaugeCollection(Of CircularGauge)(Me)
        Values = New GaugeCollection(Of InputValue)(Me)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        Invalidate()
    End Sub

    Private Function Area(ByVal location As Percent, ByVal size As Percent) As RectangleF
        Return New RectangleF(Width * location.X / 100, Height * location.Y / 100, (Width - 1) * size.Width / 100, (Height - 1) * size.Height / 100)
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim g As Graphics = e.Graphics
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        ' This stub only fills the client area with BackColor for any frame style and ignores
        ' FrameShape, FrameColor, FrameWidth and the gradient settings; the real control paints
        ' the frame in the chosen shape and style.
        If BackFrame.FrameStyle <> BackFrameStyle.None Then
            Using b As New SolidBrush(BackFrame.BackColor)
                g.FillRectangle(b, ClientRectangle)
            End Using
        End If
        For Each gauge As LinearGauge In LinearGauges
            DrawLinear(g, gauge)
        Next
        For Each gauge As CircularGauge In CircularGauges
            DrawCircular(g, gauge)
        Next
        For Each l As GaugeLabel In Labels
            Dim r As RectangleF = Area(l.Location, l.Size)
            g.DrawString(l.Text, If(l.Font, Font), Brushes.Black, r.X, r.Y)
        Next
    End Sub

    ''' <summary>A horizontal bar: ranges as bands, ticks with labels below, the pointer a triangle.</summary>
    Private Sub DrawLinear(ByVal g As Graphics, ByVal gauge As LinearGauge)
        Dim r As RectangleF = Area(gauge.Location, gauge.Size)
        Using b As New SolidBrush(gauge.BackFrame.BackColor)
            g.FillRectangle(b, r)
        End Using
        g.DrawRectangle(Pens.Black, r.X, r.Y, r.Width, r.Height)
        For Each s As LinearScale In gauge.Scales
            Dim left As Single = r.X + r.Width * Math.Max(s.StartMargin, 4) / 100
            Dim span As Single = r.Width * (100 - Math.Max(s.StartMargin, 4) - Math.Max(s.EndMargin, 4)) / 100
            Dim barY As Single = r.Y + r.Height * 0.3F, barH As Single = r.Height * 0.25F
            For Each rg As LinearRange In gauge.Ranges
                Dim x0 As Single = left + span * s.Fraction(rg.StartValue), x1 As Single = left + span * s.Fraction(rg.EndValue)
                Using b As New SolidBrush(rg.FillColor)
                    g.FillRectangle(b, Math.Min(x0, x1), barY, Math.Abs(x1 - x0), barH)
                End Using
            Next
            g.DrawLine(Pens.Black, left, barY + barH, left + span, barY + barH)
            Dim labelFont As Font = If(s.LabelStyle.Font, Font)
            For Each v As Double In s.Ticks()
                Dim x As Single = left + span * s.Fraction(v)
                g.DrawLine(Pens.Black, x, barY, x, barY + barH)
                Dim text As String = v.ToString(s.LabelStyle.FormatString)
                Dim w As Single = g.MeasureString(text, labelFont).Width
                g.DrawString(text, labelFont, Brushes.Black, x - w / 2, barY + barH + 2)
            Next
            For Each p As LinearPointer In gauge.Pointers
                Dim x As Single = left + span * s.Fraction(p.Value)
                Using b As New SolidBrush(p.FillColor)
                    g.FillPolygon(b, New PointF() {New PointF(x, barY + barH), New PointF(x - 6, barY - 4), New PointF(x + 6, barY - 4)})
                End Using
            Next
        Next
    End Sub

    ''' <summary>A dial over 270 degrees, minimum lower left, maximum lower right.</summary>
    Private Sub DrawCircular(ByVal g As Graphics, ByVal gauge As CircularGauge)
        Dim r As RectangleF = Area(gauge.Location, gauge.Size)
        Dim cx As Single = r.X + r.Width * gauge.PivotPoint.X / 100, cy As Single = r.Y + r.Height * gauge.PivotPoint.Y / 100
        Dim full As Single = Math.Min(r.Width, r.Height) / 2
        Using b As New SolidBrush(gauge.BackFrame.BackColor)
            g.FillEllipse(b, cx - full, cy - full, full * 2, full * 2)
        End Using
        Using p As New Pen(gauge.BackFrame.FrameColor, Math.Max(1, gauge.BackFrame.BorderWidth))
            g.DrawEllipse(p, cx - full, cy - full, full * 2, full * 2)
        End Using
        For Each s As CircularScale In gauge.Scales
            Dim radius As Single = full * s.Radius / 50
            ' This stub sweeps every circular scale through a fixed 270 degrees from 135; the real
            ' circular scale takes its start and sweep angles from properties of its own, which
            ' this stub does not have.
            Dim angle = Function(v As Double) 135 + 270 * s.Fraction(v)
            For Each rg As CircularRange In gauge.Ranges
                Dim a0 As Single = angle(rg.StartValue), a1 As Single = angle(rg.EndValue)
                If a1 > a0 Then
                    Using p As New Pen(rg.FillColor, Math.Max(2, full * rg.StartWidth / 100))
                        g.DrawArc(p, cx - radius * 0.85F, cy - radius * 0.85F, radius * 1.7F, radius * 1.7F, a0, a1 - a0)
                    End Using
                End If
            Next
            g.DrawArc(Pens.Black, cx - radius, cy - radius, radius * 2, radius * 2, 135, 270)
            Dim labelFont As Font = If(s.LabelStyle.Font, Font)
            For Each v As Double In s.Ticks()
                Dim a As Double = angle(v) * Math.PI / 180
                Dim c As Single = CSng(Math.Cos(a)), sn As Single = CSng(Math.Sin(a))
                g.DrawLine(Pens.Black, cx + c * radius * 0.9F, cy + sn * radius * 0.9F, cx + c * radius, cy + sn * radius)
                Dim text As String = v.ToString(s.LabelStyle.FormatString)
                Dim size As SizeF = g.MeasureString(text, labelFont)
                g.DrawString(text, labelFont, Brushes.Black, cx + c * radius * 0.7F - size.Width / 2, cy + sn * radius * 0.7F - size.Height / 2)
            Next
            For Each p As CircularPointer In gauge.Pointers
                Dim a As Double = angle(p.Value) * Math.PI / 180
                Using pen As New Pen(p.FillColor, Math.Max(2, p.Width / 3))
                    g.DrawLine(pen, cx, cy, cx + CSng(Math.Cos(a)) * radius * 0.95F, cy + CSng(Math.Sin(a)) * radius * 0.95F)
                End Using
                Dim cap As Single = Math.Max(4, full * p.CapWidth / 200)
                Using b As New SolidBrush(p.CapFillColor)
                    g.FillEllipse(b, cx - cap, cy - cap, cap * 2, cap * 2)
                End Using
            Next
        Next
    End Sub
End Class
