''' <summary>
''' Daily insurance rows of one owner and depot.
''' </summary>
Public Class TinSummaryInsurancesDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Rows dated from StartDate to EndDate, both included, by date.
    ''' </summary>
    Public Function GetList(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of TIN_SUMMARY_INSURANCES)
        Try
            Return (From s In Context.TIN_SUMMARY_INSURANCES
                    Where s.SMI_OWNER_ID = OwnerId AndAlso s.SMI_DEPOT_ID = DepotId AndAlso s.SMI_DATE >= StartDate AndAlso s.SMI_DATE <= EndDate
                    Order By s.SMI_DATE
                    Select s).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The same rows read by SQL with bound values, from StartDate up to EndDate excluded: the
    ''' caller passes the day after the last day it wants.
    ''' </summary>
    Public Function GetListByQuery(OwnerId As Long, DepotId As Long, StartDate As Date, EndDate As Date) As List(Of TIN_SUMMARY_INSURANCES)
        Try
            Dim sql As String = "SELECT * FROM TIN_SUMMARY_INSURANCES " & vbLf &
                                "WHERE SMI_OWNER_ID = :OWNER_ID AND SMI_DEPOT_ID = :DEPOT_ID AND SMI_DATE >= :START_DATE AND SMI_DATE < :END_DATE " & vbLf &
                                "ORDER BY SMI_DATE"
            Return Context.Database.SqlQuery(Of TIN_SUMMARY_INSURANCES)(sql, CreateParameter("OWNER_ID", OwnerId), CreateParameter("DEPOT_ID", DepotId), CreateParameter("START_DATE", StartDate), CreateParameter("END_DATE", EndDate)).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function CreateParameter(Name As String, Value As Object) As System.Data.Common.DbParameter
        Dim p = Context.Database.Connection.CreateCommand.CreateParameter
        p.ParameterName = Name
        p.Value = Value
        Return p
    End Function

End Class
