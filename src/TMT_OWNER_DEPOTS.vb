Partial Public Class TMT_OWNER_DEPOTS

    Public Property ODP_ID As Long
    Public Property ODP_OWNER_ID As Long
    Public Property ODP_DEPOT_ID As Long
    Public Property ODP_STATE As String

    ''' <summary>
    ''' Overridable, so Entity Framework proxies can override this navigation property.
    ''' </summary>
    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class
