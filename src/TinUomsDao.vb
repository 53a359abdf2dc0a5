Public Class TinUomsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner's units of measure, by description, after the id-0 entry for no filter. A State of
    ''' Nothing takes every state.
    ''' </summary>
    Public Function GetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TIN_UOMS_VL)
        Try
            Dim result As New List(Of TIN_UOMS_VL)
            result.Add(New TIN_UOMS_VL With {.UOM_ID = 0, .UOM_DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From u In Context.TIN_UOMS
                            Where u.UOM_OWNER_ID = OwnerId AndAlso (u.UOM_STATE = State Or State Is Nothing)
                            Order By u.UOM_DESCRIPTION
                            Select New TIN_UOMS_VL With {.UOM_ID = u.UOM_ID, .UOM_DESCRIPTION = u.UOM_DESCRIPTION})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
