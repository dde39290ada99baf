Imports System.Text.RegularExpressions

''' <summary>
''' The SQL Server stand-in through System.Data.SqlClient, on a table of the tests' own.
''' </summary>
Public Class SqlServerTests
    Implements IClassFixture(Of SqlServerFixture)

    ''' <summary>
    ''' Runs before each test: the table is dropped and made again, so every test starts empty and
    ''' with IDs counting from 1.
    ''' </summary>
    Public Sub New(Database As SqlServerFixture)
        Execute("drop table if exists Stub_Test")
        Execute("CREATE TABLE [dbo].[Stub_Test]([ID] [int] IDENTITY(1,1) NOT NULL, [Name] [nvarchar](50) NULL, [Amount] [decimal](18, 2) NULL, " &
                "[Qty] [int] NULL, [Entry_Date] [datetime] NULL, CONSTRAINT [PK_Stub_Test] PRIMARY KEY CLUSTERED ([ID] ASC)) ON [PRIMARY]")
    End Sub

    ''' <summary>A command on the program's connection string, its @variables given in the order they first appear.</summary>
    Private Shared Function Command(Sql As String, Values As Object()) As SqlCommand
        Dim Cmd As New SqlCommand(Sql, New SqlConnection(Configuration.ConfigurationManager.AppSettings.Get(0)))
        ' Each name is taken once, in order, and paired with the next value; with @Name used
        ' twice, one parameter serves both, and extra names or values are left out by Zip.
        For Each Name In Regex.Matches(Sql, "@\w+").Cast(Of Match)().Select(Function(M) M.Value).Distinct().Zip(Values, Function(N, V) New SqlParameter(N, V))
            Cmd.Parameters.Add(Name)
        Next
        ' Opened here, so the caller owns the connection and must dispose of it.
        Cmd.Connection.Open()
        Return Cmd
    End Function

    Private Shared Function Execute(Sql As String, ParamArray Values As Object()) As Object
        ' Disposing both the command and its connection closes the connection that Command opened.
        Using Cmd = Command(Sql, Values), Connection = Cmd.Connection
            Return Cmd.ExecuteScalar()
        End Using
    End Function

    Private Shared Function Fill(Sql As String, ParamArray Values As Object()) As DataTable
        Dim Table As New DataTable
        Using Cmd = Command(Sql, Values), Connection = Cmd.Connection
            ' Call is needed to use the new adapter in a statement of its own.
            Call New SqlDataAdapter(Cmd).Fill(Table)
        End Using
        Return Table
    End Function

    <Fact>
    Public Sub A_parameterised_insert_is_read_back_with_its_columns_types()
        ' 12.5D is passed as a Decimal, matching the decimal(18,2) column.
        Execute("insert into Stub_Test (Name, Amount, Qty, Entry_Date) values (@Name, @Amount, @Qty, @Entry_Date)", "Ring", 12.5D, 3, New DateTime(2024, 1, 5, 10, 30, 0))

        ' "RING" finds "Ring": the name comparison ignores case.
        Dim Table = Fill("select ID, Name, Amount, Qty, Entry_Date as [Date] from Stub_Test where Name = @Name", "RING")
        Assert.Equal({GetType(Integer), GetType(String), GetType(Decimal), GetType(Integer), GetType(DateTime)}, Table.Columns.Cast(Of DataColumn)().Select(Function(C) C.DataType))
        ' Amount comes back with the column's two decimals, 12.50.
        Assert.Equal({"Ring", "12.50", "3", "2024-01-05 10:30"}, {CStr(Table.Rows(0)("Name")), CDec(Table.Rows(0)("Amount")).ToString("0.00"), CStr(Table.Rows(0)("Qty")), CDate(Table.Rows(0)("Date")).ToString("yyyy-MM-dd HH:mm")})
    End Sub

    <Fact>
    Public Sub A_failing_statement_raises_SqlException_and_the_connection_goes_on()
        ' No values, as the statement has no parameters.
        Using Cmd = Command("select No_Such_Column from Stub_Test", {}), Connection = Cmd.Connection
            ' The error names the unknown column.
            Assert.Contains("No_Such_Column", Assert.Throws(Of SqlException)(Function() Cmd.ExecuteReader()).Message)
            ' The same open connection runs the next statement after the failure; the table is
            ' new, so the count is 0.
            Cmd.CommandText = "select count(*) from Stub_Test"
            Assert.Equal(0, Cmd.ExecuteScalar())
        End Using
    End Sub

    <Fact>
    Public Sub A_days_range_in_the_cultures_format_finds_that_days_rows_only()
        Dim Day = New DateTime(2024, 1, 13)
        ' The morning row's date is sent as text in the current culture's format, the night row's
        ' at 23:59 as a DateTime.
        Execute("insert into Stub_Test (Name, Entry_Date) values ('morning', @Date)", CStr(Day.AddHours(9)))
        Execute("insert into Stub_Test (Name, Entry_Date) values ('night', @Date)", Day.AddHours(23).AddMinutes(59))
        ' One minute before midnight of the 13th, written into the SQL as culture-formatted text.
        Execute("insert into Stub_Test (Name, Entry_Date) values ('day before', '" & CStr(Day.AddMinutes(-1)) & "')")
        ' Midnight of the 14th falls just past the range's 11:59:59 PM end.
        Execute("insert into Stub_Test (Name, Entry_Date) values ('day after', @Date)", Day.AddDays(1))

        ' Both bounds are built from the day's short date in the current culture with a time
        ' appended, so they cover 00:00:00 to 23:59:59 of the 13th.
        Dim Rows = Fill("select Name from Stub_Test where Entry_Date between @From + ' 00:00:00 AM' and @To + ' 11:59:59 PM' order by Entry_Date",
                        Day.ToShortDateString(), Day.ToShortDateString()).Rows
        Assert.Equal({"morning", "night"}, Rows.Cast(Of DataRow)().Select(Function(Row) CStr(Row("Name"))))
    End Sub

    <Fact>
    Public Sub A_datetime_copied_by_insert_select_is_stored_as_by_values()
        Dim Moment = New DateTime(2024, 1, 5, 10, 30, 0)
        Execute("insert into Stub_Test (Name, Entry_Date) values ('values', @Date)", Moment)
        ' The same moment is copied by insert-select, once as a DateTime and once as
        ' culture-formatted text.
        Execute("insert into Stub_Test (Name, Entry_Date) select 'parameter', @Date", Moment)
        Execute("insert into Stub_Test (Name, Entry_Date) select 'text', @Date", CStr(Moment))

        ' Both copies match the values row by the full datetime and by the dd/mm/yyyy text of
        ' style 103, giving 2.
        Assert.Equal(2, Execute("select count(*) from Stub_Test A, Stub_Test B where A.Name = 'values' and B.Name <> 'values' and A.Entry_Date = B.Entry_Date " &
                                "and convert(varchar(10), A.Entry_Date, 103) = convert(varchar(10), B.Entry_Date, 103)"))
    End Sub

    <Fact>
    Public Sub Plus_joins_strings_and_adds_numbers()
        ' Qty 2 and Amount 1.5 feed the sums checked below.
        Execute("insert into Stub_Test (Name, Qty, Amount) values (@Name, @Qty, @Amount)", "Gold", 2, 1.5D)

        ' '%' + 'OL' + '%' matches Gold, the case not counting; + joins the text and adds the
        ' numbers.
        Dim Row = Fill("select Name + ' ' + N'Ring' as Label, Qty + 3 as Total, Qty + Amount as Sum from Stub_Test where Name like '%' + @Part + '%'", "OL").Rows(0)
        Assert.Equal("Gold Ring", Row("Label"))
        ' Qty 2 plus 3.
        Assert.Equal(5, Row("Total"))
        ' Qty 2 plus Amount 1.5.
        Assert.Equal(3.5, CDbl(Row("Sum")))
    End Sub

    <Fact>
    Public Sub Scope_identity_gives_the_id_just_inserted()
        Dim First = Execute("insert into Stub_Test (Name) values (@Name); select SCOPE_IDENTITY()", "first")
        ' With no semicolon between the two statements, SCOPE_IDENTITY still gives the new row's
        ' ID.
        Dim Second = Execute("insert into Stub_Test (Name) values (@Name) select SCOPE_IDENTITY()", "second")

        ' Identity counts up by 1 from the first insert to the second.
        Assert.Equal(CInt(First) + 1, CInt(Second))
        Assert.Equal("second", Execute("select Name from Stub_Test where ID = @ID", Second))
    End Sub
End Class
