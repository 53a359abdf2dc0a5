Imports System.Configuration
Imports System.Data.Entity.Core.EntityClient
Imports MySql.Data.MySqlClient

''' <summary>
''' Rows made for a test, written straight to the stand-in named by the program's connection string.
''' </summary>
Public Module Db

    ''' <summary>
    ''' Runs Sql with Values bound to @p0, @p1, ...
    ''' </summary>
    Public Sub Exec(Sql As String, ParamArray Values As Object())
        Dim cs = New EntityConnectionStringBuilder(ConfigurationManager.ConnectionStrings("ContextReports").ConnectionString).ProviderConnectionString
        Using cn As New MySqlConnection(cs), cmd As New MySqlCommand(Sql, cn)
            For i = 0 To Values.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, If(Values(i), DBNull.Value))
            Next
            cn.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>
    ''' Writes Values into Table, each an Object() in the order of Columns, after deleting the row
    ''' that holds the same value in the first column.
    ''' </summary>
    Public Sub Rows(Table As String, Columns As String, ParamArray Values As Object()())
        For Each Row In Values
            Exec("DELETE FROM " & Table & " WHERE " & Columns.Split(","c)(0) & " = @p0", Row(0))
            Exec("INSERT INTO " & Table & " (" & Columns & ") VALUES (" & String.Join(", ", Row.Select(Function(v, i) "@p" & i)) & ")", Row)
        Next
    End Sub

    ''' <summary>
    ''' Runs Body while Table is out of reach, so that the program's queries on it fail as on a
    ''' failing database.
    ''' </summary>
    Public Sub Without(Table As String, Body As Action)
        Exec("RENAME TABLE " & Table & " TO " & Table & "_OFF")
        Try
            Body()
        Finally
            Exec("RENAME TABLE " & Table & "_OFF TO " & Table)
        End Try
    End Sub

End Module
