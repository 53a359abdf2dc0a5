Partial Public Class VLY_RACK_POSITIONS_VO3

    Public Property RCP_DEPOT_ID As Long
    Public Property RCP_OWNER_ID As Long
    Public Property RCP_ITEM_ID As Long
    Public Property SEC_ID As Long
    Public Property RCP_STATE As String
    Public Property RLS_NAME As String
    ''' <summary>
    ''' The only column VLY_RACK_POSITIONS_VO2 lacks; the other six match its columns of the same
    ''' names.
    ''' </summary>
    Public Property QTY_RACK_POSITIONS As Long

End Class
