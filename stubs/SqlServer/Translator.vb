' The T-SQL of the SQL Server stand-in (see SqlServer.vb), translated to SQLite: the statements
' the program sends and the schema's CREATE TABLE. Names are quoted `name`; + goes to tplus,
' which joins text and adds numbers; values written to a datetime column (by VALUES, SELECT or
' SET) go through tdate, and those written to a number column through tnum.

''' <summary>One word (w), quoted name (q), string (s), number (n), @variable (p) or operator (o).</summary>
Public Class Token
    Public ReadOnly Kind As Char, Text As String, Up As String
    Sub New(Kind As Char, Text As String)
        Me.Kind = Kind : Me.Text = Text
        Up = If(Kind = "w"c OrElse Kind = "o"c, Text.ToUpperInvariant(), "")
    End Sub
End Class

''' <summary>One statement in SQLite's words, with what the TDS answer needs to know of it.</summary>
Public Class Statement
    Public Sql As String
    Public Command As Integer
    Public ReadOnly Params As New HashSet(Of String)
    Public Reset_Table As String
    Public Changes_Schema As Boolean
End Class

Public Class Translator

    Public Const Now_Sql = "strftime('%Y-%m-%d %H:%M:%f','now','localtime')"
    Shared ReadOnly Keywords As New HashSet(Of String)(("SELECT FROM WHERE AND OR NOT ON AS BETWEEN IN IS LIKE ESCAPE NULL ORDER GROUP BY HAVING UNION ALL " &
        "DISTINCT TOP INSERT INTO VALUES UPDATE SET DELETE JOIN INNER LEFT RIGHT OUTER CROSS FULL ASC DESC CASE WHEN THEN ELSE END " &
        "EXISTS COLLATE DEFAULT TABLE VIEW DROP CREATE IF PRIMARY KEY UNIQUE INDEX EXCEPT INTERSECT WITH ALTER ADD COLUMN").Split(" "c))
    Shared ReadOnly Function_Names As New HashSet(Of String)(("CAST CONVERT ISNULL LEN SUBSTRING CHARINDEX GETDATE SCOPE_IDENTITY LEFT RIGHT ROUND " &
        "DATEPART DATENAME DATEDIFF DATEADD YEAR MONTH DAY SUM COUNT MAX MIN AVG UPPER LOWER LTRIM RTRIM REPLACE ABS COALESCE TDATE TNUM").Split(" "c))
    Shared ReadOnly Date_Types As New HashSet(Of String)({"datetime", "date", "smalldatetime", "datetime2"})
    Shared ReadOnly Text_Types As New HashSet(Of String)({"char", "varchar", "nchar", "nvarchar", "text", "ntext", "sysname", "xml", "uniqueidentifier"})

    Private T As List(Of Token), P As Integer, Result As Statement

    Public Shared Function Tokenize(S As String) As List(Of Token)
        Dim R As New List(Of Token), I = 0
        While I < S.Length
            Dim C = S(I), J = I + 1, Nx = If(J < S.Length, S(J), ControlChars.NullChar)
            If Char.IsWhiteSpace(C) Then
            ElseIf C = "-"c AndAlso Nx = "-"c Then
                J = S.IndexOf(ControlChars.Lf, I) : If J < 0 Then J = S.Length
            ElseIf C = "/"c AndAlso Nx = "*"c Then
                J = S.IndexOf("*/", I + 2) : J = If(J < 0, S.Length, J + 2)
            ElseIf C = "'"c OrElse (Char.ToUpperInvariant(C) = "N"c AndAlso Nx = "'"c) Then
                If C <> "'"c Then J += 1
                Dim Sb As New StringBuilder
                ' A string with no closing quote runs to the end of the batch here without an
                ' error, unlike SQL Server, which rejects an unclosed quotation mark.
                While J < S.Length AndAlso (S(J) <> "'"c OrElse (J + 1 < S.Length AndAlso S(J + 1) = "'"c))
                    Sb.Append(S(J)) : J += If(S(J) = "'"c, 2, 1)
                End While
                R.Add(New Token("s"c, Sb.ToString())) : J += 1
            ElseIf C = "["c OrElse C = """"c Then
                ' A bracketed or double-quoted name ends at its first closing character, so a
                ' doubled ]] or "" inside it is not read as one escaped character, as SQL Server
                ' reads it.
                J = S.IndexOf(If(C = "["c, "]"c, """"c), J) : If J < 0 Then J = S.Length
                R.Add(New Token("q"c, S.Substring(I + 1, J - I - 1))) : J += 1
            ElseIf Char.IsDigit(C) OrElse (C = "."c AndAlso Char.IsDigit(Nx)) Then
                While J < S.Length AndAlso (Char.IsLetterOrDigit(S(J)) OrElse S(J) = "."c) : J += 1 : End While
                R.Add(New Token("n"c, S.Substring(I, J - I)))
            ElseIf C = "@"c OrElse C = "_"c OrElse C = "#"c OrElse Char.IsLetter(C) Then
                While J < S.Length AndAlso (Char.IsLetterOrDigit(S(J)) OrElse "_@#$".IndexOf(S(J)) >= 0) : J += 1 : End While
                R.Add(New Token(If(C = "@"c, "p"c, "w"c), S.Substring(I, J - I)))
            Else
                If "<>!".IndexOf(C) >= 0 AndAlso "=<>".IndexOf(Nx) >= 0 Then J += 1
                R.Add(New Token("o"c, S.Substring(I, J - I)))
            End If
            I = J
        End While
        Return R
    End Function

    ''' <summary>The statements of a batch: split at ; and where a new statement begins.</summary>
    Public Shared Function Split(S As String) As List(Of List(Of Token))
        Dim All As New List(Of List(Of Token)), Current As New List(Of Token), Depth = 0, Values = False
        For Each K In Tokenize(S)
            If K.Up = "(" Then Depth += 1
            If K.Up = ")" Then Depth -= 1
            Dim Last = If(Current.Count > 0, Current(Current.Count - 1).Up, "")
            Dim Starts = Depth = 0 AndAlso Current.Count > 0 AndAlso
                (K.Up = ";" OrElse {"INSERT", "TRUNCATE", "CREATE", "DROP", "ALTER"}.Contains(K.Up) OrElse
                 ((K.Up = "UPDATE" OrElse K.Up = "DELETE") AndAlso Last <> "ON") OrElse
                 (K.Up = "SELECT" AndAlso Not {"UNION", "ALL", "EXCEPT", "INTERSECT", "AS"}.Contains(Last) AndAlso (Current(0).Up <> "INSERT" OrElse Values)))
            If Starts Then All.Add(Current) : Current = New List(Of Token) : Values = False
            If K.Up = "VALUES" OrElse (K.Up = "SELECT" AndAlso Depth = 0) Then Values = True
            If K.Up <> ";" Then Current.Add(K)
        Next
        If Current.Count > 0 Then All.Add(Current)
        Return All
    End Function

    ''' <summary>One statement in SQLite's words. Stores holds, by table and column, the function that a value written
    ''' to the column goes through (tdate or tnum).</summary>
    Public Function Translate(Tokens As List(Of Token), Stores As Dictionary(Of String, Dictionary(Of String, String))) As Statement
        Dim Wrap As New List(Of Tuple(Of Integer, Integer, String))
        T = New List(Of Token)(Tokens) : P = 0 : Result = New Statement
        ' A table hint, WITH (TABLOCKX) and the like, after a table's name: SQLite takes none.
        For I = T.Count - 2 To 1 Step -1
            If T(I).Up = "WITH" AndAlso T(I + 1).Up = "(" AndAlso "wq".Contains(T(I - 1).Kind) Then T.RemoveRange(I, T.FindIndex(I, Function(K) K.Up = ")") - I + 1)
        Next
        Select Case T(0).Up
            Case "SELECT" : Result.Command = &HC1
            Case "INSERT"
                Result.Command = &HC3
                If T(1).Up <> "INTO" Then T.Insert(1, New Token("w"c, "INTO"))
                Dim I = 2, Table = Table_Name(I), Close = 0
                If I < T.Count AndAlso T(I).Up = "(" Then
                    Dim Columns = Items(I, Close).Select(Function(R) T(R(1) - 1).Text).ToList()
                    I = Close + 1
                    If I < T.Count AndAlso T(I).Up = "VALUES" Then
                        Do
                            I += 1
                            Dim Values = Items(I, Close)
                            For N = 0 To Math.Min(Values.Count, Columns.Count) - 1
                                Wrap.Add(Tuple.Create(Values(N)(0), Values(N)(1), Store_Function(Stores, Table, Columns(N))))
                            Next
                            I = Close + 1
                        Loop While I < T.Count AndAlso T(I).Up = ","
                    ElseIf I < T.Count AndAlso T(I).Up = "SELECT" Then
                        ' INSERT ... SELECT: the select goes in a WITH, whose columns c0, c1... go through the same functions.
                        Dim Names = String.Join(", ", Columns.Select(Function(C, N) "c" & N))
                        T.InsertRange(I, Tokenize("WITH Insert_Select (" & Names & ") AS ("))
                        For N = 0 To Columns.Count - 1 : Wrap.Add(Tuple.Create(T.Count + 2 + 2 * N, T.Count + 3 + 2 * N, Store_Function(Stores, Table, Columns(N)))) : Next
                        T.AddRange(Tokenize(") SELECT " & Names & " FROM Insert_Select"))
                    End If
                End If
            Case "UPDATE"
                Result.Command = &HC5
                Dim I = 1, Table = Table_Name(I), Depth = 0
                Dim Column As String = Nothing, Start = 0
                For I = I + 1 To T.Count
                    Dim U = If(I < T.Count, T(I).Up, "WHERE")
                    If U = "(" Then Depth += 1
                    If U = ")" Then Depth -= 1
                    If Depth > 0 Then Continue For
                    If U = "=" AndAlso Column Is Nothing Then
                        Column = T(I - 1).Text : Start = I + 1
                    ElseIf U = "," OrElse U = "WHERE" OrElse U = "FROM" Then
                        If Column IsNot Nothing Then Wrap.Add(Tuple.Create(Start, I, Store_Function(Stores, Table, Column)))
                        Column = Nothing
                        If U <> "," Then Exit For
                    End If
                Next
            Case "DELETE"
                Result.Command = &HC4
                If T(1).Up <> "FROM" Then T.Insert(1, New Token("w"c, "FROM"))
            Case "TRUNCATE"
                Dim I = 2
                Result.Reset_Table = Table_Name(I)
                Result.Sql = "DELETE FROM " & Quote(Result.Reset_Table)
                Return Result
            Case "CREATE"
                Result.Changes_Schema = True
                If T(1).Up = "TABLE" Then Result.Sql = Create_Table()
                ' A CREATE of anything other than a table or a view returns here with no SQL, so
                ' nothing is created, unlike SQL Server. This covers an index or a procedure, for
                ' example.
                If T(1).Up <> "VIEW" Then Return Result
            Case "DROP", "ALTER" : Result.Changes_Schema = True
            ' These give a statement with no SQL, so nothing runs for them, unlike SQL Server,
            ' where SET changes session options, USE changes the database and PRINT sends a
            ' message.
            Case "SET", "USE", "PRINT", "GO" : Return Result
        End Select
        For Each W In Wrap.Where(Function(X) X.Item3 IsNot Nothing).OrderByDescending(Function(X) X.Item1)
            T.Insert(W.Item2, New Token("o"c, ")"))
            T.Insert(W.Item1, New Token("o"c, "("))
            T.Insert(W.Item1, New Token("w"c, W.Item3))
        Next
        Result.Sql = Seq()
        If P < T.Count Then Throw New Exception("Incorrect syntax near '" & T(P).Text & "'.")
        Return Result
    End Function

    Private Function At(Word As String) As Boolean
        Return P < T.Count AndAlso T(P).Up = Word
    End Function

    Private Sub Expect(Word As String)
        If Not At(Word) Then Throw New Exception("Incorrect syntax near '" & If(P < T.Count, T(P).Text, Word) & "'.")
        P += 1
    End Sub

    Shared Function Quote(Name As String) As String
        Return "`" & Name.Replace("`", "``") & "`"
    End Function

    Shared Function Literal(Text As String) As String
        Return "'" & Text.Replace("'", "''") & "'"
    End Function

    Shared Function Store_Function(Stores As Dictionary(Of String, Dictionary(Of String, String)), Table As String, Column As String) As String
        Dim Columns As Dictionary(Of String, String) = Nothing, Name As String = Nothing
        Return If(Stores.TryGetValue(Table.ToLowerInvariant(), Columns) AndAlso Columns.TryGetValue(Column.ToLowerInvariant(), Name), Name, Nothing)
    End Function

    ''' <summary>The table named at I (dbo. and the like left out); I moves past it.</summary>
    Private Function Table_Name(ByRef I As Integer) As String
        While I + 1 < T.Count AndAlso T(I + 1).Up = "." : I += 2 : End While
        I += 1
        Return T(I - 1).Text
    End Function

    ''' <summary>The comma-separated items inside the parenthesis opened at Open, as token ranges.</summary>
    Private Function Items(Open As Integer, ByRef Close As Integer) As List(Of Integer())
        Dim R As New List(Of Integer()), Depth = 0, Start = Open + 1
        For I = Open To T.Count - 1
            If T(I).Up = "(" Then Depth += 1
            If T(I).Up = ")" Then Depth -= 1
            If (T(I).Up = "," AndAlso Depth = 1) OrElse Depth = 0 Then
                If I > Start Then R.Add({Start, I})
                Start = I + 1
            End If
            If Depth = 0 Then Close = I : Return R
        Next
        Throw New Exception("Incorrect syntax: a parenthesis is not closed.")
    End Function

    ''' <summary>Tokens from P up to a closing parenthesis, or Stop (a comma in a list, END in a CASE), of this level.</summary>
    Private Function Seq(Optional [Stop] As String = ")") As String
        Dim Sb As New StringBuilder, Limit As String = Nothing
        While P < T.Count AndAlso Not At(")") AndAlso Not At([Stop])
            Dim K = T(P)
            If K.Up = "SELECT" Then
                Sb.Append("SELECT ") : P += 1
                If At("DISTINCT") OrElse At("ALL") Then Sb.Append(T(P).Up & " ") : P += 1
                If At("TOP") Then
                    P += 1
                    Limit = Primary()
                End If
                Select_List(Sb)
            ElseIf K.Kind <> "w"c AndAlso K.Kind <> "o"c OrElse K.Up = "(" OrElse K.Up = "CASE" OrElse (K.Kind = "w"c AndAlso Not Keywords.Contains(K.Up)) OrElse
                   ((K.Up = "LEFT" OrElse K.Up = "RIGHT") AndAlso P + 1 < T.Count AndAlso T(P + 1).Up = "(") Then
                Sb.Append(Expr()).Append(" "c)
            Else
                Sb.Append(If(K.Kind = "w"c, K.Up, K.Text)).Append(" "c) : P += 1
            End If
        End While
        If Limit IsNot Nothing Then Sb.Append("LIMIT ").Append(Limit)
        Return Sb.ToString()
    End Function

    ''' <summary>The columns of a SELECT; one with no name of its own gets an empty name, as SQL Server gives it.</summary>
    Private Sub Select_List(Sb As StringBuilder)
        Do
            Dim Start = P, E = Expr(), Name As String = Nothing
            Dim Named = E.EndsWith("*") OrElse ((P - Start = 1 OrElse (P - Start = 3 AndAlso T(Start + 1).Up = ".")) AndAlso "wq".Contains(T(P - 1).Kind))
            If At("AS") Then
                P += 1 : Name = T(P).Text : P += 1
            ElseIf P < T.Count AndAlso ("qs".Contains(T(P).Kind) OrElse (T(P).Kind = "w"c AndAlso Not Keywords.Contains(T(P).Up))) Then
                Name = T(P).Text : P += 1
            End If
            Sb.Append(E)
            If Name IsNot Nothing OrElse Not Named Then Sb.Append(" AS ").Append(Quote(If(Name, "")))
            If Not At(",") Then Exit Do
            Sb.Append(", ") : P += 1
        Loop
        Sb.Append(" "c)
    End Sub

    Private Function Expr() As String
        Dim Acc = Term()
        While At("+") OrElse At("-")
            P += 1
            Acc = If(T(P - 1).Up = "+", "tplus(" & Acc & ", " & Term() & ")", Acc & " - " & Term())
        End While
        Return Acc
    End Function

    Private Function Term() As String
        Dim Acc = Unary()
        While At("*") OrElse At("/") OrElse At("%")
            P += 1
            Acc &= " " & T(P - 1).Text & " " & Unary()
        End While
        Return Acc
    End Function

    Private Function Unary() As String
        If At("-") OrElse At("+") OrElse At("~") Then P += 1 : Return T(P - 1).Text & Unary()
        Return Primary()
    End Function

    Private Function Primary() As String
        If P >= T.Count Then Throw New Exception("Incorrect syntax near the end of the statement.")
        Dim K = T(P)
        P += 1
        Select Case K.Kind
            Case "s"c : Return Literal(K.Text)
            Case "n"c : Return If(K.Text.StartsWith("0x", StringComparison.OrdinalIgnoreCase), "X'" & K.Text.Substring(2) & "'", K.Text)
            Case "p"c
                If K.Text.ToUpperInvariant() = "@@IDENTITY" Then Return "last_insert_rowid()"
                Result.Params.Add(K.Text.ToLowerInvariant())
                Return K.Text.ToLowerInvariant()
            Case "o"c
                If K.Up <> "(" Then Return K.Text
                Dim Inner = Seq()
                Expect(")")
                Return "(" & Inner & ")"
        End Select
        If K.Kind = "w"c AndAlso At("(") AndAlso Function_Names.Contains(K.Up) Then Return Call_Function(K.Up)
        If K.Up = "CASE" Then
            Dim Inner = Seq("END")
            Expect("END")
            Return "CASE " & Inner & "END"
        End If
        If K.Kind = "w"c AndAlso Keywords.Contains(K.Up) Then Return K.Up
        Dim Name = Quote(K.Text)
        If K.Text.ToLowerInvariant() = "dbo" AndAlso At(".") Then P += 1 : Name = Quote(T(P).Text) : P += 1
        While At(".")
            P += 2
            Name &= "." & If(T(P - 1).Text = "*", "*", Quote(T(P - 1).Text))
        End While
        Return Name
    End Function

    Private Function Type_Text() As String
        Dim S = T(P).Text.ToLowerInvariant()
        P += 1
        If At("(") Then
            While Not At(")") : S &= T(P).Text : P += 1 : End While
            S &= ")" : P += 1
        End If
        Return S
    End Function

    Private Function Call_Function(Name As String) As String
        P += 1
        Dim Args As New List(Of String)
        Select Case Name
            Case "CAST"
                Dim Value = Expr()
                Expect("AS")
                Dim Type_Name = Type_Text()
                Expect(")")
                Return "tconv('" & Type_Name & "', " & Value & ")"
            Case "CONVERT"
                Args.Add("'" & Type_Text() & "'") : Expect(",")
            Case "DATEPART", "DATENAME", "DATEDIFF", "DATEADD"
                Args.Add(Literal(T(P).Text)) : P += 1 : Expect(",")
        End Select
        While Not At(")")
            Args.Add(Seq(","))
            If At(",") Then P += 1
        End While
        Expect(")")
        Dim A = String.Join(", ", Args)
        Select Case Name
            Case "ISNULL" : Return "ifnull(" & A & ")"
            Case "LEN" : Return "tlen(" & A & ")"
            Case "SUBSTRING" : Return "substr(" & A & ")"
            ' A third argument, which is CHARINDEX's start position in SQL Server, is dropped
            ' here, so the search always begins at the first character.
            Case "CHARINDEX" : Return "instr(" & Args(1) & ", " & Args(0) & ")"
            Case "GETDATE" : Return Now_Sql
            Case "SCOPE_IDENTITY" : Return "last_insert_rowid()"
            Case "CONVERT" : Return "tconv(" & A & ")"
            Case "LEFT" : Return "substr(" & Args(0) & ", 1, " & Args(1) & ")"
            Case "RIGHT" : Return "substr(" & Args(0) & ", -(" & Args(1) & "))"
            ' ROUND's third argument, which makes SQL Server truncate instead of round, is dropped
            ' here.
            Case "ROUND" : Return "round(" & Args(0) & ", " & Args(1) & ")"
            Case Else : Return Name.ToLowerInvariant() & "(" & A & ")"
        End Select
    End Function

    ''' <summary>CREATE TABLE: each column keeps its T-SQL type as T_type_size (so the answer can give it back), text
    ''' compares without regard to case, datetime through the DT collation, IDENTITY becomes SQLite's AUTOINCREMENT.</summary>
    Private Function Create_Table() As String
        Dim I = 2, Name = Table_Name(I), Close = 0
        Dim Columns As New List(Of String), Keys As String = Nothing, Identity As String = Nothing
        For Each D In Items(I, Close)
            Dim S = D(0), E = D(1)
            If T(S).Up = "CONSTRAINT" Then S += 2
            If T(S).Up = "PRIMARY" OrElse T(S).Up = "UNIQUE" Then
                While T(S).Up <> "(" : S += 1 : End While
                Dim Names = String.Join(", ", Items(S, Close).Select(Function(R) Quote(T(R(0)).Text)))
                If T(D(0)).Up = "UNIQUE" OrElse T(D(0) + 2).Up = "UNIQUE" Then Columns.Add("UNIQUE (" & Names & ")") Else Keys = Names
                Continue For
            End If
            ' FOREIGN KEY and CHECK constraints are left out of the table here, so they are not
            ' enforced, unlike SQL Server.
            If T(S).Kind = "w"c AndAlso Keywords.Contains(T(S).Up) OrElse T(S).Up = "FOREIGN" OrElse T(S).Up = "CHECK" Then Continue For
            Dim Column = T(S).Text, Base = T(S + 1).Text.ToLowerInvariant(), Size = "", J = S + 2
            If J < E AndAlso T(J).Up = "(" Then
                J += 1
                While T(J).Up <> ")" : Size &= If(T(J).Up = ",", "", "_" & T(J).Text.ToLowerInvariant()) : J += 1 : End While
                J += 1
            End If
            Dim Def = Quote(Column) & " T_" & Base & Size & If(Date_Types.Contains(Base), " COLLATE DT", If(Text_Types.Contains(Base), " COLLATE NOCASE", ""))
            While J < E
                Select Case T(J).Up
                    Case "IDENTITY"
                        Identity = Quote(Column) : Def = Identity & " INTEGER PRIMARY KEY AUTOINCREMENT"
                        ' The seed and increment in IDENTITY(seed, increment) are skipped here, so
                        ' the IDs follow SQLite's AUTOINCREMENT and not the seed and step that SQL
                        ' Server would use.
                        If J + 1 < E AndAlso T(J + 1).Up = "(" Then Items(J + 1, J)
                    Case "NOT" : Def &= " NOT NULL" : J += 1
                    Case "PRIMARY" : If Identity <> Quote(Column) Then Def &= " PRIMARY KEY"
                        J += 1
                    Case "DEFAULT"
                        P = J + 1
                        Def &= " DEFAULT (" & Expr() & ")"
                        J = P - 1
                    Case "CONSTRAINT", "COLLATE" : J += 1
                End Select
                J += 1
            End While
            Columns.Add(Def)
        Next
        If Keys IsNot Nothing AndAlso Keys <> Identity Then Columns.Add(If(Identity Is Nothing, "PRIMARY KEY (", "UNIQUE (") & Keys & ")")
        Return "CREATE TABLE " & Quote(Name) & " (" & String.Join(", ", Columns) & ")"
    End Function

End Class
