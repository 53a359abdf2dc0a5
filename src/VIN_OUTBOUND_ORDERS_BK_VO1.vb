Partial Public Class VIN_OUTBOUND_ORDERS_BK_VO1

    Public Property OOL_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property UOM_ID As Long
    Public Property UOM_DESCRIPTION As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    ''' <summary>
    ''' With FilterDate, GetByFilter compares this full value with both ends included, so an end
    ''' date at midnight drops later times on that day.
    ''' </summary>
    Public Property OBO_CREATED_ON As Date
    Public Property OOL_QTY As Decimal
    Public Property OOL_QTY_BOOKED As Decimal

End Class
