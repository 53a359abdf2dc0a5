''' <summary>
''' Runs read-only report and lookup queries. Each method opens its own ContextReports, builds the
''' matching DAO on it and returns whatever list, single record or count that DAO produces.
''' Arguments pass through unchanged, apart from the defaults VB fills in for omitted optional
''' parameters: 0 for Long, False for Boolean, #1/1/0001# for Date and Nothing for String. No state
''' carries between calls, so methods can be called in any order; a page query and its count query
''' are separate calls that agree only when given the same filters. Most methods implement
''' IServiceReports, some are Public without an Implements clause, and a few are Private, reachable
''' only through the interface.
''' </summary>
Public Class ServiceReports
    Implements IServiceReports

    Private VinLpnMaterialTransactionDao As VinLpnMaterialTransactionDao
    Private TinReasonsDao As TinReasonsDao

    ''' <summary>
    ''' The fifteen optional flags, Inbound through Unsuscribe, all default to False and are
    ''' forwarded in declaration order. Because they are all Boolean and passed by position,
    ''' inserting or reordering one here or in GetListVo1 still compiles but moves every later flag
    ''' onto the wrong filter. StartDate and EndDate travel as text and are not parsed in this
    ''' method.
    ''' </summary>
    Public Function VinLpnMaterialTransactionVo1GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal Sku As String, ByVal Reason As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Document As String, Optional ByVal Inbound As Boolean = False, Optional ByVal InitialBalance As Boolean = False, Optional ByVal InputSettings As Boolean = False, Optional ByVal MoveOrder As Boolean = False, Optional ByVal Outbound As Boolean = False, Optional ByVal OutputSettings As Boolean = False, Optional ByVal PricingInbound As Boolean = False, Optional ByVal PricingOutbound As Boolean = False, Optional ByVal Putway As Boolean = False, Optional ByVal Relocate As Boolean = False, Optional ByVal Replenish As Boolean = False, Optional ByVal TransferInput As Boolean = False, Optional ByVal TransferOutput As Boolean = False, Optional ByVal Transit As Boolean = False, Optional ByVal Unsuscribe As Boolean = False) As List(Of VIN_LPN_MATERIAL_TRANSACT_VO2) Implements IServiceReports.VinLpnMaterialTransactionVo1GetList
        ' The Catch sits outside the Using, so by the time it runs the Using block has already
        ' disposed the context.
        Try
            ' A new context is created for every call and disposed when the block exits, whether
            ' by return or by exception, so nothing stays open between report requests.
            Using Context As New ContextReports
                Dim VinLpnMaterialTransactionDao As New VinLpnMaterialTransactionDao(Context)
                ' The DAO result is computed first, then the context is disposed on the way out,
                ' so the caller receives the list after its context is gone.
                Return VinLpnMaterialTransactionDao.GetListVo1(OwnerId, DepotId, LpnCode, Sku, Reason, StartDate, EndDate, Document, Inbound, InitialBalance, InputSettings, MoveOrder, Outbound, OutputSettings, PricingInbound, PricingOutbound, Putway, Relocate, Replenish, TransferInput, TransferOutput, Transit, Unsuscribe)
            End Using
        Catch ex As Exception
            ' Every exception is caught only to be thrown again; the caller gets the same
            ' exception object the DAO raised.
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes no owner or depot, so the DAO's unfiltered GetList alone decides which reasons come
    ''' back.
    ''' </summary>
    Public Function TinReasonsGetList() As List(Of TIN_REASONS) Implements IServiceReports.TinReasonsGetList
        Try
            Using Context As New ContextReports
                Dim TinReasonsDao As New TinReasonsDao(Context)
                Return TinReasonsDao.GetList
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' ProcessDate is a real Date here, unlike the string dates of the transaction report above. It
    ''' reaches GetListVO1 unchanged together with owner and depot.
    ''' </summary>
    Public Function VinLpnContentInventoryGetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ProcessDate As Date) As List(Of VIN_LPN_INVENTORY_CONTENT_VO1) Implements IServiceReports.VinLpnContentInventoryGetListVO1
        Try
            Using Context As New ContextReports
                Dim VinLpnInventoryDao As New VinLpnInventoryDao(Context)
                Return VinLpnInventoryDao.GetListVO1(OwnerId, DepotId, ProcessDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Skip, Take and SortExpression are optional; when omitted the DAO receives 0, 0 and Nothing
    ''' and decides on its own what a zero Take means. VinInventoryItemsGetCountList supplies the
    ''' matching total, so the shared filters should be passed in the same order to both.
    ''' </summary>
    Public Function VinInventoryItemsGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal SlotClassification As String, Optional ByVal Skip As Long = Nothing, Optional ByVal Take As Long = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of VIN_INVENTORY_ITEMS_VO1) Implements IServiceReports.VinInventoryItemsGetList
        Try
            Using Context As New ContextReports
                Dim VinInventoryItemsDao As New VinInventoryItemsDao(Context)
                Return VinInventoryItemsDao.GetList(OwnerId, DepotId, Sku, Sku2, Description, SlotClassification, Skip, Take, SortExpression)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Counts with the same Sku, Sku2, Description and SlotClassification filters that
    ''' VinInventoryItemsGetList uses for its rows, and also forwards Skip and Take to CountGetList.
    ''' </summary>
    Public Function VinInventoryItemsGetCountList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal SlotClassification As String, Optional ByVal Skip As Long = Nothing, Optional ByVal Take As Long = Nothing) As Long Implements IServiceReports.VinInventoryItemsGetCountList
        Try
            Using Context As New ContextReports
                Dim VinInventoryItemsDao As New VinInventoryItemsDao(Context)
                Return VinInventoryItemsDao.CountGetList(OwnerId, DepotId, Sku, Sku2, Description, SlotClassification, Skip, Take)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' All nineteen arguments are required and go to GetList by position. Several neighbours share
    ''' a type, such as SectionId and LaneId, or Column and Height, so swapping two of them compiles
    ''' silently and filters on the wrong field.
    ''' </summary>
    Public Function VinInventoryLocationsGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal SlotClassification As String, ByVal Lpn As String, ByVal Location As String, ByVal SectionId As Long, ByVal LaneId As Long, ByVal RackPositionCode As String, ByVal Column As Long, ByVal Height As Long, ByVal PairOdd As String, ByVal Depth As Long, ByVal State As String, ByVal RackPositionOwnerId As Long, ByVal RackPositonItemId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1) Implements IServiceReports.VinInventoryLocationsGetList
        Try
            Using Context As New ContextReports
                Dim VinInventoryLocationsDao As New VinInventoryLocationsDao(Context)
                Return VinInventoryLocationsDao.GetList(OwnerId, DepotId, Sku, Sku2, Description, Ean13, SlotClassification, Lpn, Location, SectionId, LaneId, RackPositionCode, Column, Height, PairOdd, Depth, State, RackPositionOwnerId, RackPositonItemId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Selects locations by one item id, MaiId, instead of the text filters above, through the
    ''' DAO's GetListById.
    ''' </summary>
    Public Function VinInventoryLocationsGetListBySkuId(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal MaiId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1) Implements IServiceReports.VinInventoryLocationsGetListBySkuId
        Try
            Using Context As New ContextReports
                Dim VinInventoryLocationsDao As New VinInventoryLocationsDao(Context)
                Return VinInventoryLocationsDao.GetListById(OwnerId, DepotId, MaiId)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' FilterDate travels together with DateStart and DateEnd. A caller that leaves the dates out
    ''' sends #1/1/0001# for both, and whether the dates are applied is decided only in the DAO. The
    ''' seven state flags default to False.
    ''' </summary>
    Public Function TmtTaskUsersVo2GetList(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal TaskTypeId As Long = Nothing, Optional ByVal AllState As Boolean = Nothing, Optional ByVal PendingState As Boolean = Nothing, Optional ByVal ActiveState As Boolean = Nothing, Optional ByVal PausedState As Boolean = Nothing, Optional ByVal WPState As Boolean = Nothing, Optional ByVal CompleteState As Boolean = Nothing, Optional ByVal CanceledState As Boolean = Nothing, Optional ByVal UserName As String = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateStart As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO2) Implements IServiceReports.TmtTaskUsersVo2GetList
        Try
            Using Context As New ContextReports
                Dim TmtTaskUsersDao As New TmtTaskUsersDao(Context)
                Return TmtTaskUsersDao.GetListVo2(OwnerId, DepotId, TaskTypeId, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState, UserName, FilterDate, DateStart, DateEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Takes the same fourteen arguments as TmtTaskUsersVo2GetList under some different names
    ''' (UName, DateBegin), but calls GetListVo3 and returns VO3 rows. Changing the filter set of
    ''' one method leaves the other unchanged.
    ''' </summary>
    Public Function TmtTaskUsersV03GetList(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal TaskTypeId As Long = Nothing, Optional ByVal AllState As Boolean = Nothing, Optional ByVal PendingState As Boolean = Nothing, Optional ByVal ActiveState As Boolean = Nothing, Optional ByVal PausedState As Boolean = Nothing, Optional ByVal WPState As Boolean = Nothing, Optional ByVal CompleteState As Boolean = Nothing, Optional ByVal CanceledState As Boolean = Nothing, Optional ByVal UName As String = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO3) Implements IServiceReports.TmtTaskUsersV03GetList
        Try
            Using Context As New ContextReports
                Dim TmtTaskUsersDao As New TmtTaskUsersDao(Context)
                Return TmtTaskUsersDao.GetListVo3(OwnerId, DepotId, TaskTypeId, AllState, PendingState, ActiveState, PausedState, WPState, CompleteState, CanceledState, UName, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' All ten arguments are required and go straight to VobPackingOrdersDao.GetListVo2. ProcessId,
    ''' OutboundOrderId and TaskId are Long, so a caller can signal "no value" only with a number
    ''' such as 0, and the DAO decides what that number means.
    ''' </summary>
    Public Function TobPackingOrdersGetListVo2(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ProcessId As Long, ByVal OutboundOrderId As Long, ByVal OutboundOrder As String, ByVal PurchaseOrder As String, ByVal TaskId As Long, ByVal LpnSrcCode As String, ByVal LpnDstCode As String, ByVal MaiSku As String) As List(Of VOB_PACKING_ORDERS_VO2) Implements IServiceReports.TobPackingOrdersGetListVo2
        Try
            Using Context As New ContextReports
                Dim VobPackingOrdersDao As New VobPackingOrdersDao(Context)
                Return VobPackingOrdersDao.GetListVo2(OwnerId, DepotId, ProcessId, OutboundOrderId, OutboundOrder, PurchaseOrder, TaskId, LpnSrcCode, LpnDstCode, MaiSku)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns one total instead of rows. It has two independent date windows: FilterDateInterace
    ''' with BeginInterfaceDate and EndInterfaceDate, and FilterDate with DateCloseBegin and
    ''' DateCloseEnd. Both flags default to False, and omitted dates arrive as #1/1/0001#.
    ''' </summary>
    Public Function TobPackingGetTotalCasesVo1(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal FilterDateInterace As Boolean = False, Optional ByVal BeginInterfaceDate As Date = Nothing, Optional ByVal EndInterfaceDate As Date = Nothing, Optional ByVal OutboundOrderId As Long = Nothing, Optional ByVal OutboundOrder As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal LpnCode As String = Nothing, Optional ByVal Sku As String = Nothing, Optional ByVal FilterDate As Boolean = False, Optional ByVal PackingSlip As Long = Nothing, Optional ByVal DateCloseBegin As Date = Nothing, Optional ByVal DateCloseEnd As Date = Nothing) As Long Implements IServiceReports.TobPackingGetTotalCasesVo1
        Try
            Using Context As New ContextReports
                Dim VobPackingOrdersDao As New VobPackingOrdersDao(Context)
                Return VobPackingOrdersDao.GetTotalCasesVo1(OwnerId, DepotId, FilterDateInterace, BeginInterfaceDate, EndInterfaceDate, OutboundOrderId, OutboundOrder, PurchaseOrder, LpnCode, Sku, FilterDate, PackingSlip, DateCloseBegin, DateCloseEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Private but with an Implements clause, so it can be called only through an IServiceReports
    ''' reference, never on a ServiceReports variable.
    ''' </summary>
    Private Function TinLpnsStatesGetCList() As List(Of TMT_LPNS_STATES_VL) Implements IServiceReports.TinLpnsStatesGetCList
        Try
            Using Context As New ContextReports
                Dim TinLpnsStates As New TinLpnsStates(Context)
                Return TinLpnsStates.GetCList
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Has no Implements clause, so only code holding a ServiceReports instance can call it; a
    ''' caller typed as IServiceReports cannot see it.
    ''' </summary>
    Public Function TmtItemsSpecList() As List(Of TMT_SPECS_VL)
        Try
            Using Context As New ContextReports
                Dim TmtItemsDao As New TmtItemsDao(Context)
                Return TmtItemsDao.GetSpecs
            End Using
        Catch ex As Exception
            ' A bare Throw passes the caught exception on to the caller unchanged.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A paged item search in which Skip, Take and SortExpression are required while every filter
    ''' is optional. An omitted ItemTypeId arrives as 0 and an omitted Price as 0D, and those are
    ''' the values the DAO receives in place of an absent filter.
    ''' </summary>
    Public Function TmtItemsGetByFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, _
    ByVal SortExpression As String, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, _
Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1) Implements IServiceReports.TmtItemsGetByFilter
        Try
            Using Context As New ContextReports
                Dim TmtItemsDao As New TmtItemsDao(Context)
                Return TmtItemsDao.GetByFilter(OwnerId, Skip, Take, SortExpression, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts items for the same seven filters as TmtItemsGetByFilter, without paging or sort. Its
    ''' parameter list should stay aligned with GetByFilter, or page counts stop matching page
    ''' contents. It is Private, so it is reached only through IServiceReports.
    ''' </summary>
    Private Function TmtItemsGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, _
Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As Long Implements IServiceReports.TmtItemsGetCountByFilter
        Try
            Using Context As New ContextReports
                Dim TmtItemsDao As New TmtItemsDao(Context)
                Return TmtItemsDao.GetCountByFilter(OwnerId, Sku, Description, ItemTypeId, Ean13, Price, Deleted, Sku2)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' A Private interface implementation that takes no arguments, so the slotting classification
    ''' list does not depend on owner or depot.
    ''' </summary>
    Private Function TmtItemsSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL) Implements IServiceReports.TmtItemsSlottingClassification
        Try
            Using Context As New ContextReports
                Dim TmtItemsDao As New TmtItemsDao(Context)
                Return TmtItemsDao.GetSlottingClassification
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Looks up one item by owner and item id. Whatever GetByIdVo1 returns when nothing matches is
    ''' passed back as is.
    ''' </summary>
    Public Function VmtItemsGetById(ByVal OwnerId As Long, ByVal MaiId As Long) As VMT_ITEMS_VO1
        Try
            Using Context As New ContextReports
                Dim TmtItemsDao As New TmtItemsDao(Context)
                Return TmtItemsDao.GetByIdVo1(OwnerId, MaiId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' An omitted State reaches GetCList as Nothing, and the DAO decides whether that means no
    ''' state filter.
    ''' </summary>
    Private Function TmtItemTypesGetCList(ByVal OwnerId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL) Implements IServiceReports.TmtItemTypesGetCList
        Try
            Using Context As New ContextReports
                Dim TmtItemTypesDao As New TmtItemTypesDao(Context)
                Return TmtItemTypesDao.GetCList(OwnerId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Has the same shape as the item type lookup above, but is Public with no Implements clause.
    ''' </summary>
    Public Function TinUomsGetCList(ByVal OwnerId As Long, Optional ByVal State As String = Nothing) As List(Of TIN_UOMS_VL)
        Try
            Using Context As New ContextReports
                Dim TinUomsDao As New TinUomsDao(Context)
                Return TinUomsDao.GetCList(OwnerId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Both dates are required Date values. TinInsurancesGetList further down takes the same four
    ''' arguments on the same DAO class but calls GetListByQuery instead of GetList.
    ''' </summary>
    Public Function TinSummaryInsurancesGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal StartDate As Date, ByVal EndDate As Date) As List(Of TIN_SUMMARY_INSURANCES) Implements IServiceReports.TinSummaryInsurancesGetList
        Try
            Using Context As New ContextReports
                Dim TinSummaryInsurancesDao As New TinSummaryInsurancesDao(Context)
                Return TinSummaryInsurancesDao.GetList(OwnerId, DepotId, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Not part of IServiceReports. OrderId and UomId default to 0, and FilterDate defaults to
    ''' False, leaving DateBegin and DateEnd at #1/1/0001# unless the caller supplies them.
    ''' </summary>
    Public Function VinOutboundOrderBkVo1GetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal OrderId As Long = Nothing, Optional ByVal UomId As Long = Nothing, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VIN_OUTBOUND_ORDERS_BK_VO1)
        Try
            Using Context As New ContextReports
                Dim VinOutboundOrdersVo1Dao As New VinOutboundOrdersVo1Dao(Context)
                Return VinOutboundOrdersVo1Dao.GetByFilter(OwnerId, DepotId, OrderId, UomId, Sku, Description, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Keyed by depot only; the lane lookup below is keyed by SectionId instead.
    ''' </summary>
    Public Function TlySectionsGetCList(ByVal DepotId As Long, Optional ByVal State As String = Nothing) As List(Of TLY_SECTIONS_VL) Implements IServiceReports.TlySectionsGetCList
        Try
            Using Context As New ContextReports
                Dim TlySectionsDao As New TlySectionsDao(Context)
                Return TlySectionsDao.GetCList(DepotId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Both arguments are optional; with neither given, the DAO receives SectionId 0 and State
    ''' Nothing.
    ''' </summary>
    Public Function TlyLanesGetCList(Optional ByVal SectionId As Long = Nothing, Optional ByVal State As String = Nothing) As List(Of TLY_LANES_VL) Implements IServiceReports.TlyLanesGetCList
        Try
            Using Context As New ContextReports
                Dim TlyLanesDao As New TlyLanesDao(Context)
                Return TlyLanesDao.GetCList(SectionId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL) Implements IServiceReports.TlyRackPositionsGetPairOddColumns
        Try
            Using Context As New ContextReports
                Dim TlyRackPositionsDao As New TlyRackPositionsDao(Context)
                Return TlyRackPositionsDao.GetPairOddColumns()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Only DepotId is required. Six state flags follow the filters (AllState, then DLState,
    ''' DOState, RIState, REState and BLState) and are all False when omitted. They are passed by
    ''' position, so their order must match the DAO's GetByFilter.
    ''' </summary>
    Public Function VlyRackPositionsVo2GetByFilter(ByVal DepotId As Long, Optional ByVal OwnerId As Long = Nothing, Optional ByVal ItemId As Long = Nothing, Optional ByVal SectionId As Long = Nothing, Optional ByVal LaneId As Long = Nothing, Optional ByVal Column As Long = Nothing, Optional ByVal Height As Long = Nothing, Optional ByVal PairOdd As String = Nothing, Optional ByVal Depth As Long = Nothing, Optional ByVal LpnCode As String = Nothing, Optional ByVal Sku As String = Nothing, Optional ByVal Code As String = Nothing, Optional ByVal AllState As Boolean = Nothing, Optional ByVal DLState As Boolean = Nothing, Optional ByVal DOState As Boolean = Nothing, Optional ByVal RIState As Boolean = Nothing, Optional ByVal REState As Boolean = Nothing, Optional ByVal BLState As Boolean = Nothing) As List(Of VLY_RACK_POSITIONS_VO2) Implements IServiceReports.VlyRackPositionsVo2GetByFilter
        Try
            Using Context As New ContextReports
                Dim TlyRackPositionsDao As New TlyRackPositionsDao(Context)
                Return TlyRackPositionsDao.GetByFilter(DepotId, OwnerId, ItemId, SectionId, LaneId, Column, Height, PairOdd, Depth, LpnCode, Sku, Code, AllState, DLState, DOState, RIState, REState, BLState)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Has no Try/Catch, unlike its neighbours. A DAO exception still reaches the caller unchanged,
    ''' and the Using block still disposes the context first.
    ''' </summary>
    Public Function VlyRackPositionsVo2GetTotalByState(ByVal DepotId As Long, Optional ByVal OwnerId As Long = Nothing, Optional ByVal ItemId As Long = Nothing, Optional ByVal SectionId As Long = Nothing) As List(Of VLY_RACK_POSITIONS_VO3) Implements IServiceReports.VlyRackPositionsVo2GetTotalByState
        Using Context As New ContextReports
            Dim TlyRackPositionsDao As New TlyRackPositionsDao(Context)
            Return TlyRackPositionsDao.GetTotalByState(DepotId, OwnerId, ItemId, SectionId)
        End Using
    End Function

    Public Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL) Implements IServiceReports.TlyLocationStatesGetCList
        Try
            Using Context As New ContextReports
                Dim TlyLocationStatesDao As New TlyLocationStatesDao(Context)
                Return TlyLocationStatesDao.GetCList()
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' State defaults to the literal "I" instead of Nothing, so a caller that omits it sends "I" to
    ''' the DAO. To send no state value, pass Nothing explicitly.
    ''' </summary>
    Public Function TmtCitiesGetCList(Optional ByVal DepartmentId As Long = Nothing, Optional ByVal State As String = "I") As List(Of TMT_CITIES_VL) Implements IServiceReports.TmtCitiesGetCList

        Try
            Using Context As New ContextReports
                Dim TmtCitiesDao As New TmtCitiesDao(Context)
                Return TmtCitiesDao.GetCList(DepartmentId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' CurrentIndex and Range select the page to return, in the order of SortExpression when one is
    ''' given. TmtCitiesGetCountByFind takes the same five filters for the total, so both should be
    ''' updated together.
    ''' </summary>
    Public Function TmtCitiesFind(ByVal CurrentIndex As Long, ByVal Range As Long, Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of TMT_CITIES_V01) Implements IServiceReports.TmtCitiesFind

        ' An omitted CountryId, DepartmentId or CityId arrives as 0, and an omitted Name or
        ' StateCity as Nothing.
        Try
            Using Context As New ContextReports
                Dim TmtCitiesDao As New TmtCitiesDao(Context)
                Return TmtCitiesDao.Find(CurrentIndex, Range, CountryId, DepartmentId, CityId, Name, StateCity, SortExpression)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' With every argument omitted, FindCount receives 0, 0, 0, Nothing and Nothing, exactly what
    ''' TmtCitiesFind passes for the same omissions, so the total and the pages are built from
    ''' identical filters.
    ''' </summary>
    Public Function TmtCitiesGetCountByFind(Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing) As Long Implements IServiceReports.TmtCitiesGetCountByFind
        Try
            Using Context As New ContextReports
                Dim TmtCitiesDao As New TmtCitiesDao(Context)
                Return TmtCitiesDao.FindCount(CountryId, DepartmentId, CityId, Name, StateCity)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Not part of IServiceReports; returns a single TMT_CIT_DEP_COU record for one city id from
    ''' the DAO's GetCiDeoCou.
    ''' </summary>
    Public Function TmtCitiesGetCitDeoCou(ByVal CityId As Long) As TMT_CIT_DEP_COU
        Try
            Using Context As New ContextReports
                Dim TmtCitiesDao As New TmtCitiesDao(Context)
                Return TmtCitiesDao.GetCiDeoCou(CityId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Lists departments by CountryId through GetByCList. State defaults to Nothing here, unlike
    ''' the "I" default of the city lookup.
    ''' </summary>
    Public Function TmtDepartmentsGetByCountry(ByVal CountryId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL) Implements IServiceReports.TmtDepartmentsGetByCountry
        Try
            Using Context As New ContextReports
                Dim TmtDepartmentsDao As New TmtDepartmentsDao(Context)
                Return TmtDepartmentsDao.GetByCList(CountryId, State)
            End Using
        Catch ex As Exception
            Throw
        End Try

    End Function

    Public Function TmtCountriesGetCList(Optional ByVal State As String = Nothing) As List(Of TMT_COUNTRIES_VL) Implements IServiceReports.TmtCountriesGetCList

        Try
            Using Context As New ContextReports
                Dim TmtCountriesDao As New TmtCountriesDao(Context)
                Return TmtCountriesDao.GetCList(State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Customers are not scoped by owner or depot. Skip, Take and SortExpression are required, and
    ''' only Name, Contact, Uid and State narrow the set.
    ''' </summary>
    Public Function TmtCustomersGetByFilter(ByVal Skip As Long, _
    ByVal Take As Long, ByVal SortExpression As String, _
    Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, _
    Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1) Implements IServiceReports.TmtCustomersGetByFilter
        Try
            Using Context As New ContextReports
                Dim TmtCustomersDao As New TmtCustomersDao(Context)
                Return TmtCustomersDao.GetByFilter(Skip, Take, SortExpression, _
                Name, Contact, Uid, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Counts customers for the same four filters as TmtCustomersGetByFilter; both parameter lists
    ''' should change together so totals match pages.
    ''' </summary>
    Public Function TmtCustomersGetCountByFilter(Optional ByVal Name As String = Nothing, _
Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As Long Implements IServiceReports.TmtCustomersGetCountByFilter
        Try
            Using Context As New ContextReports
                Dim TmtCustomersDao As New TmtCustomersDao(Context)
                Return TmtCustomersDao.GetCountByFilter(Name, Contact, Uid, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Not part of IServiceReports. Its eight arguments are the first eight of
    ''' VobOutboundTasksVo3ByFilter, and both methods use VobOutboundTasksVo2Dao, this one through
    ''' GetByFilter.
    ''' </summary>
    Public Function VobOutboundTasksVo2ByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal TaskId As Long = Nothing, Optional ByVal OutboundOrderId As Long = Nothing, Optional ByVal Purchase As String = Nothing, Optional ByVal PackinSlipId As Long = Nothing, Optional ByVal CustomerId As Long = Nothing, Optional ByVal CityId As Long = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO2)
        Try
            Using Context As New ContextReports
                Dim VobOutboundTasksVo2Dao As New VobOutboundTasksVo2Dao(Context)
                Return VobOutboundTasksVo2Dao.GetByFilter(OwnerId, DepotId, TaskId, OutboundOrderId, Purchase, PackinSlipId, CustomerId, CityId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Adds ProcessId, FilterDate, DateBegin and DateEnd to the Vo2 filter set and calls
    ''' GetByFilter3 on the same DAO class. The first eight arguments keep the same order as in
    ''' VobOutboundTasksVo2ByFilter.
    ''' </summary>
    Public Function VobOutboundTasksVo3ByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal TaskId As Long = Nothing, Optional ByVal OutboundOrderId As Long = Nothing, Optional ByVal Purchase As String = Nothing, Optional ByVal PackinSlipId As Long = Nothing, Optional ByVal CustomerId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal ProcessId As Long = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO3) Implements IServiceReports.VobOutboundTasksVo3ByFilter
        Try
            Using Context As New ContextReports
                Dim VobOutboundTasksVo2Dao As New VobOutboundTasksVo2Dao(Context)
                Return VobOutboundTasksVo2Dao.GetByFilter3(OwnerId, DepotId, TaskId, OutboundOrderId, Purchase, PackinSlipId, CustomerId, CityId, ProcessId, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Accepts DateBegin and DateEnd without a separate FilterDate flag, so omitted dates reach the
    ''' DAO as #1/1/0001# and the DAO alone interprets them.
    ''' </summary>
    Public Function VobIncompleteShipmentsVo1GetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal OutboundOrderId As Long = Nothing, Optional ByVal Order As String = Nothing, Optional ByVal Purchase As String = Nothing, Optional ByVal Sku As String = Nothing, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VOB_INCOMPLETE_SHIPMENTS_VO1)
        Try
            Using Context As New ContextReports
                Dim VobIncompleteShipmentsVo1Dao As New VobIncompleteShipmentsVo1Dao(Context)
                Return VobIncompleteShipmentsVo1Dao.GetByFilter(OwnerId, DepotId, OutboundOrderId, Order, Purchase, Sku, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Every argument is optional: DepotId is 0 and the three strings are Nothing when omitted.
    ''' Returns TMT_OWNERS records through FindOwner.
    ''' </summary>
    Public Function TmtOwnersFind(Optional ByVal DepotId As Long = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing) As List(Of TMT_OWNERS) Implements IServiceReports.TmtOwnersFind
        Try
            Using Context As New ContextReports
                Dim TmtOwnersDao As New TmtOwnersDao(Context)
                Return TmtOwnersDao.FindOwner(DepotId, Uid, Name, State)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Scoped by owner only, with no depot. Thirteen arguments go to GetByFilter by position.
    ''' Order, a String, comes last after the date window, while OrderId, a Long, sits in the
    ''' middle, so the two must not be confused when editing.
    ''' </summary>
    Public Function VinKardexVo1GetByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Sku2 As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal lote As String = Nothing, Optional ByVal OrderId As Long = Nothing, Optional ByVal Reason As String = Nothing, Optional ByVal PackingSlip As Long = Nothing, Optional ByVal Classification As String = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing, Optional ByVal Order As String = Nothing) As List(Of VIN_KARDEX_VO1)
        Try
            Using Context As New ContextReports
                Dim VinKardexVo1Dao As New VinKardexVo1Dao(Context)
                Return VinKardexVo1Dao.GetByFilter(OwnerId, Sku, Sku2, Description, lote, OrderId, Reason, PackingSlip, Classification, FilterDate, DateBegin, DateEnd, Order)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Not part of IServiceReports; the list comes from TmtReasonDao.ReasonGetCList, not from the
    ''' TinReasonsDao used by TinReasonsGetList.
    ''' </summary>
    Public Function ReasonGetCList() As List(Of TMT_REASON_VL)
        Try
            Using Context As New ContextReports
                Dim TmtReasonDao As New TmtReasonDao(Context)
                Return TmtReasonDao.ReasonGetCList
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The location state types come from TmtStatesDao.GetTlyStateTypes.
    ''' </summary>
    Public Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL) Implements IServiceReports.TlyStateTypes
        Try
            Using Context As New ContextReports
                Dim TmtStatesDao As New TmtStatesDao(Context)
                Return TmtStatesDao.GetTlyStateTypes
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function TmtTypeReferenceGetCList() As List(Of TMT_TYPE_REF_VL)
        Try
            Using Context As New ContextReports
                Dim TmtTypeReferenceDao As New TmtTypeReferenceDao(Context)
                Return TmtTypeReferenceDao.GetCList()
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' Takes no arguments, so ReportsDao.GetResults alone decides the rows returned.
    ''' </summary>
    Public Function TmtGetResults() As List(Of TMT_GET_RESULTS_VL)
        Try
            Using Context As New ContextReports
                Dim ReportsDao As New ReportsDao(Context)
                Return ReportsDao.GetResults
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' DateBegin, DateEnd and TxtOderId are nullable, so a missing value reaches the DAO as Nothing
    ''' instead of #1/1/0001# or 0. They are required parameters, though, so callers must pass
    ''' Nothing explicitly. FilterDate is still an optional Boolean defaulting to False.
    ''' </summary>
    Public Function VinLpnBookingGetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, _
    ByVal LpnCode As String, ByVal Sku As String, ByVal TypeReference As String, ByVal Reference As String, DateBegin As Date?, DateEnd As Date?, ByVal TxtOderId As Long?, ByVal TxtTrackingNum As String, Optional ByVal FilterDate As Boolean = Nothing) As List(Of VIN_LPN_BOOKINGS_VO3)

        Try
            Using Context As New ContextReports
                Dim VinLpnBookingDao As New VinLpnBookingDao(Context)
                Return VinLpnBookingDao.GetByFilter(OwnerId, DepotId, LpnCode, Sku, TypeReference, Reference, DateBegin, DateEnd, TxtOderId, TxtTrackingNum, FilterDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    Public Function TmtTaskTypesGetCList() As List(Of TMT_TASK_TYPES_VL)
        Try
            Using Context As New ContextReports
                Dim TmtTaskTypeDao As New TmtTaskTypeDao(Context)
                Return TmtTaskTypeDao.GetCList
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Carriers are keyed by owner only, with no depot or state argument.
    ''' </summary>
    Public Function TmtCarriersGetCList(ByVal OwnerId As Long) As List(Of TMT_CARRIERS_VL)
        Try
            Using Context As New ContextReports
                Dim TmtCarriersDao As New TmtCarriersDao(Context)
                Return TmtCarriersDao.GetCList(OwnerId)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Not part of IServiceReports. FilterDate defaults to False, and StartDate and EndDate default
    ''' to #1/1/0001#, before all ten values go to the DAO's GetList by position.
    ''' </summary>
    Public Function VobDeliveryOrdersVo1GetCList(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal OrderId As Long = Nothing, Optional ByVal Order As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal PackingSlipId As Long = Nothing, Optional ByVal CarrierId As Long = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal StartDate As Date = Nothing, Optional ByVal EndDate As Date = Nothing) As List(Of VOB_DELIVERY_ORDERS_VO1)
        Try
            Using Context As New ContextReports
                Dim VobDeliveryOrdersVo1Dao As New VobDeliveryOrdersVo1Dao(Context)
                Return VobDeliveryOrdersVo1Dao.GetList(OwnerId, DepotId, OrderId, Order, PurchaseOrder, PackingSlipId, CarrierId, FilterDate, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Takes the same arguments as TinSummaryInsurancesGetList but calls the DAO's GetListByQuery.
    ''' </summary>
    Public Function TinInsurancesGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal StartDate As Date, ByVal EndDate As Date) Implements IServiceReports.TinInsurancesGetList
        Try
            Using Context As New ContextReports
                Dim TinSummaryInsurancesDao As New TinSummaryInsurancesDao(Context)
                Return TinSummaryInsurancesDao.GetListByQuery(OwnerId, DepotId, StartDate, EndDate)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function
    ''' <summary>
    ''' Uses the same VinOutboundOrdersVo1Dao class as VinOutboundOrderBkVo1GetByFilter. Sku,
    ''' ProcessId and ProcessDescription are required, while the date window is optional, with
    ''' FilterDate False by default.
    ''' </summary>
    Public Function RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal ProcessId As Long, ByVal ProcessDescription As String, Optional ByVal FilterDate As Boolean = False, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of RPT_OUTBOUNDLINES_PROCESS_VO1)
        Try
            Using Context As New ContextReports
                Dim VinOutboundOrdersVo1Dao As New VinOutboundOrdersVo1Dao(Context)
                Return VinOutboundOrdersVo1Dao.RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(OwnerId, DepotId, Sku, ProcessId, ProcessDescription, FilterDate, DateBegin, DateEnd)
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
