' Stand-in: turns the command trees of this program's queries and saves into PostgreSQL SQL.
' Each relational node becomes a SELECT; a filter or sort joins the SELECT above it, so that the
' sort reaches the outermost ORDER BY. Values go as parameters; other shapes are not supported.
Friend NotInheritable Class SqlGenerator
    Private ReadOnly manifest As DbProviderManifest
    Private ReadOnly command As NpgsqlCommand
    ' A variable bound to another's rows (a projection over a sort) is written as that one.
    Private ReadOnly aliases As New Dictionary(Of String, String)
    ' Variables of joins and applies: their properties are the joined variables themselves.
    Private ReadOnly joinVariables As New HashSet(Of String)

    Public Sub New(manifest As DbProviderManifest, command As NpgsqlCommand)
        Me.manifest = manifest
        Me.command = command
    End Sub

    Public Function Generate(tree As DbCommandTree) As String
        If TypeOf tree Is DbQueryCommandTree Then Return Query(CType(tree, DbQueryCommandTree).Query)
        If TypeOf tree Is DbInsertCommandTree Then
            Dim insert = CType(tree, DbInsertCommandTree)
            Dim sets = insert.SetClauses.Cast(Of DbSetClause)()
            Return "INSERT INTO " & Target(insert.Target) &
                If(sets.Any(), " (" & String.Join(", ", sets.Select(Function(s) Column(s.Property))) & ") VALUES (" &
                   String.Join(", ", sets.Select(Function(s) Sql(s.Value))) & ")", " DEFAULT VALUES") & Returning(insert.Returning)
        End If
        If TypeOf tree Is DbUpdateCommandTree Then
            Dim update = CType(tree, DbUpdateCommandTree)
            If update.SetClauses.Count = 0 Then Throw New NotSupportedException("UPDATE sem colunas")
            Return "UPDATE " & Target(update.Target) & " SET " &
                String.Join(", ", update.SetClauses.Cast(Of DbSetClause)().Select(Function(s) Column(s.Property) & " = " & Sql(s.Value))) &
                " WHERE " & Sql(update.Predicate) & Returning(update.Returning)
        End If
        If TypeOf tree Is DbDeleteCommandTree Then
            Dim delete = CType(tree, DbDeleteCommandTree)
            Return "DELETE FROM " & Target(delete.Target) & " WHERE " & Sql(delete.Predicate)
        End If
        ' Only query, insert, update and delete trees are written. A function command tree, which
        ' EF also hands a provider for mapped stored procedures, throws here.
        Throw New NotSupportedException(tree.GetType().Name)
    End Function

    Private Function Target(binding As DbExpressionBinding) As String
        Return Table(CType(binding.Expression, DbScanExpression)) & " AS " & Quote(binding.VariableName)
    End Function

    Private Function Column(e As DbExpression) As String
        Return Quote(CType(e, DbPropertyExpression).Property.Name)
    End Function

    Private Function Returning(e As DbExpression) As String
        If e Is Nothing Then Return ""
        Return " RETURNING " & Columns(CType(e, DbNewInstanceExpression))
    End Function

    ' A whole SELECT for a relational expression.
    Private Function Query(e As DbExpression) As String
        Dim where As New List(Of String), order As String = Nothing
        Select Case e.ExpressionKind
            Case DbExpressionKind.Project
                ' The FROM first: it names the variables that the projection reads.
                Dim project = CType(e, DbProjectExpression)
                Dim items = From(project.Input.Expression, project.Input.VariableName, where, order)
                Dim projection = If(TypeOf project.Projection Is DbNewInstanceExpression, Columns(CType(project.Projection, DbNewInstanceExpression)), Sql(project.Projection) & ".*")
                Return "SELECT " & projection & " FROM " & items & Clauses(where, order)
            Case DbExpressionKind.Filter, DbExpressionKind.Sort
                Dim items = From(e, "", where, order)
                Return "SELECT * FROM " & items & Clauses(where, order)
            Case DbExpressionKind.Scan
                Return "SELECT * FROM " & Table(CType(e, DbScanExpression))
        End Select
        ' Only a projection, filter, sort or scan gets past this point. The limit, skip, group-by,
        ' distinct and set-operation kinds that EF builds for Take, Skip, GroupBy, Distinct and
        ' Union all raise NotSupportedException.
        Throw New NotSupportedException(e.ExpressionKind.ToString())
    End Function

    Private Shared Function Clauses(where As List(Of String), order As String) As String
        Return If(where.Count > 0, " WHERE " & String.Join(" AND ", where), "") & If(order Is Nothing, "", " ORDER BY " & order)
    End Function

    ' The FROM items of an input bound to a variable; filters and sorts over it become the
    ' WHERE and ORDER BY of the SELECT that reads it.
    Private Function From(e As DbExpression, variable As String, where As List(Of String), ByRef order As String) As String
        Select Case e.ExpressionKind
            Case DbExpressionKind.Filter
                Dim filter = CType(e, DbFilterExpression)
                aliases(variable) = filter.Input.VariableName
                Dim items = From(filter.Input.Expression, filter.Input.VariableName, where, order)
                where.Add(Sql(filter.Predicate))
                Return items
            Case DbExpressionKind.Sort
                If order IsNot Nothing Then Exit Select
                Dim sort = CType(e, DbSortExpression)
                aliases(variable) = sort.Input.VariableName
                Dim items = From(sort.Input.Expression, sort.Input.VariableName, where, order)
                order = String.Join(", ", sort.SortOrder.Select(Function(k) Sql(k.Expression) & If(k.Ascending, " ASC", " DESC")))
                Return items
        End Select
        Return Item(e, variable)
    End Function

    ' One FROM item: a table, a join written out, or a sub-select.
    Private Function Item(e As DbExpression, variable As String) As String
        Select Case e.ExpressionKind
            Case DbExpressionKind.Scan
                Return Table(CType(e, DbScanExpression)) & " AS " & Quote(variable)
            Case DbExpressionKind.InnerJoin, DbExpressionKind.LeftOuterJoin, DbExpressionKind.FullOuterJoin
                Dim join = CType(e, DbJoinExpression)
                joinVariables.Add(variable)
                Return "(" & Item(join.Left.Expression, join.Left.VariableName) &
                    If(e.ExpressionKind = DbExpressionKind.InnerJoin, " INNER JOIN ", If(e.ExpressionKind = DbExpressionKind.LeftOuterJoin, " LEFT OUTER JOIN ", " FULL OUTER JOIN ")) &
                    Item(join.Right.Expression, join.Right.VariableName) & " ON " & Sql(join.JoinCondition) & ")"
            Case DbExpressionKind.CrossApply, DbExpressionKind.OuterApply
                Dim apply = CType(e, DbApplyExpression)
                joinVariables.Add(variable)
                Return "(" & Item(apply.Input.Expression, apply.Input.VariableName) &
                    If(e.ExpressionKind = DbExpressionKind.CrossApply, " INNER JOIN LATERAL (", " LEFT OUTER JOIN LATERAL (") &
                    Query(apply.Apply.Expression) & ") AS " & Quote(apply.Apply.VariableName) & " ON TRUE)"
            Case Else
                Return "(" & Query(e) & ") AS " & Quote(variable)
        End Select
    End Function

    Private Function Table(scan As DbScanExpression) As String
        Dim schema = scan.Target.MetadataProperties.FirstOrDefault(Function(p) p.Name = "Schema")
        Return If(schema Is Nothing OrElse schema.Value Is Nothing, "", Quote(CStr(schema.Value)) & ".") & Quote(scan.Target.Name)
    End Function

    Private Function Columns(row As DbNewInstanceExpression) As String
        Dim members = CType(row.ResultType.EdmType, RowType).Properties
        Return String.Join(", ", row.Arguments.Select(Function(a, i) Sql(a) & " AS " & Quote(members(i).Name)))
    End Function

    Private Function Name(variable As String) As String
        While aliases.ContainsKey(variable)
            variable = aliases(variable)
        End While
        Return variable
    End Function

    Private Shared Function Quote(identifier As String) As String
        Return """" & identifier.Replace("""", """""") & """"
    End Function

    ' A scalar expression.
    Private Function Sql(e As DbExpression) As String
        Select Case e.ExpressionKind
            Case DbExpressionKind.Property
                Dim p = CType(e, DbPropertyExpression)
                If IsJoined(p.Instance) Then Return Quote(p.Property.Name)
                Return Sql(p.Instance) & "." & Quote(p.Property.Name)
            Case DbExpressionKind.VariableReference
                Return Quote(Name(CType(e, DbVariableReferenceExpression).VariableName))
            Case DbExpressionKind.ParameterReference
                Return "@" & CType(e, DbParameterReferenceExpression).ParameterName
            Case DbExpressionKind.Constant
                Dim parameter = command.Parameters.AddWithValue("p" & command.Parameters.Count, CType(e, DbConstantExpression).Value)
                Return "@" & parameter.ParameterName
            Case DbExpressionKind.Null
                Return "NULL"
            Case DbExpressionKind.Equals : Return Binary(e, " = ")
            Case DbExpressionKind.NotEquals : Return Binary(e, " <> ")
            Case DbExpressionKind.GreaterThan : Return Binary(e, " > ")
            Case DbExpressionKind.GreaterThanOrEquals : Return Binary(e, " >= ")
            Case DbExpressionKind.LessThan : Return Binary(e, " < ")
            Case DbExpressionKind.LessThanOrEquals : Return Binary(e, " <= ")
            Case DbExpressionKind.And : Return Binary(e, " AND ")
            Case DbExpressionKind.Or : Return Binary(e, " OR ")
            Case DbExpressionKind.Not
                Return "(NOT " & Sql(CType(e, DbNotExpression).Argument) & ")"
            Case DbExpressionKind.IsNull
                Return "(" & Sql(CType(e, DbIsNullExpression).Argument) & " IS NULL)"
            Case DbExpressionKind.Case
                Dim c = CType(e, DbCaseExpression)
                Return "CASE" & String.Concat(c.When.Select(Function(w, i) " WHEN " & Sql(w) & " THEN " & Sql(c.Then(i)))) & " ELSE " & Sql(c.Else) & " END"
            Case DbExpressionKind.Cast
                ' The cast names the manifest's store type, so a cast to a kind the manifest
                ' lacks, such as Double, throws from GetStoreType.
                Return "CAST(" & Sql(CType(e, DbCastExpression).Argument) & " AS " & manifest.GetStoreType(e.ResultType).EdmType.Name & ")"
        End Select
        ' Every kind not listed throws, among them arithmetic, LIKE and all function calls. String
        ' or date functions in a LINQ query therefore cannot be sent through this stub.
        Throw New NotSupportedException(e.ExpressionKind.ToString())
    End Function

    ' Whether an expression names a join's row, whose properties are the FROM items joined.
    Private Function IsJoined(e As DbExpression) As Boolean
        If e.ExpressionKind = DbExpressionKind.VariableReference Then Return joinVariables.Contains(Name(CType(e, DbVariableReferenceExpression).VariableName))
        Return e.ExpressionKind = DbExpressionKind.Property AndAlso joinVariables.Contains(CType(e, DbPropertyExpression).Property.Name) AndAlso
            IsJoined(CType(e, DbPropertyExpression).Instance)
    End Function

    Private Function Binary(e As DbExpression, op As String) As String
        Dim b = CType(e, DbBinaryExpression)
        Return "(" & Sql(b.Left) & op & Sql(b.Right) & ")"
    End Function
End Class
