''' <summary>
''' Reads task-user rows from two report views through the context supplied at construction. Each
''' method builds one filtered LINQ query over its view and turns it into a list sorted by user
''' name. Both apply the same filters on owner, depot, task type, task state code, user name and
''' creation date. They differ only in the view they read and the row type they return. Neither
''' method changes the context, so they can be called in any order.
''' </summary>
Public Class TmtTaskUsersDao
    ''' <summary>
    ''' Both query methods use this context. It is stored as given with no null check, so a Nothing
    ''' context fails only when a query first reads from it.
    ''' </summary>
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' TaskTypeId 0 means any task type and UserName Nothing means any user. Otherwise the user
    ''' name must match exactly. AllState ignores the six state flags. If none of the flags is set
    ''' either, no rows are returned.
    ''' </summary>
    Public Function GetListVo2(OwnerId As Long, DepotId As Long, Optional TaskTypeId As Long = 0, Optional ByVal AllState As Boolean = False, Optional ByVal PendingState As Boolean = False, Optional ByVal ActiveState As Boolean = False, Optional ByVal PausedState As Boolean = False, Optional ByVal WPState As Boolean = False, Optional ByVal CompleteState As Boolean = False, Optional ByVal CanceledState As Boolean = False, Optional ByVal UserName As String = Nothing, Optional ByVal FilterDate As Boolean = False, Optional DateStart As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO2)

        Dim result As List(Of VMT_TASKS_USERS_VO2)

        Dim query As IQueryable(Of VMT_TASKS_USERS_VO2)

        Try
            ' And binds tighter than Or in Visual Basic, so each state flag pairs with its own
            ' code. For example, with PendingState and CompleteState set and AllState clear, only
            ' rows whose TST_CODE is "PE" or "CP" pass. When FilterDate is set, both date bounds
            ' are inclusive.
            query = From l In Context.VMT_TASKS_USERS_VO2
                    Where l.TSK_OWNER_ID = OwnerId AndAlso l.TSK_DEPOT_ID = DepotId _
                    AndAlso (l.TTT_ID = TaskTypeId Or TaskTypeId = Nothing) _
                    AndAlso (AllState Or (PendingState AndAlso l.TST_CODE = "PE" Or ActiveState AndAlso l.TST_CODE = "AC" Or
                                          PausedState AndAlso l.TST_CODE = "PS" Or WPState AndAlso l.TST_CODE = "WP" Or
                                          CompleteState AndAlso l.TST_CODE = "CP" Or CanceledState AndAlso l.TST_CODE = "CA")) _
                    AndAlso (l.USR_NAME = UserName Or UserName Is Nothing) _
                    AndAlso If(FilterDate = True, l.TSK_CREATED_ON >= DateStart AndAlso l.TSK_CREATED_ON <= DateEnd, True)
                    Order By l.USR_NAME
                    Select l

            ' The query runs against the database only here, so query errors surface at this call.
            result = query.ToList()
        Catch ex As Exception
            ' Any failure, including one raised while the query is built, goes back to the caller,
            ' and no partial list is returned.
            Throw ex
        End Try

        ' Rows come back in ascending USR_NAME order, and the query sets no order among rows that
        ' share a name.
        Return result

    End Function

    ''' <summary>
    ''' Same filters as GetListVo2, read from the VO3 view. Keep the two in step when a filter
    ''' changes.
    ''' </summary>
    Public Function GetListVo3(OwnerId As Long, DepotId As Long, Optional TaskTypeId As Long = 0, Optional ByVal AllState As Boolean = False, Optional ByVal PendingState As Boolean = False, Optional ByVal ActiveState As Boolean = False, Optional ByVal PausedState As Boolean = False, Optional ByVal WPState As Boolean = False, Optional ByVal CompleteState As Boolean = False, Optional ByVal CanceledState As Boolean = False, Optional ByVal UName As String = Nothing, Optional ByVal FilterDate As Boolean = False, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO3)

        Dim result As List(Of VMT_TASKS_USERS_VO3)

        Dim query As IQueryable(Of VMT_TASKS_USERS_VO3)

        Try
            ' This filter matches GetListVo2 term for term, so the same flags give the same state
            ' codes from this view.
            query = From l In Context.VMT_TASKS_USERS_VO3
                    Where l.TSK_OWNER_ID = OwnerId AndAlso l.TSK_DEPOT_ID = DepotId _
                    AndAlso (l.TTT_ID = TaskTypeId Or TaskTypeId = Nothing) _
                    AndAlso (AllState Or (PendingState AndAlso l.TST_CODE = "PE" Or ActiveState AndAlso l.TST_CODE = "AC" Or
                                          PausedState AndAlso l.TST_CODE = "PS" Or WPState AndAlso l.TST_CODE = "WP" Or
                                          CompleteState AndAlso l.TST_CODE = "CP" Or CanceledState AndAlso l.TST_CODE = "CA")) _
                    AndAlso (l.USR_NAME = UName Or UName Is Nothing) _
                    AndAlso If(FilterDate = True, l.TSK_CREATED_ON >= DateBegin AndAlso l.TSK_CREATED_ON <= DateEnd, True)
                    Order By l.USR_NAME
                    Select l

            ' This view also executes only here. When no row matches, the result is an empty list,
            ' not Nothing.
            result = query.ToList()
        Catch ex As Exception
            Throw ex
        End Try

        Return result

    End Function

End Class
