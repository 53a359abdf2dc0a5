Partial Public Class TMT_CIT_DEP_COU

    ''' <summary>
    ''' Holds the same city, department and country ids and names as TMT_CITIES_V01, but without the
    ''' state columns.
    ''' </summary>
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
    Public Property COU_ID As Long
    Public Property COU_NAME As String

End Class
