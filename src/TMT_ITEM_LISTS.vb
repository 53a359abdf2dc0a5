Partial Public Class TMT_ITEM_LISTS

    ''' <summary>
    ''' Unlike most entities here, item lists have no state column.
    ''' </summary>
    Public Property ILS_ID As Long
    Public Property ILS_OWNER_ID As Long
    Public Property ILS_DESCRIPTION As String

End Class
