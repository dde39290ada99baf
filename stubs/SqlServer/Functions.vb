' The T-SQL functions, the + operator and the datetime ordering of the SQL Server stand-in, as
' SQLite functions and a collation (see SqlServer.vb). Dates are kept as text in one sortable
' form, Sortable; text in another form is read with the current culture, then the invariant one,
' then day-first.
Module Functions

    ''' <summary>
    ''' Register finds every SqliteFunction subclass in this assembly and registers it with SQLite,
    ''' so each function and the DT collation below becomes callable once Register has run. Each of
    ''' them reads dates through To_Date, which keeps the parse of each distinct text in Parsed.
    ''' </summary>
    Public Const Sortable = "yyyy-MM-dd HH:mm:ss.fff"
    ReadOnly Invariant As CultureInfo = CultureInfo.InvariantCulture
    ReadOnly Cultures As CultureInfo() = {CultureInfo.CurrentCulture, Invariant, New CultureInfo("en-GB")}
    ReadOnly Parsed As New Dictionary(Of String, DateTime?)

    Sub Register()
        For Each Function_Type In GetType(Functions).Assembly.GetTypes().Where(Function(T) T.IsSubclassOf(GetType(SqliteFunction)))
            SqliteFunction.RegisterFunction(Function_Type)
        Next
    End Sub

    ''' <summary>The date in a value: a DateTime, or text in any form the program writes; Nothing if none.</summary>
    Function To_Date(Value As Object) As DateTime?
        If TypeOf Value Is DateTime Then Return CDate(Value)
        Dim Text = TryCast(Value, String)
        If Text Is Nothing Then Return Nothing
        SyncLock Parsed
            Dim Result As DateTime? = Nothing
            If Parsed.TryGetValue(Text, Result) Then Return Result
            Dim D As DateTime
            If DateTime.TryParseExact(Text.Trim(), {Sortable, "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd HH:mm", "yyyy-MM-dd", "yyyy-MM-ddTHH:mm:ss.FFFFFFF"}, Invariant, DateTimeStyles.None, D) OrElse
               Cultures.Any(Function(C) DateTime.TryParse(Text, C, DateTimeStyles.AllowWhiteSpaces, D)) Then Result = D
            If Parsed.Count > 10000 Then Parsed.Clear()
            Parsed(Text) = Result
            Return Result
        End SyncLock
    End Function

    ''' <summary>A value as it is stored in a datetime column: dates in the sortable form (empty text is 1900-01-01, as in
    ''' SQL Server), other values unchanged.</summary>
    Function Store_Date(Value As Object) As Object
        Dim D = If(TypeOf Value Is String AndAlso CStr(Value).Trim() = "", New DateTime(1900, 1, 1), To_Date(Value))
        Return If(D.HasValue, D.Value.ToString(Sortable, Invariant), Value)
    End Function

    ''' <summary>A value as it is stored in a number column: empty text is 0 and True/False 1/0, as SQL Server reads them.</summary>
    Function Store_Number(Value As Object) As Object
        If Not TypeOf Value Is String Then Return Value
        Dim Text = CStr(Value).Trim().ToLowerInvariant()
        Return If(Text = "" OrElse Text = "false", 0L, If(Text = "true", 1L, To_Number(Value)))
    End Function

    Function Is_Number(Value As Object) As Boolean
        Return TypeOf Value Is Long OrElse TypeOf Value Is Double
    End Function

    Function To_Number(Value As Object) As Object
        If Is_Number(Value) OrElse Not TypeOf Value Is String Then Return Value
        Dim L As Long, D As Double
        If Long.TryParse(CStr(Value).Trim(), NumberStyles.Integer, Invariant, L) Then Return L
        If Double.TryParse(CStr(Value).Trim(), NumberStyles.Float, Invariant, D) Then Return D
        Return Value
    End Function

    Function To_Text(Value As Object) As String
        Return If(TypeOf Value Is Double, CDbl(Value).ToString("0.###############", Invariant), Convert.ToString(Value, Invariant))
    End Function

    ''' <summary>T-SQL's +: text joined to text, numbers added (text that reads as a number counts as one).</summary>
    Function Plus(A As Object, B As Object) As Object
        If Convert.IsDBNull(A) OrElse Convert.IsDBNull(B) Then Return DBNull.Value
        If TypeOf A Is String AndAlso TypeOf B Is String Then Return CStr(A) & CStr(B)
        Dim X = To_Number(A), Y = To_Number(B)
        ' Text that does not read as a number is joined to the other side here. SQL Server instead
        ' raises a conversion error when text such as 'a' meets an int under +.
        If Not Is_Number(X) OrElse Not Is_Number(Y) Then Return To_Text(A) & To_Text(B)
        If TypeOf X Is Long AndAlso TypeOf Y Is Long Then Return CLng(X) + CLng(Y)
        Return CDbl(X) + CDbl(Y)
    End Function

    ''' <summary>CAST and CONVERT to a type given as text such as "varchar(4)", with CONVERT's date style.</summary>
    Function Convert_To(Type_Name As String, Value As Object, Style As Object) As Object
        If Convert.IsDBNull(Value) Then Return Value
        Dim Base = Type_Name.Split("("c)(0).Trim()
        Select Case Base
            Case "int", "bigint", "smallint", "tinyint", "bit"
                ' Text such as "1.5" is read as a double and truncated to 1 here, and text that is
                ' no number comes back unchanged. SQL Server fails the conversion in both cases
                ' and only truncates when the source is already a float or decimal.
                Dim N = To_Number(Value)
                Return If(TypeOf N Is Double, CLng(Math.Truncate(CDbl(N))), N)
            Case "float", "real", "decimal", "numeric", "money"
                Dim N = To_Number(Value)
                Return If(TypeOf N Is Long, CDbl(N), N)
            Case "datetime", "smalldatetime", "datetime2"
                Return Store_Date(Value)
            Case "date"
                Dim D = To_Date(Value)
                Return If(D.HasValue, D.Value.Date.ToString(Sortable, Invariant), Value)
        End Select
        Dim Text = To_Text(Value)
        Dim Day = If(TypeOf Value Is String AndAlso Text.Length = Sortable.Length, To_Date(Value), Nothing)
        If Day.HasValue Then
            Dim Format As String = Nothing
            Select Case If(Convert.IsDBNull(Style), 0, CInt(Style))
                Case 101 : Format = "MM/dd/yyyy"
                Case 103 : Format = "dd/MM/yyyy"
                Case 105 : Format = "dd-MM-yyyy"
                Case 108 : Format = "HH:mm:ss"
                Case 112 : Format = "yyyyMMdd"
                Case 23 : Format = "yyyy-MM-dd"
                Case 120 : Format = "yyyy-MM-dd HH:mm:ss"
                Case 121 : Format = Sortable
                ' Styles 0 and 100 in SQL Server pad a one-digit day with a space, giving two
                ' spaces after the month name. The "d" format here writes the day with no padding.
                Case Else : Format = "MMM d yyyy h:mmtt"
            End Select
            Text = Day.Value.ToString(Format, Invariant)
        End If
        Dim Size As Integer
        ' With no length in the type name, such as a bare "varchar", the text is left whole here.
        ' SQL Server's CAST and CONVERT give varchar a length of 30 in that case.
        If Integer.TryParse(Type_Name.Split("("c, ")"c).ElementAtOrDefault(1), Size) AndAlso Text.Length > Size Then Text = Text.Substring(0, Size)
        Return Text
    End Function

    Function Part_Of(Part As String) As String
        Select Case Part.ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return "year"
            Case "qq", "q", "quarter" : Return "quarter"
            Case "mm", "m", "month" : Return "month"
            Case "dy", "y", "dayofyear" : Return "dayofyear"
            Case "wk", "ww", "week" : Return "week"
            Case "dw", "w", "weekday" : Return "weekday"
            Case "hh", "hour" : Return "hour"
            Case "mi", "n", "minute" : Return "minute"
            Case "ss", "s", "second" : Return "second"
            Case "ms", "millisecond" : Return "millisecond"
            Case Else : Return "day"
        End Select
    End Function

    Function Date_Part(Part As String, Value As Object) As Object
        Dim D = To_Date(Value)
        If Not D.HasValue Then Return DBNull.Value
        Dim V = D.Value
        Select Case Part_Of(Part)
            Case "year" : Return CLng(V.Year)
            Case "quarter" : Return CLng((V.Month + 2) \ 3)
            Case "month" : Return CLng(V.Month)
            Case "dayofyear" : Return CLng(V.DayOfYear)
            Case "week" : Return CLng((V.DayOfYear - 1 + New DateTime(V.Year, 1, 1).DayOfWeek) \ 7 + 1)
            Case "weekday" : Return CLng(V.DayOfWeek) + 1
            Case "hour" : Return CLng(V.Hour)
            Case "minute" : Return CLng(V.Minute)
            Case "second" : Return CLng(V.Second)
            Case "millisecond" : Return CLng(V.Millisecond)
            Case Else : Return CLng(V.Day)
        End Select
    End Function

    Function Date_Name(Part As String, Value As Object) As Object
        Dim D = To_Date(Value)
        If Not D.HasValue Then Return DBNull.Value
        Select Case Part_Of(Part)
            Case "month" : Return D.Value.ToString("MMMM", Invariant)
            Case "weekday" : Return D.Value.ToString("dddd", Invariant)
            Case Else : Return CStr(Date_Part(Part, Value))
        End Select
    End Function

    ''' <summary>DATEDIFF counts the boundaries of the part crossed between the two dates.</summary>
    Function Date_Diff(Part As String, From_Value As Object, To_Value As Object) As Object
        Dim A = To_Date(From_Value), B = To_Date(To_Value)
        If Not A.HasValue OrElse Not B.HasValue Then Return DBNull.Value
        Dim X = A.Value, Y = B.Value
        Select Case Part_Of(Part)
            Case "year" : Return CLng(Y.Year - X.Year)
            Case "quarter" : Return CLng(Y.Year * 4 + (Y.Month - 1) \ 3 - X.Year * 4 - (X.Month - 1) \ 3)
            Case "month" : Return CLng(Y.Year * 12 + Y.Month - X.Year * 12 - X.Month)
            Case "week" : Return CLng((Y.Date.AddDays(-Y.DayOfWeek) - X.Date.AddDays(-X.DayOfWeek)).TotalDays / 7)
            Case "hour" : Return Y.Ticks \ TimeSpan.TicksPerHour - X.Ticks \ TimeSpan.TicksPerHour
            Case "minute" : Return Y.Ticks \ TimeSpan.TicksPerMinute - X.Ticks \ TimeSpan.TicksPerMinute
            Case "second" : Return Y.Ticks \ TimeSpan.TicksPerSecond - X.Ticks \ TimeSpan.TicksPerSecond
            Case "millisecond" : Return Y.Ticks \ TimeSpan.TicksPerMillisecond - X.Ticks \ TimeSpan.TicksPerMillisecond
            Case Else : Return CLng((Y.Date - X.Date).TotalDays)
        End Select
    End Function

    Function Date_Add(Part As String, Amount As Object, Value As Object) As Object
        Dim D = To_Date(Value), N = To_Number(Amount)
        ' An amount that does not read as a number gives NULL here, where SQL Server's DATEADD
        ' raises a conversion error.
        If Not D.HasValue OrElse Not Is_Number(N) Then Return DBNull.Value
        Dim V = D.Value, K = CInt(Math.Truncate(CDbl(N)))
        Select Case Part_Of(Part)
            Case "year" : V = V.AddYears(K)
            Case "quarter" : V = V.AddMonths(3 * K)
            Case "month" : V = V.AddMonths(K)
            Case "week" : V = V.AddDays(7 * K)
            Case "hour" : V = V.AddHours(K)
            Case "minute" : V = V.AddMinutes(K)
            Case "second" : V = V.AddSeconds(K)
            Case "millisecond" : V = V.AddMilliseconds(K)
            Case Else : V = V.AddDays(K)
        End Select
        Return V.ToString(Sortable, Invariant)
    End Function

