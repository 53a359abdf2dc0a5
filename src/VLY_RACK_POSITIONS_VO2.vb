Partial Public Class VLY_RACK_POSITIONS_VO2

    ''' <summary>
    ''' Shares the depot, owner, item, section, state and RLS_NAME columns with
    ''' VLY_RACK_POSITIONS_VO3, which has no per-position id or code but a QTY_RACK_POSITIONS count
    ''' instead.
    ''' </summary>
    Public Property RCP_ID As Long
    Public Property RCP_DEPOT_ID As Long
    Public Property RCP_OWNER_ID As Long
    Public Property RCP_ITEM_ID As Long
    Public Property SEC_ID As Long
    Public Property SEC_DESCRIPTION As String
    Public Property LAN_ID As Long
    Public Property RCP_CODE As String
    Public Property RCP_COLUMN As Long
    Public Property RCP_HEIGHT As Long
    Public Property RCP_DEPTH As Long
    Public Property RCP_STATE As String
    Public Property RLS_NAME As String
    Public Property RCP_MULTIREFERENCE As String
    Public Property QTY_LPNS As Long
    Public Property LPNS As String
    Public Property QTY_SKUS As Long
    Public Property SKUS As String
    Public Property QTY_LPNITEM As Decimal

End Class
