Partial Public Class VOB_INCOMPLETE_SHIPMENTS_VO1

    ''' <summary>
    ''' Keyed per line by OOL_ID, the name VIN_OUTBOUND_ORDERS_BK_VO1 also uses, with the order in
    ''' OBO_ID and OBO_ORDER.
    ''' </summary>
    Public Property OOL_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property MAI_SKU As String
    Public Property TPS_DATE As Date
    Public Property OOL_QTY As Decimal
    Public Property OOL_QTY_DELIVERY As Decimal

End Class
