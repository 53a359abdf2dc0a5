Partial Public Class VOB_PICKING_PROCESS_VO2

    ''' <summary>
    ''' Joined on PRO_ID for the outbound-lines report, which filters by this row's owner, depot and
    ''' PRO_CREATED_ON.
    ''' </summary>
    Public Property PRO_ID As Long
    Public Property PRO_OWNER_ID As Long
    Public Property PRO_DEPOT_ID As Long
    Public Property PRO_DESCRIPTION As String
    Public Property PRO_CREATED_ON As Date

End Class
