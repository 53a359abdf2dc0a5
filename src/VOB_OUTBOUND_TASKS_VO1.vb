Partial Public Class VOB_OUTBOUND_TASKS_VO1

    ''' <summary>
    ''' Every property here also appears in VOB_OUTBOUND_TASKS_VO2.
    ''' </summary>
    Public Property TSK_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property OBO_ORDER As String
    Public Property TSK_QTY As Decimal

End Class
