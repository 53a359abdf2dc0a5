Partial Public Class TIN_UOMS

    Public Property UOM_ID As Long
    ''' <summary>
    ''' TinUomsDao.GetCList filters on UOM_OWNER_ID and, when given, UOM_STATE.
    ''' </summary>
    Public Property UOM_OWNER_ID As Long
    Public Property UOM_DESCRIPTION As String
    Public Property UOM_STATE As String

End Class
