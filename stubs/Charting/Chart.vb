' Stand-in for the chart control of System.Windows.Forms.DataVisualization, which Mono leaves
' unimplemented. It holds only what Ping Test uses: chart areas with axis limits, legends, and
' series of points, each series painted as a plain line.
Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    ''' <summary>
    ''' Painting reads only the series points, each series' colour and the axis Minimum and Maximum,
    ''' so legends, grids, labels, palette and back colours set here are never drawn.
    ''' </summary>
    Public Enum ChartColorPalette
        None
        Bright
    End Enum

    Public Enum SeriesChartType
        Line
        StepLine
    End Enum

    Public Enum LegendTableStyle
        Auto
        Wide
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
    End Enum

    Public Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("No chart element named " & name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public Property BorderlineColor As Color
        Public Property Palette As ChartColorPalette
        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Series As New NamedCollection(Of Series)

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            For Each s In Series
                If s.Points.Count < 2 Then Continue For
                Dim area = ChartAreas(s.ChartArea)
                ' X always comes from XValue; the library plots by point index when
                ' IsXValueIndexed is set, but this stub ignores that flag.
                Dim xs = s.Points.Select(Function(p) p.XValue)
                Dim ys = s.Points.Select(Function(p) p.YValues(0))
                ' Unset limits come from this series' own points alone, whereas the library fits
                ' an axis to every series in its area.
                Dim x0 = Limit(area.AxisX.Minimum, xs.Min), x1 = Limit(area.AxisX.Maximum, xs.Max)
                Dim y0 = Limit(area.AxisY.Minimum, ys.Min), y1 = Limit(area.AxisY.Maximum, ys.Max)
                If x1 <= x0 Then x1 = x0 + 1
                If y1 <= y0 Then y1 = y0 + 1
                Dim line = s.Points.Select(Function(p) New PointF(
                    CSng((p.XValue - x0) / (x1 - x0) * (Width - 1)),
                    CSng((y1 - p.YValues(0)) / (y1 - y0) * (Height - 1)))).ToArray()
                ' Each series is drawn as straight segments, so StepLine shows no steps here,
                ' unlike the library.
                Using pen As New Pen(If(s.Color.IsEmpty, Color.Blue, s.Color))
                    e.Graphics.DrawLines(pen, line)
                End Using
            Next
        End Sub

        Private Shared Function Limit(setting As Double, fromData As Double) As Double
            Return If(Double.IsNaN(setting), fromData, setting)
        End Function
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public Property BackColor As Color
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property LineColor As Color
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MajorTickMark As New Grid
        Public ReadOnly Property ScaleView As New AxisScaleView
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color
    End Class

    Public Class AxisScaleView
        Public Property Position As Double = Double.NaN

        Public Sub Scroll(newPosition As Double)
            Position = newPosition
        End Sub
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
        Public Property AutoFitMinFontSize As Integer
        Public Property TableStyle As LegendTableStyle
    End Class

    Public Class Series
        Inherits ChartNamedElement
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType
        Public Property Color As Color
        Public Property IsVisibleInLegend As Boolean = True
        Public Property IsXValueIndexed As Boolean
        Public Property Legend As String = ""
        Public Property YValuesPerPoint As Integer = 1
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
        Public ReadOnly Property Points As New DataPointCollection
    End Class

    Public Class SmartLabelStyle
        Public Property CalloutLineDashStyle As ChartDashStyle
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Public Sub AddXY(xValue As Double, yValue As Double)
            Add(New DataPoint(xValue, yValue))
        End Sub
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub

        ' The y values come as one text, separated by commas, e.g. "5,0,0,0".
        Public Sub New(xValue As Double, yValues As String)
            Me.XValue = xValue
            Me.YValues = yValues.Split(","c).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()
        End Sub
    End Class

End Namespace
