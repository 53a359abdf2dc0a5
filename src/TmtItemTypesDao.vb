Public Class TmtItemTypesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The owner's item types not deleted, by description, after the id-0 entry that the item
    ''' search reads as any type. A State of Nothing takes every state.
    ''' </summary>
    Public Function GetCList(OwnerId As Long, Optional State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL)
        Try
            Dim result As New List(Of TMT_ITEM_TYPES_VL)
            result.Add(New TMT_ITEM_TYPES_VL With {.ITT_ID = 0, .ITT_DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From t In Context.TMT_ITEM_TYPES
                            Where t.ITT_OWNER_ID = OwnerId AndAlso t.ITT_DELETED = "N" AndAlso (t.ITT_STATE = State Or State Is Nothing)
                            Order By t.ITT_DESCRIPTION
                            Select New TMT_ITEM_TYPES_VL With {.ITT_ID = t.ITT_ID, .ITT_DESCRIPTION = t.ITT_DESCRIPTION})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
