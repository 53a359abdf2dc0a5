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
            result.Add(New TMT_GET_RESULTS_VL With {.CODE = "", .DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            result.Add(New TMT_GET_RESULTS_VL With {.CODE = "OK", .DESCRIPTION = Util.GetResxMessage("ReportsResultOkValue")})
            result.Add(New TMT_GET_RESULTS_VL With {.CODE = "ER", .DESCRIPTION = Util.GetResxMessage("ReportsResultErrorValue")})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
