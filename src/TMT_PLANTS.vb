Partial Public Class TMT_PLANTS

    ''' <summary>
    ''' MainForm binds its plant combo to PLT_NAME and PLT_ID.
    ''' </summary>
    Public Property PLT_ID As Long
    Public Property PLT_CITY_ID As Long
    Public Property PLT_NAME As String
    Public Property PLT_STATE As String

End Class
