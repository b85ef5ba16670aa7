' Stand-in for the charting assembly Mono lacks (System.Windows.Forms.DataVisualization is an empty
' shell there): the chart parts SummaryThisYear sets and reads, holding only the members it calls.
Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Bar
        StackedBar
        Column
        StackedColumn
    End Enum

    <Flags>
    Public Enum LabelAutoFitStyles
        IncreaseFont = 1
        DecreaseFont = 2
    End Enum

    Public Enum ChartElementType
        DataPoint
    End Enum

    Public Class ChartArea
        Public Property Name As String
        Public Property BackColor As Color = Color.White
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
        Public ReadOnly Property AxisY2 As New Axis
    End Class

    Public Class Axis
        ''' <summary>Distance between labels; 0 leaves it to the drawing.</summary>
        Public Property Interval As Double
        Public Property IsLabelAutoFit As Boolean = True
        Public Property LabelAutoFitStyle As LabelAutoFitStyles
        Public Property LabelAutoFitMaxFontSize As Integer = 10
        Public Property LabelAutoFitMinFontSize As Integer = 6
        Public Property TitleFont As Font
        Public Property TitleForeColor As Color = Color.Black
        Public ReadOnly Property MajorGrid As New Grid With {.Enabled = True}
        Public ReadOnly Property MinorGrid As New Grid
        Public ReadOnly Property LabelStyle As New LabelStyle
    End Class

    Public Class Grid
        Public Property Enabled As Boolean
    End Class

    Public Class LabelStyle
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Legend
        Public Property Name As String
        Public Property BackColor As Color = Color.White
        Public Property ForeColor As Color = Color.Black
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        ''' <summary>Column of the bound table that gives each point's AxisLabel.</summary>
        Public Property XValueMember As String
        ''' <summary>Column of the bound table that gives each point's YValues(0).</summary>
        Public Property YValueMembers As String
        Public Property Label As String
        Public Property Font As Font
        ''' <summary>Color.Empty lets the chart pick one.</summary>
        Public Property Color As Color
        Public ReadOnly Property Points As New Collection(Of DataPoint)
    End Class

    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double() = {0}
        ''' <summary>True where the bound value was missing; nothing is drawn for it.</summary>
        Public Property IsEmpty As Boolean
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim newSeries As New Series With {.Name = name}
            Add(newSeries)
            Return newSeries
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class HitTestResult
        Public Sub New(elementType As ChartElementType, pointIndex As Integer, series As Series)
            Me.ChartElementType = elementType
            Me.PointIndex = pointIndex
            Me.Series = series
        End Sub

        Public ReadOnly Property ChartElementType As ChartElementType
        Public ReadOnly Property PointIndex As Integer
        Public ReadOnly Property Series As Series
    End Class

    Public Class ToolTipEventArgs
        Inherits EventArgs

        Public Sub New(hitTestResult As HitTestResult)
            Me.HitTestResult = hitTestResult
        End Sub

        Public ReadOnly Property HitTestResult As HitTestResult
        ''' <summary>The tooltip shown; a handler sets it, empty shows none.</summary>
        Public Property Text As String = ""
    End Class

End Namespace
