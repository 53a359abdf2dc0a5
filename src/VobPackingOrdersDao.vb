' Reads packing data for one owner and depot through the shared ContextReports. One method returns
' matching VOB_PACKING_ORDERS_VO2 rows through a LINQ query. Another builds Oracle-style SQL text
' against VOB_PACKING_VO1 to count LPN codes. It inlines numbers and dates into the text and binds
' string filters as provider parameters made by CreateParameter.
Imports System.Data.Entity
Imports System.Globalization
Public Class VobPackingOrdersDao
    ''' <summary>
    ''' Context is supplied by the caller and shared by both queries.
    ''' </summary>
    Dim Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetListVo2(OwnerId As Long, DepotId As Long, ProcessId As Long, OutboundOrderId As Long, OutboundOrder As String, PurchaseOrder As String, TaskId As Long, LpnSrcCode As String, LpnDstCode As String, MaiSku As String) As List(Of VOB_PACKING_ORDERS_VO2)
        Try
            ' Owner, depot and process always filter. The other arguments drop out when given 0 or
            ' Nothing. An empty string still filters, matching only empty values. Rows come back
            ' sorted by OBO_ORDER.
            Dim res = (From l In Context.VOB_PACKING_ORDERS_VO2
                      Where l.PRO_OWNER_ID = OwnerId And l.PRO_DEPOT_ID = DepotId And l.PRO_ROOT_ID = ProcessId And (l.OBO_ID = OutboundOrderId Or OutboundOrderId = 0) And (l.OBO_ORDER = OutboundOrder Or OutboundOrder Is Nothing) And (l.OBO_PURCHASE_ORDER = PurchaseOrder Or PurchaseOrder Is Nothing) _
                       And (l.TSK_ID = TaskId Or TaskId = 0) And (l.LPN_SRC = LpnSrcCode Or LpnSrcCode Is Nothing) And (l.LPN_DST = LpnDstCode Or LpnDstCode Is Nothing) And (l.MAI_SKU = MaiSku Or MaiSku Is Nothing)
                       Order By l.OBO_ORDER
                      Select l).ToList
            Return res
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Counts distinct LPN codes among undeleted cases. Each optional filter is appended only when
    ''' its flag is set or its value is non-empty and non-zero.
    ''' </summary>
    Public Function GetTotalCasesVo1(OwnerId As Long, DepotId As Long, Optional FilterDateInterace As Boolean = False, Optional BeginInterfaceDate As Date = Nothing, Optional EndInterfaceDate As Date = Nothing, Optional OutboundOrderId As Long = 0, Optional OutboundOrder As String = Nothing, Optional PurchaseOrder As String = Nothing, _
                                           Optional LpnCode As String = Nothing, Optional Sku As String = Nothing, Optional FilterDate As Boolean = False, Optional PackingSlip As Long = Nothing, Optional DateCloseBegin As Date = Nothing, Optional DateCloseEnd As Date = Nothing) As Long
        Try
            Dim parameters As New List(Of Object)

            Dim sql As String = "SELECT COUNT(*) FROM ( " & vbLf _
                           & "   SELECT LPN_CODE FROM VOB_PACKING_VO1 " & vbLf _
                           & "   WHERE  CSE_DELETED = 'N' AND OBO_OWNER_ID = :OBO_OWNER_ID AND OBO_DEPOT_ID = :OBO_DEPOT_ID  "
            ' Numeric values are written into the text. For example, OwnerId 5 and DepotId 3 give
            ' OBO_OWNER_ID = 5 AND OBO_DEPOT_ID = 3.
            sql = sql.Replace(":OBO_OWNER_ID", OwnerId)
            sql = sql.Replace(":OBO_DEPOT_ID", DepotId)
            If FilterDateInterace Then

                ' Both bounds are compared by day after TRUNC and are inclusive. The dates are
                ' written in the dd-MM-yyyy shape that TO_DATE expects.
                sql = sql & "   AND (TRUNC(OBO_INTERFACE_DATE) >= TO_DATE(':INT_DATE1', 'DD-MM-YYYY') AND TRUNC(OBO_INTERFACE_DATE)<=TO_DATE(':INT_DATE2', 'DD-MM-YYYY')) "
                sql = sql.Replace(":INT_DATE1", BeginInterfaceDate.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture))
                sql = sql.Replace(":INT_DATE2", EndInterfaceDate.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture))

            End If
            If OutboundOrderId <> 0 Then
                sql = sql & "AND (OBO_ID = :OBO_ID ) "
                sql = sql.Replace(":OBO_ID", OutboundOrderId)
            End If
            ' String filters are bound as parameters rather than inlined. Nothing and an empty
            ' string both skip the filter.
            If OutboundOrder IsNot Nothing AndAlso OutboundOrder <> "" Then
                sql = sql & "AND (OBO_ORDER = :OBO_ORDER )  "
                parameters.Add(CreateParameter("OBO_ORDER", OutboundOrder))
            End If

            If PurchaseOrder IsNot Nothing AndAlso PurchaseOrder <> "" Then
                sql = sql & "AND (OBO_PURCHASE_ORDER = :OBO_PURCHASE_ORDER ) "
                parameters.Add(CreateParameter("OBO_PURCHASE_ORDER", PurchaseOrder))
            End If
            If LpnCode IsNot Nothing AndAlso LpnCode <> "" Then
                sql = sql & "AND (LPN_CODE = :LPN_CODE) "
                parameters.Add(CreateParameter("LPN_CODE", LpnCode))
            End If

            If Sku IsNot Nothing AndAlso Sku <> "" Then
                sql = sql & "AND (MAI_SKU = :MAI_SKU ) "
                parameters.Add(CreateParameter("MAI_SKU", Sku))
            End If

            ' A PackingSlip of 0 (the default) adds no filter.
            If PackingSlip <> Nothing AndAlso PackingSlip <> 0 Then
                sql = sql & "AND (TPS_ID = :TPS_ID ) "
                sql = sql.Replace(":TPS_ID", PackingSlip)
            End If

            If FilterDate Then
                sql = sql & "   AND (TRUNC(LPN_CLOSING_DATE) >= TO_DATE(':LPN_DATE1', 'DD-MM-YYYY') AND TRUNC(LPN_CLOSING_DATE)<=TO_DATE(':LPN_DATE2', 'DD-MM-YYYY')) "
                sql = sql.Replace(":LPN_DATE1", DateCloseBegin.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture))
                sql = sql.Replace(":LPN_DATE2", DateCloseEnd.ToString("dd-MM-yyyy", CultureInfo.InvariantCulture))
            End If

            ' Grouping by LPN_CODE turns the outer COUNT(*) into the number of distinct LPN codes.
            ' For example, three cases on one LPN count as one.
            sql = sql & "GROUP BY LPN_CODE)"

            ' COUNT(*) yields a single row, so only the first result is read.
            Using o = Context.Database.SqlQuery(Of Long)(sql, parameters.ToArray).GetEnumerator
                o.MoveNext()
                Return o.Current
            End Using

        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Private Function CreateParameter(Name As String, Value As Object) As System.Data.Common.DbParameter
        ' Creating the parameter from the context's own connection gives it the provider's
        ' parameter type.
        Dim p = Context.Database.Connection.CreateCommand.CreateParameter
        p.ParameterName = Name
        p.Value = Value
        Return p
    End Function

End Class
