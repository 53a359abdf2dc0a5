Partial Public Class TIN_SUMMARY_INSURANCES

    Public Property SMI_ID As Long
    ''' <summary>
    ''' TinSummaryInsurancesDao filters on owner, depot and SMI_DATE, and sorts by SMI_DATE.
    ''' </summary>
    Public Property SMI_OWNER_ID As Long
    Public Property SMI_DEPOT_ID As Long
    Public Property SMI_DATE As Date
    Public Property SMI_INVENTORY_VALUE As Decimal
    Public Property SMI_RATE As Decimal
    Public Property SMI_INSURANCE_VALUE As Decimal

End Class
