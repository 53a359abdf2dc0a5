Partial Public Class VOB_DELIVERY_ORDERS_VO1

    ''' <summary>
    ''' TPS_ID and TPS_DATE share names with VOB_INCOMPLETE_SHIPMENTS_VO1, and
    ''' VobOutboundTasksVo2Dao filters its task rows' TPS_ID by PackinSlipId.
    ''' </summary>
    Public Property TPS_ID As Long
    Public Property OBO_ID As Long
    Public Property OBO_OWNER_ID As Long
    Public Property OBO_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property CRR_ID As Long
    Public Property CRR_NAME As String
    Public Property TPS_DATE As Date

End Class
