Public Class TmtOwnerDepotsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner-depot links in State whose owner is in State too; Nothing takes every state. The
    ''' owner of each link loads on first access, while the context is open.
    ''' </summary>
    Public Function GetList(State As String) As List(Of TMT_OWNER_DEPOTS)
        Try
            Return (From d In Context.TMT_OWNER_DEPOTS
                    Where (d.ODP_STATE = State Or State Is Nothing) AndAlso (d.TMT_OWNERS.OWN_STATE = State Or State Is Nothing)
                    Order By d.TMT_OWNERS.OWN_NAME
                    Select d).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
