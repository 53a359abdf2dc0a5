Public Class VinLpnBookingDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' LPN bookings of one owner and depot. A Nothing text or a Nothing OrderId drops that filter.
    ''' With FilterDate the booking date must lie from DateBegin to DateEnd, both included; a
    ''' Nothing date leaves that end open.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long, DepotId As Long, LpnCode As String, Sku As String, TypeReference As String, Reference As String, DateBegin As Date?, DateEnd As Date?, OrderId As Long?, TrackingNum As String, Optional FilterDate As Boolean = False) As List(Of VIN_LPN_BOOKINGS_VO3)
        Try
            Dim FromDate As Date = If(DateBegin, Date.MinValue)
            Dim ToDate As Date = If(DateEnd, Date.MaxValue.Date)
            Dim Order As Long = If(OrderId, 0)
            Dim HasOrder As Boolean = OrderId.HasValue
            Return (From l In Context.VIN_LPN_BOOKINGS_VO3
                    Where l.LBK_OWNER_ID = OwnerId AndAlso l.LBK_DEPOT_ID = DepotId AndAlso (l.LPN_CODE = LpnCode Or LpnCode Is Nothing) _
                    AndAlso (l.MAI_SKU = Sku Or Sku Is Nothing) AndAlso (l.LBK_TYPE_REFERENCE = TypeReference Or TypeReference Is Nothing) _
                    AndAlso (l.LBK_REFERENCE = Reference Or Reference Is Nothing) AndAlso (l.TRACKING_NUMBER = TrackingNum Or TrackingNum Is Nothing) _
                    AndAlso (l.OBO_ID.Value = Order Or Not HasOrder) _
                    AndAlso If(FilterDate = True, l.LBK_CREATED_ON >= FromDate AndAlso l.LBK_CREATED_ON <= ToDate, True)
                    Order By l.LBK_CREATED_ON
                    Select l).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
