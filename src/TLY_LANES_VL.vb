Partial Public Class TLY_LANES_VL

    ''' <summary>
    ''' Keeps only the lane's id and description for a choice list.
    ''' </summary>
    Public Property LAN_ID As Long
    Public Property LAN_DESCRIPTION As String

End Class
