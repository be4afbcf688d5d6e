' Stand-in for System.Windows.Forms.DataVisualization.Charting, whose Mono build throws
' NotImplementedException on adding a chart area or a series. Only the types and members that
' Grafici and its designer use: it keeps the areas, titles, legends, series and points that the
' code adds and paints them plainly (columns and lines scaled to the control, point colours,
' labels, the title, the axis titles and a legend of the series' names).
Imports System.Collections.ObjectModel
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

    Public Enum GradientStyle
        None
        LeftRight
        TopBottom
    End Enum

    Public Enum MarkerStyle
        None
        Square
        Circle
        Diamond
    End Enum

    Public Enum SeriesChartType
        Point
        Line
        Column
    End Enum

    Public Enum LabelAlignmentStyles
        Top = 1
        Bottom = 2
    End Enum

    Public Enum LabelOutsidePlotAreaStyle
        Yes
        No
        [Partial]
    End Enum

    Public Enum ChartValueType
        Auto
        [Double]
        [Single]
    End Enum

    Public Enum Docking
        Top
        Right
        Bottom
        Left
    End Enum

    Public MustInherit Class ChartNamedElement
        Public Property Name As String = ""
    End Class

    ''' <summary>A list of named elements, read by index or by name, that repaints its chart.</summary>
    Public Class NamedCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Friend Chart As Chart

        Public Overloads Default ReadOnly Property Item(name As String) As T
            Get
                Dim i = IndexOf(name)
                If i < 0 Then Throw New ArgumentException("Nessun elemento di nome " & name)
                Return Items(i)
            End Get
        End Property

        Public Overloads Function IndexOf(name As String) As Integer
            For i = 0 To Count - 1
                If Items(i).Name = name Then Return i
            Next
            Return -1
        End Function

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            If IndexOf(item.Name) >= 0 Then Throw New ArgumentException("Elemento già presente: " & item.Name)
            MyBase.InsertItem(index, item)
            If TypeOf item Is Series Then CType(CObj(item), Series).Chart = Chart
            Chart?.Invalidate()
        End Sub

        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index)
            Chart?.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            Chart?.Invalidate()
        End Sub
    End Class

    Public Class SeriesCollection
        Inherits NamedCollection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim nuova As New Series With {.Name = name}
            Add(nuova)
            Return nuova
        End Function
    End Class

    Public Class Grid
        Public Property LineColor As Color = Color.Black
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    Public Class LabelStyle
        Public Property Angle As Integer
    End Class

    Public Class Axis
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public Property Interval As Double
        Public Property Title As String = ""
        Public Property TitleForeColor As Color = Color.Black
        Public Property TitleFont As New Font("Arial", 8)
        Public Property TitleAlignment As StringAlignment = StringAlignment.Center
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public Property BorderColor As Color = Color.Black
        Public Property BorderWidth As Integer = 1
        Public Property BackGradientStyle As GradientStyle
        Public Property BackColor As Color = Color.White
        Public Property BackSecondaryColor As Color = Color.White

        ''' <summary>The scale is worked out from the points at every paint.</summary>
        Public Sub RecalculateAxesScale()
        End Sub
    End Class

    Public Class Legend
        Inherits ChartNamedElement

        Public Property Docking As Docking = Docking.Right
    End Class

    Public Class Title
        Inherits ChartNamedElement

        Public Property Text As String = ""
        Public Property Font As New Font("Microsoft Sans Serif", 8)
    End Class

    Public Class SmartLabelStyle
        Public Property Enabled As Boolean
        Public Property CalloutLineWidth As Integer
        Public Property MinMovingDistance As Double
        Public Property MaxMovingDistance As Double
        Public Property MovingDirection As LabelAlignmentStyles
        Public Property AllowOutsidePlotArea As LabelOutsidePlotAreaStyle
        Public Property IsMarkerOverlappingAllowed As Boolean
        Public Property IsOverlappedHidden As Boolean
    End Class

    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValue As Double
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        ''' <summary>
        ''' This stub stores the tooltip but never shows it, unlike the public chart, which shows it
        ''' when the pointer hovers over the point.
        ''' </summary>
        Public Property ToolTip As String = ""
        Public Property Label As String = ""
        Public Property LabelBorderColor As Color = Color.Empty
        Public Property LabelBackColor As Color = Color.Empty
        Public Property LabelBorderDashStyle As ChartDashStyle
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly serie As Series

        Friend Sub New(serie As Series)
            Me.serie = serie
        End Sub

        ''' <summary>Adds a point and returns its index.</summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            ' X and Y go through CDbl, so a non-numeric X such as a text category throws here in
            ' this stub, while the public AddXY accepts it and uses it as the point's axis label.
            Add(New DataPoint With {.XValue = CDbl(xValue), .YValue = CDbl(yValue)})
            serie.Chart?.Invalidate()
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Friend Chart As Chart

        Public ReadOnly Property Points As DataPointCollection
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        ''' <summary>
        ''' This stub gives every series SteelBlue by default, while the public Series starts with
        ''' an empty colour and takes one from the chart's palette.
        ''' </summary>
        Public Property Color As Color = Color.SteelBlue
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property MarkerSize As Integer = 5
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
        Public Property MarkerStyle As MarkerStyle
        Public Property BackGradientStyle As GradientStyle
        Public Property BackSecondaryColor As Color = Color.Empty
        Public Property XValueType As ChartValueType

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New NamedCollection(Of ChartArea)
        Public ReadOnly Property Legends As New NamedCollection(Of Legend)
        Public ReadOnly Property Titles As New NamedCollection(Of Title)
        Public ReadOnly Property Series As New SeriesCollection
        Public Property BorderlineColor As Color = Color.Black
        Public Property BorderlineDashStyle As ChartDashStyle

        Public Sub New()
            DoubleBuffered = True
            BackColor = Color.White
            ChartAreas.Chart = Me
            Legends.Chart = Me
            Titles.Chart = Me
            Series.Chart = Me
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            Invalidate()
        End Sub

        Private Shared Function Testo(point As DataPoint, testoPunto As String) As String
            ' Only "#VALY{F2}" and a literal "\n" are replaced, so keywords such as #VALX or
            ' #SERIESNAME stay as plain text here, while the public chart expands them.
            Return testoPunto.Replace("#VALY{F2}", point.YValue.ToString("F2")).Replace("\n", vbLf)
        End Function

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g = e.Graphics
            g.SmoothingMode = SmoothingMode.AntiAlias
            If BorderlineDashStyle <> ChartDashStyle.NotSet Then
                ' The border is drawn solid and one pixel wide for any style other than NotSet,
                ' while the public chart uses the chosen dash style.
                g.DrawRectangle(New Pen(BorderlineColor), 0, 0, Width - 1, Height - 1)
            End If
            Dim alto = 6
            For Each titolo In Titles
                g.DrawString(titolo.Text, titolo.Font, Brushes.Black, (Width - g.MeasureString(titolo.Text, titolo.Font).Width) / 2, alto)
                alto += titolo.Font.Height + 4
            Next
            If ChartAreas.Count = 0 Then Return
            ' This stub paints only the first chart area, while the public chart lays out and
            ' draws every area in the collection.
            Dim area = ChartAreas(0)
            Dim piano As New Rectangle(70, alto + 10, Width - 100, Height - alto - 90)
            If piano.Width < 10 OrElse piano.Height < 10 Then Return
            ' A LeftRight gradient falls through to a plain fill here, while the public chart
            ' draws it left to right.
            If area.BackGradientStyle = GradientStyle.TopBottom Then
                g.FillRectangle(New LinearGradientBrush(piano, area.BackColor, area.BackSecondaryColor, 90.0F), piano)
            Else
                g.FillRectangle(New SolidBrush(area.BackColor), piano)
            End If

            ' The scale covers every point of every series, with Y from 0 and X padded by half a step.
            Dim punti = Series.SelectMany(Function(s) s.Points).ToList()
            Dim minX = 0.0, maxX = 1.0, maxY = 1.0
            If punti.Count > 0 Then
                minX = punti.Min(Function(p) p.XValue) - 0.5
                maxX = punti.Max(Function(p) p.XValue) + 0.5
                maxY = Math.Max(punti.Max(Function(p) p.YValue) * 1.15, 1)
            End If
            Dim px = Function(x As Double) CSng(piano.Left + (x - minX) / (maxX - minX) * piano.Width)
            Dim py = Function(y As Double) CSng(piano.Bottom - y / maxY * piano.Height)
            ' The grid is always DashDot, ignoring LineDashStyle, while the public chart uses that
            ' property, whose default is Solid.
            Dim griglia As New Pen(area.AxisY.MajorGrid.LineColor) With {.DashStyle = DashStyle.DashDot}
            ' The Y axis is always split into five steps from 0 here, and Axis.Interval is
            ' ignored.
            For i = 0 To 5
                Dim y = maxY * i / 5
                g.DrawLine(griglia, piano.Left, py(y), piano.Right, py(y))
                g.DrawString(y.ToString("0.#"), Font, Brushes.Black, piano.Left - 40, py(y) - 7)
            Next
            For Each x In punti.Select(Function(p) p.XValue).Distinct()
                g.DrawString(x.ToString(), Font, Brushes.Black, px(x) - 6, piano.Bottom + 4)
            Next
            g.DrawRectangle(New Pen(area.BorderColor, area.BorderWidth), piano)
            g.DrawString(area.AxisX.Title, area.AxisX.TitleFont, New SolidBrush(area.AxisX.TitleForeColor), piano.Left + piano.Width / 2, piano.Bottom + 20)
            g.DrawString(area.AxisY.Title.Replace("\n", vbLf), area.AxisY.TitleFont, New SolidBrush(area.AxisY.TitleForeColor), 2, piano.Top - 2)

            Dim colonne = Series.Where(Function(s) s.ChartType = SeriesChartType.Column).ToList()
            Dim passo = piano.Width / (maxX - minX)
            Dim larghezza = CSng(passo * 0.6 / Math.Max(colonne.Count, 1))
            For Each serie In Series
                Dim colore = serie.Color
                If serie.ChartType = SeriesChartType.Column Then
                    Dim scarto = larghezza * colonne.IndexOf(serie) - larghezza * colonne.Count / 2
                    For Each p In serie.Points
                        Dim c = If(p.Color.IsEmpty, colore, p.Color)
                        Dim r As New RectangleF(px(p.XValue) + scarto, py(p.YValue), larghezza, piano.Bottom - py(p.YValue))
                        g.FillRectangle(New SolidBrush(c), r)
                        g.DrawRectangle(New Pen(If(p.BorderColor.IsEmpty, If(serie.BorderColor.IsEmpty, c, serie.BorderColor), p.BorderColor)), r.X, r.Y, r.Width, r.Height)
                    Next
                Else
                    Dim linea = serie.Points.Select(Function(p) New PointF(px(p.XValue), py(p.YValue))).ToArray()
                    If linea.Length > 1 Then g.DrawLines(New Pen(colore, serie.BorderWidth), linea)
                    For Each p In serie.Points
                        Dim m = serie.MarkerSize / 2.0F
                        ' Every point of a non-column series gets a square marker, even with
                        ' MarkerStyle None, where the public chart draws no marker at all.
                        g.FillRectangle(New SolidBrush(If(p.Color.IsEmpty, colore, p.Color)), px(p.XValue) - m, py(p.YValue) - m, m * 2, m * 2)
                    Next
                End If
                For Each p In serie.Points.Where(Function(q) q.Label <> "")
                    Dim t = Testo(p, p.Label)
                    Dim dim_ = g.MeasureString(t, Font)
                    Dim r As New RectangleF(px(p.XValue) - dim_.Width / 2, Math.Max(py(p.YValue) - dim_.Height - 4, piano.Top), dim_.Width, dim_.Height)
                    g.FillRectangle(New SolidBrush(If(p.LabelBackColor.IsEmpty, Color.White, p.LabelBackColor)), r)
                    g.DrawRectangle(New Pen(If(p.LabelBorderColor.IsEmpty, Color.Black, p.LabelBorderColor)), r.X, r.Y, r.Width, r.Height)
                    g.DrawString(t, Font, Brushes.Black, r.Location)
                Next
            Next

            If Legends.Count > 0 Then
                Dim x = piano.Left
                For Each serie In Series
                    ' The legend is always laid along the bottom edge, while the public chart
                    ' places it by Docking, whose default is Right.
                    g.FillRectangle(New SolidBrush(serie.Color), x, Height - 20, 12, 12)
                    g.DrawString(serie.Name, Font, Brushes.Black, x + 16, Height - 21)
                    x += CInt(g.MeasureString(serie.Name, Font).Width) + 36
                Next
            End If
        End Sub
    End Class

End Namespace
