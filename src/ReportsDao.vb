Public Class ReportsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The result choices of a report filter: the empty-code entry for no filter, then OK and ER.
    ''' </summary>
    Public Function GetResults() As List(Of TMT_GET_RESULTS_VL)
        Try
            Dim result As New List(Of TMT_GET_RESULTS_VL)
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                result.Add(New TMT_GET_RESULTS_VL With {.CODE = "", .DESCRIPTION = rs.GetString("DdlFirstValueName")})
                result.Add(New TMT_GET_RESULTS_VL With {.CODE = "OK", .DESCRIPTION = rs.GetString("ReportsResultOkValue")})
                result.Add(New TMT_GET_RESULTS_VL With {.CODE = "ER", .DESCRIPTION = rs.GetString("ReportsResultErrorValue")})
            End Using
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
