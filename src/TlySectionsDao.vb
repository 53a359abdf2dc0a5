Public Class TlySectionsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The depot's sections, by description, after the id-0 entry that the screens read as no
    ''' section. A State of Nothing takes every state.
    ''' </summary>
    Public Function GetCList(DepotId As Long, Optional State As String = Nothing) As List(Of TLY_SECTIONS_VL)
        Try
            Dim result As New List(Of TLY_SECTIONS_VL)
            result.Add(New TLY_SECTIONS_VL With {.SEC_ID = 0, .SEC_DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From s In Context.TLY_SECTIONS
                            Where s.SEC_DEPOT_ID = DepotId AndAlso (s.SEC_STATE = State Or State Is Nothing)
                            Order By s.SEC_DESCRIPTION
                            Select New TLY_SECTIONS_VL With {.SEC_ID = s.SEC_ID, .SEC_DESCRIPTION = s.SEC_DESCRIPTION})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
