''' <summary>
''' Builds the reason drop-down from the TIN_REASONS rows: an empty-code first entry, then every
''' reason sorted by description.
''' </summary>
Public Class TmtReasonDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The reasons by description, after the empty-code entry for no filter.
    ''' </summary>
    Public Function ReasonGetCList() As List(Of TMT_REASON_VL)
        Try
            Dim result As New List(Of TMT_REASON_VL)
            ' Reason codes are text, so the first entry takes "" rather than 0; its text is
            ' Nothing if the language file lacks the key.
            result.Add(New TMT_REASON_VL With {.REA_CODE = "", .REA_DESCRIPTION = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From r In Context.TIN_REASONS
                            Order By r.REA_DESCRIPTION
                            Select New TMT_REASON_VL With {.REA_CODE = r.REA_CODE, .REA_DESCRIPTION = r.REA_DESCRIPTION})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