End Module

<SqliteFunction(Name:="tplus", Arguments:=2, FuncType:=FunctionType.Scalar)>
Class Plus_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Plus(Args(0), Args(1))
    End Function
End Class

<SqliteFunction(Name:="tdate", Arguments:=1, FuncType:=FunctionType.Scalar)>
Class Store_Date_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Store_Date(Args(0))
    End Function
End Class

<SqliteFunction(Name:="tnum", Arguments:=1, FuncType:=FunctionType.Scalar)>
Class Store_Number_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Store_Number(Args(0))
    End Function
End Class

<SqliteFunction(Name:="tconv", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Class Convert_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Convert_To(CStr(Args(0)), Args(1), If(Args.Length > 2, Args(2), DBNull.Value))
    End Function
End Class

<SqliteFunction(Name:="tlen", Arguments:=1, FuncType:=FunctionType.Scalar)>
Class Len_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return If(Convert.IsDBNull(Args(0)), Args(0), CObj(CLng(To_Text(Args(0)).TrimEnd(" "c).Length)))
    End Function
End Class

<SqliteFunction(Name:="datepart", Arguments:=2, FuncType:=FunctionType.Scalar)>
Class Date_Part_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Date_Part(CStr(Args(0)), Args(1))
    End Function
End Class

<SqliteFunction(Name:="datename", Arguments:=2, FuncType:=FunctionType.Scalar)>
Class Date_Name_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Date_Name(CStr(Args(0)), Args(1))
    End Function
End Class

<SqliteFunction(Name:="datediff", Arguments:=3, FuncType:=FunctionType.Scalar)>
Class Date_Diff_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Date_Diff(CStr(Args(0)), Args(1), Args(2))
    End Function
End Class

<SqliteFunction(Name:="dateadd", Arguments:=3, FuncType:=FunctionType.Scalar)>
Class Date_Add_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Date_Add(CStr(Args(0)), Args(1), Args(2))
    End Function
End Class

<SqliteFunction(Name:="year", Arguments:=1, FuncType:=FunctionType.Scalar)>
Class Year_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Date_Part("year", Args(0))
    End Function
End Class

<SqliteFunction(Name:="month", Arguments:=1, FuncType:=FunctionType.Scalar)>
Class Month_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Date_Part("month", Args(0))
    End Function
End Class

<SqliteFunction(Name:="day", Arguments:=1, FuncType:=FunctionType.Scalar)>
Class Day_Function
    Inherits SqliteFunction
    Public Overrides Function Invoke(Args As Object()) As Object
        Return Date_Part("day", Args(0))
    End Function
End Class

''' <summary>The collation of datetime columns: both sides read as dates, whatever their text form.</summary>
<SqliteFunction(Name:="DT", FuncType:=FunctionType.Collation)>
Class Date_Collation
    Inherits SqliteFunction
    Public Overrides Function Compare(X As String, Y As String) As Integer
        If X.Length = Sortable.Length AndAlso Y.Length = Sortable.Length AndAlso X(4) = "-"c AndAlso Y(4) = "-"c Then Return String.CompareOrdinal(X, Y)
        Dim A = To_Date(X), B = To_Date(Y)
        If A.HasValue AndAlso B.HasValue Then Return A.Value.CompareTo(B.Value)
        Return String.Compare(X, Y, StringComparison.OrdinalIgnoreCase)
    End Function
End Class
