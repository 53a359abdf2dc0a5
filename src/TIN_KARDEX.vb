Partial Public Class TIN_KARDEX

    Public Property KAR_ID As Long
    Public Property KAR_OWNER_ID As Long
    Public Property KAR_DATE As Date
    ''' <summary>
    ''' Decimal keeps fractional quantities exact in base ten.
    ''' </summary>
    Public Property KAR_QTY As Decimal

End Class
