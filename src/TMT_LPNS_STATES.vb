' Holds a String code and description, creator and modifier names with their dates, a Long version
' and a String deleted field.
Partial Public Class TMT_LPNS_STATES

    Public Property LPS_CODE As String
    Public Property LPS_DESCRIPTION As String
    Public Property LPS_CREATED_BY As String
    Public Property LPS_CREATED_ON As Date
    Public Property LPS_MODIFIED_BY As String
    Public Property LPS_MODIFIED_ON As Date
    Public Property LPS_VERSION As Long
    Public Property LPS_DELETED As String

End Class
