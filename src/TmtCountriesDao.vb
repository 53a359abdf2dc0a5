Public Class TmtCountriesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The countries by name, after the id-0 entry that the city search reads as any country. A
    ''' State of Nothing takes every state.
    ''' </summary>
    Public Function GetCList(Optional State As String = Nothing) As List(Of TMT_COUNTRIES_VL)
        Try
            Dim result As New List(Of TMT_COUNTRIES_VL)
            result.Add(New TMT_COUNTRIES_VL With {.COU_ID = 0, .COU_NAME = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From c In Context.TMT_COUNTRIES
                            Where c.COU_STATE = State Or State Is Nothing
                            Order By c.COU_NAME
                            Select New TMT_COUNTRIES_VL With {.COU_ID = c.COU_ID, .COU_NAME = c.COU_NAME})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
