Public Class VinOutboundOrdersVo1Dao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Booked outbound order lines of one owner and depot. A 0 id or a Nothing text drops its
    ''' filter; Description matches any part. With FilterDate the order's creation date must lie
    ''' from DateBegin to DateEnd, both included.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long, DepotId As Long, Optional OrderId As Long = 0, Optional UomId As Long = 0, Optional Sku As String = Nothing, Optional Description As String = Nothing, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of VIN_OUTBOUND_ORDERS_BK_VO1)
        Try
            Return (From o In Context.VIN_OUTBOUND_ORDERS_BK_VO1
                    Where o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId AndAlso (o.OBO_ID = OrderId Or OrderId = 0) AndAlso (o.UOM_ID = UomId Or UomId = 0) _
                    AndAlso (o.MAI_SKU = Sku Or Sku Is Nothing) AndAlso (o.MAI_DESCRIPTION.Contains(Description) Or Description Is Nothing) _
                    AndAlso If(FilterDate = True, o.OBO_CREATED_ON >= DateBegin AndAlso o.OBO_CREATED_ON <= DateEnd, True)
                    Order By o.OBO_ID, o.MAI_SKU
                    Select o).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Outbound lines per item and process, for the processes of one owner and depot. A 0 id or a
    ''' Nothing text drops its filter; ProcessDescription matches any part. With FilterDate the
    ''' process must be created from DateBegin to DateEnd, both included.
    ''' </summary>
    Public Function RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(OwnerId As Long, DepotId As Long, Sku As String, ProcessId As Long, ProcessDescription As String, Optional FilterDate As Boolean = False, Optional DateBegin As Date = Nothing, Optional DateEnd As Date = Nothing) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1)
        Try
            Return (From r In Context.RPT_OUTBOUNDLINES_PROCESS_VO1
                    Join p In Context.VOB_PICKING_PROCESS_VO2 On r.PRO_ID Equals p.PRO_ID
                    Where p.PRO_OWNER_ID = OwnerId AndAlso p.PRO_DEPOT_ID = DepotId AndAlso (r.MAI_SKU = Sku Or Sku Is Nothing) AndAlso (r.PRO_ID = ProcessId Or ProcessId = 0) _
                    AndAlso (r.PRO_DESCRIPTION.Contains(ProcessDescription) Or ProcessDescription Is Nothing) _
                    AndAlso If(FilterDate = True, p.PRO_CREATED_ON >= DateBegin AndAlso p.PRO_CREATED_ON <= DateEnd, True)
                    Order By r.PRO_ID, r.MAI_SKU
                    Select r).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
