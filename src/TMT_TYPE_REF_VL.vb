Partial Public Class TMT_TYPE_REF_VL

    ''' <summary>
    ''' Holds a code and description pair, like the other code lists.
    ''' </summary>
    Public Property CODE As String
    Public Property DESCRIPTION As String

End Class
