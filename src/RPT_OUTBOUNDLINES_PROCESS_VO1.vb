''' <summary>
''' Holds one report row: a process record's id, description and creation time, an item's id, SKU
''' and description, and six quantity figures, with quantities and creation time nullable so a
''' missing value stays distinct from zero.
''' </summary>
Public Class RPT_OUTBOUNDLINES_PROCESS_VO1
    Public Property PRO_ID As Long
    Public Property MAI_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property OOL_QTY As Nullable(Of Decimal)
    Public Property OOL_QTY_BOOKED As Nullable(Of Decimal)
    Public Property OOL_QTY_ALLOCATED As Nullable(Of Decimal)
    Public Property OOL_QTY_PICKED As Nullable(Of Decimal)
    Public Property OOL_QTY_PACKED As Nullable(Of Decimal)
    Public Property OOL_QTY_DELIVERY As Nullable(Of Decimal)
    Public Property PRO_DESCRIPTION As String
    Public Property PRO_CREATED_ON As Nullable(Of DateTime)

End Class
