Partial Public Class TMT_CARRIERS

    Public Property CRR_ID As Long
    Public Property CRR_OWNER_ID As Long
    Public Property CRR_NAME As String
    ''' <summary>
    ''' CRR_STATE is a string code; the carrier's owner id sits in CRR_OWNER_ID.
    ''' </summary>
    Public Property CRR_STATE As String

End Class
