' Stands in for SQL Server for the user editor: runs the T-SQL that the program and its schema
' send, parsed with ScriptDom, over one SQLite data file that is kept between runs.
Imports System.Globalization
Imports System.Security.Cryptography
Imports Mono.Data.Sqlite

''' <summary>A T-SQL type: its lower-case name and length (-1 for max, 0 where it takes none).</summary>
Public Class SqlType
    Public ReadOnly Name As String
    Public ReadOnly Length As Integer

    Public Sub New(name As String, Optional length As Integer = 0)
        Me.Name = name
        Me.Length = length
    End Sub

    Public Shared Function FromReference(reference As DataTypeReference) As SqlType
        Dim s = CType(reference, SqlDataTypeReference)
        Dim length = 0
        If s.Parameters.Count > 0 Then length = If(TypeOf s.Parameters(0) Is MaxLiteral, -1, CInt(s.Parameters(0).Value))
        Return New SqlType(s.SqlDataTypeOption.ToString().ToLowerInvariant(), length)
    End Function

    ''' <summary>Reads back the declared type that ToString gave SQLite (max kept as -1).</summary>
    Public Shared Function Parse(text As String) As SqlType
        text = text.ToLowerInvariant()
        Dim open = text.IndexOf("("c)
        If open < 0 Then Return New SqlType(text)
        Dim length = text.Substring(open + 1, text.Length - open - 2)
        Return New SqlType(text.Substring(0, open), CInt(length))
    End Function

    Public Overrides Function ToString() As String
        If Length = 0 Then Return Name
        Return Name & "(" & Length & ")"
    End Function

    Public ReadOnly Property IsText As Boolean
        Get
            Return Name.EndsWith("char")
        End Get
    End Property

    ''' <summary>What COL_LENGTH gives: the column's size in bytes.</summary>
    Public Function ByteLength() As Integer
        Select Case Name
            Case "int" : Return 4
            Case "bit" : Return 1
            Case "datetime" : Return 8
            Case "nvarchar" : Return If(Length < 0, -1, Length * 2)
            Case Else : Return Length
        End Select
    End Function

    ''' <summary>A value from SQLite or from a client, as this type's .NET value (Nothing for NULL).</summary>
    Public Function Convert(value As Object) As Object
        If value Is Nothing OrElse TypeOf value Is DBNull Then Return Nothing
        Select Case Name
            Case "int" : Return If(TypeOf value Is Boolean, If(CBool(value), 1, 0), CInt(value))
            Case "bit" : Return CBool(value)
            Case "datetime" : Return If(TypeOf value Is DateTime, value, DateTime.Parse(CStr(value), CultureInfo.InvariantCulture))
            Case "varbinary", "binary" : Return CType(value, Byte())
            Case Else : Return CStr(value)
        End Select
    End Function

    ''' <summary>A .NET value as SQLite keeps it: bits as 0 or 1, dates as sortable text.</summary>
    Public Shared Function ToStorage(value As Object) As Object
        If value Is Nothing Then Return DBNull.Value
        If TypeOf value Is Boolean Then Return If(CBool(value), 1L, 0L)
        ' SQL Server keeps datetime in steps of 1/300 second, so .004 would read back as .003
        ' there; here the milliseconds are stored as given.
        If TypeOf value Is DateTime Then Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss.fff", CultureInfo.InvariantCulture)
        Return value
    End Function
End Class

Public Class Variable
    Public ReadOnly Name As String
    Public ReadOnly Type As SqlType
    Public Value As Object

    Public Sub New(name As String, type As SqlType, value As Object)
        Me.Name = name
        Me.Type = type
        Me.Value = type.Convert(value)
    End Sub
End Class

Public Class Column
    Public ReadOnly Name As String
    Public ReadOnly Type As SqlType

    Public Sub New(name As String, type As SqlType)
        Me.Name = name
        Me.Type = type
    End Sub
End Class

Public Class ResultSet
    Public ReadOnly Columns As List(Of Column)
    Public ReadOnly Rows As New List(Of Object())

    Public Sub New(columns As List(Of Column))
        Me.Columns = columns
    End Sub
End Class

''' <summary>The end of a statement: TDS command code, rows affected (-1: no count) and whether it ends a procedure.</summary>
Public Class StatementDone
    Public ReadOnly Command As Integer, Count As Long, ProcedureEnd As Boolean

    Public Sub New(command As Integer, count As Long, Optional procedureEnd As Boolean = False)
        Me.Command = command
        Me.Count = count
        Me.ProcedureEnd = procedureEnd
    End Sub
