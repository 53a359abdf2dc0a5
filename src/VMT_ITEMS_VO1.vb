Partial Public Class VMT_ITEMS_VO1

    ''' <summary>
    ''' VinInventoryLocationsDao.GetListById matches its MaiId argument against a MAI_ID column of
    ''' the same name in its location rows.
    ''' </summary>
    Public Property MAI_ID As Long
    Public Property MAI_OWNER_ID As Long
    Public Property MAI_SKU As String
    Public Property MAI_SKU2 As String
    Public Property MAI_DESCRIPTION As String
    Public Property MAI_EAN13 As String
    Public Property MAI_ITEMTYPE_ID As Long
    Public Property ITT_DESCRIPTION As String
    Public Property UOM_PR_DESCRIPTION As String
    Public Property UOM_SC_DESCRIPTION As String
    Public Property MAI_UOM_TRACKING As String
    Public Property MAI_UOM_INPUTS As String
    Public Property MAI_UOM_OUTPUTS As String
    Public Property MAI_PRICE As Decimal
    ''' <summary>
    ''' MAI_DELETED and MAI_STATE are texts rather than Booleans, so any filter on them compares
    ''' codes.
    ''' </summary>
    Public Property MAI_DELETED As String
    Public Property MAI_STATE As String

End Class
