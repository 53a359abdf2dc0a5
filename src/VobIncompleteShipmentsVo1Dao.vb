''' <summary>
''' Builds a filtered list of VOB_INCOMPLETE_SHIPMENTS_VO1 rows from the ContextReports given at
''' construction.
''' </summary>
Public Class VobIncompleteShipmentsVo1Dao

    ' VOB_INCOMPLETE_SHIPMENTS_VO1

    Private Context As ContextReports

    Public Sub New(ByVal Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Owner and depot always must match, while an OutboundOrderId of 0 or a Nothing Order,
    ''' Purchase or Sku switches that filter off, and Sku is matched case-insensitively.
    ''' </summary>
    Public Function GetByFilter(
        ByVal OwnerId As Long,
        ByVal DepotId As Long,
        Optional ByVal OutboundOrderId As Long = 0,
        Optional ByVal Order As String = Nothing,
        Optional ByVal Purchase As String = Nothing,
        Optional ByVal Sku As String = Nothing,
        Optional ByVal DateBegin As Date = Nothing,
        Optional ByVal DateEnd As Date = Nothing) As List(Of VOB_INCOMPLETE_SHIPMENTS_VO1)

        ' The TPS_DATE range is applied on every call and includes both DateBegin and DateEnd.
        Dim Query = From o In Context.VOB_INCOMPLETE_SHIPMENTS_VO1
                    Where o.OBO_OWNER_ID = OwnerId AndAlso o.OBO_DEPOT_ID = DepotId _
                                                    AndAlso (o.OBO_ID = OutboundOrderId Or OutboundOrderId = 0) _
                                                    AndAlso (o.OBO_ORDER = Order Or Order Is Nothing) _
                                                    AndAlso (o.OBO_PURCHASE_ORDER = Purchase Or Purchase Is Nothing) _
                                                    AndAlso (o.MAI_SKU.ToLower = Sku.ToLower Or Sku Is Nothing) _
                                                    AndAlso (o.TPS_DATE >= DateBegin AndAlso o.TPS_DATE <= DateEnd)
                    Select o
        Try
            ' ToList is where the query actually runs, so errors raised while running it surface
            ' here and are rethrown.
            Return Query.ToList
        Catch ex As Exception
            Throw
        End Try

    End Function

End Class
