''' <summary>
''' Builds the LPN state choices for a filter from the ContextReports passed to the constructor and
''' kept for each call. The empty-code entry always comes first, at index 0, and is followed by the
''' states whose LPS_DELETED is "N".
''' </summary>
Public Class TinLpnsStates
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The LPN states not deleted, by description, after the empty-code entry for no filter.
    ''' </summary>
    Public Function GetCList() As List(Of TMT_LPNS_STATES_VL)
        Try
            Dim result As New List(Of TMT_LPNS_STATES_VL)
            result.Add(New TMT_LPNS_STATES_VL With {.LPS_CODE = "", .LPS_DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From s In Context.TMT_LPNS_STATES
                            Where s.LPS_DELETED = "N"
                            Order By s.LPS_DESCRIPTION
                            Select New TMT_LPNS_STATES_VL With {.LPS_CODE = s.LPS_CODE, .LPS_DESCRIPTION = s.LPS_DESCRIPTION})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
