Partial Public Class TIN_REASONS

    Public Property REA_ID As Long
    Public Property REA_CODE As String
    ''' <summary>
    ''' TinReasonsDao.GetList orders reasons by this description.
    ''' </summary>
    Public Property REA_DESCRIPTION As String
    Public Property REA_STATE As String

End Class
