Partial Public Class VOB_OUTBOUND_TASKS_VO2

    ''' <summary>
    ''' GetByFilter tests all seven ids and OBO_PURCHASE_ORDER: owner and depot always match, a 0
    ''' for any other id drops its test, and rows come by TSK_ID, then OBO_ID.
    ''' </summary>
    Public Property TSK_ID As Long
    Public Property OBO_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property OBO_PURCHASE_ORDER As String
    Public Property TPS_ID As Long
    Public Property CST_ID As Long
    Public Property CST_NAME As String
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
    Public Property TSK_CASES As Decimal
    Public Property TSK_QTY As Decimal

End Class
