Public Class TlyLanesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The lanes of a section, or of every section when SectionId is 0, by description, after the
    ''' id-0 entry that the screens read as no lane.
    ''' </summary>
    Public Function GetCList(Optional SectionId As Long = 0, Optional State As String = Nothing) As List(Of TLY_LANES_VL)
        Try
            Dim result As New List(Of TLY_LANES_VL)
            result.Add(New TLY_LANES_VL With {.LAN_ID = 0, .LAN_DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From l In Context.TLY_LANES
                            Where (l.LAN_SECTION_ID = SectionId Or SectionId = 0) AndAlso (l.LAN_STATE = State Or State Is Nothing)
                            Order By l.LAN_DESCRIPTION
                            Select New TLY_LANES_VL With {.LAN_ID = l.LAN_ID, .LAN_DESCRIPTION = l.LAN_DESCRIPTION})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
