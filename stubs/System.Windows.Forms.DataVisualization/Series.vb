' Stands in for the series and data points of System.Windows.Forms.DataVisualization.Charting (the .NET Framework chart
' control): a series keeps its look, the columns it is bound to and its points; Chart.vb draws them.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Point = 0
        Line = 3
        Column = 10
    End Enum

    Public Enum ChartValueType
        Auto
        [Double]
        [Single]
        Int32
        Int64
        UInt32
        UInt64
        [String]
        DateTime
        [Date]
        Time
        DateTimeOffset
    End Enum

    Public Class SmartLabelStyle
        Public Property IsMarkerOverlappingAllowed As Boolean
        Public Property IsOverlappedHidden As Boolean = True
        Public Property MaxMovingDistance As Double = 30
    End Class

    ''' <summary>One point: its X value (0 where the X given was text, which then becomes the axis label) and its Y values.</summary>
    Public Class DataPoint
        Public Property XValue As Double
        Public Property YValues As Double()
        Public Property AxisLabel As String = ""
    End Class

    Public Class DataPointCollection
        Inherits Collection(Of DataPoint)

        Private ReadOnly _series As Series

        Friend Sub New(series As Series)
            _series = series
        End Sub

        ''' <summary>Adds a point; a text X becomes the point's axis label, a date its OLE Automation value. Returns its index.</summary>
        Public Function AddXY(xValue As Object, ParamArray yValue As Object()) As Integer
            Dim point As New DataPoint
            If TypeOf xValue Is String Then
                point.AxisLabel = CStr(xValue)
            ElseIf TypeOf xValue Is Date Then
                point.XValue = CDate(xValue).ToOADate()
            ElseIf xValue IsNot Nothing AndAlso Not IsDBNull(xValue) Then
                point.XValue = Convert.ToDouble(xValue)
            End If
            Dim ys(Math.Max(_series.YValuesPerPoint, yValue.Length) - 1) As Double
            For i As Integer = 0 To yValue.Length - 1
                If yValue(i) Is Nothing OrElse IsDBNull(yValue(i)) Then
                    ys(i) = Double.NaN
                ElseIf TypeOf yValue(i) Is Date Then
                    ys(i) = CDate(yValue(i)).ToOADate()
                Else
                    ys(i) = Convert.ToDouble(yValue(i))
                End If
            Next
            point.YValues = ys
            Add(point)
            Return Count - 1
        End Function
    End Class

    Public Class Series
        Inherits ChartNamedElement

        Public Sub New()
            Points = New DataPointCollection(Me)
        End Sub

        Public ReadOnly Property Points As DataPointCollection
        Public Property ChartArea As String = ""
        Public Property Legend As String = ""
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property Color As Color = Color.Empty
        Public Property BorderColor As Color = Color.Empty
        Public Property BorderWidth As Integer = 1
        Public Property CustomProperties As String = ""
        Public Property ShadowColor As Color = Color.FromArgb(128, 0, 0, 0)
        Public ReadOnly Property SmartLabelStyle As New SmartLabelStyle
        Public Property YValueType As ChartValueType
        Public Property LabelBorderWidth As Integer = 1
        Public Property MarkerBorderColor As Color = Color.Empty
        Public Property MarkerBorderWidth As Integer = 1
        Public Property YValuesPerPoint As Integer = 1
        ''' <summary>The data source column giving each point's X value (none: the row's index).</summary>
        Public Property XValueMember As String = ""
        ''' <summary>The data source columns, comma separated, giving each point's Y values.</summary>
        Public Property YValueMembers As String = ""
    End Class

End Namespace
