' Queries delivery order rows from a ContextReports instance for one owner and depot, narrows them
' by optional filters and returns them newest packing slip date first.
Imports System.Data.Entity
Public Class VobDeliveryOrdersVo1Dao
    Private Context As ContextReports
    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetList(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal OrderId As Long = 0, Optional ByVal [Order] As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal PackingSlipId As Long = 0, Optional ByVal CarrierId As Long = 0, Optional ByVal FilterDate As Boolean = False, Optional ByVal StartDate As Date = Nothing, Optional ByVal EndDate As Date = Nothing) As List(Of VOB_DELIVERY_ORDERS_VO1)
        Dim _VOB_DELIVERY_ORDERS As IQueryable(Of VOB_DELIVERY_ORDERS_VO1)
        Try
            ' Passing 0 for an id or Nothing for a string switches that filter off, because the
            ' right side of its Or is then true for every row. Dates only filter when FilterDate
            ' is True, and both ends are inclusive.
            _VOB_DELIVERY_ORDERS = From o In Context.VOB_DELIVERY_ORDERS_VO1 Where o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId AndAlso (o.OBO_ID = OrderId Or OrderId = 0) AndAlso (o.OBO_ORDER = [Order] Or [Order] = Nothing) AndAlso (o.OBO_PURCHASE_ORDER = PurchaseOrder Or PurchaseOrder = Nothing) AndAlso (o.TPS_ID = PackingSlipId Or PackingSlipId = 0) AndAlso (o.CRR_ID = CarrierId Or CarrierId = 0) AndAlso (If(FilterDate = True, o.TPS_DATE >= StartDate AndAlso o.TPS_DATE <= EndDate, True))
            ' The query runs against the context only here, at ToList.
            Return _VOB_DELIVERY_ORDERS.OrderByDescending(Function(o) o.TPS_DATE).Select(Function(o) o).ToList()
        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
