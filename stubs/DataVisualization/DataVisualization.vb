' A stand-in for the Windows Forms chart control (System.Windows.Forms.DataVisualization), written
' for this project: Mono does not implement it and no served package brings it. It holds only what
' the program calls: chart areas, legends and series by name, which DataBind fills from the X and
' Y columns of the bound table. The drawing is handed to ZedGraph, a served chart library: each
' series is drawn as columns, or as a smooth filled line for SplineArea, over the X values as
' labels, with each value shown when the series asks and the series' names in the legend. Nothing
' else of the real control is rebuilt.

Public Enum SeriesChartType
    Column
    SplineArea
End Enum

Public Class ChartArea
    Public Property Name As String
End Class

Public Class Legend
    Public Property Name As String
End Class

Public Class Series
    Public Property Name As String
    Public Property ChartArea As String
    Public Property Legend As String
    Public Property XValueMember As String
    Public Property YValueMembers As String
    Public Property ChartType As SeriesChartType = SeriesChartType.Column
    Public Property IsValueShownAsLabel As Boolean
    Public Property Color As Color

    ''' <summary>The points that DataBind read: the X value's text and the Y value, Nothing for an empty cell.</summary>
    Friend ReadOnly Points As New List(Of KeyValuePair(Of String, Double?))

    Public Sub New()
    End Sub

    Public Sub New(Name As String)
        Me.Name = Name
    End Sub
End Class

Public Class SeriesCollection
    Inherits Collection(Of Series)

    Private ReadOnly Owner As Chart

    Friend Sub New(Owner As Chart)
        Me.Owner = Owner
    End Sub

    Public Overloads Function Add(Name As String) As Series
        Add = New Series(Name)
        Add(Add)
    End Function

    Default Public Overloads ReadOnly Property Item(Name As String) As Series
        Get
            Return Me.First(Function(S) S.Name = Name)
        End Get
    End Property

    ''' <summary>Series taken off the chart are no longer drawn.</summary>
    Protected Overrides Sub ClearItems()
        MyBase.ClearItems()
        Owner.Draw()
    End Sub
End Class

Public Class Chart
    Inherits ZedGraphControl
    Implements Global.System.ComponentModel.ISupportInitialize

    Public ReadOnly Property ChartAreas As New Collection(Of ChartArea)
    Public ReadOnly Property Legends As New Collection(Of Legend)
    Public ReadOnly Property Series As SeriesCollection
    Public Property DataSource As Object

    Public Sub New()
        Series = New SeriesCollection(Me)
        ' Only what the series bring is drawn: no titles of the chart or its axes.
        GraphPane.Title.IsVisible = False
        GraphPane.XAxis.Title.IsVisible = False
        GraphPane.YAxis.Title.IsVisible = False
        GraphPane.XAxis.Type = AxisType.Text
    End Sub

    Public Sub BeginInit() Implements Global.System.ComponentModel.ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements Global.System.ComponentModel.ISupportInitialize.EndInit
    End Sub

    ''' <summary>Reads each series' points from its X and Y columns in the rows of the bound table, then draws them.</summary>
    Public Sub DataBind()
        Dim Rows = CType(DataSource, DataTable).Rows.Cast(Of DataRow)()
        For Each S In Series
            S.Points.Clear()
            For Each Row In Rows
                Dim Y = Row(S.YValueMembers)
                S.Points.Add(New KeyValuePair(Of String, Double?)(Convert.ToString(Row(S.XValueMember)),
                    If(TypeOf Y Is DBNull, New Double?, Convert.ToDouble(Y, Globalization.CultureInfo.InvariantCulture))))
            Next
        Next
        Draw()
    End Sub

    Friend Sub Draw()
        Dim Pane = GraphPane
        Pane.CurveList.Clear()
        Pane.GraphObjList.Clear()
        ' The X values are text: each series' points stand one after another, the Nth of every
        ' series at the Nth place along the axis, labelled by the first series that has one there.
        Pane.XAxis.Scale.TextLabels = Enumerable.Range(0, Series.Select(Function(S) S.Points.Count).DefaultIfEmpty().Max()).
            Select(Function(i) Series.First(Function(S) S.Points.Count > i).Points(i).Key).ToArray()
        Pane.Legend.IsVisible = Legends.Count > 0
        For Each S In Series
            Dim Points As New PointPairList
            For i = 0 To S.Points.Count - 1
                Points.Add(i + 1, If(S.Points(i).Value, PointPair.Missing))
            Next
            If S.ChartType = SeriesChartType.Column Then
                Pane.AddBar(S.Name, Points, S.Color).Bar.Fill = New Fill(S.Color)
            Else
                With Pane.AddCurve(S.Name, Points, S.Color, SymbolType.None).Line
                    .IsSmooth = True
                    .Fill = New Fill(S.Color)
                End With
            End If
        Next
        Pane.AxisChange()
        ' ZedGraph labels every bar, bar series after bar series; the labels of series that ask
        ' for none, and of empty points, are taken off again.
        BarItem.CreateBarLabels(Pane, False, "#,0.##")
        Dim Bar_Labels = Series.Where(Function(S) S.ChartType = SeriesChartType.Column).
            SelectMany(Function(S) S.Points.Select(Function(P) S.IsValueShownAsLabel AndAlso P.Value.HasValue)).ToList()
        For i = Bar_Labels.Count - 1 To 0 Step -1
            If Not Bar_Labels(i) Then Pane.GraphObjList.RemoveAt(i)
        Next
        For Each S In Series.Where(Function(Line) Line.ChartType <> SeriesChartType.Column AndAlso Line.IsValueShownAsLabel)
            For i = 0 To S.Points.Count - 1
                Dim Y = S.Points(i).Value
                If Not Y.HasValue Then Continue For
                Dim Label As New TextObj(Y.Value.ToString("#,0.##"), i + 1, Y.Value, CoordType.AxisXYScale, AlignH.Center, AlignV.Bottom)
                Label.FontSpec.Border.IsVisible = False
                Label.FontSpec.Fill.IsVisible = False
                Pane.GraphObjList.Add(Label)
            Next
        Next
        Invalidate()
    End Sub
End Class
