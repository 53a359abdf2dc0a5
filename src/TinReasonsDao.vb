''' <summary>
''' Reads every reason row from the ContextReports it is given, ordered by description. It returns
''' full TIN_REASONS entities and adds no filter entry.
''' </summary>
Public Class TinReasonsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetList() As List(Of TIN_REASONS)
        Try
            Return (From r In Context.TIN_REASONS Order By r.REA_DESCRIPTION Select r).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
