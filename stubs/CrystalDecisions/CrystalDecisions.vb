' A stand-in for the Crystal Reports report engine and viewer, written for this project: the real
' engine can't be had here. A report is known by its name (its .rpt file name); it holds the rows
' handed to SetDataSource. The viewer shows the name and the rows in a grid; PrintToPrinter writes
' the name, the printer and the rows as text to a new file in the folder named by the
' "Print Output Directory" appSetting. Nothing else of the engine is rebuilt.

Namespace [Shared]
    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace ReportSource
    Public Interface ICachedReport
        Property IsCacheable As Boolean
        Property ShareDBLogonInfo As Boolean
        Property CacheTimeOut As TimeSpan
        Function CreateReport() As CrystalReports.Engine.ReportDocument
        Function GetCustomizedCacheKey(request As [Shared].RequestContext) As String
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(5)
    End Class
End Namespace

Namespace CrystalReports.Engine
    Public Class PrintOptions
        Public Property PrinterName As String = ""
    End Class

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private _name As String = ""
        Public ReadOnly Property PrintOptions As New PrintOptions
        ''' <summary>The rows handed to SetDataSource, Nothing before.</summary>
        Public ReadOnly Property Data As DataTable

        Public Overridable Property ResourceName As String
            Get
                Return _name
            End Get
            Set(value As String)
                _name = value
            End Set
        End Property

        ''' <summary>The .rpt file need not exist: the report is known by its file name.</summary>
        Public Sub Load(filename As String)
            ResourceName = filename.Substring(filename.LastIndexOfAny({"/"c, "\"c}) + 1)
        End Sub

        ''' <summary>Takes a DataView, a DataTable or a DataSet (its first table that holds rows).</summary>
        Public Sub SetDataSource(dataSource As Object)
            If TypeOf dataSource Is DataView Then
                _Data = DirectCast(dataSource, DataView).ToTable()
            ElseIf TypeOf dataSource Is DataSet Then
                Dim tables = DirectCast(dataSource, DataSet).Tables
                _Data = Nothing
                For Each t As DataTable In tables
                    If t.Rows.Count > 0 Then _Data = t : Exit For
                Next
                If _Data Is Nothing AndAlso tables.Count > 0 Then _Data = tables(tables.Count - 1)
            Else
                _Data = DirectCast(dataSource, DataTable)
            End If
        End Sub

        Public Sub PrintToPrinter(nCopies As Integer, collated As Boolean, startPageN As Integer, endPageN As Integer)
            Dim folder = System.Configuration.ConfigurationManager.AppSettings("Print Output Directory")
            Directory.CreateDirectory(folder)
            Dim file = Path.Combine(folder, Path.GetFileNameWithoutExtension(ResourceName) & "_" & DateTime.Now.ToString("yyyyMMdd_HHmmss_fffffff") & ".txt")
            Using w As New StreamWriter(file)
                w.WriteLine("Report: " & ResourceName)
                w.WriteLine("Printer: " & PrintOptions.PrinterName)
                If Data IsNot Nothing Then
                    w.WriteLine(String.Join(vbTab, Data.Columns.Cast(Of DataColumn).Select(Function(c) c.ColumnName)))
                    For Each r As DataRow In Data.Rows
                        w.WriteLine(String.Join(vbTab, r.ItemArray.Select(Function(v) Convert.ToString(v))))
                    Next
                End If
            End Using
        End Sub

        Public Sub Close()
            _Data = Nothing
        End Sub
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class
End Namespace

Namespace Windows.Forms
    Public Enum ToolPanelViewType
        None
    End Enum

    ''' <summary>Shows the report's name and the rows of its data source in a grid.</summary>
    Public Class CrystalReportViewer
        Inherits UserControl

        Private ReadOnly _title As New Label With {.Dock = DockStyle.Top, .Height = 24, .Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold)}
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}
        Private _source As Object

        Public Property ActiveViewIndex As Integer
        Public Property ToolPanelView As ToolPanelViewType
        Public Property DisplayGroupTree As Boolean
        Public Property ToolPanelWidth As Integer

        Public Sub New()
            Controls.Add(_grid)
            Controls.Add(_title)
        End Sub

        Public Property ReportSource As Object
            Get
                Return _source
            End Get
            Set(value As Object)
                _source = value
                RefreshReport()
            End Set
        End Property

        Public Sub RefreshReport()
            Dim report = TryCast(_source, CrystalReports.Engine.ReportDocument)
            _title.Text = If(report Is Nothing, "", report.ResourceName)
            _grid.DataSource = If(report Is Nothing, Nothing, report.Data)
        End Sub
    End Class
End Namespace
