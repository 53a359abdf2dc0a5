Partial Public Class VOB_PACKING_ORDERS_VO2

    Public Property PCO_ID As Long
    Public Property PRO_OWNER_ID As Long
    Public Property PRO_DEPOT_ID As Long
    Public Property PRO_ROOT_ID As Long
    Public Property OBO_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    ''' <summary>
    ''' TSK_ID and OBO_ID carry the names VobOutboundTasksVo2Dao filters as TaskId and
    ''' OutboundOrderId in the task views.
    ''' </summary>
    Public Property TSK_ID As Long
    Public Property LPN_SRC As String
    Public Property LPN_DST As String
    Public Property MAI_SKU As String
    Public Property PCO_QTY As Decimal

End Class
