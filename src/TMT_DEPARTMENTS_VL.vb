Partial Public Class TMT_DEPARTMENTS_VL

    ''' <summary>
    ''' TmtDepartmentsGetByCountry returns these id and name pairs.
    ''' </summary>
    Public Property DEP_ID As Long
    Public Property DEP_NAME As String

End Class
