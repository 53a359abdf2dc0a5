Public Class VobOutboundTasksVo2Dao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Outbound tasks of one owner and depot, by task. An id of 0 or a Nothing Purchase drops that
    ''' filter.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long, DepotId As Long, Optional TaskId As Long = 0, Optional OutboundOrderId As Long = 0, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = 0, Optional CustomerId As Long = 0, Optional CityId As Long = 0) As List(Of VOB_OUTBOUND_TASKS_VO2)
        Try
            Return (From o In Context.VOB_OUTBOUND_TASKS_VO2
                    Where o.TSK_OWNER_ID = OwnerId AndAlso o.TSK_DEPOT_ID = DepotId AndAlso (o.TSK_ID = TaskId Or TaskId = 0) AndAlso (o.OBO_ID = OutboundOrderId Or OutboundOrderId = 0) _
                    AndAlso (o.OBO_PURCHASE_ORDER = Purchase Or Purchase Is Nothing) AndAlso (o.TPS_ID = PackinSlipId Or PackinSlipId = 0) _
                    AndAlso (o.CST_ID = CustomerId Or CustomerId = 0) AndAlso (o.CIT_ID = CityId Or CityId = 0)
                    Order By o.TSK_ID, o.OBO_ID
                    Select o).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The same filters on VOB_OUTBOUND_TASKS_VO3, plus the process and, with FilterDate, the
    ''' creation date from DateBegin up to DateEnd excluded: the caller passes the day after the
    ''' last day it wants.
    ''' </summary>
    Public Function GetByFilter3(OwnerId As Long, DepotId As Long, Optional TaskId As Long = 0, Optional OutboundOrderId As Long = 0, Optional Purchase As String = Nothing, Optional PackinSlipId As Long = 0, Optional CustomerId As Long = 0, Optional CityId As Long = 0, Optional ProcessId As Long = 0, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO3)
        Try
            Return (From o In Context.VOB_OUTBOUND_TASKS_VO3
                    Where o.TSK_OWNER_ID = OwnerId AndAlso o.TSK_DEPOT_ID = DepotId AndAlso (o.TSK_ID = TaskId Or TaskId = 0) AndAlso (o.OBO_ID = OutboundOrderId Or OutboundOrderId = 0) _
                    AndAlso (o.OBO_PURCHASE_ORDER = Purchase Or Purchase Is Nothing) AndAlso (o.TPS_ID = PackinSlipId Or PackinSlipId = 0) _
                    AndAlso (o.CST_ID = CustomerId Or CustomerId = 0) AndAlso (o.CIT_ID = CityId Or CityId = 0) AndAlso (o.PRO_ID = ProcessId Or ProcessId = 0) _
                    AndAlso If(FilterDate = True, o.PCO_CREATED_ON >= DateBegin AndAlso o.PCO_CREATED_ON < DateEnd, True)
                    Order By o.TSK_ID, o.OBO_ID
                    Select o).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
