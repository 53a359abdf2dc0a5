Partial Public Class TMT_DEPARTMENTS

    Public Property DEP_ID As Long
    ''' <summary>
    ''' TmtDepartmentsGetByCountry is given a CountryId to select departments.
    ''' </summary>
    Public Property DEP_COUNTRY_ID As Long
    Public Property DEP_NAME As String
    Public Property DEP_STATE As String

End Class
