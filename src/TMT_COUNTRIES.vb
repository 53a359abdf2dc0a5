Partial Public Class TMT_COUNTRIES

    ''' <summary>
    ''' COU_STATE is a string code, like the String State arguments elsewhere.
    ''' </summary>
    Public Property COU_ID As Long
    Public Property COU_NAME As String
    Public Property COU_STATE As String

End Class
