' A stand-in for SQL Server, written for this project as a test and development replacement: SQL
' Server can't be had here. Started as
'   mono SqlServer.exe <port> <dataFolder> [Catalog=path/to/schema.sql ...]
' it keeps one SQLite file per catalog in <dataFolder> (<Catalog>.db), makes a missing one from its
' schema script (statements split by GO lines or ;), prints "listening on 127.0.0.1:<port>" and
' answers System.Data.SqlClient on that port in TDS 7.4 (no encryption, any user and password):
' SQL batches and sp_executesql calls, whose T-SQL Translator.vb turns into SQLite's. Results come
' back with the column types SQL Server would give: those the schema declared, else as the values
' show. A failing statement answers an error, which the client raises as a SqlException.
Imports System.Net
Imports System.Net.Sockets

''' <summary>
''' Runs every statement from every connection under one lock, one at a time, whereas SQL Server
''' runs statements from different connections at once. Each accepted connection gets its own
''' background thread.
''' </summary>
Module Program

    Public Data_Folder As String
    ''' <summary>Every statement runs under this lock, one at a time; SQLite then never finds a file busy.</summary>
    Public ReadOnly Database_Lock As New Object
    ReadOnly Stores_Of As New Dictionary(Of String, Dictionary(Of String, Dictionary(Of String, String)))

    Function Main(args As String()) As Integer
        If args.Length < 2 Then Console.Error.WriteLine("usage: SqlServer.exe <port> <dataFolder> [Catalog=schema.sql ...]") : Return 2
        Data_Folder = Path.GetFullPath(args(1))
        Directory.CreateDirectory(Data_Folder)
        Functions.Register()
        For Each Pair In args.Skip(2)
            Dim Catalog = Pair.Substring(0, Pair.IndexOf("="c)), File_Name = Catalog_File(Catalog)
            If File.Exists(File_Name) Then Continue For
            Try
                File.Delete(File_Name & ".new")
                Using Db = Open(File_Name & ".new")
                    For Each Batch In Text.RegularExpressions.Regex.Split(File.ReadAllText(Pair.Substring(Catalog.Length + 1)), "^\s*GO\s*$", Text.RegularExpressions.RegexOptions.Multiline Or Text.RegularExpressions.RegexOptions.IgnoreCase)
                        For Each Tokens In Translator.Split(Batch)
                            Dim S = New Translator().Translate(Tokens, Stores(Db))
                            If S.Sql IsNot Nothing Then Run(Db, S.Sql)
                            If S.Changes_Schema Then Forget_Schema(Db)
                        Next
                    Next
                End Using
                File.Move(File_Name & ".new", File_Name)
            Catch Ex As Exception
                Console.Error.WriteLine("schema of " & Catalog & ": " & Ex.Message)
                File.Delete(File_Name & ".new")
                Return 1
            End Try
        Next
        Dim Listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        Listener.Start()
        Console.WriteLine("listening on 127.0.0.1:" & args(0))
        Do
            Dim Client = Listener.AcceptTcpClient()
            Dim Worker As New Threading.Thread(Sub() Call New Session(Client).Run()) With {.IsBackground = True}
            Worker.Start()
        Loop
    End Function

    Function Catalog_File(Catalog As String) As String
        Return Path.Combine(Data_Folder, Catalog & ".db")
    End Function

    Function Open(File_Name As String) As SqliteConnection
        Dim Db As New SqliteConnection("Data Source=" & File_Name)
        Db.Open()
        Return Db
    End Function

    Sub Run(Db As SqliteConnection, Sql As String)
        Using Command As New SqliteCommand(Sql, Db)
            Command.ExecuteNonQuery()
        End Using
    End Sub

    Sub Forget_Schema(Db As SqliteConnection)
        Stores_Of.Remove(Db.ConnectionString)
    End Sub

    ''' <summary>By table and column, the function a value written to a datetime or number column goes through, read
    ''' from the types that the catalog's tables were made with.</summary>
    Function Stores(Db As SqliteConnection) As Dictionary(Of String, Dictionary(Of String, String))
        Dim Result As Dictionary(Of String, Dictionary(Of String, String)) = Nothing
        If Stores_Of.TryGetValue(Db.ConnectionString, Result) Then Return Result
        Result = New Dictionary(Of String, Dictionary(Of String, String))
        Using Command As New SqliteCommand("SELECT lower(m.name), lower(c.name), c.type FROM sqlite_master m, pragma_table_info(m.name) c WHERE m.type = 'table'", Db),
              Reader = Command.ExecuteReader()
            While Reader.Read()
                Dim Type = Reader.GetString(2).ToLowerInvariant().Split("_"c), Base = If(Type(0) = "t", Type.ElementAtOrDefault(1), "")
                Dim Name = If({"datetime", "date", "smalldatetime", "datetime2"}.Contains(Base), "tdate",
                              If({"int", "bigint", "smallint", "tinyint", "float", "real", "bit", "decimal", "numeric", "money", "smallmoney"}.Contains(Base), "tnum", Nothing))
                If Name Is Nothing Then Continue While
                If Not Result.ContainsKey(Reader.GetString(0)) Then Result(Reader.GetString(0)) = New Dictionary(Of String, String)
                Result(Reader.GetString(0))(Reader.GetString(1)) = Name
            End While
        End Using
        Stores_Of(Db.ConnectionString) = Result
        Return Result
    End Function

