' Stand-in for the Windows Forms chart control (System.Windows.Forms.DataVisualization.Charting)
' written for this project: Mono's own assembly throws NotImplementedException from
' Chart.BeginInit, Points.AddXY and Points.Clear, so no chart of the program could be built.
' Only the members quadeNia's forms use are here. It keeps the series, points and settings it is
' given (tests read them back) and draws them plainly: lines for line charts, slices for pies
' and doughnuts, columns for anything else. Styling it does not draw is kept and ignored.

Imports System.Collections.ObjectModel
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Spline = 4
        Bar = 7
        StackedBar = 8
        Column = 10
        StackedColumn = 11
        Area = 13
        Pie = 17
        Doughnut = 18
    End Enum
    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum
    Public Enum AxisType
        Primary
        Secondary
    End Enum
    Public Enum GradientStyle
        None
        LeftRight
        TopBottom
        Center
        DiagonalLeft
        DiagonalRight
        HorizontalCenter
        VerticalCenter
    End Enum
    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum
    Public Enum AreaAlignmentOrientations
        None = 0
        Vertical = 1
        Horizontal = 2
        All = 3
    End Enum
    Public Enum TextOrientation
        Auto
        Horizontal
        Rotated90
        Rotated270
        Stacked
    End Enum
    Public Enum LightStyle
        None
        Simplistic
        Realistic
    End Enum
    Public Enum LegendStyle
        Column
        Row
        Table
    End Enum
    Public Enum ChartImageAlignmentStyle
        TopLeft
        Top
        TopRight
        Right
        BottomRight
        Bottom
        BottomLeft
        Left
        Center
    End Enum
    Public Enum MarkerStyle
        None
        Square
        Circle
        Diamond
        Triangle
        Cross
        Star4
        Star5
        Star6
        Star10
    End Enum

    ''' <summary>The elements a chart keeps by name (series, areas, legends, titles).</summary>
    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    Public Class ChartNamedElementCollection(Of T As {ChartNamedElement, New})
        Inherits Collection(Of T)

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Dim found = FindByName(name)
                If found Is Nothing Then Throw New ArgumentException("No chart element named '" & name & "'.")
                Return found
            End Get
        End Property

        Public Overloads Function Add(name As String) As T
            Dim element As New T With {.Name = name}
            Add(element)
            Return element
        End Function

        Public Function FindByName(name As String) As T
            Return Me.FirstOrDefault(Function(e) e.Name = name)
        End Function

        Public Overloads Function IndexOf(name As String) As Integer
            Return IndexOf(FindByName(name))
        End Function
    End Class

    ''' <summary>Tells each series added which chart to repaint when its points change.</summary>
    Public Class SeriesCollection
        Inherits ChartNamedElementCollection(Of Series)
        Friend Chart As Chart

        Protected Overrides Sub InsertItem(index As Integer, item As Series)
            item.Chart = Chart
            MyBase.InsertItem(index, item)
            item.Points.Cambio()
        End Sub
    End Class
    Public Class ChartAreaCollection
        Inherits ChartNamedElementCollection(Of ChartArea)
    End Class
    Public Class LegendCollection
        Inherits ChartNamedElementCollection(Of Legend)
    End Class
    Public Class TitleCollection
        Inherits ChartNamedElementCollection(Of Title)
    End Class
    Public Class AnnotationCollection
        Inherits Collection(Of Annotation)
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property Series As New SeriesCollection() With {.Chart = Me}
        Public ReadOnly Property ChartAreas As New ChartAreaCollection()
        Public ReadOnly Property Legends As New LegendCollection()
        Public ReadOnly Property Titles As New TitleCollection()
        Public ReadOnly Property Annotations As New AnnotationCollection()
        Public Property BorderlineWidth As Integer = 1
        Public Property BorderlineColor As Color = Color.Empty
        Public Property BorderlineDashStyle As ChartDashStyle

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Public Sub UpdateAnnotations()
            Invalidate()
        End Sub

        ''' <summary>Titles on top, then every series with points in the rest of the control.</summary>
        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            Dim area As New RectangleF(4, 4, Width - 8, Height - 8)
            For Each t In Titles
                ' Titles are written at the left edge whatever their Alignment or Docking. The
                ' chart control centres a title by default and can dock it on any side.
                g.DrawString(t.Text, If(t.Font, Font), New SolidBrush(If(t.ForeColor.IsEmpty, ForeColor, t.ForeColor)), area.X, area.Y)
                area.Y += If(t.Font, Font).Height + 2 : area.Height -= If(t.Font, Font).Height + 2
            Next
            ' Every series is drawn into this one rectangle whatever ChartArea it names, and no
            ' legend is drawn. The chart control gives each named area its own plot and shows
            ' legends.
            Dim dibujar = Series.Where(Function(s) s.Enabled AndAlso s.Points.Count > 0).ToList()
            If dibujar.Count = 0 OrElse area.Width < 10 OrElse area.Height < 10 Then Return
            ' The value scale here always starts at zero, and AxisY.Minimum is never read. The
            ' chart control starts the axis at a set Minimum and, with none set, extends it below
            ' zero for negative data.
            Dim tope = Math.Max(1.0, dibujar.SelectMany(Function(s) s.Points).Max(Function(p) p.YValues(0)))
            If ChartAreas.Count > 0 AndAlso ChartAreas(0).AxisY.Maximum > 0 Then tope = ChartAreas(0).AxisY.Maximum
            ' The first series' axis labels along the bottom, under a base line.
            area.Height -= Font.Height + 2
            g.DrawLine(Pens.Gray, area.Left, area.Bottom, area.Right, area.Bottom)
            ' Only AxisLabel text is written under the points. Points added with a number as x get
            ' no label here, while the chart control writes numeric x values on the axis.
            Dim etiquetas = dibujar(0).Points
            For j = 0 To etiquetas.Count - 1
                Dim centro = area.X + area.Width / etiquetas.Count * (j + 0.5F)
                g.DrawString(etiquetas(j).AxisLabel, Font, Brushes.Black, centro - g.MeasureString(etiquetas(j).AxisLabel, Font).Width / 2, area.Bottom + 2)
            Next
            Dim paleta = {Color.SteelBlue, Color.DarkOrange, Color.SeaGreen, Color.Firebrick, Color.MediumPurple, Color.Goldenrod}
            For i = 0 To dibujar.Count - 1
                Dim s = dibujar(i)
                Dim n = s.Points.Count
                Dim ancho = area.Width / n
                Dim colorSerie = If(s.Color.IsEmpty, paleta(i Mod paleta.Length), s.Color)
                Select Case s.ChartType
                    Case SeriesChartType.Pie, SeriesChartType.Doughnut
                        Dim total = Math.Max(0.0001, s.Points.Sum(Function(p) Math.Abs(p.YValues(0))))
                        ' A doughnut is filled as a whole pie with no hole, in a square at the
                        ' area's top left rather than centred. Both differ from the chart control.
                        Dim lado = Math.Min(area.Width, area.Height), inicio = 0.0F
                        For j = 0 To n - 1
                            Dim barrido = CSng(360 * Math.Abs(s.Points(j).YValues(0)) / total)
                            Dim c = If(s.Points(j).Color.IsEmpty, paleta(j Mod paleta.Length), s.Points(j).Color)
                            g.FillPie(New SolidBrush(c), area.X, area.Y, lado, lado, inicio, barrido)
                            inicio += barrido
                        Next
                    ' Here a Point series is joined by lines and every line-type series gets
                    ' 6-pixel dots. In the chart control a Point series draws markers only, and a
                    ' Line series shows no markers unless MarkerStyle is set.
                    Case SeriesChartType.Line, SeriesChartType.Spline, SeriesChartType.Point
                        Dim puntos = s.Points.Select(Function(p, j) New PointF(area.X + ancho * (j + 0.5F), area.Bottom - CSng(area.Height * p.YValues(0) / tope))).ToArray()
                        If n > 1 Then g.DrawLines(New Pen(colorSerie, Math.Max(1, s.BorderWidth)), puntos)
                        For Each p In puntos
                            g.FillEllipse(New SolidBrush(colorSerie), p.X - 3, p.Y - 3, 6, 6)
                        Next
                    ' Bar, the stacked types and Area land here and are drawn as side-by-side
                    ' vertical columns. The chart control draws Bar horizontally, stacks the
                    ' stacked types and fills Area under a line.
                    Case Else
                        Dim columna = ancho / (dibujar.Count + 1)
                        For j = 0 To n - 1
                            ' A negative value is drawn as a column of zero height. The chart
                            ' control draws it below the zero line.
                            Dim alto = CSng(area.Height * Math.Max(0, s.Points(j).YValues(0)) / tope)
                            Dim c = If(s.Points(j).Color.IsEmpty, colorSerie, s.Points(j).Color)
                            g.FillRectangle(New SolidBrush(c), area.X + ancho * j + columna * (i + 0.5F), area.Bottom - alto, columna, alto)
                        Next
                End Select
            Next
        End Sub
    End Class

    ''' <summary>What a series and each of its points share (colour, label, legend settings).</summary>
    Public Class DataPointCustomProperties
        Inherits ChartNamedElement
        Public Property Color As Color = Color.Empty
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property BorderDashStyle As ChartDashStyle
        Public Property Font As Font
        Public Property Label As String = ""
        Public Property LabelForeColor As Color = Color.Black
        Public Property LabelFormat As String = ""
        Public Property LabelAngle As Integer
        Public Property LabelToolTip As String = ""
        Public Property LegendText As String = ""
        Public Property LegendToolTip As String = ""
        Public Property ToolTip As String = ""
        Public Property AxisLabel As String = ""
        Public Property IsValueShownAsLabel As Boolean
        Public Property IsVisibleInLegend As Boolean = True
        Public Property CustomProperties As String = ""
        Public Property MarkerStyle As MarkerStyle
        Public Property MarkerSize As Integer = 5
        Public Property MarkerColor As Color = Color.Empty
    End Class

    Public Class Series
        Inherits DataPointCustomProperties
        Public ReadOnly Property Points As New DataPointCollection() With {.Serie = Me}
        Friend Chart As Chart
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property Enabled As Boolean = True
        Public Property YValuesPerPoint As Integer = 1
        Public Property IsXValueIndexed As Boolean
        Public Property XAxisType As AxisType
        Public Property YAxisType As AxisType

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class DataPoint
        Inherits DataPointCustomProperties
        Public Property XValue As Double
        Public Property YValues As Double() = {0.0}
        Public Property IsEmpty As Boolean

        Public Sub New()
        End Sub

        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue
            YValues = {yValue}
        End Sub

        ''' <summary>yValues as the designer writes them: "50,0,0,0,0".</summary>
        Public Sub New(xValue As Double, yValues As String)
            Me.XValue = xValue
            Me.YValues = yValues.Split(","c).Select(Function(v) Double.Parse(v, Globalization.CultureInfo.InvariantCulture)).ToArray()
        End Sub

        ''' <summary>A text x value becomes the point's axis label, as the chart control does.</summary>
        Public Sub SetValueXY(xValue As Object, ParamArray yValue As Object())
            If TypeOf xValue Is String Then
                AxisLabel = CStr(xValue)
            Else
                Me.XValue = CDbl(xValue)
            End If
            YValues = yValue.Select(Function(v) CDbl(v)).ToArray()
        End Sub

        Public Sub SetValueY(ParamArray yValue As Object())
            YValues = yValue.Select(Function(v) CDbl(v)).ToArray()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)
        Friend Serie As Series

        ''' <summary>Repaints the chart, from its own thread when points are added from another one.</summary>
        Friend Sub Cambio()
            Dim grafica = Serie?.Chart
            If grafica Is Nothing OrElse Not grafica.IsHandleCreated Then Return
            If grafica.InvokeRequired Then
                grafica.BeginInvoke(New MethodInvoker(AddressOf grafica.Invalidate))
            Else
                grafica.Invalidate()
            End If
        End Sub

        Protected Overrides Sub InsertItem(index As Integer, item As DataPoint)
            MyBase.InsertItem(index, item)
            Cambio()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Cambio()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Cambio()
        End Sub

        ''' <summary>Returns the new point's index; a text x value numbers the point instead.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim punto As New DataPoint With {.XValue = Count + 1}
            punto.SetValueXY(xValue, yValue)
            Add(punto)
            Return Count - 1
        End Function

        Public Function AddY(ParamArray yValue As Object()) As Integer
            Dim punto As New DataPoint With {.XValue = Count + 1}
            punto.SetValueY(yValue)
            Add(punto)
            Return Count - 1
        End Function
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement
        Public ReadOnly Property AxisX As New Axis()
        Public ReadOnly Property AxisY As New Axis()
        Public ReadOnly Property AxisX2 As New Axis()
        Public ReadOnly Property AxisY2 As New Axis()
        Public ReadOnly Property Position As New ElementPosition()
        Public ReadOnly Property InnerPlotPosition As New ElementPosition()
        Public ReadOnly Property CursorX As New Cursor()
        Public ReadOnly Property CursorY As New Cursor()
        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle()
        Public Property BackColor As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property AlignmentOrientation As AreaAlignmentOrientations
        Public Property AlignWithChartArea As String = ""
        Public Property BackImageAlignment As ChartImageAlignmentStyle

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleFont As Font
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property Interval As Double
        Public Property IsMarginVisible As Boolean = True
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property TextOrientation As TextOrientation
        Public ReadOnly Property ScaleBreakStyle As New Grid()
        Public ReadOnly Property MajorGrid As New Grid()
        Public ReadOnly Property MajorTickMark As New Grid()
        Public ReadOnly Property LabelStyle As New LabelStyle()
    End Class

    ''' <summary>Grid lines, tick marks and scale breaks.</summary>
    Public Class Grid
        Public Property Enabled As Boolean = True
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
        Public Property LineWidth As Integer = 1
        Public Property Interval As Double
    End Class

    Public Class LabelStyle
        Public Property Enabled As Boolean = True
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property Format As String = ""
        Public Property Angle As Integer
        Public Property Interval As Double
    End Class

    Public Class ElementPosition
        Public Property Auto As Boolean = True
        Public Property X As Single
        Public Property Y As Single
        Public Property Width As Single
        Public Property Height As Single
    End Class

    Public Class Cursor
        Public Property IsUserEnabled As Boolean
        Public Property IsUserSelectionEnabled As Boolean
        Public Property AutoScroll As Boolean = True
        Public Property AxisType As AxisType
        Public Property SelectionColor As Color = Color.LightGray
    End Class

    Public Class ChartArea3DStyle
        Public Property Enable3D As Boolean
        Public Property Inclination As Integer = 30
        Public Property Rotation As Integer = 30
        Public Property LightStyle As LightStyle
        Public Property IsRightAngleAxes As Boolean = True
    End Class

    Public Class Legend
        Inherits ChartNamedElement
        Public Property Enabled As Boolean = True
        Public Property Docking As Docking = Docking.Right
        Public Property Alignment As StringAlignment
        Public Property LegendStyle As LegendStyle = LegendStyle.Table
        Public Property IsTextAutoFit As Boolean = True
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property Title As String = ""

        Public Sub New()
        End Sub

        Public Sub New(name As String)
            Me.Name = name
        End Sub
    End Class

    Public Class Title
        Inherits ChartNamedElement
        Public Property Text As String = ""
        Public Property Font As Font
        Public Property ForeColor As Color = Color.Black
        Public Property Alignment As ContentAlignment = ContentAlignment.MiddleCenter
        Public Property Docking As Docking = Docking.Top
        Public Property TextOrientation As TextOrientation
    End Class

    Public MustInherit Class Annotation
        Public Property Text As String = ""
        Public Property ForeColor As Color = Color.Black
        Public Property BackColor As Color = Color.Empty
        Public Property LineColor As Color = Color.Black
        Public Property AnchorOffsetX As Double
        Public Property AnchorOffsetY As Double
        Public Property AnchorDataPoint As DataPoint
    End Class

    Public Class CalloutAnnotation
        Inherits Annotation
    End Class
End Namespace
