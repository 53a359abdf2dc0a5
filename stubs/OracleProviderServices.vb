' Part of the Oracle stand-in (stubs/), registered in App.config as the EF provider: it hands every
' command to MySql.Data.Entity's provider services after rewriting two query shapes that its
' version 6.9.5 (the only one served for EF6) turns into wrong SQL, where Oracle's provider does
' not: a Boolean CASE (VB If(c, a, b) in a Where) makes its SQL generator fail when the query is also
' ordered, so it becomes (c AND a) OR (NOT c AND b); and Contains with a bound text becomes a LIKE
' on the parameter's name, so it becomes IndexOf(text || Left(column, 0), column) > 0 (LOCATE):
' a blank text, bound as NULL as Oracle reads it, then matches any value that is not NULL, as
' Oracle's LIKE '%' || NULL || '%' does (a constant '' would be bound as NULL too).
Imports System.Data.Common
Imports System.Data.Entity.Core.Common
Imports System.Data.Entity.Core.Common.CommandTrees
Imports System.Data.Entity.Core.Common.CommandTrees.ExpressionBuilder
Imports System.Data.Entity.Core.Metadata.Edm

Namespace Global.Stubs

    Public Class OracleProviderServices
        Inherits DbProviderServices

        Public Shared ReadOnly Instance As New OracleProviderServices
        Private Shared ReadOnly Inner As DbProviderServices = New MySql.Data.MySqlClient.MySqlProviderServices

        Protected Overrides Function CreateDbCommandDefinition(providerManifest As DbProviderManifest, commandTree As DbCommandTree) As DbCommandDefinition
            Dim query = TryCast(commandTree, DbQueryCommandTree)
            If query IsNot Nothing Then
                Dim rewritten = query.Query.Accept(New Rewriter)
                commandTree = New DbQueryCommandTree(query.MetadataWorkspace, query.DataSpace, rewritten, True, query.UseDatabaseNullSemantics)
            End If
            Return Inner.CreateCommandDefinition(providerManifest, commandTree)
        End Function

        Protected Overrides Function GetDbProviderManifestToken(connection As DbConnection) As String
            Return Inner.GetProviderManifestToken(connection)
        End Function

        Protected Overrides Function GetDbProviderManifest(manifestToken As String) As DbProviderManifest
            Return Inner.GetProviderManifest(manifestToken)
        End Function

        Protected Overrides Sub SetDbParameterValue(parameter As DbParameter, parameterType As TypeUsage, value As Object)
            Inner.SetParameterValue(parameter, parameterType, value)
        End Sub

        Private Class Rewriter
            Inherits DefaultExpressionVisitor

            Public Overrides Function Visit(expression As DbCaseExpression) As DbExpression
                Dim kind = TryCast(expression.ResultType.EdmType, PrimitiveType)
                If kind Is Nothing OrElse kind.PrimitiveTypeKind <> PrimitiveTypeKind.Boolean Then Return MyBase.Visit(expression)
                Dim result As DbExpression = VisitExpression(expression.Else)
                For i = expression.When.Count - 1 To 0 Step -1
                    Dim condition = VisitExpression(expression.When(i))
                    result = DbExpressionBuilder.Or(DbExpressionBuilder.And(condition, VisitExpression(expression.Then(i))), DbExpressionBuilder.And(DbExpressionBuilder.Not(condition), result))
                Next
                Return result
            End Function

            Public Overrides Function Visit(expression As DbFunctionExpression) As DbExpression
                Dim visited = CType(MyBase.Visit(expression), DbFunctionExpression)
                If visited.Function.FullName <> "Edm.IndexOf" OrElse Not ReadsParameter(visited.Arguments(0)) Then Return visited
                Return visited.Function.Invoke(EdmFunctions.Concat(visited.Arguments(0), EdmFunctions.Left(visited.Arguments(1), DbExpression.FromInt64(0))), visited.Arguments(1))
            End Function

            ' A bound text, or a function of one such as its ToLower.
            Private Shared Function ReadsParameter(expression As DbExpression) As Boolean
                Dim invoked = TryCast(expression, DbFunctionExpression)
                Return expression.ExpressionKind = DbExpressionKind.ParameterReference OrElse (invoked IsNot Nothing AndAlso invoked.Arguments.Any(AddressOf ReadsParameter))
            End Function

        End Class

    End Class

End Namespace