End Module

''' <summary>A result column: its name, and its TDS type as one of int, bigint, float, decimal, bit, datetime, nvarchar,
''' nvarcharmax and varbinary (with Size: 1, 2, 4, 8 for int; 4, 8 for float; precision and scale for decimal).</summary>
Class Column
    Public Name As String, Kind As String, Size As Integer = 8, Scale As Integer
End Class

''' <summary>One client connection: reads its TDS messages and answers each.</summary>
Class Session

    Shared ReadOnly Ansi As Encoding = Encoding.GetEncoding(1252)
    Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34}
    ReadOnly Client As TcpClient, Net As NetworkStream
    ReadOnly Buffer As New MemoryStream, W As New BinaryWriter(Buffer, Encoding.Unicode)
    Dim Packet_Size As Integer = 4096, Db As SqliteConnection

    Sub New(Client As TcpClient)
        Me.Client = Client : Net = Client.GetStream()
    End Sub

    Sub Run()
        Try
            Do
                Dim Type As Byte, Status As Byte, Message = Read_Message(Type, Status)
                If Message Is Nothing Then Exit Do
                ' On a reset-connection request this only sends the reset ENVCHANGE and keeps the
                ' same SQLite connection with its state, whereas SQL Server drops the session's
                ' temporary tables and SET options before running the request.
                If (Status And &H8) <> 0 Then Env_Change(18, New Byte() {}, New Byte() {})
                Select Case Type
                    Case &H12 : Pre_Login()
                    Case &H10 : Login(Message)
                    Case 1 : Execute(Encoding.Unicode.GetString(Message, BitConverter.ToInt32(Message, 0), Message.Length - BitConverter.ToInt32(Message, 0)), New Dictionary(Of String, Object), False)
                    Case 3 : Call_Procedure(Message)
                    Case Else : Done(&HFD, If(Type = 6, &H20, 0), 0, 0)
                End Select
                Send()
            Loop
        Catch Ex As Exception
            If Not TypeOf Ex Is IOException Then Console.Error.WriteLine("connection closed: " & Ex.ToString())
        Finally
            Client.Close()
            If Db IsNot Nothing Then Db.Dispose()
        End Try
    End Sub

    Private Function Read_Exact(Count As Integer) As Byte()
        Dim Data(Count - 1) As Byte, Got = 0
        While Got < Count
            Dim N = Net.Read(Data, Got, Count - Got)
            If N = 0 Then Return Nothing
            Got += N
        End While
        Return Data
    End Function

    ''' <summary>A whole message, its packets joined; Nothing once the client has gone.</summary>
    Private Function Read_Message(ByRef Type As Byte, ByRef Status As Byte) As Byte()
        Dim Message As New MemoryStream, Header As Byte()
        Do
            Header = Read_Exact(8)
            If Header Is Nothing Then Return Nothing
            If Message.Length = 0 Then Type = Header(0) : Status = Header(1)
            Dim Data = Read_Exact(Header(2) * 256 + Header(3) - 8)
            If Data Is Nothing Then Return Nothing
            Message.Write(Data, 0, Data.Length)
        Loop Until (Header(1) And 1) = 1
        Return Message.ToArray()
    End Function

    ''' <summary>Sends what was written to Buffer as a reply, in packets of the agreed size.</summary>
    Private Sub Send()
        W.Flush()
        Dim Data = Buffer.ToArray(), Position = 0, Id = 1
        If Data.Length = 0 Then Return
        Buffer.SetLength(0)
        Do
            Dim N = Math.Min(Packet_Size - 8, Data.Length - Position)
            ' Header and body go in one write: a second small write would wait for the client's
            ' delayed acknowledgement.
            Dim Packet(N + 7) As Byte
            Array.Copy(New Byte() {4, CByte(If(Position + N = Data.Length, 1, 0)), CByte((N + 8) >> 8), CByte((N + 8) And 255), 0, 0, CByte(Id And 255), 0}, Packet, 8)
            Array.Copy(Data, Position, Packet, 8, N)
            Net.Write(Packet, 0, N + 8)
            Position += N : Id += 1
        Loop While Position < Data.Length
    End Sub

    Private Sub B_Varchar(Text As String)
        W.Write(CByte(Text.Length)) : W.Write(Encoding.Unicode.GetBytes(Text))
    End Sub

    Private Sub Pre_Login()
        ' VERSION, ENCRYPTION (2: not supported), INSTOPT and MARS (both 0), each as token, offset and length.
        Dim Options = {New Byte() {0, 15, 0, 7, &HD0, 0, 0}, New Byte() {1, 2}, New Byte() {2, 0}, New Byte() {4, 0}}
        Dim Offset = Options.Length * 5 + 1
        For Each O In Options
            W.Write(New Byte() {O(0), CByte(Offset >> 8), CByte(Offset And 255), 0, CByte(O.Length - 1)})
            Offset += O.Length - 1
        Next
        W.Write(CByte(&HFF))
        For Each O In Options : W.Write(O, 1, O.Length - 1) : Next
    End Sub

    Private Sub Login(Message As Byte())
        Dim Catalog = Encoding.Unicode.GetString(Message, BitConverter.ToUInt16(Message, 68), BitConverter.ToUInt16(Message, 70) * 2)
        If Catalog = "" Then Catalog = "master"
        ' A catalog with no file is opened as a new empty SQLite database, whereas SQL Server
        ' refuses a login to a database that does not exist.
        Db = Open(Catalog_File(Catalog))
        Env_Change(1, Catalog, "master")
        Env_Change(7, Collation, New Byte() {})
        Env_Change(2, "us_english", "")
        Const Name = "SqlServer stand-in"
        W.Write(CByte(&HAD)) : W.Write(CUShort(10 + Name.Length * 2)) : W.Write(CByte(1)) : W.Write(New Byte() {&H74, 0, 0, 4})
        B_Varchar(Name) : W.Write(New Byte() {15, 0, 7, &HD0})
        Dim Size = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(Message, 8)))
        Env_Change(4, CStr(Size), CStr(Packet_Size))
        Done(&HFD, 0, 0, 0)
        Send()
        Packet_Size = Size
    End Sub

    Private Sub Env_Change(Type As Byte, New_Value As Object, Old_Value As Object)
        Dim Values = {New_Value, Old_Value}.Select(Function(V) If(TypeOf V Is String, Encoding.Unicode.GetBytes(CStr(V)), CType(V, Byte()))).ToArray()
        Dim Text = TypeOf New_Value Is String
        W.Write(CByte(&HE3)) : W.Write(CUShort(3 + Values(0).Length + Values(1).Length)) : W.Write(Type)
        For Each V In Values : W.Write(CByte(If(Text, V.Length \ 2, V.Length))) : W.Write(V) : Next
    End Sub

    Private Sub Done(Token As Byte, Status As Integer, Command As Integer, Count As Long)
        W.Write(Token) : W.Write(CUShort(Status)) : W.Write(CUShort(Command)) : W.Write(Count)
    End Sub

    Private Sub Error_Token(Message As String)
        Const Server = "SqlServer"
        W.Write(CByte(&HAA)) : W.Write(CUShort(14 + 2 * (Message.Length + Server.Length)))
        W.Write(50000) : W.Write(CByte(1)) : W.Write(CByte(16))
        W.Write(CUShort(Message.Length)) : W.Write(Encoding.Unicode.GetBytes(Message))
        B_Varchar(Server) : B_Varchar("") : W.Write(1)
    End Sub

    ''' <summary>An RPC: sp_executesql, whose first parameter is the statement text and the rest its variables.</summary>
    Private Sub Call_Procedure(Message As Byte())
        Dim R As New BinaryReader(New MemoryStream(Message))
        R.BaseStream.Position = BitConverter.ToInt32(Message, 0)
        Dim Name_Length = R.ReadUInt16()
        Dim Procedure = If(Name_Length = &HFFFF, "#" & R.ReadUInt16(), Encoding.Unicode.GetString(R.ReadBytes(Name_Length * 2)))
        R.ReadUInt16()
        Dim Values As New List(Of KeyValuePair(Of String, Object))
        While R.BaseStream.Position < Message.Length AndAlso R.PeekChar() < &H80
            Dim Name = Encoding.Unicode.GetString(R.ReadBytes(R.ReadByte() * 2)).ToLowerInvariant()
            R.ReadByte()
            Values.Add(New KeyValuePair(Of String, Object)(Name, Read_Value(R)))
        End While
        If Procedure = "#10" OrElse Procedure.ToLowerInvariant().EndsWith("sp_executesql") Then
            Execute(CStr(Values(0).Value), Values.Skip(2).ToDictionary(Function(V) V.Key, Function(V) V.Value), True)
        Else
            ' Only sp_executesql is run. Any other procedure gets this not-found error, even one
            ' the schema script created, where SQL Server would run it.
            Error_Token("Could not find stored procedure '" & Procedure & "'.")
            Done(&HFE, 2, 0, 0)
        End If
    End Sub

    Private Shared Function Read_Plp(R As BinaryReader) As Byte()
        If R.ReadUInt64() = &HFFFFFFFFFFFFFFFFUL Then Return Nothing
        Dim Data As New MemoryStream
        Do
            Dim N = R.ReadInt32()
            If N = 0 Then Return Data.ToArray()
            Data.Write(R.ReadBytes(N), 0, N)
        Loop
    End Function

    Private Shared Function Unsigned(Data As Byte()) As Long
        Dim V = 0L
        For I = Data.Length - 1 To 0 Step -1 : V = V * 256 + Data(I) : Next
        Return V
    End Function

    ''' <summary>A parameter's TYPE_INFO and value, as Long, Double, Decimal, DateTime, String or Byte(); Nothing for NULL.</summary>
    Private Shared Function Read_Value(R As BinaryReader) As Object
        Dim Type = R.ReadByte(), N As Integer
        Select Case Type
            Case &H30, &H32 : Return CLng(R.ReadByte())
            Case &H34 : Return CLng(R.ReadInt16())
            Case &H38 : Return CLng(R.ReadInt32())
            Case &H7F : Return R.ReadInt64()
            Case &H3B : Return CDbl(R.ReadSingle())
            Case &H3E : Return R.ReadDouble()
            Case &H26, &H68, &H6D, &H6E, &H6F, &H24
                R.ReadByte() : N = R.ReadByte()
                If N = 0 Then Return Nothing
                Select Case Type
                    Case &H26 : Return If(N = 1, CLng(R.ReadByte()), If(N = 2, CLng(R.ReadInt16()), If(N = 4, CLng(R.ReadInt32()), R.ReadInt64())))
                    Case &H68 : Return CLng(If(R.ReadByte() = 0, 0, 1))
                    Case &H6D : Return If(N = 4, CDbl(R.ReadSingle()), R.ReadDouble())
                    Case &H6E : Return If(N = 4, R.ReadInt32(), (CLng(R.ReadInt32()) << 32) + R.ReadUInt32()) / 10000D
                    Case &H6F : Return If(N = 4, New DateTime(1900, 1, 1).AddDays(R.ReadUInt16()).AddMinutes(R.ReadUInt16()),
                                          New DateTime(1900, 1, 1).AddDays(R.ReadInt32()).AddTicks(CLng(R.ReadUInt32()) * 100000 \ 3))
                    ' A uniqueidentifier parameter reaches SQLite as its text form, and such
                    ' columns come back as nvarchar, where SQL Server stores and returns
                    ' uniqueidentifier values.
                    Case Else : Return New Guid(R.ReadBytes(16)).ToString()
                End Select
            Case &H6A, &H6C
                R.ReadBytes(2)
                Dim Scale = R.ReadByte()
                N = R.ReadByte()
                If N = 0 Then Return Nothing
                Dim Positive = R.ReadByte() = 1, Bits(15) As Byte
                R.ReadBytes(N - 1).CopyTo(Bits, 0)
                Return New Decimal(BitConverter.ToInt32(Bits, 0), BitConverter.ToInt32(Bits, 4), BitConverter.ToInt32(Bits, 8), Not Positive, Scale)
            Case &H28, &H29, &H2A, &H2B
                Dim Scale = If(Type = &H28, 0, R.ReadByte())
                N = R.ReadByte()
                If N = 0 Then Return Nothing
                Dim Data = R.ReadBytes(N), Time_Length = If(Type = &H28, 0, If(Scale <= 2, 3, If(Scale <= 4, 4, 5)))
                Dim Time = Unsigned(Data.Take(Time_Length).ToArray()) * CLng(10 ^ (7 - Scale))
                If Type = &H29 Then Return New TimeSpan(Time).ToString()
                Return New DateTime(1, 1, 1).AddDays(Unsigned(Data.Skip(Time_Length).Take(3).ToArray())).AddTicks(Time)
            Case &HA7, &HAF, &HE7, &HEF, &HA5, &HAD, &H22, &H23, &H63
                Dim Data As Byte()
                If Type = &H22 OrElse Type = &H23 OrElse Type = &H63 Then
                    R.ReadInt32()
                    If Type <> &H22 Then R.ReadBytes(5)
                    N = R.ReadInt32()
                    Data = If(N = -1, Nothing, R.ReadBytes(N))
                Else
                    Dim Max = R.ReadUInt16()
                    If Type <> &HA5 AndAlso Type <> &HAD Then R.ReadBytes(5)
                    If Max = &HFFFF Then
                        Data = Read_Plp(R)
                    Else
                        N = R.ReadUInt16()
                        Data = If(N = &HFFFF, Nothing, R.ReadBytes(N))
                    End If
                End If
                If Data Is Nothing OrElse Type = &HA5 OrElse Type = &HAD OrElse Type = &H22 Then Return Data
                Return If(Type = &HE7 OrElse Type = &HEF OrElse Type = &H63, Encoding.Unicode, Ansi).GetString(Data)
        End Select
        Throw New NotSupportedException("parameter type 0x" & Hex(Type))
    End Function

    ''' <summary>Runs each statement of a batch and writes its answer: rows, or the count of rows changed, or an error, which
    ''' ends the batch. In an RPC the statements end in DONEINPROC, and the call in a return status and DONEPROC.</summary>
    Private Sub Execute(Sql As String, Values As Dictionary(Of String, Object), In_Procedure As Boolean)
        Dim Done_Token As Byte = If(In_Procedure, &HFF, &HFD), Failed = False, S As Statement = Nothing
        SyncLock Database_Lock
            Try
                For Each Tokens In Translator.Split(Sql)
                    S = New Translator().Translate(Tokens, Stores(Db))
                    If S.Sql Is Nothing Then Continue For
                    Using Command As New SqliteCommand(S.Sql, Db)
                        For Each Name In S.Params
                            If Not Values.ContainsKey(Name) Then Throw New Exception("Must declare the scalar variable """ & Name & """.")
                            Dim V = Values(Name)
                            If TypeOf V Is DateTime Then V = CDate(V).ToString(Sortable, CultureInfo.InvariantCulture)
                            If TypeOf V Is Decimal Then V = CDbl(V)
                            Command.Parameters.AddWithValue(Name, If(V, DBNull.Value))
                        Next
                        Using Reader = Command.ExecuteReader()
                            If Reader.FieldCount > 0 Then
                                Done(Done_Token, &H11, &HC1, Write_Rows(Reader))
                            ElseIf S.Command <> 0 Then
                                Done(Done_Token, &H11, S.Command, Reader.RecordsAffected)
                            End If
                        End Using
                    End Using
                    If S.Reset_Table IsNot Nothing Then Program.Run(Db, "DELETE FROM sqlite_sequence WHERE name = " & Translator.Literal(S.Reset_Table))
                    If S.Changes_Schema Then Forget_Schema(Db)
                Next
            Catch Ex As Exception
                ' The first failing statement ends the batch. In SQL Server a statement-level
                ' error, such as a constraint violation, lets the rest of the batch run unless
                ' XACT_ABORT is on.
                Dim Message = Text.RegularExpressions.Regex.Replace(Ex.Message, "^SQLite error\s*|\s+", " ").Trim()
                Console.Error.WriteLine(Message & ": " & If(S Is Nothing, Sql, S.Sql))
                Error_Token(Message)
                Failed = True
            End Try
        End SyncLock
        If In_Procedure Then W.Write(CByte(&H79)) : W.Write(If(Failed, -6, 0))
        Done(If(In_Procedure, &HFE, &HFD), If(Failed, 2, 0), 0, 0)
    End Sub

    ''' <summary>COLMETADATA and a ROW for each row; returns the count of rows.</summary>
    Private Function Write_Rows(Reader As SqliteDataReader) As Long
        Dim Names = Enumerable.Range(0, Reader.FieldCount).Select(Function(I) Reader.GetName(I)).ToList()
        Dim Types = Enumerable.Range(0, Reader.FieldCount).Select(Function(I) If(Reader.GetDataTypeName(I), "")).ToList()
        Dim Rows As New List(Of Object())
        While Reader.Read()
            Dim Row(Reader.FieldCount - 1) As Object
            Reader.GetValues(Row)
            Rows.Add(Row)
        End While
        Dim Columns = Enumerable.Range(0, Names.Count).Select(Function(I) Column_Of(Names(I), Types(I), Rows.Select(Function(Row) Row(I)))).ToList()
        W.Write(CByte(&H81)) : W.Write(CUShort(Columns.Count))
        For Each C In Columns
            W.Write(0) : W.Write(CUShort(1))
            Select Case C.Kind
                Case "int", "bigint" : W.Write(New Byte() {&H26, CByte(C.Size)})
                Case "float" : W.Write(New Byte() {&H6D, CByte(C.Size)})
                Case "decimal" : W.Write(New Byte() {&H6A, 17, CByte(C.Size), CByte(C.Scale)})
                Case "bit" : W.Write(New Byte() {&H68, 1})
                Case "datetime" : W.Write(New Byte() {&H6F, 8})
                Case "varbinary" : W.Write(New Byte() {&HA5, &HFF, &HFF})
                Case Else : W.Write(CByte(&HE7)) : W.Write(CUShort(If(C.Kind = "nvarchar", 8000, &HFFFF))) : W.Write(Collation)
            End Select
            B_Varchar(C.Name)
        Next
        For Each Row In Rows
            W.Write(CByte(&HD1))
            For I = 0 To Columns.Count - 1
                Write_Value(Columns(I), Row(I))
            Next
        Next
        Return Rows.Count
    End Function

    ''' <summary>The type of a result column: that of the table column it comes from, else what its values hold.</summary>
    Private Shared Function Column_Of(Name As String, Declared As String, Values As IEnumerable(Of Object)) As Column
        Dim C As New Column With {.Name = Name}
        Dim Parts = Declared.ToLowerInvariant().Split("_"c)
        Select Case If(Declared = "INTEGER", "int", If(Parts(0) = "t" AndAlso Parts.Length > 1, Parts(1), ""))
            Case "int" : C.Kind = "int" : C.Size = 4
            Case "smallint" : C.Kind = "int" : C.Size = 2
            Case "tinyint" : C.Kind = "int" : C.Size = 1
            Case "bigint" : C.Kind = "bigint"
            Case "float" : C.Kind = "float"
            Case "real" : C.Kind = "float" : C.Size = 4
            Case "decimal", "numeric"
                C.Kind = "decimal" : C.Size = If(Parts.Length > 2, CInt(Parts(2)), 18) : C.Scale = If(Parts.Length > 3, CInt(Parts(3)), 0)
            Case "money", "smallmoney" : C.Kind = "decimal" : C.Size = 19 : C.Scale = 4
            Case "bit" : C.Kind = "bit"
            ' Date, smalldatetime and datetime2 columns all go out as datetime, rounded to 1/300
            ' second. SQL Server sends each with its own type and precision.
            Case "datetime", "date", "smalldatetime", "datetime2" : C.Kind = "datetime"
            Case "binary", "varbinary", "image", "timestamp", "rowversion" : C.Kind = "varbinary"
            Case "text", "ntext", "xml" : C.Kind = "nvarcharmax"
            Case ""
                Dim Present = Values.Where(Function(V) Not Convert.IsDBNull(V)).ToList()
                If Present.Any(Function(V) TypeOf V Is Byte()) Then
                    C.Kind = "varbinary"
                ElseIf Present.Any(Function(V) TypeOf V Is String) Then
                    C.Kind = If(Present.All(Function(V) TypeOf V Is String AndAlso CStr(V).Length = Sortable.Length AndAlso To_Date(V).HasValue), "datetime", "nvarchar")
                ElseIf Present.Any(Function(V) TypeOf V Is Double) Then
                    C.Kind = "float"
                Else
                    C.Kind = If(Present.All(Function(V) CLng(V) >= Integer.MinValue AndAlso CLng(V) <= Integer.MaxValue), "int", "bigint") : C.Size = If(C.Kind = "int", 4, 8)
                End If
            Case Else : C.Kind = If(Parts.Length > 2 AndAlso Parts(2) = "max", "nvarcharmax", "nvarchar")
        End Select
        If C.Kind = "nvarchar" AndAlso Values.Any(Function(V) TypeOf V Is String AndAlso CStr(V).Length > 4000) Then C.Kind = "nvarcharmax"
        Return C
    End Function

    Private Sub Write_Value(C As Column, V As Object)
        If Not Convert.IsDBNull(V) Then
            Select Case C.Kind
                Case "int", "bigint", "bit"
                    V = To_Number(V)
                    If Is_Number(V) Then
                        Dim L = If(TypeOf V Is Long, CLng(V), CLng(Math.Round(CDbl(V))))
                        Select Case If(C.Kind = "bit", 0, C.Size)
                            Case 0 : W.Write(CByte(1)) : W.Write(CByte(If(L = 0, 0, 1)))
                            Case 1 : W.Write(CByte(1)) : W.Write(CByte(L))
                            Case 2 : W.Write(CByte(2)) : W.Write(CShort(L))
                            Case 4 : W.Write(CByte(4)) : W.Write(CInt(L))
                            Case Else : W.Write(CByte(8)) : W.Write(L)
                        End Select
                        Return
                    End If
                Case "float"
                    V = To_Number(V)
                    If Is_Number(V) Then
                        W.Write(CByte(C.Size))
                        If C.Size = 4 Then W.Write(CSng(V)) Else W.Write(CDbl(V))
                        Return
                    End If
                Case "decimal"
                    V = To_Number(V)
                    If Is_Number(V) Then
                        Dim D = Math.Round(CDec(V), C.Scale, MidpointRounding.AwayFromZero)
                        Dim Bits = Decimal.GetBits(Decimal.Truncate(Math.Abs(D) * CDec(10 ^ C.Scale)))
                        W.Write(CByte(17)) : W.Write(CByte(If(D < 0, 0, 1))) : W.Write(Bits(0)) : W.Write(Bits(1)) : W.Write(Bits(2)) : W.Write(0)
                        Return
                    End If
                Case "datetime"
                    Dim D = To_Date(V)
                    If D.HasValue Then
                        Dim Days = (D.Value.Date - New DateTime(1900, 1, 1)).Days, Ticks = CLng(Math.Round(D.Value.TimeOfDay.Ticks * 3 / 100000.0))
                        If Ticks >= 25920000 Then Ticks -= 25920000 : Days += 1
                        W.Write(CByte(8)) : W.Write(Days) : W.Write(CUInt(Ticks))
                        Return
                    End If
                Case Else
                    Dim Data = If(TypeOf V Is Byte(), CType(V, Byte()), Encoding.Unicode.GetBytes(To_Text(V)))
                    If C.Kind = "nvarchar" Then
                        W.Write(CUShort(Data.Length))
                    Else
                        W.Write(CULng(Data.Length))
                        If Data.Length > 0 Then W.Write(Data.Length)
                    End If
                    W.Write(Data)
                    If C.Kind <> "nvarchar" Then W.Write(0)
                    Return
            End Select
        End If
        Select Case C.Kind
            Case "nvarchar" : W.Write(&HFFFFUS)
            Case "nvarcharmax", "varbinary" : W.Write(&HFFFFFFFFFFFFFFFFUL)
            Case Else : W.Write(CByte(0))
        End Select
    End Sub

End Class
