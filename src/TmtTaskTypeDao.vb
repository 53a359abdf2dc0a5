''' <summary>
''' Builds the task type drop-down: an id-0 first entry, then every task type from the context by
''' description, with no owner or state filter.
''' </summary>
Public Class TmtTaskTypeDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The task types by description, after the id-0 entry for any type.
    ''' </summary>
    Public Function GetCList() As List(Of TMT_TASK_TYPES_VL)
        Try
            Dim result As New List(Of TMT_TASK_TYPES_VL)
            result.Add(New TMT_TASK_TYPES_VL With {.TTT_ID = 0, .TTT_DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            ' The sort runs inside the query before AddRange, so the first entry stays on top.
            result.AddRange(From t In Context.TMT_TASK_TYPES
                            Order By t.TTT_DESCRIPTION
                            Select New TMT_TASK_TYPES_VL With {.TTT_ID = t.TTT_ID, .TTT_DESCRIPTION = t.TTT_DESCRIPTION})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
