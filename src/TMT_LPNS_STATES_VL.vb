' Pairs a String code with a String description, both plain auto-properties.
Partial Public Class TMT_LPNS_STATES_VL

    Public Property LPS_CODE As String
    Public Property LPS_DESCRIPTION As String

End Class
