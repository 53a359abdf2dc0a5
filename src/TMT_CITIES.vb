Partial Public Class TMT_CITIES

    Public Property CIT_ID As Long
    ''' <summary>
    ''' TmtCitiesGetCList takes an optional DepartmentId filter.
    ''' </summary>
    Public Property CIT_DEPARTMENT_ID As Long
    Public Property CIT_NAME As String
    Public Property CIT_STATE As String

End Class
