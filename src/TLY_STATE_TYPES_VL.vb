Partial Public Class TLY_STATE_TYPES_VL

    ''' <summary>
    ''' TlyStateTypes returns these code and description pairs.
    ''' </summary>
    Public Property CODE As String
    Public Property DESCRIPTION As String

End Class
