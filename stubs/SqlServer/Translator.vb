' A stand-in for SQL Server: translates T-SQL, parsed with ScriptDom, into PostgreSQL.
' Names are folded to lower case in PostgreSQL (so they resolve case-insensitively); the engine gives
' result columns back the case the schema or the query wrote them in.

''' <summary>What the translator asks of the session: variable values, stored T-SQL modules, names.</summary>
Public Interface ITranslationContext
    Function VariableLiteral(name As String) As String
    Function FindModule(name As String, kind As String) As TSqlStatement
    Function TableColumns(table As String) As HashSet(Of String)
    Function RunTableFunction(fn As FunctionStatementBody, args As List(Of String)) As String
    ReadOnly Property DatabaseName As String
End Interface

''' <summary>A T-SQL error to send to the client as an ERROR token.</summary>
Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Severity As Byte
    Public ReadOnly State As Byte
    Public Sub New(number As Integer, message As String, Optional severity As Byte = 16, Optional state As Byte = 1)
        MyBase.New(message)
        Me.Number = number
        Me.Severity = severity
        Me.State = state
    End Sub
End Class

Public Class Translator
    Private ReadOnly _ctx As ITranslationContext
    Private _tokens As IList(Of TSqlParserToken)
    Private ReadOnly _rewrites As New Dictionary(Of Integer, List(Of TSqlFragment))
    Private ReadOnly _skip As New HashSet(Of Integer)
    Private ReadOnly _active As New HashSet(Of TSqlFragment)
    ' UPDATE/DELETE … FROM: unqualified columns of the target, outside subqueries, name the FROM row
    Private _qualifyColumns As HashSet(Of String)
    Private _qualifyWith As String
    Private ReadOnly _innerColumns As New HashSet(Of TSqlFragment)
    ' ORDER BY of a UNION: items that name a column of the first SELECT → its position
    Private ReadOnly _unionOrder As New Dictionary(Of TSqlFragment, Integer)
    ''' <summary>Result column aliases as the query wrote them (lower case → as written).</summary>
    Public ReadOnly Aliases As New Dictionary(Of String, String)
    ''' <summary>Every name as the query wrote it (lower case → as written).</summary>
    Public ReadOnly Written As New Dictionary(Of String, String)

    Private Shared ReadOnly Reserved As New HashSet(Of String)(("all analyse analyze and any array as asc asymmetric both case cast check collate column " &
        "constraint create current_catalog current_date current_role current_time current_timestamp current_user default deferrable desc distinct do else end " &
        "except false fetch for foreign from grant group having in initially intersect into lateral leading limit localtime localtimestamp not null offset on only " &
        "or order placing primary references returning select session_user some symmetric table then to trailing true union unique user using variadic when where " &
        "window with authorization binary collation concurrently cross current_schema freeze full ilike inner is isnull join left like natural notnull outer " &
        "overlaps right similar tablesample verbose between bigint bit boolean char character coalesce dec decimal exists extract float greatest grouping inout int " &
        "integer interval least national nchar none normalize nullif numeric out overlay position precision real row setof smallint substring time timestamp treat " &
        "trim values varchar xmlattributes xmlconcat xmlelement xmlexists xmlforest xmlnamespaces xmlparse xmlpi xmlroot xmlserialize xmltable year month day hour minute second " &
        "value type name key level").Split(" "c))

    Public Sub New(ctx As ITranslationContext)
        _ctx = ctx
    End Sub

    ''' <summary>A PostgreSQL identifier for a T-SQL name: lower case, quoted where needed.</summary>
    Public Shared Function QuoteIdent(name As String) As String
        Dim l = name.ToLowerInvariant()
        If Text.RegularExpressions.Regex.IsMatch(l, "^[a-z_][a-z0-9_]*$") AndAlso Not Reserved.Contains(l) Then Return l
        Return """" & l.Replace("""", """""") & """"
    End Function

    Public Shared Function Unbracket(s As String) As String
        If s.StartsWith("[") AndAlso s.EndsWith("]") Then Return s.Substring(1, s.Length - 2).Replace("]]", "]")
        If s.StartsWith("""") AndAlso s.EndsWith("""") Then Return s.Substring(1, s.Length - 2).Replace("""""", """")
        Return s
    End Function

    Private Sub NoteName(name As String)
        Dim l = name.ToLowerInvariant()
        If Not Written.ContainsKey(l) Then Written(l) = name
    End Sub

    ''' <summary>Translates one statement (or expression) into PostgreSQL text.</summary>
    Public Function Translate(fragment As TSqlFragment) As String
        _tokens = fragment.ScriptTokenStream
        _rewrites.Clear()
        _skip.Clear()
        _unionOrder.Clear()
        fragment.Accept(New Collector(Me))
        Return EmitFragment(fragment).Trim()
    End Function

    Private Class Collector
        Inherits TSqlFragmentVisitor
        Private ReadOnly _t As Translator
        Public Sub New(t As Translator)
            _t = t
        End Sub
        Public Overrides Sub Visit(node As TSqlFragment)
            If node.FirstTokenIndex < 0 Then Return
            Dim qe = TryCast(node, QueryExpression)
            If qe IsNot Nothing AndAlso Not TypeOf qe Is QuerySpecification AndAlso qe.OrderByClause IsNot Nothing Then _t.MapUnionOrder(qe)
            If Translator.NeedsRewrite(node) Then
                Dim list As List(Of TSqlFragment) = Nothing
                If Not _t._rewrites.TryGetValue(node.FirstTokenIndex, list) Then
                    list = New List(Of TSqlFragment)
                    _t._rewrites(node.FirstTokenIndex) = list
                End If
                list.Add(node)
            End If
        End Sub
    End Class

    ''' <summary>SQL Server resolves the ORDER BY of a UNION against the first SELECT's list: an item that is
    ''' one of its columns (a.Col as written there, or its name) sorts by that column's position.</summary>
    Private Sub MapUnionOrder(qe As QueryExpression)
        Dim first = qe
        While Not TypeOf first Is QuerySpecification
            If TypeOf first Is BinaryQueryExpression Then
                first = DirectCast(first, BinaryQueryExpression).FirstQueryExpression
            ElseIf TypeOf first Is QueryParenthesisExpression Then
                first = DirectCast(first, QueryParenthesisExpression).QueryExpression
            Else
                Return
            End If
        End While
        Dim elements = DirectCast(first, QuerySpecification).SelectElements
        If elements.Any(Function(e) Not TypeOf e Is SelectScalarExpression) Then Return
        For Each o In qe.OrderByClause.OrderByElements
            Dim c = TryCast(o.Expression, ColumnReferenceExpression)
            If c Is Nothing OrElse c.MultiPartIdentifier Is Nothing Then Continue For
            Dim ids = c.MultiPartIdentifier.Identifiers.Select(Function(x) x.Value.ToLowerInvariant()).ToList()
            For i = 0 To elements.Count - 1
                Dim s = DirectCast(elements(i), SelectScalarExpression)
                Dim aliasName = If(s.ColumnName Is Nothing, Nothing, If(s.ColumnName.Identifier IsNot Nothing, s.ColumnName.Identifier.Value, s.ColumnName.Value))
                Dim col = TryCast(s.Expression, ColumnReferenceExpression)
                Dim colIds = If(col Is Nothing OrElse col.MultiPartIdentifier Is Nothing, Nothing,
                                col.MultiPartIdentifier.Identifiers.Select(Function(x) x.Value.ToLowerInvariant()).ToList())
                If (ids.Count = 1 AndAlso aliasName IsNot Nothing AndAlso aliasName.ToLowerInvariant() = ids(0)) OrElse
                   (colIds IsNot Nothing AndAlso (colIds.SequenceEqual(ids) OrElse (ids.Count = 1 AndAlso aliasName Is Nothing AndAlso colIds.Last() = ids(0)))) Then
                    _unionOrder(o) = i + 1
                    Exit For
                End If
            Next
        Next
    End Sub

    Private Shared Function NeedsRewrite(n As TSqlFragment) As Boolean
        If TypeOf n Is SelectStatement Then Return DirectCast(n, SelectStatement).Into IsNot Nothing
        If TypeOf n Is QuerySpecification Then Return DirectCast(n, QuerySpecification).TopRowFilter IsNot Nothing
        If TypeOf n Is SelectScalarExpression Then
            Dim e = DirectCast(n, SelectScalarExpression)
            Return e.ColumnName IsNot Nothing OrElse Not TypeOf e.Expression Is ColumnReferenceExpression
        End If
        If TypeOf n Is LikePredicate Then
            Dim p = TryCast(DirectCast(n, LikePredicate).SecondExpression, StringLiteral)
            Return p IsNot Nothing AndAlso p.Value.Contains("[") AndAlso DirectCast(n, LikePredicate).EscapeExpression Is Nothing
        End If
        If TypeOf n Is UnqualifiedJoin Then
            Dim t = DirectCast(n, UnqualifiedJoin).UnqualifiedJoinType
            Return t = UnqualifiedJoinType.CrossApply OrElse t = UnqualifiedJoinType.OuterApply
        End If
        Return TypeOf n Is FunctionCall OrElse TypeOf n Is LeftFunctionCall OrElse TypeOf n Is RightFunctionCall OrElse
            TypeOf n Is ConvertCall OrElse TypeOf n Is CastCall OrElse TypeOf n Is TryConvertCall OrElse TypeOf n Is TryCastCall OrElse
            TypeOf n Is IIfCall OrElse TypeOf n Is NamedTableReference OrElse TypeOf n Is SchemaObjectFunctionTableReference OrElse
            TypeOf n Is VariableTableReference OrElse TypeOf n Is UpdateSpecification OrElse TypeOf n Is DeleteSpecification OrElse
            TypeOf n Is InsertSpecification OrElse TypeOf n Is WithCtesAndXmlNamespaces OrElse TypeOf n Is SelectSetVariable OrElse
            TypeOf n Is ParameterlessCall OrElse TypeOf n Is CoalesceExpression OrElse TypeOf n Is ExpressionWithSortOrder OrElse
            (TypeOf n Is ColumnReferenceExpression AndAlso DirectCast(n, ColumnReferenceExpression).MultiPartIdentifier IsNot Nothing AndAlso
             DirectCast(n, ColumnReferenceExpression).MultiPartIdentifier.Count = 1)
    End Function

    Public Function EmitFragment(f As TSqlFragment) As String
        If f Is Nothing Then Return ""
        Dim first = f.FirstTokenIndex
        If TypeOf f Is ExistsPredicate Then
            ' ScriptDom starts an EXISTS predicate at its subquery: take the keyword too
            Dim k = first - 1
            While k >= 0 AndAlso _tokens(k).TokenType = TSqlTokenType.WhiteSpace
                k -= 1
            End While
            If k >= 0 AndAlso _tokens(k).TokenType = TSqlTokenType.Exists Then Return "EXISTS " & EmitRange(first, f.LastTokenIndex)
        End If
        Return EmitRange(first, f.LastTokenIndex)
    End Function

    Private Function EmitRange(first As Integer, last As Integer) As String
        Dim sb As New StringBuilder()
        Dim i = first
        While i <= last
            If _skip.Contains(i) Then i += 1 : Continue While
            Dim frag = FindRewrite(i, last)
            If frag IsNot Nothing Then
                _active.Add(frag)
                Try
                    sb.Append(" ").Append(Rewrite(frag)).Append(" ")
                Finally
                    _active.Remove(frag)
                End Try
                i = frag.LastTokenIndex + 1
                Continue While
            End If
            i = EmitToken(i, last, sb)
        End While
        Return sb.ToString()
    End Function

    Private Function FindRewrite(i As Integer, last As Integer) As TSqlFragment
        Dim list As List(Of TSqlFragment) = Nothing
        If Not _rewrites.TryGetValue(i, list) Then Return Nothing
        Dim best As TSqlFragment = Nothing
        For Each f In list
            If f.LastTokenIndex <= last AndAlso Not _active.Contains(f) Then
                If best Is Nothing OrElse f.LastTokenIndex > best.LastTokenIndex Then best = f
            End If
        Next
        Return best
    End Function

    Private Function NextSignificant(i As Integer) As Integer
        Dim j = i + 1
        While j < _tokens.Count AndAlso (_tokens(j).TokenType = TSqlTokenType.WhiteSpace OrElse
                                         _tokens(j).TokenType = TSqlTokenType.SingleLineComment OrElse
                                         _tokens(j).TokenType = TSqlTokenType.MultilineComment)
            j += 1
        End While
        Return j
    End Function

    Private Function IsSchemaPrefix(name As String) As Boolean
        Dim l = name.ToLowerInvariant()
        Return l = "dbo" OrElse l = "tempdb" OrElse l = "sys" OrElse l = _ctx.DatabaseName.ToLowerInvariant()
    End Function

    ''' <summary>Emits token i; returns the index of the next token to emit.</summary>
    Private Function EmitToken(i As Integer, last As Integer, sb As StringBuilder) As Integer
        Dim t = _tokens(i)
        Select Case t.TokenType
            Case TSqlTokenType.Identifier, TSqlTokenType.QuotedIdentifier
                Dim name = If(t.TokenType = TSqlTokenType.QuotedIdentifier, Unbracket(t.Text), t.Text)
                Dim j = NextSignificant(i)
                If j <= last AndAlso _tokens(j).TokenType = TSqlTokenType.Dot AndAlso IsSchemaPrefix(name) Then
                    While j <= last AndAlso _tokens(j).TokenType = TSqlTokenType.Dot
                        j += 1
                    End While
                    Return j
                End If
                NoteName(name)
                sb.Append(QuoteIdent(name))
            Case TSqlTokenType.Variable
                sb.Append(" ").Append(_ctx.VariableLiteral(t.Text)).Append(" ")
            Case TSqlTokenType.UnicodeStringLiteral
                sb.Append(t.Text.Substring(1))
            Case TSqlTokenType.SingleLineComment, TSqlTokenType.MultilineComment, TSqlTokenType.Semicolon
                sb.Append(" ")
            Case TSqlTokenType.HexLiteral
                sb.Append("'\x").Append(t.Text.Substring(2)).Append("'::bytea")
            Case TSqlTokenType.Collate
                ' COLLATE name: PostgreSQL compares bytes here, as Japanese_BIN does
                Dim j = NextSignificant(i)
                Return j + 1
            Case TSqlTokenType.EndOfFile
            Case Else
                sb.Append(t.Text)
        End Select
        Return i + 1
    End Function

    Private Function TokenText(f As TSqlFragment) As String
        Return _tokens(f.FirstTokenIndex).Text
    End Function

    Private Function Arg(args As IList(Of ScalarExpression), i As Integer) As String
        Return EmitFragment(args(i)).Trim()
    End Function

    Private Function Rewrite(f As TSqlFragment) As String
        If TypeOf f Is FunctionCall Then Return RewriteFunction(DirectCast(f, FunctionCall))
        If TypeOf f Is LeftFunctionCall Then
            Dim c = DirectCast(f, LeftFunctionCall)
            Return "left(ss_str(" & Arg(c.Parameters, 0) & "), " & Arg(c.Parameters, 1) & ")"
        End If
        If TypeOf f Is RightFunctionCall Then
            Dim c = DirectCast(f, RightFunctionCall)
            Return "right(ss_str(" & Arg(c.Parameters, 0) & "), " & Arg(c.Parameters, 1) & ")"
        End If
        If TypeOf f Is ConvertCall Then
            Dim c = DirectCast(f, ConvertCall)
            Return ConvertTo(c.DataType, EmitFragment(c.Parameter), If(c.Style Is Nothing, "NULL", EmitFragment(c.Style)))
        End If
        If TypeOf f Is TryConvertCall Then
            ' TRY_CONVERT and TRY_CAST go through the same conversion as CONVERT and CAST, with no
            ' separate path for failure; in SQL Server, a value that cannot be converted gives
            ' NULL instead of an error.
            Dim c = DirectCast(f, TryConvertCall)
            Return ConvertTo(c.DataType, EmitFragment(c.Parameter), If(c.Style Is Nothing, "NULL", EmitFragment(c.Style)))
        End If
        If TypeOf f Is CastCall Then
            Dim c = DirectCast(f, CastCall)
            Return ConvertTo(c.DataType, EmitFragment(c.Parameter), "NULL")
        End If
        If TypeOf f Is TryCastCall Then
            Dim c = DirectCast(f, TryCastCall)
            Return ConvertTo(c.DataType, EmitFragment(c.Parameter), "NULL")
        End If
        If TypeOf f Is IIfCall Then
            Dim c = DirectCast(f, IIfCall)
            Return "CASE WHEN " & EmitFragment(c.Predicate) & " THEN " & EmitFragment(c.ThenExpression) & " ELSE " & EmitFragment(c.ElseExpression) & " END"
        End If
        If TypeOf f Is CoalesceExpression Then
            Dim c = DirectCast(f, CoalesceExpression)
            Return "coalesce(" & String.Join(", ", c.Expressions.Select(Function(e) EmitFragment(e))) & ")"
        End If
        If TypeOf f Is ParameterlessCall Then
            Dim c = DirectCast(f, ParameterlessCall)
            If c.ParameterlessCallType = ParameterlessCallType.CurrentTimestamp Then Return "statement_timestamp()::timestamp(3)"
            ' CURRENT_USER, SESSION_USER, SYSTEM_USER and USER are always the fixed text 'dbo' in
            ' this stub, whatever the connection; SQL Server returns the actual user or login
            ' name.
            If c.ParameterlessCallType = ParameterlessCallType.CurrentUser OrElse c.ParameterlessCallType = ParameterlessCallType.SessionUser OrElse
               c.ParameterlessCallType = ParameterlessCallType.SystemUser OrElse c.ParameterlessCallType = ParameterlessCallType.User Then Return "'dbo'"
            Return EmitFragment(f)
        End If
        If TypeOf f Is SelectStatement Then Return RewriteSelectInto(DirectCast(f, SelectStatement))
        If TypeOf f Is QuerySpecification Then
            Dim q = DirectCast(f, QuerySpecification)
            ' All tokens of the TOP clause are skipped and only its expression becomes LIMIT. TOP
            ' 10 PERCENT therefore yields LIMIT 10 rows rather than ten percent, and WITH TIES is
            ' dropped; SQL Server honours both.
            Dim limit = EmitFragment(q.TopRowFilter.Expression)
            For k = q.TopRowFilter.FirstTokenIndex To q.TopRowFilter.LastTokenIndex
                _skip.Add(k)
            Next
            Return EmitFragment(q) & " LIMIT " & limit
        End If
        If TypeOf f Is SelectScalarExpression Then
            Dim s = DirectCast(f, SelectScalarExpression)
            ' an expression without a name gives a column without a name, as in SQL Server
            If s.ColumnName Is Nothing Then Return EmitFragment(s.Expression) & " AS ss_noname"
            Dim name = s.ColumnName.Value
            If s.ColumnName.Identifier IsNot Nothing Then name = s.ColumnName.Identifier.Value
            Aliases(name.ToLowerInvariant()) = name
            Return EmitFragment(s.Expression) & " AS " & QuoteIdent(name)
        End If
        If TypeOf f Is ColumnReferenceExpression Then
            Dim c = DirectCast(f, ColumnReferenceExpression)
            Dim name = c.MultiPartIdentifier.Identifiers(0).Value
            If _qualifyColumns IsNot Nothing AndAlso Not _innerColumns.Contains(c) AndAlso _qualifyColumns.Contains(name.ToLowerInvariant()) Then
                NoteName(name)
                Return QuoteIdent(_qualifyWith) & "." & QuoteIdent(name)
            End If
            Return EmitFragment(f)
        End If
        If TypeOf f Is ExpressionWithSortOrder Then
            ' SQL Server sorts NULL as the lowest value
            Dim o = DirectCast(f, ExpressionWithSortOrder)
            Dim position As Integer
            If _unionOrder.TryGetValue(o, position) Then Return position & If(o.SortOrder = SortOrder.Descending, " DESC NULLS LAST", " ASC NULLS FIRST")
            Return EmitFragment(o.Expression) & If(o.SortOrder = SortOrder.Descending, " DESC NULLS LAST", " ASC NULLS FIRST")
        End If
        If TypeOf f Is LikePredicate Then
            ' LIKE with a bracket class ([0-9], [^0-9]): SIMILAR TO keeps % _ and classes; its other metacharacters are escaped
            Dim l = DirectCast(f, LikePredicate)
            Dim pattern = Text.RegularExpressions.Regex.Replace(DirectCast(l.SecondExpression, StringLiteral).Value, "[|*+?{}()\\]", "\$0")
            Return EmitFragment(l.FirstExpression) & If(l.NotDefined, " NOT", "") & " SIMILAR TO " & Session.Literal(pattern)
        End If
        If TypeOf f Is SelectSetVariable Then Return EmitFragment(DirectCast(f, SelectSetVariable).Expression)
        If TypeOf f Is UnqualifiedJoin Then
            Dim j = DirectCast(f, UnqualifiedJoin)
            If j.UnqualifiedJoinType = UnqualifiedJoinType.CrossApply Then
                Return EmitFragment(j.FirstTableReference) & " CROSS JOIN LATERAL " & EmitFragment(j.SecondTableReference)
            End If
            Return EmitFragment(j.FirstTableReference) & " LEFT JOIN LATERAL " & EmitFragment(j.SecondTableReference) & " ON true"
        End If
        If TypeOf f Is NamedTableReference Then
            Dim t = DirectCast(f, NamedTableReference)
            Dim name = t.SchemaObject.BaseIdentifier.Value
            NoteName(name)
            Dim text = If(name.ToLowerInvariant() = "sysobjects" OrElse name.ToLowerInvariant() = "objects", "ss_sysobjects", QuoteIdent(name))
            If t.Alias IsNot Nothing Then NoteName(t.Alias.Value) : text &= " " & QuoteIdent(t.Alias.Value)
            Return text
        End If
        If TypeOf f Is VariableTableReference Then
            Dim t = DirectCast(f, VariableTableReference)
            Return _ctx.VariableLiteral(t.Variable.Name) & If(t.Alias IsNot Nothing, " " & QuoteIdent(t.Alias.Value), "")
        End If
        If TypeOf f Is SchemaObjectFunctionTableReference Then Return RewriteTableFunction(DirectCast(f, SchemaObjectFunctionTableReference))
        If TypeOf f Is WithCtesAndXmlNamespaces Then
            Dim w = DirectCast(f, WithCtesAndXmlNamespaces)
            Return "WITH RECURSIVE " & String.Join(", ", w.CommonTableExpressions.Select(Function(c) EmitFragment(c)))
        End If
        If TypeOf f Is InsertSpecification Then Return RewriteInsert(DirectCast(f, InsertSpecification))
        If TypeOf f Is UpdateSpecification Then Return RewriteUpdate(DirectCast(f, UpdateSpecification))
        If TypeOf f Is DeleteSpecification Then Return RewriteDelete(DirectCast(f, DeleteSpecification))
        Return EmitFragment(f)
    End Function

    Private Function RewriteFunction(fc As FunctionCall) As String
        Dim a = fc.Parameters
        Select Case fc.FunctionName.Value.ToUpperInvariant()
            ' All four functions give the same statement_timestamp() at millisecond precision. In
            ' SQL Server, GETUTCDATE and SYSUTCDATETIME return UTC time rather than local time,
            ' and SYSDATETIME and SYSUTCDATETIME carry datetime2(7) precision.
            Case "GETDATE", "SYSDATETIME", "GETUTCDATE", "SYSUTCDATETIME" : Return "statement_timestamp()::timestamp(3)"
            Case "ISNULL"
                ' a value inlined as a literal: NULL gives the replacement, any other constant itself
                Dim first = Arg(a, 0)
                If first.Equals("NULL", StringComparison.OrdinalIgnoreCase) Then Return "(" & Arg(a, 1) & ")"
                If Text.RegularExpressions.Regex.IsMatch(first, "^('([^']|'')*'|-?[0-9.]+)$") Then Return first
                Return "ss_isnull(" & first & ", " & Arg(a, 1) & ")"
            Case "LEN" : Return "ss_len(" & Arg(a, 0) & ")"
            Case "DATALENGTH" : Return "ss_datalength(ss_str(" & Arg(a, 0) & "))"
            Case "DATEADD" : Return "ss_dateadd('" & TokenText(a(0)) & "', " & Arg(a, 1) & ", ss_dt(" & Arg(a, 2) & "))"
            Case "DATEDIFF" : Return "ss_datediff('" & TokenText(a(0)) & "', ss_dt(" & Arg(a, 1) & "), ss_dt(" & Arg(a, 2) & "))"
            Case "DATEPART" : Return "ss_datepart('" & TokenText(a(0)) & "', ss_dt(" & Arg(a, 1) & "))"
            Case "YEAR", "MONTH", "DAY" : Return "ss_datepart('" & fc.FunctionName.Value.ToLowerInvariant() & "', ss_dt(" & Arg(a, 0) & "))"
            Case "ISNUMERIC" : Return "ss_isnumeric(" & Arg(a, 0) & ")"
            Case "SUBSTRING" : Return "substr(ss_str(" & Arg(a, 0) & "), " & Arg(a, 1) & ", " & Arg(a, 2) & ")"
            ' Only the first two arguments are used, so an optional third start-position argument
            ' is ignored here. SQL Server's CHARINDEX begins its search at that position.
            Case "CHARINDEX" : Return "strpos(ss_str(" & Arg(a, 1) & "), ss_str(" & Arg(a, 0) & "))"
            Case "LTRIM", "RTRIM", "UPPER", "LOWER", "REVERSE"
                Return fc.FunctionName.Value.ToLowerInvariant() & "(ss_str(" & Arg(a, 0) & "))"
            Case "REPLACE" : Return "replace(ss_str(" & Arg(a, 0) & "), " & Arg(a, 1) & ", " & Arg(a, 2) & ")"
            ' Any third culture argument is not passed on. In SQL Server, FORMAT uses that culture
            ' to choose separators and names.
            Case "FORMAT" : Return "ss_format(" & Arg(a, 0) & ", " & Arg(a, 1) & ")"
            Case "NEWID" : Return "gen_random_uuid()"
            Case "OBJECT_ID" : Return "ss_object_id(" & Arg(a, 0) & ")"
            ' OBJECTPROPERTY is the constant 1 for every object and property in this stub. SQL
            ' Server looks up the named property and returns its value, or NULL for an invalid
            ' object or property.
            Case "OBJECTPROPERTY" : Return "1"
            Case "DB_ID" : Return If(a.Count = 0, "ss_db_id(current_database())", "ss_db_id(" & Arg(a, 0) & ")")
            Case "ROUND"
                If a.Count > 2 AndAlso Arg(a, 2) <> "0" Then Return "trunc((" & Arg(a, 0) & ")::numeric, " & Arg(a, 1) & ")"
                Return "round((" & Arg(a, 0) & ")::numeric, " & Arg(a, 1) & ")"
            Case "SPACE" : Return "repeat(' ', " & Arg(a, 0) & ")"
            Case "REPLICATE" : Return "repeat(ss_str(" & Arg(a, 0) & "), " & Arg(a, 1) & ")"
            Case "STUFF" : Return "overlay(ss_str(" & Arg(a, 0) & ") placing " & Arg(a, 3) & " from " & Arg(a, 1) & " for " & Arg(a, 2) & ")"
            Case "CHAR", "NCHAR" : Return "chr(" & Arg(a, 0) & ")"
            Case "UNICODE" : Return "ascii(" & Arg(a, 0) & ")"
            Case "COUNT" : Return "(" & EmitFragment(fc) & ")::integer"
            Case "SUM" : Return "ss_sum" & EmitRange(fc.FunctionName.LastTokenIndex + 1, fc.LastTokenIndex)
            Case "COUNT_BIG" : Return "count(" & String.Join(", ", a.Select(Function(x) EmitFragment(x))) & If(a.Count = 0, "*", "") & ")"
            ' The table-name argument of IDENT_CURRENT is ignored, and both functions give the
            ' session's last sequence value. In SQL Server, IDENT_CURRENT returns the last
            ' identity generated for the named table in any session and scope.
            Case "SCOPE_IDENTITY", "IDENT_CURRENT" : Return "lastval()"
            ' These functions always return the fixed text 'dbo' here. SQL Server returns the real
            ' user, login, workstation or application name.
            Case "USER_NAME", "SUSER_SNAME", "SUSER_NAME", "HOST_NAME", "APP_NAME" : Return "'dbo'"
            ' Any argument is ignored, and the session's database name is inlined between quotes.
            ' In SQL Server, DB_NAME(id) returns the name of the database with that id.
            Case "DB_NAME" : Return "'" & _ctx.DatabaseName & "'"
            Case "ERROR_MESSAGE", "ERROR_NUMBER", "ERROR_SEVERITY", "ERROR_STATE", "ERROR_LINE", "ERROR_PROCEDURE"
                Return _ctx.VariableLiteral("@@" & fc.FunctionName.Value.ToUpperInvariant())
        End Select
        Return EmitFragment(fc)
    End Function

    ''' <summary>CAST/CONVERT to a SQL Server type.</summary>
    Private Function ConvertTo(dt As DataTypeReference, x As String, style As String) As String
        Dim name = TypeName(dt)
        Dim len = TypeLength(dt, 0)
        x = x.Trim()
        Select Case name
            Case "char", "nchar"
                Return "rpad(ss_fmt(" & x & ", " & style & "), " & If(len = 0, 30, len) & ")"
            Case "varchar", "nvarchar", "sysname", "text", "ntext"
                If len < 0 OrElse name.EndsWith("text") Then Return "ss_fmt(" & x & ", " & style & ")"
                Return "left(ss_fmt(" & x & ", " & style & "), " & If(len = 0, 30, len) & ")"
            Case "datetime", "smalldatetime", "datetime2" : Return "ss_dt(" & x & ")"
            Case "date" : Return "ss_dt(" & x & ")::date"
            Case "int", "smallint", "tinyint" : Return "ss_toint(" & x & ")"
            Case Else : Return "(" & x & ")::" & PgType(dt)
        End Select
    End Function

    Public Shared Function TypeName(dt As DataTypeReference) As String
        Return dt.Name.BaseIdentifier.Value.ToLowerInvariant()
    End Function

    ''' <summary>The n-th type parameter (0 if absent, -1 for max).</summary>
    Public Shared Function TypeLength(dt As DataTypeReference, index As Integer) As Integer
        Dim p = TryCast(dt, ParameterizedDataTypeReference)
        If p Is Nothing OrElse p.Parameters.Count <= index Then Return 0
        Dim v = p.Parameters(index)
        If TypeOf v Is MaxLiteral Then Return -1
        Dim n As Integer
        If Integer.TryParse(v.Value, n) Then Return n
        Return 0
    End Function

    ''' <summary>The PostgreSQL type for a SQL Server type.</summary>
    Public Shared Function PgType(dt As DataTypeReference) As String
        Dim len = TypeLength(dt, 0)
        Select Case TypeName(dt)
            Case "int", "integer" : Return "integer"
            Case "bigint" : Return "bigint"
            Case "smallint", "tinyint" : Return "smallint"
            Case "bit" : Return "boolean"
            Case "decimal", "numeric", "dec"
                Return "numeric(" & If(len = 0, 18, len) & "," & TypeLength(dt, 1) & ")"
            Case "money" : Return "numeric(19,4)"
            Case "smallmoney" : Return "numeric(10,4)"
            Case "float" : Return If(len > 0 AndAlso len <= 24, "real", "double precision")
            Case "real" : Return "real"
            Case "datetime", "smalldatetime", "datetime2" : Return "timestamp(3)"
            Case "date" : Return "date"
            Case "time" : Return "time"
            Case "datetimeoffset" : Return "timestamptz"
            Case "char", "nchar" : Return "char(" & If(len = 0, 1, len) & ")"
            Case "varchar", "nvarchar"
                If len < 0 Then Return "text"
                Return "varchar(" & If(len = 0, 1, len) & ")"
            Case "sysname" : Return "varchar(128)"
            Case "text", "ntext", "xml" : Return "text"
            Case "binary", "varbinary", "image", "timestamp", "rowversion" : Return "bytea"
            Case "uniqueidentifier" : Return "uuid"
            Case Else : Return QuoteIdent(dt.Name.BaseIdentifier.Value)
        End Select
    End Function

    Private Function RewriteSelectInto(s As SelectStatement) As String
        Dim k = s.Into.FirstTokenIndex - 1
        While _tokens(k).TokenType <> TSqlTokenType.Into
            k -= 1
        End While
        For i = k To s.Into.LastTokenIndex
            _skip.Add(i)
        Next
        Dim name = Unbracket(s.Into.BaseIdentifier.Value)
        NoteName(name)
        Return "CREATE " & If(name.StartsWith("#"), "TEMP ", "") & "TABLE " & QuoteIdent(name) & " AS " & EmitFragment(s)
    End Function

    Private Function RewriteTableFunction(t As SchemaObjectFunctionTableReference) As String
        Dim name = t.SchemaObject.BaseIdentifier.Value
        Dim aliasName = If(t.Alias IsNot Nothing, t.Alias.Value, name)
        Dim fn = TryCast(_ctx.FindModule(name, "IF"), FunctionStatementBody)
        Dim ret = If(fn Is Nothing, Nothing, TryCast(fn.ReturnType, SelectFunctionReturnType))
        If fn IsNot Nothing AndAlso TypeOf fn.ReturnType Is TableValuedFunctionReturnType Then
            ' a multi-statement table-valued function: run now, its table read in place of the call
            Dim values As New List(Of String)
            For i = 0 To fn.Parameters.Count - 1
                If i < t.Parameters.Count AndAlso Not (TypeOf t.Parameters(i) Is DefaultLiteral) Then
                    values.Add(EmitFragment(t.Parameters(i)))
                ElseIf fn.Parameters(i).Value IsNot Nothing Then
                    values.Add(New Translator(_ctx).Translate(fn.Parameters(i).Value))
                Else
                    values.Add("NULL")
                End If
            Next
            NoteName(aliasName)
            Return QuoteIdent(_ctx.RunTableFunction(fn, values)) & " " & QuoteIdent(aliasName)
        End If
        If ret Is Nothing Then
            Return QuoteIdent(name) & "(" & String.Join(", ", t.Parameters.Select(Function(p) EmitFragment(p))) & ") " & QuoteIdent(aliasName)
        End If
        ' an inline table-valued function: its query with the arguments in place of its parameters
        Dim args As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To fn.Parameters.Count - 1
            Dim p = fn.Parameters(i)
            Dim v As String
            If i < t.Parameters.Count AndAlso Not (TypeOf t.Parameters(i) Is DefaultLiteral) Then
                v = "(" & EmitFragment(t.Parameters(i)) & ")"
            ElseIf p.Value IsNot Nothing Then
                v = "(" & New Translator(_ctx).Translate(p.Value) & ")"
            Else
                v = "NULL"
            End If
            args(p.VariableName.Value) = "CAST(" & v & " AS " & PgType(p.DataType) & ")"
        Next
        Dim inner As New Translator(New ArgumentContext(_ctx, args))
        Dim body = inner.Translate(ret.SelectStatement)
        For Each kv In inner.Aliases
            Aliases(kv.Key) = kv.Value
        Next
        NoteName(aliasName)
        Return "(" & body & ") " & QuoteIdent(aliasName)
    End Function

    ''' <summary>A context where the parameters of an inline function stand for the call's arguments.</summary>
    Private Class ArgumentContext
        Implements ITranslationContext
        Private ReadOnly _outer As ITranslationContext
        Private ReadOnly _args As Dictionary(Of String, String)
        Public Sub New(outer As ITranslationContext, args As Dictionary(Of String, String))
            _outer = outer
            _args = args
        End Sub
        Public ReadOnly Property DatabaseName As String Implements ITranslationContext.DatabaseName
            Get
                Return _outer.DatabaseName
            End Get
        End Property
        Public Function VariableLiteral(name As String) As String Implements ITranslationContext.VariableLiteral
            Dim v As String = Nothing
            If _args.TryGetValue(name, v) Then Return v
            Return _outer.VariableLiteral(name)
        End Function
        Public Function FindModule(name As String, kind As String) As TSqlStatement Implements ITranslationContext.FindModule
            Return _outer.FindModule(name, kind)
        End Function
        Public Function TableColumns(table As String) As HashSet(Of String) Implements ITranslationContext.TableColumns
            Return _outer.TableColumns(table)
        End Function
        Public Function RunTableFunction(fn As FunctionStatementBody, args As List(Of String)) As String Implements ITranslationContext.RunTableFunction
            Return _outer.RunTableFunction(fn, args)
        End Function
    End Class

    Private Function TargetText(t As TableReference) As String
        Return EmitFragment(t).Trim()
    End Function

    Private Function RewriteInsert(s As InsertSpecification) As String
        Dim cols = ""
        If s.Columns.Count > 0 Then
            cols = " (" & String.Join(", ", s.Columns.Select(Function(c) ColumnName(c))) & ")"
        End If
        Return "INSERT INTO " & TargetText(s.Target) & cols & " " & EmitFragment(s.InsertSource)
    End Function

    Private Function ColumnName(c As ColumnReferenceExpression) As String
        Dim name = c.MultiPartIdentifier.Identifiers.Last().Value
        NoteName(name)
        Return QuoteIdent(name)
    End Function

    ''' <summary>The FROM item that an UPDATE or DELETE … FROM names as its target.</summary>
    Private Shared Function FindTarget(refs As IEnumerable(Of TableReference), name As String) As NamedTableReference
        For Each r In refs
            Dim n = TryCast(r, NamedTableReference)
            If n IsNot Nothing Then
                If n.Alias IsNot Nothing Then
                    If String.Equals(n.Alias.Value, name, StringComparison.OrdinalIgnoreCase) Then Return n
                ElseIf String.Equals(n.SchemaObject.BaseIdentifier.Value, name, StringComparison.OrdinalIgnoreCase) Then
                    Return n
                End If
            End If
            Dim j = TryCast(r, JoinTableReference)
            If j IsNot Nothing Then
                Dim found = FindTarget({j.FirstTableReference, j.SecondTableReference}, name)
                If found IsNot Nothing Then Return found
            End If
            Dim p = TryCast(r, JoinParenthesisTableReference)
            If p IsNot Nothing Then
                Dim found = FindTarget({p.Join}, name)
                If found IsNot Nothing Then Return found
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>UPDATE/DELETE … FROM: the target joins its FROM row by ctid, as SQL Server updates the row the FROM found.</summary>
    Private Function FromAndWhere(owner As TSqlFragment, target As TableReference, from As FromClause, where As WhereClause, keyword As String, ByRef head As String) As String
        Dim named = TryCast(target, NamedTableReference)
        Dim r0 = If(named Is Nothing OrElse from Is Nothing, Nothing, FindTarget(from.TableReferences, named.SchemaObject.BaseIdentifier.Value))
        If r0 Is Nothing AndAlso named IsNot Nothing AndAlso from IsNot Nothing Then
            ' the target table named once in FROM under an alias is that FROM row
            Dim all As New List(Of NamedTableReference)
            CollectNamed(from.TableReferences, all)
            Dim same = all.Where(Function(n) String.Equals(n.SchemaObject.BaseIdentifier.Value, named.SchemaObject.BaseIdentifier.Value, StringComparison.OrdinalIgnoreCase)).ToList()
            If same.Count = 1 Then r0 = same(0)
        End If
        If r0 IsNot Nothing Then
            _qualifyColumns = _ctx.TableColumns(r0.SchemaObject.BaseIdentifier.Value)
            _qualifyWith = If(r0.Alias IsNot Nothing, r0.Alias.Value, r0.SchemaObject.BaseIdentifier.Value)
            owner.Accept(New InnerColumnCollector(_innerColumns))
        End If
        Dim cond = If(where Is Nothing, Nothing, EmitFragment(where.SearchCondition))
        If from Is Nothing Then
            head = TargetText(target)
            Return If(cond Is Nothing, "", " WHERE " & cond)
        End If
        Dim fromText = String.Join(", ", from.TableReferences.Select(Function(r) EmitFragment(r)))
        If r0 Is Nothing Then
            head = TargetText(target)
            Return " " & keyword & " " & fromText & If(cond Is Nothing, "", " WHERE " & cond)
        End If
        Dim table = r0.SchemaObject.BaseIdentifier.Value
        Dim refName = If(r0.Alias IsNot Nothing, r0.Alias.Value, table)
        head = QuoteIdent(table) & " AS ss_target"
        Return " " & keyword & " " & fromText & " WHERE ss_target.ctid = " & QuoteIdent(refName) & ".ctid" & If(cond Is Nothing, "", " AND (" & cond & ")")
    End Function

    Private Shared Sub CollectNamed(refs As IEnumerable(Of TableReference), into As List(Of NamedTableReference))
        For Each r In refs
            If TypeOf r Is NamedTableReference Then into.Add(DirectCast(r, NamedTableReference))
            Dim j = TryCast(r, JoinTableReference)
            If j IsNot Nothing Then CollectNamed({j.FirstTableReference, j.SecondTableReference}, into)
            Dim p = TryCast(r, JoinParenthesisTableReference)
            If p IsNot Nothing Then CollectNamed({p.Join}, into)
        Next
    End Sub

    ''' <summary>Collects the column references inside subqueries (they name the subquery's own tables first).</summary>
    Private Class InnerColumnCollector
        Inherits TSqlFragmentVisitor
        Private ReadOnly _into As HashSet(Of TSqlFragment)
        Private _depth As Integer
        Public Sub New(into As HashSet(Of TSqlFragment))
            _into = into
        End Sub
        Public Overrides Sub ExplicitVisit(node As QuerySpecification)
            _depth += 1
            MyBase.ExplicitVisit(node)
            _depth -= 1
        End Sub
        Public Overrides Sub Visit(node As ColumnReferenceExpression)
            If _depth > 0 Then _into.Add(node)
        End Sub
    End Class

    Private Function RewriteUpdate(s As UpdateSpecification) As String
        Dim head As String = Nothing
        Dim rest = FromAndWhere(s, s.Target, s.FromClause, s.WhereClause, "FROM", head)
        Dim sets As New List(Of String)
        For Each sc In s.SetClauses
            Dim a = TryCast(sc, AssignmentSetClause)
            ' Only column assignments are accepted; anything else raises error 102 here. SQL
            ' Server's UPDATE also allows forms such as SET @variable = expression and SET
            ' @variable = column = expression.
            If a Is Nothing OrElse a.Column Is Nothing Then Throw New SqlError(102, "SET clause form not supported by the stand-in")
            Dim col = ColumnName(a.Column)
            Dim v = EmitFragment(a.NewValue)
            Select Case a.AssignmentKind
                Case AssignmentKind.AddEquals : v = col & " + " & v
                Case AssignmentKind.SubtractEquals : v = col & " - " & v
                Case AssignmentKind.MultiplyEquals : v = col & " * " & v
                Case AssignmentKind.DivideEquals : v = col & " / " & v
            End Select
            sets.Add(col & " = " & v)
        Next
        Return "UPDATE " & head & " SET " & String.Join(", ", sets) & rest
    End Function

    Private Function RewriteDelete(s As DeleteSpecification) As String
        Dim head As String = Nothing
        Dim rest = FromAndWhere(s, s.Target, s.FromClause, s.WhereClause, "USING", head)
        Return "DELETE FROM " & head & rest
    End Function
End Class
