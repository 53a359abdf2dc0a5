Public Class VinLpnMaterialTransactionDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' LPN movements of one owner and depot. A Nothing text drops its filter. StartDate and
    ''' EndDate are dates in the current culture's short form; each, when given, bounds the
    ''' movement date by whole days. Only the movement types whose flag is set come back, so with
    ''' no flag set there are no rows. Type codes, in flag order: IN inbound, IB initial balance,
    ''' IS input settings, MO move order, OU outbound, OS output settings, PI pricing inbound, PO
    ''' pricing outbound, PU putaway, RL relocate, RP replenish, TI transfer input, TO transfer
    ''' output, TR transit, UN unsubscribe.
    ''' </summary>
    Public Function GetListVo1(OwnerId As Long, DepotId As Long, LpnCode As String, Sku As String, Reason As String, StartDate As String, EndDate As String, Document As String, Inbound As Boolean, InitialBalance As Boolean, InputSettings As Boolean, MoveOrder As Boolean, Outbound As Boolean, OutputSettings As Boolean, PricingInbound As Boolean, PricingOutbound As Boolean, Putway As Boolean, Relocate As Boolean, Replenish As Boolean, TransferInput As Boolean, TransferOutput As Boolean, Transit As Boolean, Unsuscribe As Boolean) As List(Of VIN_LPN_MATERIAL_TRANSACT_VO2)
        Try
            Dim Flags As Boolean() = {Inbound, InitialBalance, InputSettings, MoveOrder, Outbound, OutputSettings, PricingInbound, PricingOutbound, Putway, Relocate, Replenish, TransferInput, TransferOutput, Transit, Unsuscribe}
            Dim Codes As String() = {"IN", "IB", "IS", "MO", "OU", "OS", "PI", "PO", "PU", "RL", "RP", "TI", "TO", "TR", "UN"}
            Dim Types As List(Of String) = Codes.Where(Function(c, i) Flags(i)).ToList
            Dim FromDate As Date = If(String.IsNullOrEmpty(StartDate), Date.MinValue, Date.Parse(StartDate).Date)
            Dim ToDate As Date = If(String.IsNullOrEmpty(EndDate), Date.MaxValue.Date, Date.Parse(EndDate).Date.AddDays(1))
            Return (From l In Context.VIN_LPN_MATERIAL_TRANSACT_VO2
                    Where l.MTR_OWNER_ID = OwnerId AndAlso l.MTR_DEPOT_ID = DepotId AndAlso (l.LPN_CODE = LpnCode Or LpnCode Is Nothing) _
                    AndAlso (l.MAI_SKU = Sku Or Sku Is Nothing) AndAlso (l.MTR_REASON = Reason Or Reason Is Nothing) AndAlso (l.MTR_DOCUMENT = Document Or Document Is Nothing) _
                    AndAlso l.MTR_DATE >= FromDate AndAlso l.MTR_DATE < ToDate AndAlso Types.Contains(l.MTR_TYPE)
                    Order By l.MTR_DATE
                    Select l).ToList
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
