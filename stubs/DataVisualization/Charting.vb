' Sustituto de System.Windows.Forms.DataVisualization.Charting: un gráfico de líneas sencillo.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    Public Enum SeriesChartType
        Point
        FastPoint
        Bubble
        Line
        Spline
        StepLine
        FastLine
        Bar
        StackedBar
        StackedBar100
        Column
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

    Public Class LabelStyle
        Public Property Font As Font = New Font(FontFamily.GenericSansSerif, 8.25!)
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class Axis
        Public Property Interval As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public Property IsMarginVisible As Boolean = True
        Public Property IsStartedFromZero As Boolean = True
        Public Property LabelStyle As New LabelStyle
        Public Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public Property AxisX As New Axis
        Public Property AxisY As New Axis
        ''' <summary>Las escalas se calculan al dibujar; queda por compatibilidad.</summary>
        Public Sub RecalculateAxesScale()
        End Sub
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String = ""
        Public Property YValue As Double
    End Class

    Public Class Series
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property MarkerStyle As MarkerStyle = MarkerStyle.None
        Public Property MarkerSize As Integer = 5
        Public Property BorderWidth As Integer = 1
        Public Property Color As Color = Color.SteelBlue
        Public ReadOnly Property Points As New List(Of DataPoint)
    End Class

    Public Class ChartAreaCollection
        Inherits ObjectModel.Collection(Of ChartArea)
    End Class

    Public Class SeriesCollection
        Inherits ObjectModel.Collection(Of Series)
    End Class

    ''' <summary>
    ''' Gráfico: dibuja la primera área con sus series como líneas (con marcas si tienen estilo),
    ''' con las etiquetas del eje X y la escala del eje Y.
    ''' </summary>
    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartAreaCollection
        Public ReadOnly Property Series As New SeriesCollection

        Public Sub New()
            Me.DoubleBuffered = True
            Me.BackColor = Color.White
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>
        ''' Una serie por cada columna numérica de la tabla (o lista de filas), con la columna xField
        ''' como etiqueta del eje X.
        ''' </summary>
        Public Sub DataBindTable(ByVal dataSource As IEnumerable, ByVal xField As String)
            Series.Clear()
            Dim tabla As DataTable = TryCast(dataSource, DataTable)
            If tabla Is Nothing AndAlso TypeOf dataSource Is DataView Then tabla = CType(dataSource, DataView).Table
            ' Any source that is neither a DataTable nor a DataView leaves the chart with no
            ' series in this stub, whereas the real Chart.DataBindTable also binds other
            ' enumerables such as lists of objects.
            If tabla Is Nothing Then Exit Sub
            For Each col As DataColumn In tabla.Columns
                If col.ColumnName = xField OrElse Not EsNumero(col.DataType) Then Continue For
                Dim s As New Series With {.Name = col.ColumnName, .ChartType = SeriesChartType.Column}
                If ChartAreas.Count > 0 Then s.ChartArea = ChartAreas(0).Name
                For Each fila As DataRow In tabla.Rows
                    Dim p As New DataPoint
                    If tabla.Columns.Contains(xField) Then p.AxisLabel = fila(xField).ToString
                    p.YValue = If(IsDBNull(fila(col)), 0, Convert.ToDouble(fila(col)))
                    s.Points.Add(p)
                Next
                Series.Add(s)
            Next
            Invalidate()
        End Sub

        Private Shared Function EsNumero(ByVal t As Type) As Boolean
            Return t Is GetType(Double) OrElse t Is GetType(Single) OrElse t Is GetType(Decimal) OrElse
                   t Is GetType(Integer) OrElse t Is GetType(Short) OrElse t Is GetType(Long) OrElse t Is GetType(Byte)
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            Dim area As ChartArea = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            Dim marco As New Rectangle(50, 10, Math.Max(10, Width - 65), Math.Max(10, Height - 40))
            Dim puntos = Series.SelectMany(Function(s) s.Points).ToList
            Dim ymin As Double = If(puntos.Count > 0, puntos.Min(Function(p) p.YValue), 0)
            Dim ymax As Double = If(puntos.Count > 0, puntos.Max(Function(p) p.YValue), 1)
            If area.AxisY.IsStartedFromZero Then ymin = Math.Min(0, ymin)
            If ymax - ymin < 0.000001 Then ymax = ymin + 1
            Using lapiz As New Pen(area.AxisY.MajorGrid.LineColor)
                ' Only the Dot grid style changes the pen here, and the Y axis always gets five
                ' evenly spaced grid lines; the real Chart honours every ChartDashStyle and the
                ' axis Interval.
                If area.AxisY.MajorGrid.LineDashStyle = ChartDashStyle.Dot Then lapiz.DashStyle = DashStyle.Dot
                For i As Integer = 0 To 4
                    Dim y As Integer = marco.Bottom - CInt(marco.Height * i / 4)
                    g.DrawLine(lapiz, marco.Left, y, marco.Right, y)
                    Dim v As Double = ymin + (ymax - ymin) * i / 4
                    g.DrawString(v.ToString("g3"), area.AxisY.LabelStyle.Font, Brushes.Black, 2, y - 7)
                Next
            End Using
            g.DrawRectangle(Pens.Gray, marco)
            ' ChartType and each series' ChartArea are ignored in this stub: every series is drawn
            ' as a line in the first area, whereas the real Chart draws columns, bars, points and
            ' other types in the area each series names.
            For Each s As Series In Series
                Dim n As Integer = s.Points.Count
                If n = 0 Then Continue For
                Dim paso As Single = CSng(marco.Width / n)
                Dim pts(n - 1) As PointF
                For i As Integer = 0 To n - 1
                    Dim x As Single = marco.Left + paso * (i + 0.5F)
                    Dim y As Single = CSng(marco.Bottom - (s.Points(i).YValue - ymin) / (ymax - ymin) * marco.Height)
                    pts(i) = New PointF(x, y)
                    g.DrawString(s.Points(i).AxisLabel, area.AxisX.LabelStyle.Font, Brushes.Black, x - 10, marco.Bottom + 3)
                Next
                Using lapiz As New Pen(s.Color, Math.Max(1, s.BorderWidth))
                    If n > 1 Then g.DrawLines(lapiz, pts)
                End Using
                If s.MarkerStyle <> MarkerStyle.None Then
                    Dim r As Single = Math.Max(2, s.MarkerSize) / 2.0F
                    For Each p As PointF In pts
                        ' Every marker is a dark blue diamond here whatever MarkerStyle is set and
                        ' whatever the series colour, unlike the real Chart, which draws the
                        ' chosen shape.
                        g.FillPolygon(Brushes.DarkBlue, {New PointF(p.X, p.Y - r), New PointF(p.X + r, p.Y), New PointF(p.X, p.Y + r), New PointF(p.X - r, p.Y)})
                    Next
                End If
            Next
        End Sub

    End Class

End Namespace
