Partial Public Class TMT_CITIES_V01

    ''' <summary>
    ''' Flattens a city with its department and country into one row, each with its own id, name and
    ''' state. TmtCitiesFind returns these.
    ''' </summary>
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String
    Public Property CIT_STATE As String
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String
    Public Property COU_ID As Long
    Public Property COU_NAME As String
    Public Property COU_STATE As String

End Class
