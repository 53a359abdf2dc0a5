''' <summary>
''' Builds the fixed state list from the language file alone, with no database read, pairing each
''' code with its translated text.
''' </summary>
Public Class TmtStatesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The record states: the empty-code entry for any state, then A (active) and I (inactive).
    ''' </summary>
    Public Function GetTlyStateTypes() As List(Of TLY_STATE_TYPES_VL)
        Try
            Dim result As New List(Of TLY_STATE_TYPES_VL)
            ' One resource set serves all three lookups and Using disposes it; GetString gives
            ' Nothing for a missing key.
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                ' Callers that turn "" into Nothing, as TmtCustomersDao and TmtOwnersDao do, drop
                ' the state filter when this entry is chosen.
                result.Add(New TLY_STATE_TYPES_VL With {.CODE = "", .DESCRIPTION = rs.GetString("DdlFirstValueName")})
                result.Add(New TLY_STATE_TYPES_VL With {.CODE = "A", .DESCRIPTION = rs.GetString("TlyStateTypesActiveValue")})
                result.Add(New TLY_STATE_TYPES_VL With {.CODE = "I", .DESCRIPTION = rs.GetString("TlyStateTypesInactiveValue")})
            End Using
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
