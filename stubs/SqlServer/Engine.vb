' Stand-in for SQL Server: one client session, running T-SQL batches and procedures over a SQLite catalog.
Imports System.Text.RegularExpressions
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports Mono.Data.Sqlite

Public Class TsqlError
    Inherits Exception
    Public Number As Integer, Severity As Integer, State As Integer = 1, Proc As String = "", Line As Integer
    Public Sub New(number As Integer, msg As String, Optional severity As Integer = 16)
        MyBase.New(msg)
        Me.Number = number : Me.Severity = severity
    End Sub
End Class

Public Class ColInfo
    Public Name As String, Kind As String, Prec As Byte = 38, Scale As Byte, Size As Integer = 8000, TdsType As Byte
End Class

Public Class ResultSet
    Public Cols As New List(Of ColInfo), Rows As New List(Of Object())
End Class

''' <summary>Where a session's output goes: TDS tokens to a client, or the console in --run mode.</summary>
Public Interface ISink
    Sub Rows(rs As ResultSet)
    Sub Done(count As Long, cmd As Integer, hasCount As Boolean)
    Sub Message(e As TsqlError, isError As Boolean)
End Interface

''' <summary>An argument of a procedure call; Value comes back for OUTPUT.</summary>
Public Class ProcArg
    Public Name As String, Value As Object, IsOutput As Boolean, IsDefault As Boolean, OutVar As String
End Class

