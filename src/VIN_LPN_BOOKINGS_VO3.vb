Partial Public Class VIN_LPN_BOOKINGS_VO3

    Public Property LBK_ID As Long
    Public Property LBK_OWNER_ID As Long
    Public Property LBK_DEPOT_ID As Long
    Public Property LPN_CODE As String
    Public Property MAI_SKU As String
    Public Property LBK_TYPE_REFERENCE As String
    Public Property LBK_REFERENCE As String
    ''' <summary>
    ''' OBO_ID is the only nullable field here: check HasValue before Value, which throws when
    ''' empty.
    ''' </summary>
    Public Property OBO_ID As Nullable(Of Long)
    Public Property TRACKING_NUMBER As String
    Public Property LBK_CREATED_ON As Date
    Public Property LBK_QTY As Decimal

End Class
