' Stand-in for System.Windows.Forms.DataVisualization.Charting (Mono cannot run the real one):
' the Chart members that the F_KNS and F_NVK_Nagruzki designers and code call. It keeps the series
' and points; drawing is handed on to ZedGraph: the Chart hosts a ZedGraphControl docked Fill
' and rebuilds its curves from the series at the next paint after a change (Column and Bar as
' bars, the other types as lines, Spline smoothed; point labels as text).
Imports System.Collections.ObjectModel
Imports ZedGraph

Namespace System.Windows.Forms.DataVisualization.Charting
    Public Enum SeriesChartType
        Point
        FastLine
        Line
        Spline
        Bar
        Column
        Area
    End Enum

    Public Enum ChartColorPalette
        None
        Bright
        Berry
        Pastel
    End Enum

    Public Class Axis
        Public Property Title As String = ""
        Public Property TitleForeColor As Drawing.Color = Drawing.Color.Black
    End Class

    Public Class ChartArea
        Public Property Name As String = ""
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisX2 As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Legend
        Public Property Name As String = ""
        Public Property Title As String = ""
        Public Property TextWrapThreshold As Integer = 25
    End Class

    Public Class Title
        Public Property Name As String = ""
        Public Property Text As String = ""
    End Class

    ''' <summary>
    ''' Editing a point's Label, XValue or YValues after it is in a series does not mark the chart
    ''' dirty in this stub, so the change shows only after the next change to one of the lists or
    ''' another repaint trigger; the real chart redraws on its own.
    ''' </summary>
    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double() = {0}
        Public Property Label As String = ""
        Public Property Font As Drawing.Font
        Public Sub New()
        End Sub
        Public Sub New(xValue As Double, yValue As Double)
            Me.XValue = xValue : YValues = {yValue}
        End Sub
    End Class

    ''' <summary>A list that tells its chart of every change; items can also be found by Name.</summary>
    Public Class ChartList(Of T)
        Inherits Collection(Of T)
        Friend Owner As Chart
        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                Return Me.First(Function(x) CObj(x).Name = name)
            End Get
        End Property
        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item) : Changed(item)
        End Sub
        Protected Overrides Sub SetItem(index As Integer, item As T)
            MyBase.SetItem(index, item) : Changed(item)
        End Sub
        Protected Overrides Sub RemoveItem(index As Integer)
            MyBase.RemoveItem(index) : Changed(Nothing)
        End Sub
        Protected Overrides Sub ClearItems()
            MyBase.ClearItems() : Changed(Nothing)
        End Sub
        Protected Overridable Sub Changed(item As T)
            If Owner IsNot Nothing Then Owner.Changed()
        End Sub
    End Class

    Public Class DataPointCollection
        Inherits ChartList(Of DataPoint)
        Friend Series As Series
        ''' <summary>
        ''' A string X value goes through CDbl and throws unless it is numeric, while the real chart
        ''' accepts a non-numeric X and shows it as the point's category label.
        ''' </summary>
        Public Function AddXY(xValue As Object, yValue As Object) As Integer
            Add(New DataPoint(Num(xValue), Num(yValue)))
            Return Count - 1
        End Function
        Private Shared Function Num(v As Object) As Double
            Return If(v Is Nothing OrElse IsDBNull(v), 0, CDbl(v))
        End Function
        Protected Overrides Sub Changed(item As DataPoint)
            If Series IsNot Nothing AndAlso Series.Owner IsNot Nothing Then Series.Owner.Changed()
        End Sub
    End Class

    Public Class Series
        Friend Owner As Chart
        Public Property Name As String = ""
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Color As Drawing.Color = Drawing.Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property MarkerSize As Integer = 5
        Public Property YValuesPerPoint As Integer = 1
        Public Property Font As Drawing.Font
        Public Property IsXValueIndexed As Boolean
        Public Property Palette As ChartColorPalette
        Public ReadOnly Property Points As New DataPointCollection With {.Series = Me}
    End Class

    Public Class SeriesCollection
        Inherits ChartList(Of Series)
        Protected Overrides Sub Changed(item As Series)
            If item IsNot Nothing Then item.Owner = Owner
            MyBase.Changed(item)
        End Sub
    End Class

    Public Class Chart
        Inherits Control
        Implements Global.System.ComponentModel.ISupportInitialize

        Public ReadOnly Property ChartAreas As New ChartList(Of ChartArea) With {.Owner = Me}
        Public ReadOnly Property Legends As New ChartList(Of Legend) With {.Owner = Me}
        Public ReadOnly Property Titles As New ChartList(Of Title) With {.Owner = Me}
        Public ReadOnly Property Series As New SeriesCollection With {.Owner = Me}
        Public Property Palette As ChartColorPalette = ChartColorPalette.Bright

        Private ReadOnly graph As New ZedHost(Me) With {.Dock = DockStyle.Fill}
        Private dirty As Boolean = True
        Private Shared ReadOnly Colors As Drawing.Color() = {Drawing.Color.RoyalBlue, Drawing.Color.DarkOrange, Drawing.Color.SeaGreen, Drawing.Color.Crimson, Drawing.Color.MediumPurple, Drawing.Color.Sienna}

        Public Sub New()
            Controls.Add(graph)
        End Sub
        Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
        End Sub
        Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
            Changed()
        End Sub

        Friend Sub Changed()
            dirty = True
            graph.Invalidate()
        End Sub

        Private Sub Rebuild()
            dirty = False
            Dim p = graph.GraphPane
            p.CurveList.Clear() : p.GraphObjList.Clear()
            p.Title.Text = String.Join(" ", Titles.Select(Function(t) t.Text))
            p.Title.IsVisible = p.Title.Text <> ""
            ' Only the first chart area's X and Y axis titles are used; AxisX2, AxisY2, each
            ' series' ChartArea and Legend names, Palette, MarkerSize, YValuesPerPoint and Font
            ' are ignored, and every series is drawn in one pane, unlike the real chart.
            Dim area = If(ChartAreas.Count > 0, ChartAreas(0), New ChartArea)
            For Each a In {Tuple.Create(CType(p.XAxis, ZedGraph.Axis), area.AxisX), Tuple.Create(CType(p.YAxis, ZedGraph.Axis), area.AxisY)}
                a.Item1.Title.Text = a.Item2.Title
                a.Item1.Title.FontSpec.FontColor = a.Item2.TitleForeColor
            Next
            p.Legend.IsVisible = Legends.Count > 0
            For i = 0 To Series.Count - 1
                Dim s = Series(i), pts As New PointPairList
                For j = 0 To s.Points.Count - 1
                    Dim d = s.Points(j), x = If(s.IsXValueIndexed, j + 1, d.XValue)
                    pts.Add(x, d.YValues(0))
                    If d.Label <> "" Then
                        Dim t As New TextObj(d.Label, x, d.YValues(0))
                        t.FontSpec.Border.IsVisible = False : t.FontSpec.Fill.IsVisible = False : t.FontSpec.Size = 9
                        p.GraphObjList.Add(t)
                    End If
                Next
                Dim c = If(s.Color.IsEmpty, Colors(i Mod Colors.Length), s.Color)
                If s.ChartType = SeriesChartType.Column Or s.ChartType = SeriesChartType.Bar Then
                    p.AddBar(s.Name, pts, c)
                Else
                    Dim l = p.AddCurve(s.Name, pts, c, SymbolType.None)
                    l.Line.Width = s.BorderWidth
                    l.Line.IsSmooth = s.ChartType = SeriesChartType.Spline
                End If
            Next
            graph.AxisChange()
        End Sub

        Private Class ZedHost
            Inherits ZedGraphControl
            Private ReadOnly chart As Chart
            Public Sub New(c As Chart)
                chart = c
            End Sub
            Protected Overrides Sub OnPaint(e As PaintEventArgs)
                If chart.dirty Then chart.Rebuild()
                MyBase.OnPaint(e)
            End Sub
        End Class
    End Class
End Namespace
