''' <summary>
''' Customer search over VMT_CUSTOMERS_VO1. GetByFilter and GetCountByFilter share one filter, so
''' the count matches the pages.
''' </summary>
Public Class TmtCustomersDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Name, Contact and Uid match any part of the value, ignoring case; State must match. A blank or
    ''' Nothing argument drops its filter.
    ''' </summary>
    Private Function Query(Name As String, Contact As String, Uid As String, State As String) As IQueryable(Of VMT_CUSTOMERS_VO1)
        ' A blank box sends "": no filter, as Nothing.
        If Name = "" Then Name = Nothing
        If Contact = "" Then Contact = Nothing
        If Uid = "" Then Uid = Nothing
        If State = "" Then State = Nothing
        Return From c In Context.VMT_CUSTOMERS_VO1
               Where (c.CST_NAME.ToLower().Contains(Name.ToLower()) Or Name Is Nothing) AndAlso (c.CST_CONTACT.ToLower().Contains(Contact.ToLower()) Or Contact Is Nothing) _
               AndAlso (c.CST_UID.ToLower().Contains(Uid.ToLower()) Or Uid Is Nothing) AndAlso (c.CST_STATE = State Or State Is Nothing)
               Order By c.CST_NAME
               Select c
    End Function

    ''' <summary>
    ''' One page of Take rows after Skip, by name unless SortExpression ("COLUMN Ascending" or
    ''' "COLUMN Descending") says otherwise. Skip and Take both 0 return every row.
    ''' </summary>
    Public Function GetByFilter(Skip As Long, Take As Long, SortExpression As String, Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1)
        Try
            Dim resultQuery As IQueryable(Of VMT_CUSTOMERS_VO1) = Query(Name, Contact, Uid, State)
            If SortExpression IsNot Nothing Then resultQuery = Util.OrderBy(resultQuery, SortExpression)
            If Take = 0 And Skip = 0 Then Return resultQuery.ToList
            Return resultQuery.Skip(CInt(Skip)).Take(CInt(Take)).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetCountByFilter(Optional Name As String = Nothing, Optional Contact As String = Nothing, Optional Uid As String = Nothing, Optional State As String = Nothing) As Long
        Try
            Return Query(Name, Contact, Uid, State).LongCount
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
