Partial Public Class TLY_SECTIONS_VL

    ''' <summary>
    ''' TlySectionsGetCList returns this projection, which has only SEC_ID and SEC_DESCRIPTION.
    ''' </summary>
    Public Property SEC_ID As Long
    Public Property SEC_DESCRIPTION As String

End Class
