Partial Public Class TMT_CARRIERS_VL

    ''' <summary>
    ''' Keeps only the carrier's id and name for a choice list.
    ''' </summary>
    Public Property CRR_ID As Long
    Public Property CRR_NAME As String

End Class
