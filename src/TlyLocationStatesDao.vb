Public Class TlyLocationStatesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The rack position states by name, after the "0" entry that the screens read as any state.
    ''' </summary>
    Public Function GetCList() As List(Of TLY_LOCATION_STATES_VL)
        Try
            Dim result As New List(Of TLY_LOCATION_STATES_VL)
            result.Add(New TLY_LOCATION_STATES_VL With {.RLS_CODE = "0", .RLS_NAME = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From s In Context.TLY_LOCATION_STATES
                            Order By s.RLS_NAME
                            Select New TLY_LOCATION_STATES_VL With {.RLS_CODE = s.RLS_CODE, .RLS_NAME = s.RLS_NAME})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
