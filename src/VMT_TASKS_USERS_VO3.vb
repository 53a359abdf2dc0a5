Partial Public Class VMT_TASKS_USERS_VO3

    ''' <summary>
    ''' Same seven properties, names and types as VMT_TASKS_USERS_VO2.
    ''' </summary>
    Public Property TSK_ID As Long
    Public Property TSK_OWNER_ID As Long
    Public Property TSK_DEPOT_ID As Long
    Public Property TTT_ID As Long
    Public Property TST_CODE As String
    Public Property USR_NAME As String
    Public Property TSK_CREATED_ON As Date

End Class
