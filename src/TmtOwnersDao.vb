Public Class TmtOwnersDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owners linked to the depot (any depot when DepotId is 0), by name. Uid and Name match any
    ''' part of the value, ignoring case; State must match. A Nothing or blank text drops its filter.
    ''' </summary>
    Public Function FindOwner(Optional DepotId As Long = 0, Optional Uid As String = Nothing, Optional Name As String = Nothing, Optional State As String = Nothing) As List(Of TMT_OWNERS)
        Try
            ' A blank box sends "": no filter, as Nothing.
            If Uid = "" Then Uid = Nothing
            If Name = "" Then Name = Nothing
            If State = "" Then State = Nothing
            Return (From o In Context.TMT_OWNERS
                    Where (DepotId = 0 Or Context.TMT_OWNER_DEPOTS.Any(Function(d) d.ODP_OWNER_ID = o.OWN_ID AndAlso d.ODP_DEPOT_ID = DepotId)) _
                    AndAlso (o.OWN_UID.ToLower().Contains(Uid.ToLower()) Or Uid Is Nothing) AndAlso (o.OWN_NAME.ToLower().Contains(Name.ToLower()) Or Name Is Nothing) _
                    AndAlso (o.OWN_STATE = State Or State Is Nothing)
                    Order By o.OWN_NAME
                    Select o).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
