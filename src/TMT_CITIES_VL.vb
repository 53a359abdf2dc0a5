Partial Public Class TMT_CITIES_VL

    ''' <summary>
    ''' TmtCitiesGetCList returns these; MainForm binds its city combo to CIT_NAME and CIT_ID.
    ''' </summary>
    Public Property CIT_ID As Long
    Public Property CIT_NAME As String

End Class
