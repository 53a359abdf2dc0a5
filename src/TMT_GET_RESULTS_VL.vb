Partial Public Class TMT_GET_RESULTS_VL

    ''' <summary>
    ''' ReportsDao.GetResults fills these with the codes "", "OK" and "ER".
    ''' </summary>
    Public Property CODE As String
    Public Property DESCRIPTION As String

End Class
