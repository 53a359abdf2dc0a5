Partial Public Class VIN_KARDEX_VO1

    ''' <summary>
    ''' Util.OrderBy sorts by these property names, so a grid's sort text must match one of them.
    ''' </summary>
    Public Property KAR_ID As Long
    Public Property KAR_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property TRL_LPI_LOT As String
    Public Property KAR_ORDER_ID As Long
    Public Property KAR_ORDER As String
    Public Property KAR_REASON As String
    Public Property KAR_PACKING_SLIP_ID As Long
    ''' <summary>
    ''' KAR_DATE is a Date, so sorting on it follows time order, not text order.
    ''' </summary>
    Public Property KAR_DATE As Date
    Public Property KAR_QTY As Decimal

End Class
