Partial Public Class TMT_TASK_TYPES_VL

    ''' <summary>
    ''' Keeps only the task type's id and description for a choice list.
    ''' </summary>
    Public Property TTT_ID As Long
    Public Property TTT_DESCRIPTION As String

End Class
