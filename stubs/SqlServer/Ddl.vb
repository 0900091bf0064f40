' Stand-in for SQL Server: tables, indexes and views (CREATE/ALTER/DROP, sp_rename, SELECT INTO) on SQLite.
Imports System.Text.RegularExpressions
Imports Microsoft.SqlServer.TransactSql.ScriptDom
Imports Mono.Data.Sqlite

Public Module Ddl
    Private Function QuoteName(name As String) As String
        Return "[" & name.Replace("]", "]]") & "]"
    End Function

    Private Function Base(o As SchemaObjectName) As String
        Return o.BaseIdentifier.Value
    End Function

    Public Sub Run(s As Session, st As TSqlStatement)
        Select Case True
            Case TypeOf st Is CreateTableStatement
                Dim c = DirectCast(st, CreateTableStatement)
                If c.Definition Is Nothing Then Throw New TsqlError(102, "CREATE TABLE AS SELECT is not supported by the stand-in.")
                s.Raw(CreateSql(s, Base(c.SchemaObjectName), c.Definition))
            Case TypeOf st Is AlterTableAddTableElementStatement
                Dim a = DirectCast(st, AlterTableAddTableElementStatement), tbl = Base(a.SchemaObjectName)
                For Each cd In a.Definition.ColumnDefinitions
                    s.Raw("ALTER TABLE " & QuoteName(tbl) & " ADD COLUMN " & ColumnSql(s, cd, False, True))
                Next
                For Each k In a.Definition.TableConstraints.OfType(Of UniqueConstraintDefinition)()
                    s.Raw("CREATE UNIQUE INDEX " & QuoteName(tbl & "_" & If(k.ConstraintIdentifier Is Nothing, "PK", k.ConstraintIdentifier.Value)) & " ON " & QuoteName(tbl) & " (" & Cols(k.Columns) & ")")
                Next
            Case TypeOf st Is AlterTableAlterColumnStatement
                Dim a = DirectCast(st, AlterTableAlterColumnStatement)
                If a.DataType IsNot Nothing Then Retype(s, Base(a.SchemaObjectName), a.ColumnIdentifier.Value, Render.TypeName(a.DataType))
            Case TypeOf st Is AlterTableDropTableElementStatement
                Dim a = DirectCast(st, AlterTableDropTableElementStatement), tbl = Base(a.SchemaObjectName)
                For Each e In a.AlterTableDropTableElements
                    If e.TableElementType = TableElementType.Column Then
                        s.Raw("ALTER TABLE " & QuoteName(tbl) & " DROP COLUMN " & QuoteName(e.Name.Value))
                    Else
                        s.Raw("DROP INDEX IF EXISTS " & QuoteName(tbl & "_" & e.Name.Value))
                    End If
                Next
            Case TypeOf st Is AlterTableConstraintModificationStatement
                ' CHECK/NOCHECK CONSTRAINT: constraints other than keys are not kept
            Case TypeOf st Is DropTableStatement
                Dim d = DirectCast(st, DropTableStatement)
                For Each o In d.Objects
                    Dim n = Base(o), schema = If(n.StartsWith("#"), "temp.", "")
                    If Not d.IsIfExists AndAlso s.ObjectId(n, "U") Is Nothing Then Throw New TsqlError(3701, "Cannot drop the table '" & n & "', because it does not exist or you do not have permission.", 11)
                    s.Raw("DROP TABLE IF EXISTS " & schema & QuoteName(n))
                Next
            Case TypeOf st Is CreateIndexStatement
                Dim c = DirectCast(st, CreateIndexStatement), tbl = Base(c.OnName)
                s.Raw("CREATE " & If(c.Unique, "UNIQUE ", "") & "INDEX " & QuoteName(tbl & "_" & c.Name.Value) & " ON " & QuoteName(tbl) & " (" & Cols(c.Columns) & ")")
            Case TypeOf st Is DropIndexStatement
                For Each cl In DirectCast(st, DropIndexStatement).DropIndexClauses
                    Dim a = TryCast(cl, DropIndexClause), b = TryCast(cl, BackwardsCompatibleDropIndexClause)
                    ' This stub skips a missing index silently even without IF EXISTS, unlike SQL
                    ' Server, which raises error 3701.
                    s.Raw("DROP INDEX IF EXISTS " & If(a IsNot Nothing, QuoteName(Base(a.Object) & "_" & a.Index.Value), QuoteName(b.Index.BaseIdentifier.Value & "_" & b.Index.ChildIdentifier.Value)))
                Next
            Case TypeOf st Is TruncateTableStatement
                ' TRUNCATE becomes a plain DELETE here, so an IDENTITY column keeps counting from
                ' its last value, unlike SQL Server, where TRUNCATE TABLE resets the identity to
                ' its seed.
                s.Raw("DELETE FROM " & QuoteName(Base(DirectCast(st, TruncateTableStatement).TableName)))
            Case TypeOf st Is ViewStatementBody
                Dim v = DirectCast(st, ViewStatementBody), n = Base(v.SchemaObjectName)
                ' ALTER VIEW on a view that does not exist creates it in this stub, unlike SQL
                ' Server, which raises an error.
                If TypeOf st Is AlterViewStatement OrElse TypeOf st Is CreateOrAlterViewStatement Then s.Raw("DROP VIEW IF EXISTS " & QuoteName(n))
                s.Raw("CREATE VIEW " & QuoteName(n) & If(v.Columns.Count > 0, " (" & String.Join(",", v.Columns.Select(Function(c) QuoteName(c.Value))) & ")", "") & " AS " & New Render(s).R(v.SelectStatement.QueryExpression))
            Case TypeOf st Is DropViewStatement
                For Each o In DirectCast(st, DropViewStatement).Objects : s.Raw("DROP VIEW IF EXISTS " & QuoteName(Base(o))) : Next
            Case Else
                Throw New TsqlError(102, "The statement " & st.GetType().Name & " is not supported by the stand-in.")
        End Select
    End Sub

    Private Function Cols(l As IList(Of ColumnWithSortOrder)) As String
        Return String.Join(", ", l.Select(Function(c) QuoteName(c.Column.MultiPartIdentifier.Identifiers.Last().Value)))
    End Function

    Private Function IsText(type As String) As Boolean
        Return {"varchar", "nvarchar", "char", "nchar", "text", "ntext", "sysname"}.Contains(Conv.BaseType(type))
    End Function

    ''' <summary>IDENTITY becomes INTEGER PRIMARY KEY AUTOINCREMENT; text columns compare case-insensitively as SQL Server's default collation does.</summary>
    Private Function CreateSql(s As Session, name As String, d As TableDefinition) As String
        Dim ident = d.ColumnDefinitions.FirstOrDefault(Function(c) c.IdentityOptions IsNot Nothing)
        Dim parts = d.ColumnDefinitions.Select(Function(c) ColumnSql(s, c, c Is ident, False)).ToList()
        ' a key written after the last column without a comma is parsed as that column's constraint with a column list
        Dim keys = d.TableConstraints.OfType(Of UniqueConstraintDefinition)().Concat(d.ColumnDefinitions.SelectMany(Function(c) c.Constraints.OfType(Of UniqueConstraintDefinition)().Where(Function(k) k.Columns.Count > 0)))
        For Each k In keys
            Dim keyCols = Cols(k.Columns)
            If ident IsNot Nothing AndAlso keyCols = QuoteName(ident.ColumnIdentifier.Value) Then Continue For
            parts.Add(If(k.IsPrimaryKey AndAlso ident Is Nothing, "PRIMARY KEY (", "UNIQUE (") & keyCols & ")")
        Next
        Return "CREATE " & If(name.StartsWith("#"), "TEMP ", "") & "TABLE " & QuoteName(name) & " (" & String.Join(", ", parts) & ")"
    End Function

    Private Function ColumnSql(s As Session, c As ColumnDefinition, identity As Boolean, adding As Boolean) As String
        ' This stub ignores IDENTITY's seed and increment, and values start at 1 and step by 1,
        ' unlike SQL Server, which honours IDENTITY(seed, increment).
        If identity Then Return QuoteName(c.ColumnIdentifier.Value) & " INTEGER PRIMARY KEY AUTOINCREMENT"
        Dim type = Render.TypeName(c.DataType).Replace(" ", "")
        Dim sql = QuoteName(c.ColumnIdentifier.Value) & " " & type & If(IsText(type), " COLLATE NOCASE", "")
        If c.DefaultConstraint IsNot Nothing Then sql &= " DEFAULT (" & New Render(s).R(c.DefaultConstraint.Expression) & ")"
        For Each k In c.Constraints
            Dim n = TryCast(k, NullableConstraintDefinition), u = TryCast(k, UniqueConstraintDefinition)
            ' Adding a NOT NULL column without a default makes it nullable in this stub, unlike
            ' SQL Server, which keeps NOT NULL and refuses the ALTER on a table with rows.
            If n IsNot Nothing AndAlso Not n.Nullable AndAlso Not (adding AndAlso c.DefaultConstraint Is Nothing) Then sql &= " NOT NULL"
            If u IsNot Nothing AndAlso Not adding AndAlso u.Columns.Count = 0 Then sql &= If(u.IsPrimaryKey, " PRIMARY KEY", " UNIQUE")
        Next
        Return sql
    End Function

    Public Function HasIdentity(s As Session, table As String) As Boolean
        Return s.Query("SELECT 1 FROM sqlite_master WHERE type = 'table' AND name = " & Render.Lit(table) & " COLLATE NOCASE AND sql LIKE '%AUTOINCREMENT%'", Nothing).Rows.Count > 0
    End Function

    ''' <summary>ALTER COLUMN: the table is rebuilt with the column's new declared type, rows and indexes kept.</summary>
    Private Sub Retype(s As Session, tbl As String, col As String, type As String)
        Dim rows = s.Query("SELECT name, sql FROM sqlite_master WHERE type = 'table' AND name = " & Render.Lit(tbl) & " COLLATE NOCASE", Nothing).Rows
        If rows.Count = 0 Then Throw New TsqlError(4902, "Cannot find the object """ & tbl & """ because it does not exist or you do not have permissions.")
        Dim name = CStr(rows(0)(0)), sql = CStr(rows(0)(1))
        Dim rx As New Regex("([\[""]" & Regex.Escape(col) & "[\]""]\s+)([^\s,()]+)(\([^)]*\))?( COLLATE NOCASE)?", RegexOptions.IgnoreCase)
        Dim m = rx.Match(sql)
        If Not m.Success Then Throw New TsqlError(4924, "ALTER TABLE ALTER COLUMN failed because column '" & col & "' does not exist in table '" & tbl & "'.")
        If m.Groups(2).Value.ToUpperInvariant() = "INTEGER" AndAlso sql.ToUpperInvariant().Contains("AUTOINCREMENT") Then Return
        type = type.Replace(" ", "")
        sql = sql.Substring(0, m.Index) & m.Groups(1).Value & type & If(IsText(type), " COLLATE NOCASE", "") & sql.Substring(m.Index + m.Length)
        sql = New Regex("^CREATE TABLE\s+(""[^""]*""|\[[^\]]*\]|\S+)", RegexOptions.IgnoreCase).Replace(sql, "CREATE TABLE [__rebuild]", 1)
        Dim idx = s.Query("SELECT sql FROM sqlite_master WHERE type = 'index' AND sql IS NOT NULL AND tbl_name = " & Render.Lit(name), Nothing).Rows.Select(Function(r) CStr(r(0)) & ";")
        s.Raw("BEGIN")
        Try
            s.Raw("DROP TABLE IF EXISTS [__rebuild]; " & sql & "; INSERT INTO [__rebuild] SELECT * FROM " & QuoteName(name) & "; DROP TABLE " & QuoteName(name) & "; ALTER TABLE [__rebuild] RENAME TO " & QuoteName(name) & "; " & String.Join(" ", idx))
            s.Raw("COMMIT")
        Catch
            s.Raw("ROLLBACK")
            Throw
        End Try
    End Sub

    ''' <summary>sp_rename 'old', 'new' [, 'OBJECT' | 'COLUMN'].</summary>
    Public Sub Rename(s As Session, old As String, newName As String, kind As String)
        Dim p = old.Split("."c).Select(Function(x) x.Trim("["c, "]"c)).ToArray()
        If kind.ToUpperInvariant() = "COLUMN" Then
            s.Raw("ALTER TABLE " & QuoteName(p(p.Length - 2)) & " RENAME COLUMN " & QuoteName(p.Last()) & " TO " & QuoteName(newName))
        ElseIf s.Query("SELECT 1 FROM __procs WHERE name = " & Render.Lit(p.Last()), Nothing).Rows.Count > 0 Then
            s.Raw("UPDATE __procs SET name = " & Render.Lit(newName) & " WHERE name = " & Render.Lit(p.Last()))
        Else
            If s.ObjectId(p.Last(), Nothing) Is Nothing Then Throw New TsqlError(15248, "Either the parameter @objname is ambiguous or the claimed @objtype (" & kind & ") is wrong.", 11)
            s.Raw("ALTER TABLE " & QuoteName(p.Last()) & " RENAME TO " & QuoteName(newName))
        End If
    End Sub

    ''' <summary>SELECT ... INTO: a new table with the result's columns and types, filled with its rows.</summary>
    Public Sub CreateFrom(s As Session, name As String, rs As ResultSet)
        ' An unnamed result column becomes ColumnN in this stub, unlike SQL Server, where SELECT
        ' INTO fails when a column has no name.
        Dim cols = rs.Cols.Select(Function(c, i) QuoteName(If(c.Name = "", "Column" & (i + 1), c.Name)) & " " & Types.DeclOf(c))
        s.Raw("CREATE " & If(name.StartsWith("#"), "TEMP ", "") & "TABLE " & QuoteName(name) & " (" & String.Join(", ", cols) & ")")
        If rs.Rows.Count = 0 Then Return
        Using tr = s.Db.BeginTransaction(), cmd As New SqliteCommand("INSERT INTO " & QuoteName(name) & " VALUES (" & String.Join(",", rs.Cols.Select(Function(c) "?")) & ")", s.Db, tr)
            For Each c In rs.Cols : cmd.Parameters.Add(New SqliteParameter()) : Next
            For Each r In rs.Rows
                For i = 0 To r.Length - 1
                    Dim v = Session.Norm(r(i))
                    ' Decimals are stored as Double, so digits beyond double precision are lost,
                    ' unlike SQL Server, which keeps the exact decimal value.
                    cmd.Parameters(i).Value = If(TypeOf v Is Decimal, CDbl(v), If(v, DBNull.Value))
                Next
                cmd.ExecuteNonQuery()
            Next
            tr.Commit()
        End Using
    End Sub
End Module
