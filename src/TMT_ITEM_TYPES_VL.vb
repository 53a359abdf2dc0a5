' Pairs a String description with a Long identifier; no logic is declared.
Partial Public Class TMT_ITEM_TYPES_VL

    Public Property ITT_DESCRIPTION As String
    Public Property ITT_ID As Long

End Class
