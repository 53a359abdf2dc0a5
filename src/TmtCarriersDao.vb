''' <summary>
''' Builds the carrier drop-down for one owner: an id-0 first entry with language-file text, then
''' that owner's carriers sorted by name.
''' </summary>
Public Class TmtCarriersDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner's carriers by name, after the id-0 entry for no filter.
    ''' </summary>
    Public Function GetCList(OwnerId As Long) As List(Of TMT_CARRIERS_VL)
        Try
            Dim result As New List(Of TMT_CARRIERS_VL)
            ' This entry goes in before the query rows, so it stays on top; an owner with no
            ' carriers gets only this entry.
            result.Add(New TMT_CARRIERS_VL With {.CRR_ID = 0, .CRR_NAME = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From c In Context.TMT_CARRIERS
                            Where c.CRR_OWNER_ID = OwnerId
                            Order By c.CRR_NAME
                            Select New TMT_CARRIERS_VL With {.CRR_ID = c.CRR_ID, .CRR_NAME = c.CRR_NAME})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
