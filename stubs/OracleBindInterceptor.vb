' Part of the Oracle stand-in (stubs/), registered in App.config: the program's SQL binds parameters
' Oracle style (:NAME), but MySql.Data only knows @NAME. Before each command runs, this turns
' :NAME into @NAME for each parameter the command carries, whole names only (:OBO_ORDER leaves
' :OBO_ORDERX alone); a parameter named ":NAME" is renamed NAME. It binds an empty text as NULL,
' as Oracle reads it. It also turns the provider's modulo "(a % b)", which MariaDB's Oracle mode
' does not read, into Oracle's MOD(a, b).
Imports System.Data.Common
Imports System.Data.Entity.Infrastructure.Interception
Imports System.Text.RegularExpressions

Namespace Global.Stubs

    Public Class OracleBindInterceptor
        Implements IDbCommandInterceptor

        Private Shared Sub Rebind(command As DbCommand)
            Dim sql = command.CommandText
            If sql Is Nothing Then Return
            sql = Regex.Replace(sql, "\(([^()%']+) % ([^()%']+)\)", "MOD($1, $2)")
            For Each p As DbParameter In command.Parameters
                If TypeOf p.Value Is String AndAlso CStr(p.Value) = "" Then p.Value = DBNull.Value
                Dim name = p.ParameterName.TrimStart(":"c, "@"c)
                If name = "" Then Continue For
                p.ParameterName = name
                sql = Regex.Replace(sql, ":" & Regex.Escape(name) & "(?![\w$#])",
                                    Function(m) "@" & m.Value.Substring(1), RegexOptions.IgnoreCase)
            Next
            command.CommandText = sql
        End Sub

        Public Sub NonQueryExecuting(command As DbCommand, interceptionContext As DbCommandInterceptionContext(Of Integer)) Implements IDbCommandInterceptor.NonQueryExecuting
            Rebind(command)
        End Sub

        Public Sub ReaderExecuting(command As DbCommand, interceptionContext As DbCommandInterceptionContext(Of DbDataReader)) Implements IDbCommandInterceptor.ReaderExecuting
            Rebind(command)
        End Sub

        Public Sub ScalarExecuting(command As DbCommand, interceptionContext As DbCommandInterceptionContext(Of Object)) Implements IDbCommandInterceptor.ScalarExecuting
            Rebind(command)
        End Sub

        Public Sub NonQueryExecuted(command As DbCommand, interceptionContext As DbCommandInterceptionContext(Of Integer)) Implements IDbCommandInterceptor.NonQueryExecuted
        End Sub

        Public Sub ReaderExecuted(command As DbCommand, interceptionContext As DbCommandInterceptionContext(Of DbDataReader)) Implements IDbCommandInterceptor.ReaderExecuted
        End Sub

        Public Sub ScalarExecuted(command As DbCommand, interceptionContext As DbCommandInterceptionContext(Of Object)) Implements IDbCommandInterceptor.ScalarExecuted
        End Sub

    End Class

End Namespace
