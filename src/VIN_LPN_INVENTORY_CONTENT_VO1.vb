Partial Public Class VIN_LPN_INVENTORY_CONTENT_VO1

    ''' <summary>
    ''' A sort text handed to Util.OrderBy must name one of these properties, or Expression.Property
    ''' throws.
    ''' </summary>
    Public Property LPI_ID As Long
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property LPN_CODE As String
    Public Property LPS_DESCRIPTION As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property LPI_LOT As String
    Public Property LPI_SERIAL As String
    Public Property LPN_LOCATION As String
    Public Property MAI_PACKAGING As Decimal
    Public Property LPI_QTY_PR As Decimal
    Public Property UOM_PR As String
    ''' <summary>
    ''' LPI_QTY_SC is nullable, unlike LPI_QTY_PR, so a row may carry none; check HasValue before
    ''' reading Value, which throws when empty.
    ''' </summary>
    Public Property LPI_QTY_SC As Nullable(Of Decimal)
    Public Property UOM_SC As String
    Public Property LPI_CREATED_ON As Date
    Public Property MAI_UNIT_PRICE As Decimal
    Public Property MAI_TOTAL_PRICE As Decimal
    Public Property LPI_DAYS As Long

End Class
