Partial Public Class TMT_TASK_TYPES

    ''' <summary>
    ''' TTT_ID is the kind of value passed as TaskTypeId to the task-user lists.
    ''' </summary>
    Public Property TTT_ID As Long
    Public Property TTT_DESCRIPTION As String
    Public Property TTT_STATE As String

End Class
