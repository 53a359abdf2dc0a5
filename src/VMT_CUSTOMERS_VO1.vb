Partial Public Class VMT_CUSTOMERS_VO1

    ''' <summary>
    ''' CST_ID, CST_NAME and CIT_NAME share names with the columns of VOB_OUTBOUND_TASKS_VO2, whose
    ''' DAO filters its rows by CST_ID.
    ''' </summary>
    Public Property CST_ID As Long
    Public Property CST_UID As String
    Public Property CST_NAME As String
    Public Property CST_CONTACT As String
    Public Property CIT_NAME As String
    Public Property CST_ADDRESS As String
    Public Property CST_PHONE1 As String
    Public Property CST_EMAIL As String
    Public Property CST_STATE As String
    Public Property COUNT_STORES As Long

End Class
