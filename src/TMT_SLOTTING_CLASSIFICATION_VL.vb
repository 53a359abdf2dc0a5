Partial Public Class TMT_SLOTTING_CLASSIFICATION_VL

    ''' <summary>
    ''' TmtItemsSlottingClassification returns these code and description pairs.
    ''' </summary>
    Public Property CODE As String
    Public Property DESCRIPTION As String

End Class
