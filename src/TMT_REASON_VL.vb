Partial Public Class TMT_REASON_VL

    ''' <summary>
    ''' Keyed by REA_CODE, while TIN_REASONS also carries a numeric REA_ID.
    ''' </summary>
    Public Property REA_CODE As String
    Public Property REA_DESCRIPTION As String

End Class
