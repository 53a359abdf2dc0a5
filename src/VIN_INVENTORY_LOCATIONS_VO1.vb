Partial Public Class VIN_INVENTORY_LOCATIONS_VO1

    ''' <summary>
    ''' A sort text passed to Util.OrderBy must name one of these properties, or Expression.Property
    ''' throws an ArgumentException.
    ''' </summary>
    Public Property LPI_ID As Long
    Public Property LPN_OWNER_ID As Long
    Public Property LPN_DEPOT_ID As Long
    Public Property MAI_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_EAN13 As String
    Public Property MAI_SLOTTING_CLASSIFICATION As String
    Public Property UOM_DESCRIPTION As String
    Public Property LPN_CODE As String
    Public Property LPN_LOCATION As String
    ''' <summary>
    ''' An unset Long id stays 0, which the DAO filters read as no filter, so a 0 here cannot be
    ''' told apart from an id never set.
    ''' </summary>
    Public Property SEC_ID As Long
    Public Property LAN_ID As Long
    Public Property RCP_CODE As String
    Public Property RCP_COLUMN As Long
    Public Property RCP_HEIGHT As Long
    Public Property RCP_DEPTH As Long
    Public Property RCP_STATE As String
    Public Property RLS_NAME As String
    Public Property RCP_OWNER_ID As Long
    Public Property RCP_ITEM_ID As Long
    ''' <summary>
    ''' The five quantities are Decimal, keeping fractional amounts exact.
    ''' </summary>
    Public Property LPI_QTY As Decimal
    Public Property LPI_QTY_BOOKING As Decimal
    Public Property LPI_QTY_LPN_BOOKING As Decimal
    Public Property LPI_QTY_ITEM_BOOKING As Decimal
    Public Property LPI_QTY_AVAILABLE As Decimal

End Class
