' Pairs a Long identifier with a String description, declared as plain auto-properties.
Partial Public Class TMT_ITEMLIST_VALUES_VL

    Public Property ILV_ID As Long
    Public Property ILV_DESCRIPTION As String

End Class
