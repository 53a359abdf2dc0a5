Partial Public Class TLY_LOCATION_STATES_VL

    ''' <summary>
    ''' TlyLocationStatesGetCList returns these code and name pairs.
    ''' </summary>
    Public Property RLS_CODE As String
    Public Property RLS_NAME As String

End Class
