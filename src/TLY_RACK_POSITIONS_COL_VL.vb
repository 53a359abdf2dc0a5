Partial Public Class TLY_RACK_POSITIONS_COL_VL

    ''' <summary>
    ''' TlyRackPositionsGetPairOddColumns returns these code and description pairs.
    ''' </summary>
    Public Property CODE As String
    Public Property DESCRIPTION As String

End Class
