' Queries the VIN_KARDEX_VO1 set of a reports context for one owner's records, narrowed by
' whichever optional filters the caller passes. The context comes in through the constructor and
' is used by each query. Results are loaded into a list ordered by KAR_ID.
Imports System.Data.Entity
Imports System.Linq.Expressions

Public Class VinKardexVo1Dao

    Dim Context As ContextReports
    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Each optional filter is skipped when left at its default: Nothing for the strings and 0 for
    ''' the numeric ids, so OrderId = 0 matches every order.
    ''' </summary>
    Public Function GetByFilter(OwnerId As Long,
                                Optional Sku As String = Nothing,
                                Optional Sku2 As String = Nothing,
                                Optional Description As String = Nothing,
                                Optional lote As String = Nothing,
                                Optional OrderId As Long = 0,
                                Optional Reason As String = Nothing,
                                Optional PackingSlip As Long = 0,
                                Optional Clasification As String = Nothing,
                                Optional FilterDate As Boolean = False,
                                Optional DateBegin As Date = Nothing,
                                Optional DateEnd As Date = Nothing,
                                Optional Order As String = Nothing) As List(Of VIN_KARDEX_VO1)
        Try

            Dim Result = (From o In Context.VIN_KARDEX_VO1
                          Where _
                         (o.KAR_OWNER_ID = OwnerId) _
                         AndAlso (o.MAI_SKU.ToUpper = Sku.ToUpper Or Sku Is Nothing) _
                         AndAlso (o.MAI_DESCRIPTION.ToUpper.Contains(Description.ToUpper) Or Description Is Nothing) _
                         AndAlso (o.MAI_SKU2.ToUpper = Sku2.ToUpper Or Sku2 Is Nothing) _
                         AndAlso (o.TRL_LPI_LOT = lote Or lote Is Nothing) _
                         AndAlso (o.KAR_ORDER_ID = OrderId Or OrderId = 0) _
                         AndAlso (o.KAR_ORDER.ToUpper = Order.ToUpper Or Order Is Nothing) _
                         AndAlso (o.KAR_REASON = Reason Or Reason = Nothing) _
                         AndAlso (o.KAR_PACKING_SLIP_ID = PackingSlip Or PackingSlip = 0) _
                         AndAlso (If(FilterDate = True, o.KAR_DATE >= DateBegin AndAlso o.KAR_DATE <= DateEnd, True))
                          Select o Order By o.KAR_ID).ToList

            Return Result
        Catch ex As Exception
            ' Rethrows the caught exception with its original stack trace.
            Throw
        End Try
    End Function

End Class
