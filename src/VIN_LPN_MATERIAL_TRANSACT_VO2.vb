Partial Public Class VIN_LPN_MATERIAL_TRANSACT_VO2

    Public Property MTR_ID As Long
    Public Property MTR_OWNER_ID As Long
    Public Property MTR_DEPOT_ID As Long
    Public Property LPN_CODE As String
    Public Property MAI_SKU As String
    Public Property MAI_DESCRIPTION As String
    Public Property MTR_REASON As String
    Public Property MTR_DOCUMENT As String
    ''' <summary>
    ''' GetListVo1 returns a row only if this code belongs to a type whose flag the caller set.
    ''' </summary>
    Public Property MTR_TYPE As String
    Public Property MTR_QTY As Decimal
    ''' <summary>
    ''' Filtered by whole days, up to midnight after the end day, which is excluded.
    ''' </summary>
    Public Property MTR_DATE As Date

End Class