Public Class Session
    <ThreadStatic> Public Shared Current As Session
    Private Shared ReadOnly Locks As New Dictionary(Of String, Object)
    Private Shared ReadOnly Parsed As New Concurrent.ConcurrentDictionary(Of String, TSqlScript)
    Public Const CmdSelect = &HC1, CmdInsert = &HC3, CmdDelete = &HC4, CmdUpdate = &HC5

    Public ReadOnly Folder As String
    Public Catalog As String, Db As SqliteConnection, Sink As ISink
    Public NoCount As Boolean, RowCount As Long, LastError As Integer, FetchStatus As Integer = -1, Identity As Object
    Public CaughtError As TsqlError, PendingError As Exception
    Private TryDepth As Integer
    Private ReadOnly Cursors As New Dictionary(Of String, Cursor)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Frames As New Stack(Of Frame)

    Private Class Frame
        Public Vars As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
        Public Name As String = "", Temps As New List(Of String), ReturnValue As Object
    End Class
    Private Class Variable
        Public Type As String, Value As Object
    End Class
    Private Class Cursor
        Public Def As SelectStatement, Rows As List(Of Object()), Pos As Integer
    End Class
    Private Enum Flow
        Normal
        Brk
        Cont
        Ret
    End Enum

    Public Sub New(folder As String, catalog As String)
        Me.Folder = folder
        Open(catalog)
    End Sub

    ''' <summary>Opens (or creates) the catalog's SQLite file, with the procedure table and the catalog views.</summary>
    Public Sub Open(name As String)
        If String.IsNullOrEmpty(name) Then name = "master"
        Dim path = IO.Path.Combine(Folder, name & ".db")
        Dim found = IO.Directory.GetFiles(Folder, "*.db").FirstOrDefault(Function(f) String.Equals(IO.Path.GetFileName(f), name & ".db", StringComparison.OrdinalIgnoreCase))
        If Db IsNot Nothing Then Db.Dispose()
        Catalog = name
        ' A catalog with no file is created on the spot, so USE of an unknown database succeeds in
        ' this stub, unlike SQL Server, which raises error 911.
        Db = New SqliteConnection("Data Source=" & If(found, path) & ";Version=3;Journal Mode=WAL;Synchronous=Off")
        Db.Open()
        Raw("PRAGMA busy_timeout=10000;
CREATE TABLE IF NOT EXISTS __procs (name TEXT PRIMARY KEY COLLATE NOCASE, type TEXT, body TEXT);
CREATE TEMP VIEW sys_objects AS SELECT name, tsql('objid', name) AS object_id, CASE type WHEN 'table' THEN 'U' ELSE 'V' END AS type,
  CASE type WHEN 'table' THEN 'USER_TABLE' ELSE 'VIEW' END AS type_desc, 1 AS schema_id FROM main.sqlite_master
  WHERE type IN ('table','view') AND name NOT LIKE 'sqlite%' AND name <> '__procs'
  UNION ALL SELECT name, tsql('objid', name), type, CASE type WHEN 'P' THEN 'SQL_STORED_PROCEDURE' ELSE 'SQL_SCALAR_FUNCTION' END, 1 FROM main.__procs;
CREATE TEMP VIEW sys_tables AS SELECT * FROM sys_objects WHERE type = 'U';
CREATE TEMP VIEW sys_procedures AS SELECT * FROM sys_objects WHERE type = 'P';
CREATE TEMP VIEW sysobjects AS SELECT name, object_id AS id, type AS xtype, type FROM sys_objects;
CREATE TEMP VIEW sys_columns AS SELECT tsql('objid', m.name) AS object_id, p.name, p.cid + 1 AS column_id FROM main.sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table';
CREATE TEMP VIEW information_schema_tables AS SELECT '" & name.Replace("'", "''") & "' AS TABLE_CATALOG, 'dbo' AS TABLE_SCHEMA, name AS TABLE_NAME,
  CASE type WHEN 'U' THEN 'BASE TABLE' ELSE 'VIEW' END AS TABLE_TYPE FROM sys_objects WHERE type IN ('U','V');
CREATE TEMP VIEW information_schema_columns AS SELECT 'dbo' AS TABLE_SCHEMA, m.name AS TABLE_NAME, p.name AS COLUMN_NAME, p.cid + 1 AS ORDINAL_POSITION,
  lower(CASE WHEN instr(p.type, '(') > 0 THEN substr(p.type, 1, instr(p.type, '(') - 1) ELSE p.type END) AS DATA_TYPE,
  CASE p.""notnull"" WHEN 1 THEN 'NO' ELSE 'YES' END AS IS_NULLABLE FROM main.sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table';
CREATE TEMP VIEW information_schema_routines AS SELECT name AS ROUTINE_NAME, name AS SPECIFIC_NAME, 'dbo' AS ROUTINE_SCHEMA,
  CASE type WHEN 'P' THEN 'PROCEDURE' ELSE 'FUNCTION' END AS ROUTINE_TYPE FROM main.__procs;")
    End Sub

    ''' <summary>The lock every request on a catalog file holds while it runs.</summary>
    Public Function CatalogLock() As Object
        SyncLock Locks
            Dim k = Db.DataSource.ToLowerInvariant() & "|" & Catalog.ToLowerInvariant()
            If Not Locks.ContainsKey(k) Then Locks(k) = New Object
            Return Locks(k)
        End SyncLock
    End Function

    ''' <summary>Drops what a pooled connection's reset drops: temp tables, cursors, settings.</summary>
    Public Sub Reset()
        Cursors.Clear()
        NoCount = False
        For Each t In Query("SELECT name FROM temp.sqlite_master WHERE type = 'table'", Nothing).Rows
            Raw("DROP TABLE temp.[" & CStr(t(0)) & "]")
        Next
    End Sub

    '------------------------------------------------------------------ entry points

    ''' <summary>Runs a batch of T-SQL; vars are sp_executesql's parameters (their values come back for OUTPUT).</summary>
    Public Sub RunBatch(text As String, Optional args As List(Of ProcArg) = Nothing, Optional decl As String = Nothing)
        Current = Me
        Dim f As New Frame
        If args IsNot Nothing Then
            For Each m As Match In Regex.Matches(If(decl, ""), "(@\w+)\s+(\w+(?:\s*\([^)]*\))?)(\s+out(?:put)?\b)?", RegexOptions.IgnoreCase)
                Dim a = args.FirstOrDefault(Function(x) String.Equals(x.Name, m.Groups(1).Value, StringComparison.OrdinalIgnoreCase))
                f.Vars(m.Groups(1).Value) = New Variable With {.Type = m.Groups(2).Value, .Value = If(a Is Nothing, Nothing, Conv.Convert(a.Value, m.Groups(2).Value))}
            Next
        End If
        Frames.Push(f)
        Try
            Dim script = Parse(text)
            For Each b In script.Batches
                RunList(b.Statements)
            Next
            If args IsNot Nothing Then
                For Each a In args.Where(Function(x) x.IsOutput AndAlso f.Vars.ContainsKey(x.Name))
                    a.Value = f.Vars(a.Name).Value
                Next
            End If
        Catch ex As TsqlError When TryDepth = 0
            Report(ex)
        Finally
            If args IsNot Nothing Then DropTemps(f)   ' a batch's #tables last for the session, sp_executesql's end with it
            Frames.Pop()
        End Try
    End Sub

    ''' <summary>Runs a procedure called by name (RPC); returns its return status, or Nothing when it could not run.</summary>
    Public Function RunProc(name As String, args As List(Of ProcArg)) As Integer?
        Current = Me
        Try
            Return CallProc(name, args)
        Catch ex As TsqlError
            Report(ex)
            Return Nothing
        End Try
    End Function

    Private Sub Report(ex As TsqlError)
        If Frames.Count > 0 AndAlso ex.Proc = "" Then ex.Proc = Frames.Peek().Name
        LastError = ex.Number
        Sink.Message(ex, True)
    End Sub

    Public Shared Function Parse(text As String) As TSqlScript
        Dim script As TSqlScript = Nothing
        If Parsed.TryGetValue(text, script) Then Return script
        Dim errs As IList(Of ParseError) = Nothing
        script = DirectCast(New TSql160Parser(True).Parse(New IO.StringReader(text), errs), TSqlScript)
        If errs.Count > 0 Then Throw New TsqlError(102, errs(0).Message & " (line " & errs(0).Line & ")", 15) With {.Line = errs(0).Line}
        If Parsed.Count > 5000 Then Parsed.Clear()
        Parsed(text) = script
        Return script
    End Function

    '------------------------------------------------------------------ statements

    Private Function RunList(list As IEnumerable(Of TSqlStatement)) As Flow
        For Each st In list
            Dim fl As Flow
            Try
                fl = Run(st)
                If Not (TypeOf st Is IfStatement OrElse TypeOf st Is WhileStatement OrElse TypeOf st Is BeginEndBlockStatement OrElse TypeOf st Is TryCatchStatement) Then LastError = 0
            Catch ex As Exception When TryDepth = 0
                Dim e = AsTsql(ex)
                e.Line = st.StartLine
                Report(e)
                fl = Flow.Normal
            End Try
            If fl <> Flow.Normal Then Return fl
        Next
        Return Flow.Normal
    End Function

    Private Function AsTsql(ex As Exception) As TsqlError
        If TypeOf ex Is TsqlError Then Return DirectCast(ex, TsqlError)
        Dim m = ex.Message.Replace(vbCrLf, " ").Replace(vbLf, " ")
        Dim g = Regex.Match(m, "no such table: (?:\w+\.)?(\S+)")
        If g.Success Then Return New TsqlError(208, "Invalid object name '" & g.Groups(1).Value & "'.")
        g = Regex.Match(m, "no such column: (\S+)")
        If g.Success Then Return New TsqlError(207, "Invalid column name '" & g.Groups(1).Value & "'.")
        g = Regex.Match(m, "(?:table|index) (\S+) already exists")
        If g.Success Then Return New TsqlError(2714, "There is already an object named '" & g.Groups(1).Value.Trim("["c, "]"c, """"c) & "' in the database.")
        ' Every uniqueness failure is reported as 2627 with a PRIMARY KEY message, unlike SQL
        ' Server, which names UNIQUE KEY constraints as such and uses 2601 for unique indexes.
        If m.Contains("UNIQUE constraint failed") Then Return New TsqlError(2627, "Violation of PRIMARY KEY constraint. Cannot insert duplicate key. (" & m & ")", 14)
        If m.Contains("NOT NULL constraint failed") Then Return New TsqlError(515, "Cannot insert the value NULL into column. (" & m & ")")
        Return New TsqlError(50000, m)
    End Function

    Private Function Run(st As TSqlStatement) As Flow
        Select Case True
            Case TypeOf st Is BeginEndBlockStatement : Return RunList(DirectCast(st, BeginEndBlockStatement).StatementList.Statements)
            Case TypeOf st Is IfStatement
                Dim s = DirectCast(st, IfStatement)
                Dim c = EvalBool(s.Predicate)
                LastError = 0
                If c Then Return Run(s.ThenStatement)
                If s.ElseStatement IsNot Nothing Then Return Run(s.ElseStatement)
            Case TypeOf st Is WhileStatement
                Dim s = DirectCast(st, WhileStatement)
                While EvalBool(s.Predicate)
                    Dim fl = Run(s.Statement)
                    If fl = Flow.Brk Then Exit While
                    If fl = Flow.Ret Then Return fl
                End While
            Case TypeOf st Is BreakStatement : Return Flow.Brk
            Case TypeOf st Is ContinueStatement : Return Flow.Cont
            Case TypeOf st Is ReturnStatement
                Dim e = DirectCast(st, ReturnStatement).Expression
                Frames.Peek().ReturnValue = If(e Is Nothing, Nothing, Eval(e))
                Return Flow.Ret
            Case TypeOf st Is TryCatchStatement
                Dim s = DirectCast(st, TryCatchStatement)
                Dim fl As Flow, caught As TsqlError = Nothing
                TryDepth += 1
                Try
                    fl = RunList(s.TryStatements.Statements)
                Catch ex As Exception
                    caught = AsTsql(ex)
                Finally
                    TryDepth -= 1
                End Try
                If caught Is Nothing Then Return fl
                CaughtError = caught : LastError = caught.Number
                Return RunList(s.CatchStatements.Statements)
            Case TypeOf st Is DeclareVariableStatement
                For Each d In DirectCast(st, DeclareVariableStatement).Declarations
                    Dim t = Render.TypeName(d.DataType)
                    Frames.Peek().Vars(d.VariableName.Value) = New Variable With {.Type = t, .Value = If(d.Value Is Nothing, Nothing, Conv.Convert(Eval(d.Value), t))}
                Next
            Case TypeOf st Is SetVariableStatement
                Dim s = DirectCast(st, SetVariableStatement)
                If s.Expression Is Nothing Then Throw New TsqlError(102, "This SET form is not supported by the stand-in.")
                SetVar(s.Variable.Name, Eval(s.Expression), s.AssignmentKind)
                RowCount = 1
            Case TypeOf st Is PredicateSetStatement
                Dim s = DirectCast(st, PredicateSetStatement)
                If s.Options.HasFlag(SetOptions.NoCount) Then NoCount = s.IsOn
            Case TypeOf st Is SetOnOffStatement, TypeOf st Is SetTransactionIsolationLevelStatement, TypeOf st Is SetRowCountStatement,
                 TypeOf st Is TransactionStatement, TypeOf st Is CreateDatabaseStatement
                ' session options, transactions (each statement commits by itself) and CREATE DATABASE (a catalog is made on first use): nothing to do
            Case TypeOf st Is UseStatement : Open(DirectCast(st, UseStatement).DatabaseName.Value)
            Case TypeOf st Is SelectStatement : RunSelect(DirectCast(st, SelectStatement))
            Case TypeOf st Is InsertStatement OrElse TypeOf st Is UpdateStatement OrElse TypeOf st Is DeleteStatement : RunDml(DirectCast(st, DataModificationStatement))
            Case TypeOf st Is ExecuteStatement : RunExec(DirectCast(st, ExecuteStatement))
            Case TypeOf st Is PrintStatement
                Sink.Message(New TsqlError(0, CStr(Conv.Convert(Eval(DirectCast(st, PrintStatement).Expression), "varchar(max)")), 0), False)
            Case TypeOf st Is RaiseErrorStatement
                Dim s = DirectCast(st, RaiseErrorStatement)
                Dim msg = CStr(Conv.Convert(Eval(s.FirstParameter), "varchar(max)")), sev = CInt(Eval(s.SecondParameter))
                For Each p In s.OptionalParameters
                    msg = New Regex("%[-+ 0#]*\d*[dsiu]").Replace(msg, CStr(Conv.Convert(Eval(p), "varchar(max)")), 1)
                Next
                ' RAISERROR's state argument is ignored, so ERROR_STATE() gives 1 in this stub,
                ' unlike SQL Server, which keeps the state that was passed.
                Dim e As New TsqlError(50000, msg, sev)
                If sev <= 10 Then Sink.Message(e, False) Else Throw e
            Case TypeOf st Is ThrowStatement
                Dim s = DirectCast(st, ThrowStatement)
                ' Because CaughtError outlives its CATCH block, a bare THROW after that block
                ' rethrows the old error in this stub, unlike SQL Server, which raises 10704
                ' anywhere outside CATCH.
                If s.ErrorNumber Is Nothing Then Throw If(CaughtError, New TsqlError(10704, "THROW without parameters outside CATCH."))
                ' This stub ignores THROW's state argument and does not check the number, unlike
                ' SQL Server, which keeps the state and rejects error numbers below 50000.
                Throw New TsqlError(CInt(Eval(s.ErrorNumber)), CStr(Eval(s.Message)))
            Case TypeOf st Is DeclareCursorStatement
                Dim s = DirectCast(st, DeclareCursorStatement)
                Cursors(s.Name.Value) = New Cursor With {.Def = s.CursorDefinition.Select}
            Case TypeOf st Is OpenCursorStatement
                Dim c = GetCursor(DirectCast(st, CursorStatement).Cursor)
                c.Rows = Query(New Render(Me).R(c.Def.QueryExpression), Nothing).Rows : c.Pos = 0
            Case TypeOf st Is FetchCursorStatement
                Dim s = DirectCast(st, FetchCursorStatement)
                Dim c = GetCursor(s.Cursor)
                If c.Rows Is Nothing Then Throw New TsqlError(16917, "Cursor is not open.")
                ' Every FETCH moves to the next row whatever direction it names, unlike SQL
                ' Server, which honours FIRST, LAST, PRIOR, ABSOLUTE and RELATIVE on a SCROLL
                ' cursor.
                If c.Pos < c.Rows.Count Then
                    For i = 0 To s.IntoVariables.Count - 1
                        SetVar(s.IntoVariables(i).Name, c.Rows(c.Pos)(i))
                    Next
                    c.Pos += 1 : FetchStatus = 0
                Else
                    FetchStatus = -1
                End If
            Case TypeOf st Is CloseCursorStatement : GetCursor(DirectCast(st, CursorStatement).Cursor).Rows = Nothing
            Case TypeOf st Is DeallocateCursorStatement : Cursors.Remove(DirectCast(st, DeallocateCursorStatement).Cursor.Name.Value)
            Case TypeOf st Is ProcedureStatementBody OrElse TypeOf st Is FunctionStatementBody : StoreRoutine(st)
            Case TypeOf st Is DropProcedureStatement OrElse TypeOf st Is DropFunctionStatement
                Dim s = DirectCast(st, DropObjectsStatement)
                For Each o In s.Objects
                    Dim n = Query("SELECT name FROM __procs WHERE name = " & Render.Lit(o.BaseIdentifier.Value), Nothing).Rows.Count
                    If n = 0 AndAlso Not s.IsIfExists Then Throw New TsqlError(3701, "Cannot drop the procedure '" & o.BaseIdentifier.Value & "', because it does not exist or you do not have permission.", 11)
                    Raw("DELETE FROM __procs WHERE name = " & Render.Lit(o.BaseIdentifier.Value))
                Next
            Case Else
                Ddl.Run(Me, st)
                Dim ct = TryCast(st, CreateTableStatement)
                If ct IsNot Nothing AndAlso ct.SchemaObjectName.BaseIdentifier.Value.StartsWith("#") Then Frames.Peek().Temps.Add(ct.SchemaObjectName.BaseIdentifier.Value)
        End Select
        Return Flow.Normal
    End Function

    Private Function GetCursor(id As CursorId) As Cursor
        Dim c As Cursor = Nothing
        If Cursors.TryGetValue(id.Name.Value, c) Then Return c
        Throw New TsqlError(16916, "A cursor with the name '" & id.Name.Value & "' does not exist.")
    End Function

    Private Sub RunSelect(st As SelectStatement)
        Dim rd As New Render(Me)
        If st.Into IsNot Nothing Then
            For i = st.Into.FirstTokenIndex To st.Into.LastTokenIndex : rd.Skip.Add(i) : Next
            Dim k = st.Into.FirstTokenIndex - 1
            While k > 0 AndAlso st.ScriptTokenStream(k).TokenType <> TSqlTokenType.Into : k -= 1 : End While
            rd.Skip.Add(k)
        End If
        Dim sql = rd.R(st.QueryExpression)
        Dim rs = Query(sql, rd.Hints)
        Dim q = TryCast(st.QueryExpression, QuerySpecification)
        Dim sets = If(q Is Nothing, New List(Of SelectSetVariable), q.SelectElements.OfType(Of SelectSetVariable)().ToList())
        RowCount = rs.Rows.Count
        If sets.Count > 0 Then
            If rs.Rows.Count > 0 Then
                For i = 0 To sets.Count - 1 : SetVar(sets(i).Variable.Name, rs.Rows.Last()(i), sets(i).AssignmentKind) : Next
            End If
        ElseIf st.Into IsNot Nothing Then
            Dim name = st.Into.BaseIdentifier.Value
            Ddl.CreateFrom(Me, name, rs)
            If name.StartsWith("#") Then Frames.Peek().Temps.Add(name)
            Sink.Done(RowCount, CmdInsert, Not NoCount)
        Else
            Sink.Rows(rs)
            Sink.Done(RowCount, CmdSelect, Not NoCount)
        End If
    End Sub

    Private Sub RunDml(st As DataModificationStatement)
        Dim spec = If(TypeOf st Is InsertStatement, DirectCast(st, InsertStatement).InsertSpecification,
                   If(TypeOf st Is UpdateStatement, CType(DirectCast(st, UpdateStatement).UpdateSpecification, DataModificationSpecification), DirectCast(st, DeleteStatement).DeleteSpecification))
        Dim cmd = If(TypeOf st Is InsertStatement, CmdInsert, If(TypeOf st Is UpdateStatement, CmdUpdate, CmdDelete))
        Dim ins = TryCast(spec, InsertSpecification)
        If ins IsNot Nothing AndAlso TypeOf ins.InsertSource Is ExecuteInsertSource Then
            ' INSERT ... EXEC: the procedure's rows go into the table instead of to the client
            Dim keep = Sink, cap As New CaptureSink
            Sink = cap
            Try
                RunExec(New ExecuteStatement With {.ExecuteSpecification = DirectCast(ins.InsertSource, ExecuteInsertSource).Execute})
            Finally
                Sink = keep
            End Try
            Dim rows = cap.Sets.SelectMany(Function(r) r.Rows).ToList()
            Dim cols = If(ins.Columns.Count = 0, "", "(" & String.Join(",", ins.Columns.Select(Function(c) Render.Id(c.MultiPartIdentifier.Identifiers.Last()))) & ")")
            For Each r In rows
                Raw("INSERT INTO " & New Render(Me).R(ins.Target) & cols & " VALUES (" & String.Join(",", r.Select(Function(v) Render.Lit(v))) & ")")
            Next
            RowCount = rows.Count
        Else
            RowCount = Raw(New Render(Me).R(spec))
        End If
        If ins IsNot Nothing Then
            Dim t = TryCast(ins.Target, NamedTableReference)
            If t IsNot Nothing AndAlso Ddl.HasIdentity(Me, t.SchemaObject.BaseIdentifier.Value) Then Identity = Query("SELECT last_insert_rowid()", Nothing).Rows(0)(0)
        End If
        Sink.Done(RowCount, cmd, Not NoCount)
    End Sub

    Private Class CaptureSink
        Implements ISink
        Public Sets As New List(Of ResultSet)
        Public Sub Rows(rs As ResultSet) Implements ISink.Rows
            Sets.Add(rs)
        End Sub
        Public Sub Done(count As Long, cmd As Integer, hasCount As Boolean) Implements ISink.Done
        End Sub
        Public Sub Message(e As TsqlError, isError As Boolean) Implements ISink.Message
            If isError Then Throw e
        End Sub
    End Class

    Private Sub RunExec(st As ExecuteStatement)
        Dim spec = st.ExecuteSpecification
        Dim strs = TryCast(spec.ExecutableEntity, ExecutableStringList)
        If strs IsNot Nothing Then
            Dim text = String.Concat(strs.Strings.Select(Function(x) CStr(Eval(x))))
            Frames.Push(New Frame With {.Name = Frames.Peek().Name})
            Try
                ' This frame's Temps list is never passed to DropTemps, so #tables made inside
                ' EXEC of a string outlive it in this stub, unlike SQL Server, which drops them
                ' when the EXEC ends.
                RunList(Parse(text).Batches.SelectMany(Function(b) b.Statements))
            Finally
                Frames.Pop()
            End Try
            Return
        End If
        Dim pr = DirectCast(spec.ExecutableEntity, ExecutableProcedureReference)
        Dim name = If(pr.ProcedureReference.ProcedureVariable IsNot Nothing, CStr(Eval(pr.ProcedureReference.ProcedureVariable)),
                      pr.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value)
        Dim args = pr.Parameters.Select(Function(p) New ProcArg With {
            .Name = If(p.Variable Is Nothing, Nothing, p.Variable.Name), .IsOutput = p.IsOutput,
            .IsDefault = TypeOf p.ParameterValue Is DefaultLiteral,
            .Value = If(TypeOf p.ParameterValue Is DefaultLiteral, Nothing, Eval(p.ParameterValue)),
            .OutVar = If(p.IsOutput AndAlso TypeOf p.ParameterValue Is VariableReference, DirectCast(p.ParameterValue, VariableReference).Name, Nothing)}).ToList()
        Dim rc = CallProc(name, args)
        For Each a In args.Where(Function(x) x.OutVar IsNot Nothing) : SetVar(a.OutVar, a.Value) : Next
        If spec.Variable IsNot Nothing Then SetVar(spec.Variable.Name, CLng(rc))
    End Sub

    '------------------------------------------------------------------ procedures and functions

    Private Sub StoreRoutine(st As TSqlStatement)
        Dim name As String, type = If(TypeOf st Is FunctionStatementBody, "FN", "P")
        If TypeOf st Is ProcedureStatementBody Then
            name = DirectCast(st, ProcedureStatementBody).ProcedureReference.Name.BaseIdentifier.Value
        Else
            Dim fs = DirectCast(st, FunctionStatementBody)
            If Not TypeOf fs.ReturnType Is ScalarFunctionReturnType Then Throw New TsqlError(102, "Only scalar functions are supported by the stand-in.")
            name = fs.Name.BaseIdentifier.Value
        End If
        Dim text = String.Concat(Enumerable.Range(st.FirstTokenIndex, st.LastTokenIndex - st.FirstTokenIndex + 1).Select(Function(i) st.ScriptTokenStream(i).Text))
        Dim exists = Query("SELECT name FROM __procs WHERE name = " & Render.Lit(name), Nothing).Rows.Count > 0 OrElse ObjectId(name, Nothing) IsNot Nothing
        Dim isAlter = TypeOf st Is AlterProcedureStatement OrElse TypeOf st Is AlterFunctionStatement
        Dim isCreate = TypeOf st Is CreateProcedureStatement OrElse TypeOf st Is CreateFunctionStatement
        If isCreate AndAlso exists Then Throw New TsqlError(2714, "There is already an object named '" & name & "' in the database.")
        If isAlter AndAlso Not exists Then Throw New TsqlError(208, "Invalid object name '" & name & "'.")
        Raw("INSERT OR REPLACE INTO __procs (name, type, body) VALUES (" & Render.Lit(name) & ",'" & type & "'," & Render.Lit(text) & ")")
    End Sub

    Private Function Routine(name As String) As TSqlStatement
        Dim rows = Query("SELECT body FROM __procs WHERE name = " & Render.Lit(name), Nothing).Rows
        If rows.Count = 0 Then Return Nothing
        Return Parse(CStr(rows(0)(0))).Batches(0).Statements(0)
    End Function

    Public Function IsFunction(name As String) As Boolean
        Return Query("SELECT 1 FROM __procs WHERE type = 'FN' AND name = " & Render.Lit(name), Nothing).Rows.Count > 0
    End Function

    ''' <summary>Binds the arguments to the parameters in a new frame (positional first, then by name).</summary>
    Private Function Bind(name As String, pars As IList(Of ProcedureParameter), args As IList(Of ProcArg)) As Frame
        Dim f As New Frame With {.Name = name}
        Frames.Push(f)
        ' Only unnamed arguments before the first named one count as positional, so an unnamed
        ' argument after a named one is ignored in this stub, unlike SQL Server, which rejects the
        ' call.
        Dim positional = args.TakeWhile(Function(x) x.Name Is Nothing).Count()
        For i = 0 To pars.Count - 1
            Dim p = pars(i), t = Render.TypeName(p.DataType), pn = p.VariableName.Value
            Dim a = If(i < positional, args(i), args.FirstOrDefault(Function(x) String.Equals(x.Name, pn, StringComparison.OrdinalIgnoreCase)))
            If (a Is Nothing OrElse a.IsDefault) AndAlso p.Value Is Nothing Then
                Frames.Pop()
                Throw New TsqlError(201, "Procedure or function '" & name & "' expects parameter '" & pn & "', which was not supplied.")
            End If
            f.Vars(pn) = New Variable With {.Type = t, .Value = Conv.Convert(If(a Is Nothing OrElse a.IsDefault, Eval(p.Value), a.Value), t)}
        Next
        If positional > pars.Count Then
            Frames.Pop()
            Throw New TsqlError(8144, "Procedure or function " & name & " has too many arguments specified.")
        End If
        For Each a In args.Where(Function(x) x.Name IsNot Nothing AndAlso Not f.Vars.ContainsKey(x.Name))
            Frames.Pop()
            Throw New TsqlError(8145, a.Name & " is not a parameter for procedure " & name & ".")
        Next
        Return f
    End Function

    Private Function CallProc(name As String, args As List(Of ProcArg)) As Integer
        Select Case name.ToLowerInvariant()
            Case "sp_executesql"
                Dim stmt = args(0), decl = If(args.Count > 1 AndAlso (args(1).Name Is Nothing OrElse args(1).Name.ToLowerInvariant() = "@params"), args(1), Nothing)
                RunBatch(CStr(stmt.Value), args.Skip(If(decl Is Nothing, 1, 2)).ToList(), If(decl Is Nothing, "", CStr(decl.Value)))
                Return 0
            Case "sp_rename"
                Ddl.Rename(Me, CStr(args(0).Value), CStr(args(1).Value), If(args.Count > 2, CStr(args(2).Value), "OBJECT"))
                Return 0
        End Select
        Dim body = TryCast(Routine(name), ProcedureStatementBody)
        If body Is Nothing Then Throw New TsqlError(2812, "Could not find stored procedure '" & name & "'.")
        Dim keepNoCount = NoCount
        Dim f = Bind(name, body.Parameters, args)
        Try
            RunList(body.StatementList.Statements)
            For Each a In args.Where(Function(x) x.IsOutput)
                Dim p = If(a.Name Is Nothing, body.Parameters(args.IndexOf(a)), body.Parameters.FirstOrDefault(Function(x) String.Equals(x.VariableName.Value, a.Name, StringComparison.OrdinalIgnoreCase)))
                ' An OUTPUT argument for a parameter not declared OUTPUT is left unchanged without
                ' error in this stub, unlike SQL Server, which raises error 8162.
                If p IsNot Nothing AndAlso p.Modifier = ParameterModifier.Output Then a.Value = f.Vars(p.VariableName.Value).Value
            Next
            Return If(f.ReturnValue Is Nothing, 0, CInt(f.ReturnValue))
        Finally
            DropTemps(f)
            Frames.Pop()
            NoCount = keepNoCount
        End Try
    End Function

    ''' <summary>A scalar user function, called back from SQLite through tsql('udf', ...).</summary>
    Public Function CallFunction(name As String, values As Object()) As Object
        Dim body = TryCast(Routine(name), FunctionStatementBody)
        If body Is Nothing Then Throw New TsqlError(4121, "Cannot find either column ""dbo"" or the user-defined function or aggregate ""dbo." & name & """, or the name is ambiguous.")
        Dim f = Bind(name, body.Parameters, values.Select(Function(v) New ProcArg With {.Value = v}).ToList())
        Try
            RunList(body.StatementList.Statements)
            Return Conv.Convert(f.ReturnValue, Render.TypeName(DirectCast(body.ReturnType, ScalarFunctionReturnType).DataType))
        Finally
            Frames.Pop()
        End Try
    End Function

    Private Sub DropTemps(f As Frame)
        For Each t In f.Temps
            Try
                Raw("DROP TABLE IF EXISTS temp.[" & t & "]")
            Catch
            End Try
        Next
    End Sub

    '------------------------------------------------------------------ values

    Public Function GetVar(name As String) As Object
        Dim v As Variable = Nothing
        If Frames.Peek().Vars.TryGetValue(name, v) Then Return v.Value
        Throw New TsqlError(137, "Must declare the scalar variable """ & name & """.", 15)
    End Function

    Private Sub SetVar(name As String, value As Object, Optional kind As AssignmentKind = AssignmentKind.Equals)
        Dim v As Variable = Nothing
        If Not Frames.Peek().Vars.TryGetValue(name, v) Then Throw New TsqlError(137, "Must declare the scalar variable """ & name & """.", 15)
        value = Norm(value)
        If kind = AssignmentKind.AddEquals Then value = Conv.Call(Me, "add", {v.Value, value})
        If kind = AssignmentKind.SubtractEquals Then value = Conv.Call(Me, "sub", {v.Value, value})
        v.Value = Conv.Convert(value, v.Type)
    End Sub

    ''' <summary>Values as the interpreter holds them: Long, Double, Decimal, String (datetimes in the stored form), Byte(), Nothing.</summary>
    Public Shared Function Norm(v As Object) As Object
        Select Case True
            Case v Is Nothing OrElse IsDBNull(v) : Return Nothing
            Case TypeOf v Is Integer OrElse TypeOf v Is Short OrElse TypeOf v Is Byte : Return CLng(v)
            Case TypeOf v Is Boolean : Return If(CBool(v), 1L, 0L)
            Case TypeOf v Is Single : Return CDbl(v)
            Case TypeOf v Is DateTime : Return Conv.Canon(CDate(v))
            Case TypeOf v Is Guid : Return v.ToString()
        End Select
        Return v
    End Function

    Public Function GlobalVar(name As String) As Object
        Select Case name.ToUpperInvariant()
            Case "@@ERROR" : Return CLng(LastError)
            Case "@@ROWCOUNT" : Return RowCount
            Case "@@FETCH_STATUS" : Return CLng(FetchStatus)
            Case "@@IDENTITY" : Return Identity
            ' @@TRANCOUNT is always 0 in this stub, even after BEGIN TRANSACTION, unlike SQL
            ' Server, which counts the open transactions.
            Case "@@TRANCOUNT" : Return 0L
            ' @@SPID is fixed at 51 for every session in this stub, unlike SQL Server, which gives
            ' each connection its own session id.
            Case "@@SPID" : Return 51L
            Case "@@VERSION" : Return "SQL Server stand-in (SQLite " & Db.ServerVersion & ")"
            Case "@@SERVERNAME" : Return Environment.MachineName
        End Select
        Throw New TsqlError(195, name & " is not supported by the stand-in.")
    End Function

    Public Function ErrorInfo(fn As String) As Object
        ' CaughtError is never cleared, so the ERROR_ functions still return the last caught error
        ' after its CATCH block in this stub, unlike SQL Server, where they return NULL outside
        ' CATCH.
        If CaughtError Is Nothing Then Return Nothing
        Select Case fn
            Case "error_message" : Return CaughtError.Message
            Case "error_number" : Return CLng(CaughtError.Number)
            Case "error_severity" : Return CLng(CaughtError.Severity)
            Case "error_state" : Return CLng(CaughtError.State)
            Case "error_line" : Return CLng(CaughtError.Line)
        End Select
        Return CaughtError.Proc
    End Function

    Private Function Eval(e As ScalarExpression) As Object
        Select Case True
            Case TypeOf e Is VariableReference : Return GetVar(DirectCast(e, VariableReference).Name)
            Case TypeOf e Is GlobalVariableExpression : Return GlobalVar(DirectCast(e, GlobalVariableExpression).Name)
            Case TypeOf e Is IntegerLiteral : Return CLng(DirectCast(e, Literal).Value)
            Case TypeOf e Is StringLiteral : Return DirectCast(e, Literal).Value
            Case TypeOf e Is NullLiteral : Return Nothing
        End Select
        Return Query("SELECT " & New Render(Me).R(e), Nothing).Rows(0)(0)
    End Function

    Private Function EvalBool(e As BooleanExpression) As Boolean
        Return CLng(Query("SELECT CASE WHEN " & New Render(Me).R(e) & " THEN 1 ELSE 0 END", Nothing).Rows(0)(0)) = 1
    End Function

    Public Function ObjectId(name As String, type As String) As Object
        Dim n = name.Split("."c).Last().Trim("["c, "]"c)
        Dim schema = If(n.StartsWith("#"), "temp", "main")
        Dim rows = Query("SELECT CASE type WHEN 'table' THEN 'U' ELSE 'V' END FROM " & schema & ".sqlite_master WHERE type IN ('table','view') AND name = " & Render.Lit(n) &
                         " COLLATE NOCASE UNION ALL SELECT type FROM main.__procs WHERE name = " & Render.Lit(n), Nothing).Rows
        If rows.Count = 0 OrElse (type IsNot Nothing AndAlso Not String.Equals(CStr(rows(0)(0)), type.Trim(), StringComparison.OrdinalIgnoreCase)) Then Return Nothing
        Return ObjId(n)
    End Function

    ''' <summary>
    ''' Object ids are a hash of the lower-cased name, so sp_rename gives an object a new id in this
    ''' stub, unlike SQL Server, which keeps an object's id across renames.
    ''' </summary>
    Public Shared Function ObjId(name As String) As Long
        Dim h As UInteger = 2166136261UI
        For Each ch In name.ToLowerInvariant() : h = CUInt((CULng(h Xor AscW(ch)) * 16777619UL) And &HFFFFFFFFUL) : Next
        Return CLng(h And &H7FFFFFFFUI) + 1
    End Function

    '------------------------------------------------------------------ SQLite

    Private Shared ReadOnly Trace As Boolean = Environment.GetEnvironmentVariable("SQLSTANDIN_TRACE") = "1"

    ''' <summary>Runs SQL that returns no rows; the number of rows changed.</summary>
    Public Function Raw(sql As String) As Integer
        If Trace Then Console.Error.WriteLine("SQL> " & sql)
        Using c As New SqliteCommand(sql, Db)
            Dim n = c.ExecuteNonQuery()
            Check()
            Return n
        End Using
    End Function

    Private Sub Check()
        If PendingError IsNot Nothing Then
            Dim e = PendingError
            PendingError = Nothing
            Throw AsTsql(e)
        End If
    End Sub

    ''' <summary>Runs a query; columns get the SQL Server type from the hint, the declared type or the values.</summary>
    Public Function Query(sql As String, hints As List(Of String)) As ResultSet
        Dim rs As New ResultSet, decl As New List(Of String)
        If Trace Then Console.Error.WriteLine("SQL> " & sql)
        Using c As New SqliteCommand(sql, Db), r = c.ExecuteReader()
            For i = 0 To r.FieldCount - 1
                Dim n = r.GetName(i)
                rs.Cols.Add(New ColInfo With {.Name = If(n.StartsWith("~"), "", n)})
                decl.Add(r.GetDataTypeName(i))
            Next
            While r.Read()
                Dim row(r.FieldCount - 1) As Object
                For i = 0 To row.Length - 1
                    Try
                        row(i) = r.GetValue(i)
                    Catch ex As FormatException
                        row(i) = r.GetString(i)
                    End Try
                    If IsDBNull(row(i)) Then row(i) = Nothing
                Next
                rs.Rows.Add(row)
            End While
        End Using
        Check()
        If hints IsNot Nothing AndAlso (hints.Count <> rs.Cols.Count OrElse hints.Contains(Nothing)) Then hints = Nothing
        For i = 0 To rs.Cols.Count - 1
            Dim h = If(hints Is Nothing, "", hints(i))
            Dim c = rs.Cols(i), k = i
            Types.Classify(c, If(h <> "", h, decl(i)), rs.Rows.Select(Function(x) x(k)))
            For Each x In rs.Rows : x(i) = Types.ToKind(x(i), c) : Next
        Next
        Return rs
    End Function
End Class
