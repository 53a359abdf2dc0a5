''' <summary>
''' Cities with their department and country. In GetCList, Find and FindCount the state argument
''' names the city state left out: the city lookups pass "I" so inactive cities are not offered.
''' </summary>
Public Class TmtCitiesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The cities of a department by name, after the id-0 entry for no city filter.
    ''' </summary>
    Public Function GetCList(Optional DepartmentId As Long = 0, Optional State As String = Nothing) As List(Of TMT_CITIES_VL)
        Try
            Dim result As New List(Of TMT_CITIES_VL)
            result.Add(New TMT_CITIES_VL With {.CIT_ID = 0, .CIT_NAME = Util.GetResxMessage("DdlFirstValueName")})
            result.AddRange(From c In Context.TMT_CITIES
                            Where c.CIT_DEPARTMENT_ID = DepartmentId AndAlso (c.CIT_STATE <> State Or State Is Nothing)
                            Order By c.CIT_NAME
                            Select New TMT_CITIES_VL With {.CIT_ID = c.CIT_ID, .CIT_NAME = c.CIT_NAME})
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Cities joined to their department and country. An id of 0 or a Nothing text drops that
    ''' filter; Name matches any part of the city name, ignoring case.
    ''' </summary>
    Private Function Query(CountryId As Long, DepartmentId As Long, CityId As Long, Name As String, StateCity As String) As IQueryable(Of TMT_CITIES_V01)
        Return From c In Context.TMT_CITIES
               Join d In Context.TMT_DEPARTMENTS On c.CIT_DEPARTMENT_ID Equals d.DEP_ID
               Join u In Context.TMT_COUNTRIES On d.DEP_COUNTRY_ID Equals u.COU_ID
               Where (u.COU_ID = CountryId Or CountryId = 0) AndAlso (d.DEP_ID = DepartmentId Or DepartmentId = 0) AndAlso (c.CIT_ID = CityId Or CityId = 0) _
               AndAlso (c.CIT_NAME.ToLower().Contains(Name.ToLower()) Or Name Is Nothing) AndAlso (c.CIT_STATE <> StateCity Or StateCity Is Nothing)
               Order By u.COU_NAME, d.DEP_NAME, c.CIT_NAME
               Select New TMT_CITIES_V01 With {.CIT_ID = c.CIT_ID, .CIT_NAME = c.CIT_NAME, .CIT_STATE = c.CIT_STATE, .DEP_ID = d.DEP_ID, .DEP_NAME = d.DEP_NAME, .DEP_STATE = d.DEP_STATE, .COU_ID = u.COU_ID, .COU_NAME = u.COU_NAME, .COU_STATE = u.COU_STATE}
    End Function

    ''' <summary>
    ''' One page: Range rows from the zero-based offset CurrentIndex, sorted by SortExpression (see
    ''' Util.OrderBy) when one is given.
    ''' </summary>
    Public Function Find(CurrentIndex As Long, Range As Long, Optional CountryId As Long = 0, Optional DepartmentId As Long = 0, Optional CityId As Long = 0, Optional Name As String = Nothing, Optional StateCity As String = Nothing, Optional SortExpression As String = Nothing) As List(Of TMT_CITIES_V01)
        Try
            Dim Rows = Query(CountryId, DepartmentId, CityId, Name, StateCity)
            If SortExpression IsNot Nothing Then Rows = Util.OrderBy(Rows, SortExpression)
            Return Rows.Skip(CInt(CurrentIndex)).Take(CInt(Range)).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function FindCount(Optional CountryId As Long = 0, Optional DepartmentId As Long = 0, Optional CityId As Long = 0, Optional Name As String = Nothing, Optional StateCity As String = Nothing) As Long
        Try
            Return Query(CountryId, DepartmentId, CityId, Name, StateCity).LongCount
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The city with its department and country; Nothing for an unknown id.
    ''' </summary>
    Public Function GetCiDeoCou(CityId As Long) As TMT_CIT_DEP_COU
        Try
            Return (From v In Query(0, 0, CityId, Nothing, Nothing)
                    Where v.CIT_ID = CityId
                    Select New TMT_CIT_DEP_COU With {.CIT_ID = v.CIT_ID, .CIT_NAME = v.CIT_NAME, .DEP_ID = v.DEP_ID, .DEP_NAME = v.DEP_NAME, .COU_ID = v.COU_ID, .COU_NAME = v.COU_NAME}).FirstOrDefault
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The cities in State that hold at least one plant in State, by name.
    ''' </summary>
    Public Function GetListOnPlants(State As String) As List(Of TMT_CITIES)
        Try
            Return (From c In Context.TMT_CITIES
                    Where c.CIT_STATE = State AndAlso Context.TMT_PLANTS.Any(Function(p) p.PLT_CITY_ID = c.CIT_ID AndAlso p.PLT_STATE = State)
                    Order By c.CIT_NAME
                    Select c).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