End Class

''' <summary>A failing statement, with SQL Server's error number.</summary>
Public Class SqlFailure
    Inherits Exception
    Public ReadOnly Number As Integer

    Public Sub New(number As Integer, message As String)
        MyBase.New(message)
        Me.Number = number
    End Sub
End Class

Public Class SqlEngine
    Private ReadOnly db As SqliteConnection
    Private ReadOnly gate As New Object()

    ''' <summary>Opens the data file; a new one gets the schema file's tables and procedures.</summary>
    Public Sub New(dataFile As String, schemaFile As String)
        Dim isNew = Not File.Exists(dataFile)
        db = New SqliteConnection("Data Source=" & dataFile)
        db.Open()
        If Not isNew Then Return
        Command("CREATE TABLE __procedures (name TEXT PRIMARY KEY COLLATE NOCASE, body TEXT)", Nothing).ExecuteNonQuery()
        For Each item In Execute(File.ReadAllText(schemaFile), New List(Of Variable))
            If TypeOf item Is SqlFailure Then
                db.Close()
                File.Delete(dataFile)
                Throw CType(item, SqlFailure)
            End If
        Next
    End Sub

    ''' <summary>Runs a batch with the client's parameters; gives ResultSet, StatementDone and at most one SqlFailure, last.</summary>
    Public Function Execute(sql As String, parameters As List(Of Variable)) As List(Of Object)
        Dim results As New List(Of Object)
        Dim errors As IList(Of ParseError) = Nothing
        Dim script = CType(New TSql160Parser(True).Parse(New StringReader(sql), errors), TSqlScript)
        If errors.Count > 0 Then
            results.Add(New SqlFailure(102, errors(0).Message))
            Return results
        End If
        Dim scope As New Scope()
        For Each p In parameters
            scope.Variables(p.Name) = p
        Next
        SyncLock gate
            Try
                ' ScriptDom splits the text at GO lines, and all the batches run in this one
                ' request; SQL Server has no GO and answers it with a syntax error.
                For Each batch In script.Batches
                    For Each statement In batch.Statements
                        Run(statement, scope, results)
                    Next
                Next
            Catch ex As SqlFailure
                results.Add(ex)
            Catch ex As SqliteException
                ' Any SQLite error becomes 50000 here, for example a duplicate key, a NULL in a
                ' NOT NULL column or a table that already exists; SQL Server gives 2627, 515 or
                ' 2714 for these.
                results.Add(New SqlFailure(50000, ex.Message))
            End Try
        End SyncLock
        Return results
    End Function

    Private Class Scope
        Public ReadOnly Variables As New Dictionary(Of String, Variable)(StringComparer.OrdinalIgnoreCase)
        Public NoCount As Boolean
    End Class

    Private Sub Run(statement As TSqlStatement, scope As Scope, results As List(Of Object))
        Dim q As New Query(Me, scope)
        Select Case True
            Case TypeOf statement Is BeginEndBlockStatement
                For Each inner In CType(statement, BeginEndBlockStatement).StatementList.Statements
                    Run(inner, scope, results)
                Next
            Case TypeOf statement Is IfStatement
                Dim s = CType(statement, IfStatement)
                Dim test = CLng(Scalar(q, "CASE WHEN " & q.Predicate(s.Predicate) & " THEN 1 ELSE 0 END"))
                Dim branch = If(test = 1, s.ThenStatement, s.ElseStatement)
                If branch IsNot Nothing Then Run(branch, scope, results)
            Case TypeOf statement Is DeclareVariableStatement
                For Each d In CType(statement, DeclareVariableStatement).Declarations
                    Dim v As New Variable(d.VariableName.Value, SqlType.FromReference(d.DataType), Nothing)
                    If d.Value IsNot Nothing Then v.Value = v.Type.Convert(Evaluate(d.Value, scope))
                    scope.Variables(v.Name) = v
                Next
            Case TypeOf statement Is SetVariableStatement
                Dim s = CType(statement, SetVariableStatement)
                Dim v = q.Find(s.Variable.Name)
                v.Value = v.Type.Convert(Evaluate(s.Expression, scope))
            Case TypeOf statement Is PredicateSetStatement
                Dim s = CType(statement, PredicateSetStatement)
                If (s.Options And SetOptions.NoCount) = SetOptions.NoCount Then scope.NoCount = s.IsOn
            Case TypeOf statement Is SelectStatement
                Dim columns As New List(Of Column)
                Dim rs As New ResultSet(columns)
                Using reader = Command(q.SelectSql(CType(CType(statement, SelectStatement).QueryExpression, QuerySpecification), columns), q.Bind).ExecuteReader()
                    Do While reader.Read()
                        Dim row(columns.Count - 1) As Object
                        For i = 0 To row.Length - 1
                            row(i) = columns(i).Type.Convert(reader.GetValue(i))
                        Next
                        rs.Rows.Add(row)
                    Loop
                End Using
                results.Add(rs)
            Case TypeOf statement Is InsertStatement
                Dim s = CType(statement, InsertStatement).InsertSpecification
                Dim table = q.UseTable(s.Target)
                Dim names = s.Columns.Select(Function(c) q.Expression(c, Nothing)).ToList()
                Dim rows = CType(s.InsertSource, ValuesInsertSource).RowValues.Select(
                    Function(r) "(" & String.Join(", ", r.ColumnValues.Select(Function(e) q.Expression(e, Nothing))) & ")").ToList()
                Dim sql = "INSERT INTO " & Quote(table) & If(names.Any(), " (" & String.Join(", ", names) & ")", "") & " VALUES " & String.Join(", ", rows)
                Done(&HC3, Command(sql, q.Bind).ExecuteNonQuery(), scope, results)
            Case TypeOf statement Is UpdateStatement
                Dim s = CType(statement, UpdateStatement).UpdateSpecification
                Dim table = q.UseTable(s.Target)
                Dim sets = s.SetClauses.Cast(Of AssignmentSetClause)().Select(
                    Function(c) q.Expression(c.Column, Nothing) & " = " & q.Expression(c.NewValue, Nothing)).ToList()
                Dim sql = "UPDATE " & Quote(table) & " SET " & String.Join(", ", sets) & q.Where(s.WhereClause)
                Done(&HC5, Command(sql, q.Bind).ExecuteNonQuery(), scope, results)
            Case TypeOf statement Is DeleteStatement
                Dim s = CType(statement, DeleteStatement).DeleteSpecification
                Dim sql = "DELETE FROM " & Quote(q.UseTable(s.Target)) & q.Where(s.WhereClause)
                Done(&HC4, Command(sql, q.Bind).ExecuteNonQuery(), scope, results)
            Case TypeOf statement Is CreateTableStatement
                Dim s = CType(statement, CreateTableStatement)
                Dim parts = s.Definition.ColumnDefinitions.Select(Function(c) ColumnSql(c, q)).ToList()
                For Each key In s.Definition.TableConstraints.OfType(Of UniqueConstraintDefinition)().Where(Function(k) k.IsPrimaryKey)
                    parts.Add("PRIMARY KEY (" & String.Join(", ", key.Columns.Select(Function(c) Quote(c.Column.MultiPartIdentifier.Identifiers.Last().Value))) & ")")
                Next
                Command("CREATE TABLE " & Quote(s.SchemaObjectName.BaseIdentifier.Value) & " (" & String.Join(", ", parts) & ")", Nothing).ExecuteNonQuery()
            Case TypeOf statement Is AlterTableAddTableElementStatement
                Dim s = CType(statement, AlterTableAddTableElementStatement)
                Dim table = q.UseTable(s.SchemaObjectName)
                For Each c In s.Definition.ColumnDefinitions
                    Command("ALTER TABLE " & Quote(table) & " ADD COLUMN " & ColumnSql(c, q), Nothing).ExecuteNonQuery()
                Next
            Case TypeOf statement Is CreateProcedureStatement
                Dim s = CType(statement, CreateProcedureStatement)
                Dim body As New StringBuilder()
                For i = s.FirstTokenIndex To s.LastTokenIndex
                    body.Append(s.ScriptTokenStream(i).Text)
                Next
                Dim bind As New Dictionary(Of String, Object) From {{"@name", s.ProcedureReference.Name.BaseIdentifier.Value}, {"@body", body.ToString()}}
                ' A procedure of the same name is replaced silently; SQL Server fails CREATE
                ' PROCEDURE on an existing name with error 2714.
                Command("INSERT OR REPLACE INTO __procedures (name, body) VALUES (@name, @body)", bind).ExecuteNonQuery()
            Case TypeOf statement Is ExecuteStatement
                RunProcedure(CType(CType(statement, ExecuteStatement).ExecuteSpecification.ExecutableEntity, ExecutableProcedureReference), scope, results)
            Case Else
                Throw New SqlFailure(50000, statement.GetType().Name & " is not served by this stand-in.")
        End Select
    End Sub

    ''' <summary>EXEC: binds the arguments, runs the stored body in a scope of its own, then copies OUTPUT arguments back.</summary>
    Private Sub RunProcedure(entity As ExecutableProcedureReference, caller As Scope, results As List(Of Object))
        Dim name = entity.ProcedureReference.ProcedureReference.Name.BaseIdentifier.Value
        Dim body = Scalar(New Query(Me, caller), "(SELECT body FROM __procedures WHERE name = @name)", New Dictionary(Of String, Object) From {{"@name", name}})
        If TypeOf body Is DBNull Then Throw New SqlFailure(2812, "Could not find stored procedure '" & name & "'.")
        Dim errors As IList(Of ParseError) = Nothing
        Dim script = CType(New TSql160Parser(True).Parse(New StringReader(CStr(body)), errors), TSqlScript)
        Dim procedure = CType(script.Batches(0).Statements(0), CreateProcedureStatement)
        ' The procedure starts with NOCOUNT off whatever the caller set, whereas in SQL Server it
        ' inherits the session's setting.
        Dim inner As New Scope()
        For i = 0 To procedure.Parameters.Count - 1
            Dim p = procedure.Parameters(i)
            Dim arg = entity.Parameters.FirstOrDefault(Function(a) a.Variable IsNot Nothing AndAlso String.Equals(a.Variable.Name, p.VariableName.Value, StringComparison.OrdinalIgnoreCase))
            If arg Is Nothing AndAlso i < entity.Parameters.Count AndAlso entity.Parameters(i).Variable Is Nothing Then arg = entity.Parameters(i)
            ' Declared parameter defaults are not used, so an omitted parameter fails with 201
            ' where SQL Server takes the default. Named arguments that match no parameter are
            ' ignored here but fail with 8145 in SQL Server.
            If arg Is Nothing Then Throw New SqlFailure(201, "Procedure or function '" & name & "' expects parameter '" & p.VariableName.Value & "', which was not supplied.")
            inner.Variables(p.VariableName.Value) = New Variable(p.VariableName.Value, SqlType.FromReference(p.DataType), Evaluate(arg.ParameterValue, caller))
        Next
        For Each statement In procedure.StatementList.Statements
            Run(statement, inner, results)
        Next
        For Each arg In entity.Parameters.Where(Function(a) a.IsOutput AndAlso a.Variable IsNot Nothing)
            Dim target = New Query(Me, caller).Find(CType(arg.ParameterValue, VariableReference).Name)
            target.Value = target.Type.Convert(inner.Variables(arg.Variable.Name).Value)
        Next
        results.Add(New StatementDone(0, -1, True))
    End Sub

    Private Shared Sub Done(command As Integer, count As Integer, scope As Scope, results As List(Of Object))
        results.Add(New StatementDone(command, If(scope.NoCount, -1, count)))
    End Sub

    Private Function ColumnSql(c As ColumnDefinition, q As Query) As String
        Dim type = SqlType.FromReference(c.DataType)
        ' SQLite does not enforce the declared length, so a too-long value is kept whole where SQL
        ' Server fails with a truncation error. NOCASE folds only ASCII letters, unlike a
        ' case-insensitive SQL Server collation.
        Dim sql = Quote(c.ColumnIdentifier.Value) & " " & type.ToString() & If(type.IsText, " COLLATE NOCASE", "")
        For Each constraint In c.Constraints
            If TypeOf constraint Is NullableConstraintDefinition AndAlso Not CType(constraint, NullableConstraintDefinition).Nullable Then sql &= " NOT NULL"
            If TypeOf constraint Is UniqueConstraintDefinition AndAlso CType(constraint, UniqueConstraintDefinition).IsPrimaryKey Then sql &= " PRIMARY KEY"
        Next
        If c.DefaultConstraint IsNot Nothing Then sql &= " DEFAULT (" & q.Expression(c.DefaultConstraint.Expression, Nothing) & ")"
        Return sql
    End Function

    Private Function Evaluate(expression As ScalarExpression, scope As Scope) As Object
        Dim q As New Query(Me, scope)
        Return Scalar(q, q.Expression(expression, Nothing))
    End Function

    Private Function Scalar(q As Query, sql As String, Optional bind As Dictionary(Of String, Object) = Nothing) As Object
        Return Command("SELECT " & sql, If(bind, q.Bind)).ExecuteScalar()
    End Function

    Private Function Command(sql As String, bind As Dictionary(Of String, Object)) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, db)
        If bind IsNot Nothing Then
            For Each pair In bind
                cmd.Parameters.AddWithValue(pair.Key, pair.Value)
            Next
        End If
        Return cmd
    End Function

    ''' <summary>The columns of a table as its CREATE TABLE declared them; none when there is no such table.</summary>
    Private Function TableColumns(table As String) As List(Of Column)
        Dim columns As New List(Of Column)
        Using reader = Command("PRAGMA table_info(" & Quote(table) & ")", Nothing).ExecuteReader()
            Do While reader.Read()
                columns.Add(New Column(reader.GetString(1), SqlType.Parse(reader.GetString(2))))
            Loop
        End Using
        Return columns
    End Function

    Private Shared Function Quote(name As String) As String
        Return """" & name.Replace("""", """""") & """"
    End Function

    ''' <summary>Turns one statement's T-SQL expressions into SQLite's, binding variables and folded values as parameters.</summary>
    Private Class Query
        Public ReadOnly Bind As New Dictionary(Of String, Object)
        Private ReadOnly engine As SqlEngine
        Private ReadOnly scope As Scope
        Private columns As New List(Of Column)

        Public Sub New(engine As SqlEngine, scope As Scope)
            Me.engine = engine
            Me.scope = scope
        End Sub

        Public Function Find(name As String) As Variable
            Dim v As Variable = Nothing
            If Not scope.Variables.TryGetValue(name, v) Then Throw New SqlFailure(137, "Must declare the scalar variable """ & name & """.")
            Return v
        End Function

        ''' <summary>Makes the table the one whose columns are named; gives its name.</summary>
        Public Function UseTable(target As Object) As String
            Dim name = CType(If(TypeOf target Is NamedTableReference, CType(target, NamedTableReference).SchemaObject, target), SchemaObjectName).BaseIdentifier.Value
            columns = engine.TableColumns(name)
            If columns.Count = 0 Then Throw New SqlFailure(208, "Invalid object name '" & name & "'.")
            Return name
        End Function

        Public Function Where(clause As WhereClause) As String
            Return If(clause Is Nothing, "", " WHERE " & Predicate(clause.SearchCondition))
        End Function

        Public Function SelectSql(spec As QuerySpecification, result As List(Of Column)) As String
            Dim saved = columns
            Dim table As String = Nothing
            If spec.FromClause IsNot Nothing Then table = UseTable(spec.FromClause.TableReferences(0))
            Dim parts As New List(Of String)
            For Each element In spec.SelectElements
                If TypeOf element Is SelectStarExpression Then
                    parts.AddRange(columns.Select(Function(c) Quote(c.Name)))
                    result.AddRange(columns)
                Else
                    Dim s = CType(element, SelectScalarExpression)
                    Dim type As SqlType = Nothing
                    parts.Add(Expression(s.Expression, type))
                    Dim name = ""
                    If s.ColumnName IsNot Nothing Then
                        name = s.ColumnName.Value
                    ElseIf TypeOf s.Expression Is ColumnReferenceExpression Then
                        name = CType(s.Expression, ColumnReferenceExpression).MultiPartIdentifier.Identifiers.Last().Value
                    End If
                    result.Add(New Column(name, type))
                End If
            Next
            ' ORDER BY, TOP, GROUP BY and any FROM table after the first are dropped without an
            ' error, while SQL Server applies them.
            Dim sql = "SELECT " & String.Join(", ", parts) & If(table Is Nothing, "", " FROM " & Quote(table)) & Where(spec.WhereClause)
            columns = saved
            Return sql
        End Function

        Public Function Predicate(b As BooleanExpression) As String
            Select Case True
                Case TypeOf b Is BooleanComparisonExpression
                    Dim c = CType(b, BooleanComparisonExpression)
                    ' Only = is translated; <, >, <>, LIKE and other comparisons fail here but
                    ' work in SQL Server.
                    If c.ComparisonType <> BooleanComparisonType.Equals Then Exit Select
                    ' SQLite keeps trailing spaces, so 'a' = 'a ' is false here but true in SQL
                    ' Server. With no text column on either side it also compares
                    ' case-sensitively, so 'a' = 'A' is false here.
                    Return Expression(c.FirstExpression, Nothing) & " = " & Expression(c.SecondExpression, Nothing)
                Case TypeOf b Is BooleanBinaryExpression
                    Dim c = CType(b, BooleanBinaryExpression)
                    Return Predicate(c.FirstExpression) & If(c.BinaryExpressionType = BooleanBinaryExpressionType.And, " AND ", " OR ") & Predicate(c.SecondExpression)
                Case TypeOf b Is BooleanParenthesisExpression
                    Return "(" & Predicate(CType(b, BooleanParenthesisExpression).Expression) & ")"
                Case TypeOf b Is BooleanIsNullExpression
                    Dim c = CType(b, BooleanIsNullExpression)
                    Return Expression(c.Expression, Nothing) & If(c.IsNot, " IS NOT NULL", " IS NULL")
                Case TypeOf b Is ExistsPredicate
                    Dim inner = CType(CType(b, ExistsPredicate).Subquery.QueryExpression, QuerySpecification)
                    Return "EXISTS (" & SelectSql(inner, New List(Of Column)) & ")"
            End Select
            Throw New SqlFailure(50000, b.GetType().Name & " is not served by this stand-in.")
        End Function

        Public Function Expression(e As ScalarExpression, ByRef type As SqlType) As String
            Select Case True
                Case TypeOf e Is ColumnReferenceExpression
                    Dim c = CType(e, ColumnReferenceExpression)
                    If c.ColumnType = ColumnType.Wildcard Then type = New SqlType("int") : Return "*"
                    Dim name = c.MultiPartIdentifier.Identifiers.Last().Value
                    Dim column = columns.FirstOrDefault(Function(col) String.Equals(col.Name, name, StringComparison.OrdinalIgnoreCase))
                    If column Is Nothing Then Throw New SqlFailure(207, "Invalid column name '" & name & "'.")
                    type = column.Type
                    Return Quote(column.Name)
                Case TypeOf e Is IntegerLiteral
                    type = New SqlType("int")
                    Return CType(e, IntegerLiteral).Value
                Case TypeOf e Is StringLiteral
                    Dim s = CType(e, StringLiteral)
                    type = New SqlType(If(s.IsNational, "nvarchar", "varchar"), Math.Max(s.Value.Length, 1))
                    Return "'" & s.Value.Replace("'", "''") & "'"
                Case TypeOf e Is BinaryLiteral
                    type = New SqlType("varbinary", 8000)
                    Return "x'" & CType(e, BinaryLiteral).Value.Substring(2) & "'"
                Case TypeOf e Is VariableReference
                    Dim v = Find(CType(e, VariableReference).Name)
                    type = v.Type
                    Return Parameter(v.Value)
                Case TypeOf e Is ParenthesisExpression
                    Return "(" & Expression(CType(e, ParenthesisExpression).Expression, type) & ")"
                Case TypeOf e Is BinaryExpression
                    Dim b = CType(e, BinaryExpression)
                    If b.BinaryExpressionType <> BinaryExpressionType.Add Then Exit Select
                    ' SQLite's + only adds numbers, so 'a' + 'b' gives 0 here, where SQL Server
                    ' concatenates them to 'ab'.
                    Return Expression(b.FirstExpression, type) & " + " & Expression(b.SecondExpression, Nothing)
                Case TypeOf e Is FunctionCall
                    Return FunctionSql(CType(e, FunctionCall), type)
            End Select
            Throw New SqlFailure(50000, e.GetType().Name & " is not served by this stand-in.")
        End Function

        Private Function Parameter(value As Object) As String
            Dim name = "@p" & Bind.Count
            Bind(name) = SqlType.ToStorage(value)
            Return name
        End Function

        Private Function FunctionSql(f As FunctionCall, ByRef type As SqlType) As String
            Dim name = f.FunctionName.Value.ToUpperInvariant()
            Select Case name
                Case "COUNT"
                    type = New SqlType("int")
                    Return "COUNT(" & Expression(f.Parameters(0), Nothing) & ")"
                Case "MAX"
                    Return "MAX(" & Expression(f.Parameters(0), type) & ")"
                Case "HASHBYTES"
                    ' SQL Server hashes the value's own bytes: code page 1252 for varchar, UTF-16 for nvarchar.
                    type = New SqlType("varbinary", 8000)
                    Dim algorithm As SqlType = Nothing, input As SqlType = Nothing
                    ' Only SHA2_512 is taken, and only a literal or variable as input; SQL Server
                    ' also hashes with MD5, SHA1, SHA2_256 and others, from any expression.
                    If Not String.Equals(CStr(Constant(f.Parameters(0), algorithm)), "SHA2_512", StringComparison.OrdinalIgnoreCase) Then
                        Throw New SqlFailure(50000, "Only SHA2_512 is served by this stand-in.")
                    End If
                    Dim value = Constant(f.Parameters(1), input)
                    If value Is Nothing Then Return "NULL"
                    Dim bytes = If(TypeOf value Is Byte(), CType(value, Byte()),
                                   If(input.Name = "nvarchar", Encoding.Unicode, Encoding.GetEncoding(1252)).GetBytes(CStr(value)))
                    Using sha = SHA512.Create()
                        Return Parameter(sha.ComputeHash(bytes))
                    End Using
                Case "COL_LENGTH"
                    ' SQL Server types COL_LENGTH as smallint and resolves a schema-qualified name
                    ' such as dbo.Users. Here the result is int, and such a name finds no table,
                    ' giving NULL.
                    type = New SqlType("int")
                    Dim column = CStr(Constant(f.Parameters(1), Nothing))
                    Dim found = engine.TableColumns(CStr(Constant(f.Parameters(0), Nothing))).FirstOrDefault(Function(c) String.Equals(c.Name, column, StringComparison.OrdinalIgnoreCase))
                    Return If(found Is Nothing, "NULL", found.Type.ByteLength().ToString())
            End Select
            Throw New SqlFailure(195, "'" & f.FunctionName.Value & "' is not a recognized built-in function name.")
        End Function

        ''' <summary>The value of a literal or variable, worked out here rather than in SQLite.</summary>
        Private Function Constant(e As ScalarExpression, ByRef type As SqlType) As Object
            If TypeOf e Is VariableReference Then
                Dim v = Find(CType(e, VariableReference).Name)
                type = v.Type
                Return v.Value
            ElseIf TypeOf e Is StringLiteral Then
                Expression(e, type)
                Return CType(e, StringLiteral).Value
            End If
            Throw New SqlFailure(50000, "Only a literal or a variable is served here by this stand-in.")
        End Function
    End Class
End Class
