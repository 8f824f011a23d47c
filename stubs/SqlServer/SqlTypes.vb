' SQL Server stand-in: SQL Server column types, the conversions SQL Server makes into them, and the SQLite collation and function that carry them.
Imports System.Globalization
Imports System.Text.RegularExpressions

''' <summary>
''' Reads a column's declared SQL Server type into a ColType and converts values into that type,
''' raising SQL Server's error numbers as TSqlException. The TSQL_CV function runs that conversion
''' for SQLite and keeps the last error per thread. The TSQLCI collation supplies the text
''' comparison.
''' </summary>
Friend Enum WireKind
    Int
    Bit
    Float
    Dec
    DateTime
    NVarChar
End Enum

' A column's SQL Server type, read from its declared type ("nvarchar(50)", "decimal(18,2)", "int").
Friend Class ColType
    Public Kind As WireKind
    Public Size As Integer        ' bytes for int/float; characters for nvarchar (-1: max)
    Public Precision As Integer
    Public Scale As Integer
    Public BaseName As String

    Public Shared Function Parse(decl As String) As ColType
        Dim t As New ColType
        Dim s = If(decl, "").Trim().ToLowerInvariant()
        Dim args As String() = {}
        Dim p = s.IndexOf("("c)
        If p >= 0 Then
            args = s.Substring(p + 1).TrimEnd(")"c, " "c).Split(","c).Select(Function(a) a.Trim()).ToArray()
            s = s.Substring(0, p).Trim()
        End If
        If s.Contains(" ") Then s = s.Substring(0, s.IndexOf(" "c))
        t.BaseName = s
        Dim arg = Function(k As Integer, dflt As Integer) As Integer
                      Dim v As Integer
                      If k < args.Length AndAlso Integer.TryParse(args(k), v) Then Return v
                      If k < args.Length AndAlso args(k) = "max" Then Return -1
                      Return dflt
                  End Function
        Select Case s
            Case "int", "integer" : t.Kind = WireKind.Int : t.Size = 4 : t.BaseName = "int"
            Case "bigint" : t.Kind = WireKind.Int : t.Size = 8
            Case "smallint" : t.Kind = WireKind.Int : t.Size = 2
            Case "tinyint" : t.Kind = WireKind.Int : t.Size = 1
            Case "bit" : t.Kind = WireKind.Bit : t.Size = 1
            Case "float", "double"
                t.Kind = WireKind.Float : t.Size = If(arg(0, 53) <= 24, 4, 8)
            Case "real" : t.Kind = WireKind.Float : t.Size = 4
            Case "decimal", "numeric", "dec"
                t.Kind = WireKind.Dec : t.Precision = arg(0, 18) : t.Scale = arg(1, 0)
            Case "money" : t.Kind = WireKind.Dec : t.Precision = 19 : t.Scale = 4
            Case "smallmoney" : t.Kind = WireKind.Dec : t.Precision = 10 : t.Scale = 4
            Case "datetime", "smalldatetime", "date", "datetime2"
                t.Kind = WireKind.DateTime
            Case "text", "ntext", "xml"
                t.Kind = WireKind.NVarChar : t.Size = -1
            Case "char", "nchar", "varchar", "nvarchar", "sysname"
                t.Kind = WireKind.NVarChar : t.Size = arg(0, If(s = "sysname", 128, If(p >= 0, 4000, 1)))
            Case Else
                t.Kind = WireKind.NVarChar : t.Size = -1
        End Select
        Return t
    End Function

    Public Shared Function IsTextDecl(decl As String) As Boolean
        Return Parse(decl).Kind = WireKind.NVarChar
    End Function

    ' The value as this type holds it, or DBNull; throws what SQL Server raises when it cannot convert.
    Public Function Convert(v As Object, Optional reading As Boolean = False) As Object
        If v Is Nothing OrElse TypeOf v Is DBNull Then Return DBNull.Value
        Dim inv = CultureInfo.InvariantCulture
        Select Case Kind
            Case WireKind.NVarChar
                Dim s As String
                If TypeOf v Is Double Then
                    s = CDbl(v).ToString("R", inv)
                ElseIf TypeOf v Is Date Then
                    s = CDate(v).ToString("yyyy-MM-dd HH:mm:ss", inv)
                Else
                    s = System.Convert.ToString(v, inv)
                End If
                If Not reading AndAlso Size > 0 AndAlso s.Length > Size Then Throw New TSqlException(8152, "String or binary data would be truncated.")
                Return s
            Case WireKind.DateTime
                Return ToDate(v)
            Case WireKind.Bit
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If s = "" Then Return False
                    If String.Equals(s, "true", StringComparison.OrdinalIgnoreCase) Then Return True
                    If String.Equals(s, "false", StringComparison.OrdinalIgnoreCase) Then Return False
                    Dim d As Double
                    If Not Double.TryParse(s, NumberStyles.Float, inv, d) Then Throw New TSqlException(245, "Conversion failed when converting the nvarchar value '" & s & "' to data type bit.")
                    Return d <> 0
                End If
                Return System.Convert.ToDouble(v, inv) <> 0
            Case WireKind.Int
                Dim r As Long
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If s = "" Then Return 0L
                    If Not Long.TryParse(s, NumberStyles.AllowLeadingSign, inv, r) Then Throw New TSqlException(245, "Conversion failed when converting the nvarchar value '" & s & "' to data type " & BaseName & ".")
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Decimal OrElse TypeOf v Is Single Then
                    r = CLng(Math.Truncate(System.Convert.ToDecimal(v, inv)))
                ElseIf TypeOf v Is Date Then
                    ' SQL Server rounds a datetime cast to int to the nearest day, so an afternoon
                    ' time counts as the next day; this stub drops the time of day instead.
                    r = CLng((CDate(v).Date - New Date(1900, 1, 1)).TotalDays)
                Else
                    r = System.Convert.ToInt64(v, inv)
                End If
                Dim lim = If(Size = 8, Long.MaxValue, If(Size = 4, CLng(Integer.MaxValue), If(Size = 2, 32767L, 255L)))
                If Not reading AndAlso (r > lim OrElse r < If(Size = 1, 0L, -lim - 1)) Then Throw New TSqlException(8115, "Arithmetic overflow error converting expression to data type " & BaseName & ".")
                Return r
            Case WireKind.Float
                If TypeOf v Is String Then
                    Dim s = CStr(v).Trim()
                    If s = "" Then Return 0.0
                    Dim d As Double
                    If Not Double.TryParse(s, NumberStyles.Float, inv, d) Then Throw New TSqlException(8114, "Error converting data type nvarchar to float.")
                    Return d
                End If
                Return System.Convert.ToDouble(v, inv)
            Case Else
                Dim d As Decimal
                If TypeOf v Is String Then
                    If Not Decimal.TryParse(CStr(v).Trim(), NumberStyles.Float, inv, d) Then Throw New TSqlException(8114, "Error converting data type nvarchar to numeric.")
                ElseIf TypeOf v Is Double OrElse TypeOf v Is Single Then
                    Dim dbl = System.Convert.ToDouble(v, inv)
                    If Double.IsNaN(dbl) OrElse Math.Abs(dbl) > 7.9E+28 Then Throw New TSqlException(8115, "Arithmetic overflow error converting float to data type numeric.")
                    d = CDec(dbl)
                Else
                    d = System.Convert.ToDecimal(v, inv)
                End If
                d = Math.Round(d, Math.Min(Scale, 28), MidpointRounding.AwayFromZero)
                If Not reading AndAlso Precision - Scale < 29 AndAlso Math.Abs(d) >= CDec(Math.Pow(10, Precision - Scale)) Then Throw New TSqlException(8115, "Arithmetic overflow error converting nvarchar to data type numeric.")
                Return d
        End Select
    End Function

    ' The value as SQLite stores it in a column of this type.
    Public Function ToStored(v As Object) As Object
        Dim c = Convert(v)
        If TypeOf c Is Date Then Return CDate(c).ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture)
        If TypeOf c Is Boolean Then Return If(CBool(c), 1L, 0L)
        If TypeOf c Is Decimal Then Return System.Convert.ToDouble(c)
        Return c
    End Function

    Private Shared ReadOnly British As CultureInfo = CultureInfo.GetCultureInfo("en-GB")

    ' Text read day-first (dd/MM/yyyy), as a British-English login reads it; ISO text as ISO.
    Public Shared Function ToDate(v As Object) As Date
        If TypeOf v Is Date Then Return CDate(v)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim()
            If s = "" Then Return New Date(1900, 1, 1)
            Dim d As Date
            ' With a British login, SQL Server reads dashed yyyy-MM-dd text as year-day-month for
            ' datetime and smalldatetime, though not for date or datetime2; this stub reads it
            ' year-month-day for all four.
            Dim iso = Regex.Match(s, "^(\d{4})-?(\d{2})-?(\d{2})(?:[T ](\d{1,2}):(\d{2})(?::(\d{2})(?:\.(\d{1,7}))?)?)?$")
            If iso.Success Then
                Try
                    d = New Date(CInt(iso.Groups(1).Value), CInt(iso.Groups(2).Value), CInt(iso.Groups(3).Value))
                    If iso.Groups(4).Success Then d = d.AddHours(CInt(iso.Groups(4).Value)).AddMinutes(CInt(iso.Groups(5).Value))
                    If iso.Groups(6).Success Then d = d.AddSeconds(CInt(iso.Groups(6).Value))
                    If iso.Groups(7).Success Then d = d.AddMilliseconds(CDbl("0." & iso.Groups(7).Value) * 1000)
                    Return d
                Catch ex As ArgumentOutOfRangeException
                End Try
            ElseIf Date.TryParse(s, British, DateTimeStyles.AllowWhiteSpaces, d) Then
                Return d
            End If
            Throw New TSqlException(241, "Conversion failed when converting date and/or time from character string.")
        End If
        If TypeOf v Is Long OrElse TypeOf v Is Integer OrElse TypeOf v Is Double OrElse TypeOf v Is Decimal Then
            ' SQL Server converts numbers to datetime as days from the start of 1900 but refuses
            ' them for date and datetime2; this stub converts them for every date kind.
            Return New Date(1900, 1, 1).AddDays(System.Convert.ToDouble(v))
        End If
        Throw New TSqlException(206, "Operand type clash: " & v.GetType().Name & " is incompatible with datetime")
    End Function
End Class

' TSQL_CV(value, 'type'): the value converted as SQL Server converts it into a column of that type.
<SqliteFunction(Name:="TSQL_CV", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class TSqlConvertFunction
    Inherits SqliteFunction

    ' The last conversion error on this thread, so that its SQL Server number reaches the client.
    <ThreadStatic> Friend Shared LastError As TSqlException

    Public Overrides Function Invoke(args As Object()) As Object
        Try
            Return ColType.Parse(CStr(args(1))).ToStored(args(0))
        Catch ex As TSqlException
            LastError = ex
            Throw
        End Try
    End Function
End Class

' SQL Server's default collation: text compares without regard to case or trailing spaces.
<SqliteFunction(Name:="TSQLCI", FuncType:=FunctionType.Collation)>
Public Class TSqlCollation
    Inherits SqliteFunction

    Public Overrides Function Compare(param1 As String, param2 As String) As Integer
        ' SQL Server's case-insensitive collations order text by linguistic rules; this ordinal
        ' comparison orders by code point, so punctuation and accented letters can sort
        ' differently.
        Return String.Compare(param1.TrimEnd(" "c), param2.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function
End Class
