' Stands in for the chart elements of System.Windows.Forms.DataVisualization.Charting (the .NET Framework chart control)
' that the forms set: chart areas with their axes and 3D style, legends, titles, the named collections holding them and
' the enumerations the designer code names. They keep what they are given; Chart.vb draws from them.
Imports System.Collections.ObjectModel

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Enum LightStyle
        None
        Simplistic
        Realistic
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

    Public Enum ChartHatchStyle
        None
        BackwardDiagonal
    End Enum

    Public Enum ChartDashStyle
        NotSet
        Dash
        DashDot
        DashDotDot
        Dot
        Solid
    End Enum

    ''' <summary>An element of a chart found by its name in the chart's collections.</summary>
    Public MustInherit Class ChartNamedElement
        Public Overridable Property Name As String = ""
    End Class

    ''' <summary>The chart's areas, legends, titles or series, reached by index or by name.</summary>
    Public Class ChartNamedElementCollection(Of T As ChartNamedElement)
        Inherits Collection(Of T)

        Private ReadOnly _owner As Control

        Friend Sub New(owner As Control)
            _owner = owner
        End Sub

        Default Public Overloads ReadOnly Property Item(name As String) As T
            Get
                For Each element As T In Me
                    If element.Name = name Then Return element
                Next
                Throw New ArgumentException("A chart element with the name '" & name & "' could not be found in the '" & GetType(T).Name & "' collection.")
            End Get
        End Property

        Protected Overrides Sub InsertItem(index As Integer, item As T)
            MyBase.InsertItem(index, item)
            _owner.Invalidate()
        End Sub

        Protected Overrides Sub ClearItems()
            MyBase.ClearItems()
            _owner.Invalidate()
        End Sub
    End Class

    Public Class ChartArea3DStyle
        Public Property Inclination As Integer = 30
        Public Property LightStyle As LightStyle = LightStyle.Simplistic
        Public Property IsRightAngleAxes As Boolean = True
        Public Property Perspective As Integer
        Public Property Rotation As Integer = 30
    End Class

    Public Class LabelStyle
        Public Property Format As String = ""
        Public Property Font As Font
        Public Property Enabled As Boolean = True
    End Class

    Public Class Grid
        Public Property LineDashStyle As ChartDashStyle = ChartDashStyle.Solid
    End Class

    ''' <summary>An axis of a chart area: Minimum and Maximum stay NaN (automatic, taken from the points) until set.</summary>
    Public Class Axis
        Public Property Interval As Double
        Public Property Minimum As Double = Double.NaN
        Public Property Maximum As Double = Double.NaN
        Public Property TitleFont As Font
        Public ReadOnly Property LabelStyle As New LabelStyle
        Public ReadOnly Property MajorGrid As New Grid
    End Class

    Public Class ChartArea
        Inherits ChartNamedElement

        Public ReadOnly Property Area3DStyle As New ChartArea3DStyle
        Public Property BackColor As Color = Color.Empty
        Public Property BackGradientStyle As GradientStyle
        Public Property BackHatchStyle As ChartHatchStyle
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Legend
        Inherits ChartNamedElement
    End Class

    Public Class Title
        Inherits ChartNamedElement

        Public Property Text As String = ""
        Public Property Font As Font
    End Class

End Namespace
