Partial Public Class TLY_LANES

    Public Property LAN_ID As Long
    Public Property LAN_SECTION_ID As Long
    ''' <summary>
    ''' LAN_STATE is a string code, like the String State arguments elsewhere.
    ''' </summary>
    Public Property LAN_CODE As String
    Public Property LAN_DESCRIPTION As String
    Public Property LAN_STATE As String

End Class
