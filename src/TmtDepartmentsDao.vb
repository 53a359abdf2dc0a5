Public Class TmtDepartmentsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The departments of a country by name, after the id-0 entry that the city search reads as
    ''' any department. A State of Nothing takes every state.
    ''' </summary>
    Public Function GetByCList(CountryId As Long, Optional State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL)
        Try
            Dim result As New List(Of TMT_DEPARTMENTS_VL)
            result.Add(New TMT_DEPARTMENTS_VL With {.DEP_ID = 0, .DEP_NAME = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From d In Context.TMT_DEPARTMENTS
                            Where d.DEP_COUNTRY_ID = CountryId AndAlso (d.DEP_STATE = State Or State Is Nothing)
                            Order By d.DEP_NAME
                            Select New TMT_DEPARTMENTS_VL With {.DEP_ID = d.DEP_ID, .DEP_NAME = d.DEP_NAME})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
