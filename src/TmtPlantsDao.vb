Public Class TmtPlantsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The plants in State, by name; Nothing takes every state.
    ''' </summary>
    Public Function GetList(State As String) As List(Of TMT_PLANTS)
        Try
            Return (From p In Context.TMT_PLANTS Where p.PLT_STATE = State Or State Is Nothing Order By p.PLT_NAME Select p).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
