' Stand-in for System.Windows.Forms.DataVisualization.Charting. Mono's own copy throws
' NotImplementedException as soon as a chart area or series is added, and no other build is
' served, so this small class library takes its place where the OS is not Windows. It holds only
' the members that SummaryBandMode calls. DataBind does the real binding; painting is plain text:
' each series' name and its bound values.
Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        StackedBar
        StackedColumn
    End Enum

    Public Class ChartArea
        Public Property Name As String
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    ''' <summary>One bound value: the text of the X column and the number of the Y column.</summary>
    Public Class DataPoint
        Public Property AxisLabel As String
        Public Property YValues As Double()
    End Class

    Public Class Series
        Private ReadOnly customProperties As New Dictionary(Of String, String)

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        Public Property Name As String
        Public Property ChartType As SeriesChartType
        Public Property XValueMember As String
        Public Property YValueMembers As String
        Public Property Label As String
        Public Property Color As Color
        Public ReadOnly Property Points As New List(Of DataPoint)

        Default Public Property Item(name As String) As String
            Get
                Dim value As String = Nothing
                customProperties.TryGetValue(name, value)
                Return value
            End Get
            Set(value As String)
                customProperties(name) = value
            End Set
        End Property
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Public Overloads Function Add(name As String) As Series
            Dim newSeries As New Series(name)
            Add(newSeries)
            Return newSeries
        End Function

        Default Public Overloads ReadOnly Property Item(name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

    Public Class Chart
        Inherits Control

        Public ReadOnly Property Series As New SeriesCollection
        Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
        Public ReadOnly Property Legends As New Collection(Of Legend)
        Public Property DataSource As Object

        ''' <summary>
        ''' One point per row of the data source's first table for each series, X from its
        ''' XValueMember column and Y from its YValueMembers column.
        ''' </summary>
        Public Sub DataBind()
            Dim table As DataTable = CType(DataSource, DataSet).Tables(0)
            For Each s As Series In Series
                s.Points.Clear()
                For Each row As DataRow In table.Rows
                    s.Points.Add(New DataPoint With {
                        .AxisLabel = row(s.XValueMember).ToString(),
                        .YValues = {Convert.ToDouble(row(s.YValueMembers))}})
                Next
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim lines As New List(Of String)
            For Each s As Series In Series
                lines.Add(s.Name & ": " & String.Join("  ", s.Points.Select(Function(p) p.AxisLabel & " " & p.YValues(0))))
            Next
            Using brush As New SolidBrush(ForeColor)
                e.Graphics.DrawString(String.Join(Environment.NewLine, lines), Font, brush, ClientRectangle)
            End Using
        End Sub
    End Class

End Namespace
