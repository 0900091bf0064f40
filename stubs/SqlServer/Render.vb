' Stand-in for SQL Server: turns a parsed T-SQL query into SQLite text, and the T-SQL functions SQLite calls back.
Imports System.Globalization
Imports System.Reflection
Imports System.Text.RegularExpressions
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports Mono.Data.Sqlite

''' <summary>Renders a fragment from its own tokens, replacing the children that SQLite writes differently.</summary>
Public Class Render
    Private ReadOnly S As Session
    Public ReadOnly Skip As New HashSet(Of Integer)     ' token indexes left out (SELECT ... INTO name)
    Public Hints As List(Of String)                     ' type hints of the outermost select list
    Private Shared ReadOnly KidProps As New Concurrent.ConcurrentDictionary(Of Type, PropertyInfo())

    Public Sub New(s As Session)
        Me.S = s
    End Sub

    Public Function R(f As TSqlFragment) As String
        If f Is Nothing Then Return ""
        Select Case True
            Case TypeOf f Is Identifier : Return Id(DirectCast(f, Identifier))
            Case TypeOf f Is SchemaObjectName : Return Obj(DirectCast(f, SchemaObjectName))
            Case TypeOf f Is VariableReference : Return Lit(S.GetVar(DirectCast(f, VariableReference).Name))
            Case TypeOf f Is GlobalVariableExpression : Return Lit(S.GlobalVar(DirectCast(f, GlobalVariableExpression).Name))
            ' An ISO date string literal is rewritten to the stored datetime text even where no
            ' date is meant, so SELECT '2020-01-01' yields '2020-01-01 00:00:00.000', whereas SQL
            ' Server returns the string as written.
            Case TypeOf f Is StringLiteral : Return Lit(Conv.NormDateText(DirectCast(f, StringLiteral).Value))
            Case TypeOf f Is MoneyLiteral : Return DirectCast(f, Literal).Value.Replace("$", "")
            Case TypeOf f Is BinaryLiteral : Return "X'" & DirectCast(f, Literal).Value.Substring(2) & "'"
            Case TypeOf f Is ColumnReferenceExpression : Return Col(DirectCast(f, ColumnReferenceExpression))
            Case TypeOf f Is QuerySpecification : Return Query(DirectCast(f, QuerySpecification))
            Case TypeOf f Is TopRowFilter : Return ""
            Case TypeOf f Is SelectScalarExpression
                Dim e = DirectCast(f, SelectScalarExpression)
                If e.ColumnName IsNot Nothing Then Return R(e.Expression) & " AS [" & e.ColumnName.Value & "]"
                If TypeOf e.Expression Is ColumnReferenceExpression Then Return R(e.Expression)
                Return R(e.Expression) & " AS [~" & e.FirstTokenIndex & "]"
            Case TypeOf f Is SelectSetVariable : Return R(DirectCast(f, SelectSetVariable).Expression)
            Case TypeOf f Is NamedTableReference
                Dim t = DirectCast(f, NamedTableReference)
                Return R(t.SchemaObject) & If(t.Alias Is Nothing, "", " AS " & Id(t.Alias))
            Case TypeOf f Is QualifiedJoin
                Dim j = DirectCast(f, QualifiedJoin)
                Dim kind = {"INNER JOIN", "LEFT OUTER JOIN", "RIGHT OUTER JOIN", "FULL OUTER JOIN"}(CInt(j.QualifiedJoinType))
                Return R(j.FirstTableReference) & " " & kind & " " & Paren(j.SecondTableReference) & " ON " & R(j.SearchCondition)
            Case TypeOf f Is UnqualifiedJoin
                Dim j = DirectCast(f, UnqualifiedJoin)
                ' SQL Server supports CROSS APPLY and OUTER APPLY; the stub rejects both with
                ' error 102.
                If j.UnqualifiedJoinType <> UnqualifiedJoinType.CrossJoin Then Throw New TsqlError(102, "APPLY is not supported by the stand-in.")
                Return R(j.FirstTableReference) & " CROSS JOIN " & Paren(j.SecondTableReference)
            Case TypeOf f Is BinaryExpression
                Dim b = DirectCast(f, BinaryExpression)
                If b.BinaryExpressionType = BinaryExpressionType.Add Then Return "tsql('add'," & R(b.FirstExpression) & "," & R(b.SecondExpression) & ")"
                If b.BinaryExpressionType = BinaryExpressionType.Subtract Then Return "tsql('sub'," & R(b.FirstExpression) & "," & R(b.SecondExpression) & ")"
            Case TypeOf f Is FunctionCall : Return Func(DirectCast(f, FunctionCall))
            Case TypeOf f Is ExistsPredicate : Return "EXISTS (" & R(DirectCast(f, ExistsPredicate).Subquery.QueryExpression) & ")"
            Case TypeOf f Is CastCall
                Dim c = DirectCast(f, CastCall)
                Return Cast(TypeName(c.DataType), R(c.Parameter), "NULL")
            Case TypeOf f Is ConvertCall
                Dim c = DirectCast(f, ConvertCall)
                Return Cast(TypeName(c.DataType), R(c.Parameter), If(c.Style Is Nothing, "NULL", R(c.Style)))
            Case TypeOf f Is LeftFunctionCall
                Dim p = DirectCast(f, LeftFunctionCall).Parameters
                Return "substr(" & R(p(0)) & ",1," & R(p(1)) & ")"
            Case TypeOf f Is RightFunctionCall
                Dim p = DirectCast(f, RightFunctionCall).Parameters
                Return "tsql('right'," & R(p(0)) & "," & R(p(1)) & ")"
            Case TypeOf f Is IIfCall
                Dim c = DirectCast(f, IIfCall)
                Return "(CASE WHEN " & R(c.Predicate) & " THEN " & R(c.ThenExpression) & " ELSE " & R(c.ElseExpression) & " END)"
            Case TypeOf f Is ParameterlessCall
                If DirectCast(f, ParameterlessCall).ParameterlessCallType = ParameterlessCallType.CurrentTimestamp Then Return "tsql('getdate')"
                ' CURRENT_USER, SESSION_USER and SYSTEM_USER all give 'dbo' here, while SQL Server
                ' returns the caller's actual user or login name.
                Return "'dbo'"
            Case TypeOf f Is InsertSpecification
                Dim i = DirectCast(f, InsertSpecification)
                Dim cols = If(i.Columns.Count = 0, "", " (" & String.Join(", ", i.Columns.Select(Function(c) Id(c.MultiPartIdentifier.Identifiers.Last()))) & ")")
                Return "INSERT INTO " & R(i.Target) & cols & " " & R(i.InsertSource)
            Case TypeOf f Is AssignmentSetClause
                Dim a = DirectCast(f, AssignmentSetClause)
                Return Id(a.Column.MultiPartIdentifier.Identifiers.Last()) & " = " & R(a.NewValue)
            Case TypeOf f Is DeleteSpecification
                Dim d = DirectCast(f, DeleteSpecification)
                If d.FromClause Is Nothing Then Return "DELETE FROM " & R(d.Target) & " " & R(d.WhereClause)
                Return "DELETE FROM " & RealTable(d.Target, d.FromClause) & " AS [__u] WHERE [__u].rowid IN (" & Joined(d.Target, d.FromClause, d.WhereClause) & ")"
            Case TypeOf f Is UpdateSpecification
                Dim u = DirectCast(f, UpdateSpecification)
                If u.FromClause Is Nothing Then Return "UPDATE " & R(u.Target) & " SET " & String.Join(", ", u.SetClauses.Select(Function(c) R(c))) & " " & R(u.WhereClause)
                ' UPDATE t SET ... FROM t JOIN ...: each value comes from the joined row of the same rowid
                Dim sel = Joined(u.Target, u.FromClause, u.WhereClause)
                Dim rest = sel.Substring(sel.IndexOf(" FROM ")) & " AND " & R(u.Target) & ".rowid = [__u].rowid LIMIT 1)"
                Dim sets = u.SetClauses.Cast(Of AssignmentSetClause)().Select(Function(c) Id(c.Column.MultiPartIdentifier.Identifiers.Last()) & " = (SELECT " & R(c.NewValue) & rest)
                Return "UPDATE " & RealTable(u.Target, u.FromClause) & " AS [__u] SET " & String.Join(", ", sets) & " WHERE [__u].rowid IN (" & sel & ")"
        End Select
        Return Generic(f)
    End Function

    ''' <summary>SELECT target.rowid FROM ... WHERE ... for UPDATE/DELETE with a FROM clause.</summary>
    Private Function Joined(target As TableReference, from As FromClause, where As WhereClause) As String
        Return "SELECT " & R(target) & ".rowid FROM " & String.Join(", ", from.TableReferences.Select(Function(t) R(t))) & " WHERE " & If(where Is Nothing, "1=1", "(" & R(where.SearchCondition) & ")")
    End Function

    ''' <summary>The table an UPDATE/DELETE target names, through its alias in the FROM clause.</summary>
    Private Function RealTable(target As TableReference, from As FromClause) As String
        Dim name = R(target)
        Dim walk As Func(Of TableReference, String) = Function(t)
                                                          Dim n = TryCast(t, NamedTableReference), j = TryCast(t, JoinTableReference)
                                                          If n IsNot Nothing AndAlso n.Alias IsNot Nothing AndAlso String.Equals(Id(n.Alias), name, StringComparison.OrdinalIgnoreCase) Then Return R(n.SchemaObject)
                                                          If j IsNot Nothing Then Return If(walk(j.FirstTableReference), walk(j.SecondTableReference))
                                                          Return Nothing
                                                      End Function
        Return If(from.TableReferences.Select(walk).FirstOrDefault(Function(x) x IsNot Nothing), name)
    End Function

    Private Function Paren(t As TableReference) As String
        Return If(TypeOf t Is JoinTableReference, "(" & R(t) & ")", R(t))
    End Function

    ''' <summary>The fragment's tokens with each child fragment rendered in its place.</summary>
    Private Function Generic(f As TSqlFragment) As String
        Dim sb As New StringBuilder, i = f.FirstTokenIndex
        For Each k In Kids(f)
            If k.FirstTokenIndex < i Then Continue For
            Emit(sb, f, i, k.FirstTokenIndex - 1)
            sb.Append(R(k))
            i = k.LastTokenIndex + 1
        Next
        Emit(sb, f, i, f.LastTokenIndex)
        Return sb.ToString()
    End Function

    Private Sub Emit(sb As StringBuilder, f As TSqlFragment, a As Integer, b As Integer)
        For i = a To b
            Dim t = f.ScriptTokenStream(i)
            If Skip.Contains(i) OrElse t.TokenType = TSqlTokenType.Exists Then Continue For   ' ExistsPredicate writes its own
            If t.TokenType = TSqlTokenType.SingleLineComment OrElse t.TokenType = TSqlTokenType.MultilineComment Then
                sb.Append(" "c)
            Else
                sb.Append(t.Text)
            End If
        Next
    End Sub

    Private Shared Function Kids(f As TSqlFragment) As List(Of TSqlFragment)
        Dim props = KidProps.GetOrAdd(f.GetType(), Function(t) t.GetProperties().Where(Function(p) p.GetIndexParameters().Length = 0 AndAlso
            (GetType(TSqlFragment).IsAssignableFrom(p.PropertyType) OrElse (p.PropertyType.IsGenericType AndAlso
             GetType(TSqlFragment).IsAssignableFrom(p.PropertyType.GetGenericArguments()(0))))).ToArray())
        Dim l As New List(Of TSqlFragment)
        For Each p In props
            Dim v = p.GetValue(f)
            If TypeOf v Is TSqlFragment Then
                l.Add(DirectCast(v, TSqlFragment))
            ElseIf TypeOf v Is IEnumerable Then
                For Each x In DirectCast(v, IEnumerable) : If TypeOf x Is TSqlFragment Then l.Add(DirectCast(x, TSqlFragment))
                Next
            End If
        Next
        Return l.Where(Function(k) k.FirstTokenIndex >= f.FirstTokenIndex AndAlso k.LastTokenIndex <= f.LastTokenIndex AndAlso k IsNot f).
            Distinct().OrderBy(Function(k) k.FirstTokenIndex).ThenByDescending(Function(k) k.LastTokenIndex).ToList()
    End Function

    Public Shared Function Id(i As Identifier) As String
        If i Is Nothing Then Return ""
        Return "[" & i.Value.Replace("]", "]]") & "]"
    End Function

    ''' <summary>dbo. and three-part names drop to the table name; sys.* and INFORMATION_SCHEMA.* go to the catalog views.</summary>
    Public Shared Function Obj(o As SchemaObjectName) As String
        Dim sch = If(o.SchemaIdentifier Is Nothing, "", o.SchemaIdentifier.Value.ToLowerInvariant())
        If sch = "sys" OrElse sch = "information_schema" Then Return "[" & sch & "_" & o.BaseIdentifier.Value.ToLowerInvariant() & "]"
        ' The schema and any database part are dropped, so dbo.t, other.t and otherdb.dbo.t all
        ' name the same table in the current catalog, unlike SQL Server, where they are distinct
        ' objects.
        Return Id(o.BaseIdentifier)
    End Function

    Private Function Col(c As ColumnReferenceExpression) As String
        Dim ids = If(c.MultiPartIdentifier Is Nothing, New List(Of Identifier), c.MultiPartIdentifier.Identifiers.ToList())
        If c.ColumnType = ColumnType.Wildcard Then Return If(ids.Count = 0, "*", Id(ids.Last()) & ".*")
        If c.ColumnType <> ColumnType.Regular Then Return Generic(c)
        Return String.Join(".", ids.Skip(Math.Max(0, ids.Count - 2)).Select(Function(i) Id(i)))
    End Function

    Private Function Query(q As QuerySpecification) As String
        If Hints Is Nothing Then Hints = q.SelectElements.Select(Function(e) If(TypeOf e Is SelectScalarExpression, Hint(DirectCast(e, SelectScalarExpression).Expression),
                                                                   If(TypeOf e Is SelectSetVariable, "", Nothing))).ToList()
        Dim sql = Generic(q)
        If q.TopRowFilter IsNot Nothing Then
            ' SQL Server accepts TOP n PERCENT; the stub raises error 102 instead.
            If q.TopRowFilter.Percent Then Throw New TsqlError(102, "TOP PERCENT is not supported by the stand-in.")
            sql &= " LIMIT " & R(q.TopRowFilter.Expression)
        End If
        Return sql
    End Function

    ''' <summary>The SQL Server type an expression has when SQLite cannot tell (CAST, CONVERT, aggregates of them, COUNT).</summary>
    Private Function Hint(e As ScalarExpression) As String
        Select Case True
            Case TypeOf e Is CastCall : Return TypeName(DirectCast(e, CastCall).DataType)
            Case TypeOf e Is ConvertCall : Return TypeName(DirectCast(e, ConvertCall).DataType)
            Case TypeOf e Is ParenthesisExpression : Return Hint(DirectCast(e, ParenthesisExpression).Expression)
            Case TypeOf e Is FunctionCall
                Dim fc = DirectCast(e, FunctionCall), n = fc.FunctionName.Value.ToLowerInvariant()
                If n = "count" Then Return "int"
                If n = "getdate" Then Return "datetime"
                If fc.Parameters.Count > 0 AndAlso {"sum", "max", "min", "isnull", "abs", "round"}.Contains(n) Then Return Hint(fc.Parameters(0))
        End Select
        Return ""
    End Function

    Public Shared Function TypeName(d As DataTypeReference) As String
        Dim sd = TryCast(d, SqlDataTypeReference)
        If sd Is Nothing Then Return d.Name.BaseIdentifier.Value.ToLowerInvariant()
        Dim n = sd.SqlDataTypeOption.ToString().ToLowerInvariant()
        If sd.Parameters.Count = 0 Then Return n
        Return n & "(" & String.Join(",", sd.Parameters.Select(Function(p) If(TypeOf p Is MaxLiteral, "max", p.Value))) & ")"
    End Function

    Private Shared Function Cast(type As String, v As String, style As String) As String
        Dim b = Conv.BaseType(type)
        ' SQLite's CAST to INTEGER turns text that is not a number into 0 or its leading digits,
        ' where SQL Server raises a conversion error.
        If {"int", "bigint", "smallint", "tinyint"}.Contains(b) Then Return "CAST(" & v & " AS INTEGER)"
        If b = "float" OrElse b = "real" Then Return "CAST(" & v & " AS REAL)"
        Return "tsql('convert','" & type & "'," & v & "," & style & ")"
    End Function

    Private Function Func(fc As FunctionCall) As String
        Dim n = fc.FunctionName.Value.ToLowerInvariant()
        Dim args = fc.Parameters.Select(Function(p) R(p)).ToList()
        Dim all = String.Join(",", args)
        If fc.CallTarget IsNot Nothing Then Return "tsql('udf','" & n & "'" & If(args.Count > 0, "," & all, "") & ")"
        Select Case n
            ' SQL Server's ISNULL takes the type of its first argument and cuts a longer
            ' replacement to that length; SQLite's ifnull does not.
            Case "isnull" : Return "ifnull(" & all & ")"
            ' GETUTCDATE gives local time here rather than UTC, and SYSDATETIME is cut to
            ' milliseconds instead of datetime2's seven fractional digits.
            Case "getdate", "sysdatetime", "getutcdate" : Return "tsql('getdate')"
            ' SQLite's substr counts a negative start from the end of the string, so
            ' SUBSTRING('abcdef', -1, 3) gives 'f' here, where SQL Server gives 'a'.
            Case "substring" : Return "substr(" & all & ")"
            Case "count_big" : n = "count"
            Case "error_message", "error_number", "error_severity", "error_state", "error_line", "error_procedure" : Return Lit(S.ErrorInfo(n))
            ' IDENT_CURRENT ignores its table argument and gives this session's last identity,
            ' whereas SQL Server returns the last identity generated for that table in any
            ' session.
            Case "scope_identity", "ident_current" : Return Lit(S.Identity)
            ' DB_NAME with a database id argument still gives the current catalog here.
            Case "db_name" : Return Lit(S.Catalog)
            Case "dateadd", "datediff", "datepart", "datename"
                Dim p = fc.Parameters(0)
                If Not TypeOf p Is StringLiteral Then args(0) = Lit(String.Concat(Enumerable.Range(p.FirstTokenIndex, p.LastTokenIndex - p.FirstTokenIndex + 1).Select(Function(i) p.ScriptTokenStream(i).Text)).Trim("[]".ToCharArray()))
                Return "tsql('" & n & "'," & String.Join(",", args) & ")"
            ' SQLite's avg over integers returns a real, so AVG of an int column holding 2 and 3
            ' gives 2.5 here, where SQL Server returns the truncated int 2.
            Case "count", "sum", "max", "min", "avg", "upper", "lower", "ltrim", "rtrim", "replace", "abs", "round", "coalesce", "nullif"
            Case Else : Return "tsql('" & If(S.IsFunction(n), "udf','" & n, n) & "'" & If(args.Count > 0, "," & all, "") & ")"
        End Select
        If fc.Parameters.Count = 1 AndAlso TypeOf fc.Parameters(0) Is ColumnReferenceExpression AndAlso
            DirectCast(fc.Parameters(0), ColumnReferenceExpression).ColumnType = ColumnType.Wildcard Then all = "*"
        Return n & "(" & If(fc.UniqueRowFilter = UniqueRowFilter.Distinct, "DISTINCT ", "") & all & ")"
    End Function

    ''' <summary>A value written as an SQLite literal.</summary>
    Public Shared Function Lit(v As Object) As String
        If v Is Nothing OrElse IsDBNull(v) Then Return "NULL"
        Select Case True
            Case TypeOf v Is String : Return "'" & CStr(v).Replace("'", "''") & "'"
            Case TypeOf v Is Boolean : Return If(CBool(v), "1", "0")
            Case TypeOf v Is Double OrElse TypeOf v Is Single
                Dim s = CDbl(v).ToString("R", CultureInfo.InvariantCulture)
                Return If(s.Contains(".") OrElse s.Contains("E"), s, s & ".0")
            Case TypeOf v Is DateTime : Return Lit(Conv.Canon(CDate(v)))
            Case TypeOf v Is Byte() : Return "X'" & BitConverter.ToString(DirectCast(v, Byte())).Replace("-", "") & "'"
            Case TypeOf v Is IFormattable : Return DirectCast(v, IFormattable).ToString(Nothing, CultureInfo.InvariantCulture)
        End Select
        Return Lit(v.ToString())
    End Function
End Class

''' <summary>The one SQLite function behind the T-SQL functions: tsql('name', args...).</summary>
<SqliteFunction(Name:="tsql", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class TsqlFunction
    Inherits SqliteFunction
    Public Overrides Function Invoke(args As Object()) As Object
        Dim s = Session.Current
        Try
            Dim a = args.Skip(1).Select(Function(x) If(IsDBNull(x), Nothing, x)).ToArray()
            Dim r = Conv.Call(s, CStr(args(0)), a)
            ' Decimal results, money included, go back to SQLite as doubles, so exact decimal
            ' values can pick up binary rounding error that SQL Server would not show.
            If TypeOf r Is Decimal Then r = CDbl(r)
            Return If(r, DBNull.Value)
        Catch ex As Exception
            If s IsNot Nothing AndAlso s.PendingError Is Nothing Then s.PendingError = ex
            Return DBNull.Value
        End Try
    End Function
End Class

''' <summary>Value conversions and the T-SQL functions.</summary>
Public Module Conv
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly CanonRx As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\.\d\d\d$")
    Private ReadOnly IsoRx As New Regex("^\d{4}-\d\d-\d\d([ T]\d\d:\d\d(:\d\d(\.\d{1,7})?)?)?$")

    ''' <summary>Datetimes are held as text in one sortable form.</summary>
    Public Function Canon(d As DateTime) As String
        ' Milliseconds are cut, not rounded to the 1/300-second steps of SQL Server's datetime,
        ' and datetime2's extra fractional digits are lost.
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    Public Function IsCanon(v As Object) As Boolean
        Return TypeOf v Is String AndAlso CStr(v).Length = 23 AndAlso CanonRx.IsMatch(CStr(v))
    End Function

    ''' <summary>An ISO date literal is written in the stored datetime form, so it compares right.</summary>
    Public Function NormDateText(s As String) As String
        If s.Length >= 10 AndAlso s.Length < 30 AndAlso IsoRx.IsMatch(s) Then
            Dim d As DateTime
            If DateTime.TryParse(s.Replace("T", " "), Inv, DateTimeStyles.None, d) Then Return Canon(d)
        End If
        Return s
    End Function

    Public Function BaseType(t As String) As String
        Dim i = t.IndexOf("("c)
        Return If(i < 0, t, t.Substring(0, i)).Trim().ToLowerInvariant()
    End Function

    Private Function TypeArgs(t As String) As String()
        Dim i = t.IndexOf("("c)
        If i < 0 Then Return New String() {}
        Return t.Substring(i + 1).TrimEnd(")"c).Split(","c).Select(Function(x) x.Trim()).ToArray()
    End Function

    Public Function ToDate(v As Object, Optional style As Integer = 0) As DateTime
        If TypeOf v Is DateTime Then Return CDate(v)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim(), d As DateTime
            Dim fmts = If(style = 103, {"dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss"}, {"yyyy-MM-dd HH:mm:ss.fff", "MM/dd/yyyy", "M/d/yyyy", "yyyyMMdd", "MM/dd/yyyy HH:mm:ss", "M/d/yyyy h:mm:ss tt"})
            If DateTime.TryParseExact(s, fmts, Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            If DateTime.TryParse(s.Replace("T", " "), Inv, DateTimeStyles.AllowWhiteSpaces, d) Then Return d
            ' styles 0/100 and 9/109: "Mon dd yyyy hh:mi[:ss[:mmm]][AM|PM]", also cut short by a varchar length
            Dim m = Regex.Match(s, "^([A-Za-z]{3}) +(\d{1,2}) +(\d{4}) +(\d{1,2}):(\d{2})(?::(\d{2})(?::(\d{1,3}))?)? *([AP]M)?$", RegexOptions.IgnoreCase)
            If m.Success AndAlso DateTime.TryParseExact(m.Groups(1).Value & " " & m.Groups(2).Value & " " & m.Groups(3).Value, "MMM d yyyy", Inv, DateTimeStyles.None, d) Then
                Dim h = CInt(m.Groups(4).Value), pm = m.Groups(8).Value.ToUpperInvariant()
                If pm <> "" Then h = h Mod 12 + If(pm = "PM", 12, 0)
                Dim ms = If(m.Groups(7).Success, CInt(m.Groups(7).Value), 0)   ' after a colon: thousandths
                Return d.AddHours(h).AddMinutes(CInt(m.Groups(5).Value)).AddSeconds(If(m.Groups(6).Success, CInt(m.Groups(6).Value), 0)).AddMilliseconds(ms)
            End If
            Throw New TsqlError(241, "Conversion failed when converting date and/or time from character string.")
        End If
        If TypeOf v Is Long OrElse TypeOf v Is Double OrElse TypeOf v Is Integer OrElse TypeOf v Is Decimal Then Return New DateTime(1900, 1, 1).AddDays(CDbl(v))
        Throw New TsqlError(529, "Explicit conversion to datetime is not allowed.")
    End Function

    Private Function ToNum(v As Object, target As String) As Object
        If TypeOf v Is Boolean Then Return If(CBool(v), 1L, 0L)
        If TypeOf v Is String Then
            Dim s = CStr(v).Trim(), l As Long, d As Double
            If Long.TryParse(s, NumberStyles.Integer, Inv, l) Then Return l
            If Double.TryParse(s, NumberStyles.Float, Inv, d) Then Return d
            Throw New TsqlError(245, "Conversion failed when converting the varchar value '" & s & "' to data type " & target & ".")
        End If
        If TypeOf v Is DateTime Then Return (CDate(v) - New DateTime(1900, 1, 1)).TotalDays
        Return v
    End Function

    ''' <summary>CAST/CONVERT, and the coercion of a value assigned to a declared variable.</summary>
    Public Function Convert(v As Object, type As String, Optional style As Object = Nothing) As Object
        If v Is Nothing OrElse IsDBNull(v) Then Return Nothing
        Dim b = BaseType(type), a = TypeArgs(type), st = If(style Is Nothing, 0, CInt(style))
        Select Case b
            Case "int", "bigint", "smallint", "tinyint"
                Dim n = ToNum(v, b)
                ' There is no range check, so CAST(300 AS tinyint) gives 300 where SQL Server
                ' raises an overflow error. The text '1.5' becomes 1 here, where SQL Server fails
                ' to convert it to int.
                Return If(TypeOf n Is Long, n, CLng(Math.Truncate(CDbl(n))))
            Case "bit"
                ' SQL Server converts the strings 'TRUE' and 'FALSE' to bit; here ToNum rejects
                ' them with error 245.
                Return If(CDbl(ToNum(v, b)) <> 0, 1L, 0L)
            Case "float", "real"
                Return CDbl(ToNum(v, b))
            Case "decimal", "numeric", "money", "smallmoney"
                Dim scale = If(a.Length > 1, CInt(a(1)), If(b.EndsWith("money"), 4, 0))
                ' Precision is not checked, so a value too large for decimal(p,s) is kept rather
                ' than raising an arithmetic overflow as SQL Server does.
                Return Math.Round(CDec(ToNum(v, b)), scale, MidpointRounding.AwayFromZero)
            Case "datetime", "smalldatetime", "datetime2", "date", "datetimeoffset"
                Dim d = ToDate(v, st)
                If b = "date" Then d = d.Date
                If b = "smalldatetime" Then d = New DateTime(d.Year, d.Month, d.Day, d.Hour, d.Minute, 0).AddMinutes(If(d.Second >= 30, 1, 0))
                Return Canon(d)
            Case "varchar", "nvarchar", "char", "nchar", "text", "ntext", "sysname"
                Dim s As String
                If IsCanon(v) OrElse TypeOf v Is DateTime Then
                    s = DateText(ToDate(v), st)
                ElseIf TypeOf v Is Double Then
                    s = CDbl(v).ToString(If(st = 0, "G6", "R"), Inv)
                ElseIf TypeOf v Is IFormattable Then
                    s = DirectCast(v, IFormattable).ToString(Nothing, Inv)
                Else
                    s = v.ToString()
                End If
                Dim n = If(a.Length > 0 AndAlso a(0) <> "max", CInt(a(0)), If(a.Length = 0 AndAlso b.EndsWith("char"), 30, Integer.MaxValue))
                Return If(s.Length > n, s.Substring(0, n), s)
        End Select
        Return v
    End Function

    Private Function DateText(d As DateTime, style As Integer) As String
        Select Case style Mod 100
            Case 1 : Return d.ToString(If(style > 100, "MM/dd/yyyy", "MM/dd/yy"), Inv)
            Case 3 : Return d.ToString(If(style > 100, "dd/MM/yyyy", "dd/MM/yy"), Inv)
            Case 8 : Return d.ToString("HH:mm:ss", Inv)
            Case 9 : Return d.ToString("MMM ", Inv) & d.Day.ToString().PadLeft(2) & d.ToString(" yyyy ", Inv) & d.ToString("%h", Inv).PadLeft(2) & d.ToString(":mm:ss:ffftt", Inv)
            Case 10 : Return d.ToString(If(style > 100, "MM-dd-yyyy", "MM-dd-yy"), Inv)
            Case 12 : Return d.ToString(If(style > 100, "yyyyMMdd", "yyMMdd"), Inv)
            Case 20 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            Case 21, 26 : Return d.ToString(If(style Mod 100 = 26, "yyyy-MM-ddTHH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss.fff"), Inv)
        End Select
        Return d.ToString("MMM ", Inv) & d.Day.ToString().PadLeft(2) & d.ToString(" yyyy ", Inv) & d.ToString("%h", Inv).PadLeft(2) & d.ToString(":mmtt", Inv)
    End Function

    Private Function Part(p As Object) As String
        Dim s = CStr(p).ToLowerInvariant()
        Select Case s
            Case "yy", "yyyy", "year" : Return "year"
            Case "qq", "q", "quarter" : Return "quarter"
            Case "mm", "m", "month" : Return "month"
            Case "dd", "d", "day", "dy", "y", "dayofyear" : Return If(s.StartsWith("d") AndAlso s <> "dy", "day", "dayofyear")
            Case "wk", "ww", "week" : Return "week"
            Case "dw", "weekday" : Return "weekday"
            Case "hh", "hour" : Return "hour"
            Case "mi", "n", "minute" : Return "minute"
            Case "ss", "s", "second" : Return "second"
            Case "ms", "millisecond" : Return "millisecond"
        End Select
        ' Dateparts that SQL Server accepts, such as microsecond, nanosecond, iso_week and
        ' tzoffset, end in error 155 here.
        Throw New TsqlError(155, "'" & s & "' is not a recognized datepart option.")
    End Function

    Private Function Arith(op As String, x As Object, y As Object) As Object
        If x Is Nothing OrElse y Is Nothing Then Return Nothing
        If op = "add" AndAlso TypeOf x Is String AndAlso TypeOf y Is String Then Return CStr(x) & CStr(y)
        If IsCanon(x) AndAlso Not TypeOf y Is String Then Return Canon(ToDate(x).AddDays(If(op = "add", 1, -1) * CDbl(y)))
        If op = "sub" AndAlso IsCanon(x) AndAlso IsCanon(y) Then Return Canon(New DateTime(1900, 1, 1).Add(ToDate(x) - ToDate(y)))
        Dim a = ToNum(x, "int"), b = ToNum(y, "int")
        If TypeOf a Is Long AndAlso TypeOf b Is Long Then Return If(op = "add", CLng(a) + CLng(b), CLng(a) - CLng(b))
        If TypeOf a Is Decimal OrElse TypeOf b Is Decimal Then Return If(op = "add", CDec(a) + CDec(b), CDec(a) - CDec(b))
        Return If(op = "add", CDbl(a) + CDbl(b), CDbl(a) - CDbl(b))
    End Function

    ''' <summary>Runs one T-SQL function; a = the arguments, Nothing for NULL.</summary>
    Public Function [Call](s As Session, name As String, a As Object()) As Object
        Select Case name
            Case "add", "sub" : Return Arith(name, a(0), a(1))
            Case "convert" : Return Convert(a(1), CStr(a(0)), a(2))
            Case "getdate" : Return Canon(DateTime.Now)
            Case "udf" : Return s.CallFunction(CStr(a(0)), a.Skip(1).ToArray())
            Case "object_id" : Return s.ObjectId(CStr(a(0)), If(a.Length > 1, CStr(a(1)), Nothing))
            Case "objid" : Return Session.ObjId(CStr(a(0)))
        End Select
        ' Through this rule, ISNUMERIC(NULL) yields NULL, while SQL Server returns 0.
        If a.Length > 0 AndAlso a(0) Is Nothing AndAlso name <> "concat" Then Return Nothing
        Select Case name
            Case "len" : Return CLng(CStr(Convert(a(0), "varchar(max)")).TrimEnd(" "c).Length)
            ' DATALENGTH counts characters, so an nvarchar value gives half the byte count SQL
            ' Server reports: 3 instead of 6 for N'abc'.
            Case "datalength" : Return CLng(CStr(Convert(a(0), "varchar(max)")).Length)
            Case "right"
                Dim t = CStr(Convert(a(0), "varchar(max)")), n = CInt(a(1))
                Return If(n >= t.Length, t, t.Substring(t.Length - n))
            Case "charindex"
                Dim t = CStr(Convert(a(1), "varchar(max)")), st = If(a.Length > 2 AndAlso a(2) IsNot Nothing, Math.Max(1, CInt(a(2))), 1)
                If st > t.Length Then Return 0L
                ' The search here is always case-insensitive, whereas SQL Server follows the
                ' collation of the inputs.
                Return CLng(t.IndexOf(CStr(a(0)), st - 1, StringComparison.OrdinalIgnoreCase) + 1)
            ' REPLICATE, and SPACE below, give an empty string for a negative count here; SQL
            ' Server returns NULL.
            Case "replicate" : Return String.Concat(Enumerable.Repeat(CStr(a(0)), Math.Max(0, CInt(a(1)))))
            Case "space" : Return New String(" "c, Math.Max(0, CInt(a(0))))
            Case "str"
                Dim d = CDbl(ToNum(a(0), "float")), w = If(a.Length > 1, CInt(a(1)), 10), dec = If(a.Length > 2, CInt(a(2)), 0)
                Dim t = Math.Round(d, dec, MidpointRounding.AwayFromZero).ToString("F" & dec, Inv).PadLeft(w)
                Return If(t.Length > w, New String("*"c, w), t)
            Case "concat" : Return String.Concat(a.Select(Function(x) If(x Is Nothing, "", CStr(Convert(x, "varchar(max)")))))
            Case "floor" : Return Num(Math.Floor(CDbl(ToNum(a(0), "float"))), a(0))
            Case "ceiling" : Return Num(Math.Ceiling(CDbl(ToNum(a(0), "float"))), a(0))
            Case "power" : Return Num(Math.Pow(CDbl(ToNum(a(0), "float")), CDbl(ToNum(a(1), "float"))), a(0))
            Case "sqrt" : Return Math.Sqrt(CDbl(ToNum(a(0), "float")))
            Case "sign" : Return CLng(Math.Sign(CDbl(ToNum(a(0), "float"))))
            Case "isnumeric"
                Dim d As Double
                Return If(Double.TryParse(CStr(Convert(a(0), "varchar(max)")), NumberStyles.Float, Inv, d), 1L, 0L)
            Case "year" : Return CLng(ToDate(a(0)).Year)
            Case "month" : Return CLng(ToDate(a(0)).Month)
            Case "day" : Return CLng(ToDate(a(0)).Day)
            Case "dateadd"
                If a(1) Is Nothing OrElse a(2) Is Nothing Then Return Nothing
                Dim d = ToDate(a(2)), n = CDbl(ToNum(a(1), "int"))
                Select Case Part(a(0))
                    Case "year" : d = d.AddYears(CInt(n))
                    Case "quarter" : d = d.AddMonths(3 * CInt(n))
                    Case "month" : d = d.AddMonths(CInt(n))
                    Case "week" : d = d.AddDays(7 * Math.Truncate(n))
                    Case "hour" : d = d.AddHours(Math.Truncate(n))
                    Case "minute" : d = d.AddMinutes(Math.Truncate(n))
                    Case "second" : d = d.AddSeconds(Math.Truncate(n))
                    Case "millisecond" : d = d.AddMilliseconds(Math.Truncate(n))
                    Case Else : d = d.AddDays(Math.Truncate(n))
                End Select
                Return Canon(d)
            Case "datediff"
                If a(1) Is Nothing OrElse a(2) Is Nothing Then Return Nothing
                Dim x = ToDate(a(1)), y = ToDate(a(2))
                Select Case Part(a(0))
                    Case "year" : Return CLng(y.Year - x.Year)
                    Case "quarter" : Return CLng((y.Year - x.Year) * 4 + (y.Month - 1) \ 3 - (x.Month - 1) \ 3)
                    Case "month" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
                    Case "week" : Return CLng(Math.Floor((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).TotalDays / 7))
                    Case "hour" : Return CLng((Trunc(y, TimeSpan.TicksPerHour) - Trunc(x, TimeSpan.TicksPerHour)) \ TimeSpan.TicksPerHour)
                    Case "minute" : Return CLng((Trunc(y, TimeSpan.TicksPerMinute) - Trunc(x, TimeSpan.TicksPerMinute)) \ TimeSpan.TicksPerMinute)
                    Case "second" : Return CLng((Trunc(y, TimeSpan.TicksPerSecond) - Trunc(x, TimeSpan.TicksPerSecond)) \ TimeSpan.TicksPerSecond)
                    Case "millisecond" : Return CLng((y - x).TotalMilliseconds)
                    Case Else : Return CLng((y.Date - x.Date).TotalDays)
                End Select
            Case "datepart"
                Dim d = ToDate(a(1))
                Select Case Part(a(0))
                    Case "year" : Return CLng(d.Year)
                    Case "quarter" : Return CLng((d.Month - 1) \ 3 + 1)
                    Case "month" : Return CLng(d.Month)
                    Case "dayofyear" : Return CLng(d.DayOfYear)
                    ' Weekday numbering is fixed with Sunday as 1 and ignores SET DATEFIRST, which
                    ' SQL Server honours.
                    Case "weekday" : Return CLng(d.DayOfWeek) + 1
                    Case "week" : Return CLng(Inv.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday))
                    Case "hour" : Return CLng(d.Hour)
                    Case "minute" : Return CLng(d.Minute)
                    Case "second" : Return CLng(d.Second)
                    Case "millisecond" : Return CLng(d.Millisecond)
                    Case Else : Return CLng(d.Day)
                End Select
            Case "datename"
                Dim d = ToDate(a(1))
                If Part(a(0)) = "month" Then Return d.ToString("MMMM", Inv)
                If Part(a(0)) = "weekday" Then Return d.ToString("dddd", Inv)
                Return CStr(Convert([Call](s, "datepart", a), "varchar(30)"))
        End Select
        Throw New TsqlError(195, "'" & name & "' is not a recognized built-in function name.")
    End Function

    Private Function Trunc(d As DateTime, unit As Long) As Long
        Return d.Ticks - d.Ticks Mod unit
    End Function

    Private Function Num(d As Double, sample As Object) As Object
        Return If(TypeOf sample Is Long, CObj(CLng(d)), d)
    End Function
End Module
