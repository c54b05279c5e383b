' Stands in for the Chart control of System.Windows.Forms.DataVisualization.Charting (the .NET Framework chart control).
' A renderer is not rebuilt: the control keeps its areas, legends, titles and series, binds series to its DataSource
' columns, and draws them plainly: the titles on top, the legend's series names on the right, and in the first area's
' plot each series' points as columns (or as a line for Line series) between its Y axis bounds, with the bounds and the
' points' text labels as axis text.
Imports System.Collections
Imports System.ComponentModel
Imports System.Data
Imports System.Drawing.Drawing2D

Namespace System.Windows.Forms.DataVisualization.Charting

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Private Shared ReadOnly Palette As Color() = {
            Color.FromArgb(&H41, &H8C, &HF0), Color.FromArgb(&HFC, &HB4, &H41), Color.FromArgb(&HE0, &H40, &HA),
            Color.FromArgb(&H5, &H64, &H92), Color.FromArgb(&HBF, &HBF, &HBF), Color.FromArgb(&H1A, &H3B, &H69)}

        Private _dataSource As Object
        Private _bound As Boolean

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or
                     ControlStyles.UserPaint Or ControlStyles.SupportsTransparentBackColor, True)
            BackColor = Color.White
            ChartAreas = New ChartNamedElementCollection(Of ChartArea)(Me)
            Legends = New ChartNamedElementCollection(Of Legend)(Me)
            Titles = New ChartNamedElementCollection(Of Title)(Me)
            Series = New ChartNamedElementCollection(Of Series)(Me)
        End Sub

        Public ReadOnly Property ChartAreas As ChartNamedElementCollection(Of ChartArea)
        Public ReadOnly Property Legends As ChartNamedElementCollection(Of Legend)
        Public ReadOnly Property Titles As ChartNamedElementCollection(Of Title)
        Public ReadOnly Property Series As ChartNamedElementCollection(Of Series)

        ''' <summary>A DataTable, DataView, DataSet (its first table) or list of rows; bound by DataBind, or when next drawn.</summary>
        Public Property DataSource As Object
            Get
                Return _dataSource
            End Get
            Set(value As Object)
                _dataSource = value
                _bound = False
                Invalidate()
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            Invalidate()
        End Sub

        ''' <summary>Refills the points of each series that names Y columns from the rows of DataSource.</summary>
        Public Sub DataBind()
            _bound = True
            If _dataSource Is Nothing Then Return
            Dim rows As IEnumerable
            If TypeOf _dataSource Is DataSet Then
                rows = DirectCast(_dataSource, DataSet).Tables(0).DefaultView
            ElseIf TypeOf _dataSource Is DataTable Then
                rows = DirectCast(_dataSource, DataTable).DefaultView
            Else
                rows = DirectCast(_dataSource, IEnumerable)
            End If
            For Each s As Series In Series
                If s.YValueMembers = "" Then Continue For
                Dim yNames As String() = s.YValueMembers.Split(","c)
                s.Points.Clear()
                Dim index As Integer = 0
                For Each row As Object In rows
                    Dim fields As PropertyDescriptorCollection = TypeDescriptor.GetProperties(row)
                    Dim ys(yNames.Length - 1) As Object
                    For i As Integer = 0 To yNames.Length - 1
                        ys(i) = fields.Find(yNames(i).Trim(), True).GetValue(row)
                    Next
                    index += 1
                    s.Points.AddXY(If(s.XValueMember = "", CObj(index), fields.Find(s.XValueMember, True).GetValue(row)), ys)
                Next
            Next
            Invalidate()
        End Sub

        ''' <summary>The axis bounds left automatic are worked out from the points each time the chart is drawn; this redraws it.</summary>
        Public Sub ResetAutoValues()
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If _dataSource IsNot Nothing AndAlso Not _bound Then DataBind()
            Dim g As Graphics = e.Graphics
            Dim plot As New RectangleF(4, 4, Width - 8, Height - 8)

            For Each t As Title In Titles
                Dim f As Font = If(t.Font, Font)
                Dim size As SizeF = g.MeasureString(t.Text, f)
                g.DrawString(t.Text, f, Brushes.Black, (Width - size.Width) / 2, plot.Top)
                plot.Y += size.Height
                plot.Height -= size.Height
            Next

            Dim legendNames As New HashSet(Of String)
            For Each l As Legend In Legends
                legendNames.Add(l.Name)
            Next
            Dim shown As New List(Of Series)
            For Each s As Series In Series
                If legendNames.Contains(s.Legend) OrElse (Legends.Count > 0 AndAlso s.Legend = "") Then shown.Add(s)
            Next
            If shown.Count > 0 Then
                Dim legendWidth As Single = 0
                For Each s As Series In shown
                    legendWidth = Math.Max(legendWidth, g.MeasureString(s.Name, Font).Width + 16)
                Next
                Dim y As Single = plot.Top
                For Each s As Series In shown
                    Using b As New SolidBrush(SeriesColor(s))
                        g.FillRectangle(b, plot.Right - legendWidth, y + 3, 10, 8)
                    End Using
                    g.DrawString(s.Name, Font, Brushes.Black, plot.Right - legendWidth + 14, y)
                    y += Font.Height
                Next
                plot.Width -= legendWidth + 4
            End If

            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)

            ' Y bounds: those set on the axis, else the points' range taken from zero.
            Dim yMin As Double = area.AxisY.Minimum, yMax As Double = area.AxisY.Maximum
            Dim lowest As Double = 0, highest As Double = 0
            Dim xLowest As Double = Double.MaxValue, xHighest As Double = Double.MinValue
            Dim indexed As Boolean = True, slots As Integer = 0
            For Each s As Series In Series
                slots = Math.Max(slots, s.Points.Count)
                For Each p As DataPoint In s.Points
                    If Not Double.IsNaN(p.YValues(0)) Then
                        lowest = Math.Min(lowest, p.YValues(0))
                        highest = Math.Max(highest, p.YValues(0))
                    End If
                    If p.XValue <> 0 Then indexed = False
                    xLowest = Math.Min(xLowest, p.XValue)
                    xHighest = Math.Max(xHighest, p.XValue)
                Next
            Next
            If Double.IsNaN(yMin) Then yMin = lowest
            If Double.IsNaN(yMax) Then yMax = highest
            If yMax <= yMin Then yMax = yMin + 1
            Dim xMin As Double = If(Double.IsNaN(area.AxisX.Minimum), xLowest, area.AxisX.Minimum)
            Dim xMax As Double = If(Double.IsNaN(area.AxisX.Maximum), xHighest, area.AxisX.Maximum)
            If xMax <= xMin Then xMax = xMin + 1

            Dim yFont As Font = If(area.AxisY.LabelStyle.Font, Font)
            Dim yTop As String = yMax.ToString(area.AxisY.LabelStyle.Format)
            Dim yBottom As String = yMin.ToString(area.AxisY.LabelStyle.Format)
            Dim yLabelWidth As Single = Math.Max(g.MeasureString(yTop, yFont).Width, g.MeasureString(yBottom, yFont).Width)
            Dim xFont As Font = If(area.AxisX.LabelStyle.Font, Font)
            plot = New RectangleF(plot.Left + yLabelWidth, plot.Top + yFont.Height / 2, plot.Width - yLabelWidth,
                                  plot.Height - yFont.Height / 2 - If(area.AxisX.LabelStyle.Enabled, xFont.Height, 0))
            If plot.Width < 2 OrElse plot.Height < 2 Then Return
            If area.BackColor <> Color.Empty Then
                Using b As New SolidBrush(area.BackColor)
                    g.FillRectangle(b, plot)
                End Using
            End If
            g.DrawString(yTop, yFont, Brushes.Black, plot.Left - yLabelWidth, plot.Top - yFont.Height / 2)
            g.DrawString(yBottom, yFont, Brushes.Black, plot.Left - yLabelWidth, plot.Bottom - yFont.Height / 2)
            g.DrawLine(Pens.Gray, plot.Left, plot.Top, plot.Left, plot.Bottom)
            g.DrawLine(Pens.Gray, plot.Left, plot.Bottom, plot.Right, plot.Bottom)

            Dim yOf = Function(v As Double) CSng(plot.Bottom - (Math.Min(Math.Max(v, yMin), yMax) - yMin) / (yMax - yMin) * plot.Height)
            Dim slotWidth As Single = plot.Width / Math.Max(slots, 1)
            Dim xOf = Function(p As DataPoint, i As Integer) If(indexed, plot.Left + (i + 0.5F) * slotWidth,
                                                                CSng(plot.Left + (p.XValue - xMin) / (xMax - xMin) * plot.Width))

            Dim columns As New List(Of Series)
            For Each s As Series In Series
                If s.ChartType = SeriesChartType.Column Then columns.Add(s)
            Next
            Dim barWidth As Single = Math.Max(slotWidth * 0.8F / Math.Max(columns.Count, 1), 1)
            Dim zero As Single = yOf(Math.Max(yMin, 0))
            g.SmoothingMode = SmoothingMode.AntiAlias
            For Each s As Series In Series
                Using b As New SolidBrush(SeriesColor(s)), pen As New Pen(SeriesColor(s), s.BorderWidth)
                    Dim line As New List(Of PointF)
                    For i As Integer = 0 To s.Points.Count - 1
                        Dim p As DataPoint = s.Points(i)
                        If Double.IsNaN(p.YValues(0)) Then Continue For
                        Dim x As Single = xOf(p, i), y As Single = yOf(p.YValues(0))
                        If s.ChartType = SeriesChartType.Column Then
                            Dim left As Single = x - barWidth * columns.Count / 2 + barWidth * columns.IndexOf(s)
                            g.FillRectangle(b, left, Math.Min(y, zero), barWidth, Math.Abs(zero - y))
                        Else
                            line.Add(New PointF(x, y))
                            g.FillEllipse(b, x - 2, y - 2, 4, 4)
                        End If
                    Next
                    If s.ChartType = SeriesChartType.Line AndAlso line.Count > 1 Then g.DrawLines(pen, line.ToArray())
                End Using
            Next

            ' X labels: the points' text labels, each under its slot where it does not overlap the one before.
            If area.AxisX.LabelStyle.Enabled AndAlso indexed Then
                Dim lastRight As Single = Single.MinValue
                For i As Integer = 0 To slots - 1
                    Dim label As String = ""
                    For Each s As Series In Series
                        If i < s.Points.Count AndAlso s.Points(i).AxisLabel <> "" Then label = s.Points(i).AxisLabel : Exit For
                    Next
                    Dim w As Single = g.MeasureString(label, xFont).Width
                    Dim left As Single = plot.Left + (i + 0.5F) * slotWidth - w / 2
                    If left < lastRight Then Continue For
                    g.DrawString(label, xFont, Brushes.Black, left, plot.Bottom + 1)
                    lastRight = left + w
                Next
            End If
        End Sub

        Private Function SeriesColor(s As Series) As Color
            If s.Color <> Color.Empty Then Return s.Color
            Return Palette(Math.Max(Series.IndexOf(s), 0) Mod Palette.Length)
        End Function
    End Class

End Namespace
