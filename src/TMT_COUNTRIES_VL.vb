Partial Public Class TMT_COUNTRIES_VL

    ''' <summary>
    ''' TmtCountriesGetCList returns these id and name pairs.
    ''' </summary>
    Public Property COU_ID As Long
    Public Property COU_NAME As String

End Class
