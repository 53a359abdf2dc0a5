Partial Public Class TLY_SECTIONS

    Public Property SEC_ID As Long
    Public Property SEC_DEPOT_ID As Long
    Public Property SEC_DESCRIPTION As String
    ''' <summary>
    ''' SEC_STATE is a string code, like the String State arguments elsewhere.
    ''' </summary>
    Public Property SEC_STATE As String

End Class
