' Stand-in for the charting assembly Mono lacks (System.Windows.Forms.DataVisualization is an empty
' shell there): the Chart control, which binds its series to a DataSet and hands the drawing of
' bars and columns to ZedGraph.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control

        ' Colors for series that set none.
        Private Shared ReadOnly Palette As Color() = {Color.SteelBlue, Color.Orange, Color.Firebrick,
            Color.SeaGreen, Color.MediumPurple, Color.Sienna, Color.HotPink, Color.Gray, Color.Olive,
            Color.Teal, Color.Goldenrod}

        Private ReadOnly _toolTip As New ToolTip()
        Private _shownTip As String = ""
        ' The pane last drawn, kept for finding the bar under the mouse.
        Private _pane As ZedGraph.GraphPane

        Public Event GetToolTipText As EventHandler(Of ToolTipEventArgs)

        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property Titles As New Collection(Of String)
        ''' <summary>A DataSet, whose first table is bound, or a DataTable.</summary>
        Public Property DataSource As Object

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
                     ControlStyles.ResizeRedraw Or ControlStyles.UserPaint, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' Gives every series one point per row of the bound table: AxisLabel from the series'
        ''' XValueMember column, YValues(0) from its YValueMembers column, and an empty point where
        ''' that value is missing.
        ''' </summary>
        Public Sub DataBind()
            Dim table As DataTable = If(TypeOf DataSource Is DataSet, DirectCast(DataSource, DataSet).Tables(0), DirectCast(DataSource, DataTable))
            For Each boundSeries In Series
                boundSeries.Points.Clear()
                For Each row As DataRow In table.Rows
                    Dim point As New DataPoint With {.AxisLabel = row(boundSeries.XValueMember).ToString()}
                    Dim value As Object = row(boundSeries.YValueMembers)
                    If IsDBNull(value) OrElse value.ToString() = "" Then
                        point.IsEmpty = True
                    Else
                        point.YValues(0) = CDbl(value)
                    End If
                    boundSeries.Points.Add(point)
                Next
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            _pane = BuildPane(e.Graphics)
            _pane.Draw(e.Graphics)
        End Sub

        ''' <summary>
        ''' Bar and StackedBar lie horizontally with the categories up the left side, the first at
        ''' the bottom; Column and StackedColumn stand upright. The first series' type decides.
        ''' </summary>
        Private Function BuildPane(g As Graphics) As ZedGraph.GraphPane
            Dim pane As New ZedGraph.GraphPane(New RectangleF(0, 0, Math.Max(Width, 1), Math.Max(Height, 1)), "", "", "")
            pane.Title.IsVisible = False
            pane.Border.IsVisible = False
            pane.IsFontsScaled = False
            pane.Fill = New ZedGraph.Fill(BackColor)
            pane.Legend.Position = ZedGraph.LegendPos.Right

            Dim firstType = If(Series.Count > 0, Series(0).ChartType, SeriesChartType.Column)
            Dim horizontal = firstType = SeriesChartType.Bar OrElse firstType = SeriesChartType.StackedBar
            Dim stacked = firstType = SeriesChartType.StackedBar OrElse firstType = SeriesChartType.StackedColumn
            pane.BarSettings.Base = If(horizontal, ZedGraph.BarBase.Y, ZedGraph.BarBase.X)
            pane.BarSettings.Type = If(stacked, ZedGraph.BarType.Stack, ZedGraph.BarType.Cluster)
            Dim categoryAxis As ZedGraph.Axis = If(horizontal, DirectCast(pane.YAxis, ZedGraph.Axis), pane.XAxis)
            Dim valueAxis As ZedGraph.Axis = If(horizontal, DirectCast(pane.XAxis, ZedGraph.Axis), pane.YAxis)
            categoryAxis.Type = ZedGraph.AxisType.Text
            If Series.Count > 0 Then
                categoryAxis.Scale.TextLabels = Series(0).Points.Select(Function(p) p.AxisLabel).ToArray()
            End If

            For i = 0 To Series.Count - 1
                Dim drawn = Series(i)
                Dim ordinals = Enumerable.Range(1, drawn.Points.Count).Select(Function(n) CDbl(n)).ToArray()
                Dim values = drawn.Points.Select(Function(p) If(p.IsEmpty, ZedGraph.PointPair.Missing, p.YValues(0))).ToArray()
                Dim barColor = If(drawn.Color.IsEmpty, Palette(i Mod Palette.Length), drawn.Color)
                Dim bar = pane.AddBar(drawn.Name, If(horizontal, values, ordinals), If(horizontal, ordinals, values), barColor)
                bar.Bar.Fill = New ZedGraph.Fill(barColor)
                bar.Tag = drawn
            Next

            If Legends.Count > 0 Then
                pane.Legend.Fill = New ZedGraph.Fill(Legends(0).BackColor)
                pane.Legend.FontSpec.FontColor = Legends(0).ForeColor
                pane.Legend.FontSpec.Fill.IsVisible = False
            End If
            pane.AxisChange(g)
            If ChartAreas.Count > 0 Then
                pane.Chart.Fill = New ZedGraph.Fill(ChartAreas(0).BackColor)
                ApplyAxis(ChartAreas(0).AxisX, categoryAxis)
                ApplyAxis(ChartAreas(0).AxisY, valueAxis)
            End If
            Return pane
        End Function

        ' Runs after AxisChange, so an Interval spaces the labels without changing the range the
        ' data gave the axis.
        Private Shared Sub ApplyAxis(source As Axis, target As ZedGraph.Axis)
            If source.Interval > 0 Then target.Scale.MajorStep = source.Interval
            target.MajorGrid.IsVisible = source.MajorGrid.Enabled
            target.MinorGrid.IsVisible = source.MinorGrid.Enabled
            target.Scale.FontSpec.FontColor = source.LabelStyle.ForeColor
        End Sub

        ''' <summary>
        ''' Over a bar, raises GetToolTipText for that series and point and shows the Text the
        ''' handler set.
        ''' </summary>
        Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            Dim curve As ZedGraph.CurveItem = Nothing
            Dim pointIndex As Integer
            Dim tipText = ""
            If _pane IsNot Nothing AndAlso _pane.FindNearestPoint(e.Location, curve, pointIndex) AndAlso TypeOf curve.Tag Is Series Then
                Dim args As New ToolTipEventArgs(New HitTestResult(ChartElementType.DataPoint, pointIndex, DirectCast(curve.Tag, Series)))
                RaiseEvent GetToolTipText(Me, args)
                tipText = args.Text
            End If
            If tipText = _shownTip Then Return
            _shownTip = tipText
            If tipText = "" Then _toolTip.Hide(Me) Else _toolTip.Show(tipText, Me, e.X + 12, e.Y + 16, 5000)
        End Sub

    End Class

End Namespace
