Public Class TmtDepotsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The depots in State, by name; Nothing takes every state.
    ''' </summary>
    Public Function GetList(State As String) As List(Of TMT_DEPOTS)
        Try
            Return (From d In Context.TMT_DEPOTS Where d.DPT_STATE = State Or State Is Nothing Order By d.DPT_NAME Select d).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
