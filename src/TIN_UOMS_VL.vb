Partial Public Class TIN_UOMS_VL

    ''' <summary>
    ''' TinUomsDao puts an entry with UOM_ID 0 first to mean no filter.
    ''' </summary>
    Public Property UOM_ID As Long
    Public Property UOM_DESCRIPTION As String

End Class
