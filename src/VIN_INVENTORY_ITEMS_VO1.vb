Partial Public Class VIN_INVENTORY_ITEMS_VO1

    ''' <summary>
    ''' A sort text given to Util.OrderBy must name one of these properties, or Expression.Property
    ''' throws.
    ''' </summary>
    Public Property MAI_ID As Long
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_EAN13 As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    Public Property UOM_DESCRIPTION As String
    ''' <summary>
    ''' The quantities are Decimal, so fractional amounts add without binary rounding.
    ''' </summary>
    Public Property LPI_QTY As Decimal
    Public Property LPI_QTY_BOOKING As Decimal
    Public Property LPI_QTY_AVAILABLE As Decimal

End Class
