''' <summary>
''' What the report screens ask of the data layer. ServiceReports implements it; each call opens its own
''' ContextReports.
''' </summary>
Public Interface IServiceReports

    ''' <summary>
    ''' Each transaction-kind flag defaults to False. StartDate and EndDate are strings here, not
    ''' Date as in the other dated calls, so callers pass them already formatted.
    ''' </summary>
    Function VinLpnMaterialTransactionVo1GetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal LpnCode As String, ByVal Sku As String, ByVal Reason As String, ByVal StartDate As String, ByVal EndDate As String, ByVal Document As String, Optional ByVal Inbound As Boolean = False, Optional ByVal InitialBalance As Boolean = False, Optional ByVal InputSettings As Boolean = False, Optional ByVal MoveOrder As Boolean = False, Optional ByVal Outbound As Boolean = False, Optional ByVal OutputSettings As Boolean = False, Optional ByVal PricingInbound As Boolean = False, Optional ByVal PricingOutbound As Boolean = False, Optional ByVal Putway As Boolean = False, Optional ByVal Relocate As Boolean = False, Optional ByVal Replenish As Boolean = False, Optional ByVal TransferInput As Boolean = False, Optional ByVal TransferOutput As Boolean = False, Optional ByVal Transit As Boolean = False, Optional ByVal Unsuscribe As Boolean = False) As List(Of VIN_LPN_MATERIAL_TRANSACT_VO2)

    ''' <summary>
    ''' Takes no filter. TinReasonsDao.GetList returns the same type, listing every reason ordered
    ''' by description.
    ''' </summary>
    Function TinReasonsGetList() As List(Of TIN_REASONS)

    ''' <summary>
    ''' ProcessDate is a required Date with no default.
    ''' </summary>
    Function VinLpnContentInventoryGetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ProcessDate As Date) As List(Of VIN_LPN_INVENTORY_CONTENT_VO1)

    ''' <summary>
    ''' Omitted Skip and Take arrive as 0, since Nothing is 0 for Long. MainForm passes only the
    ''' owner, the depot and a SKU, and keeps the first row.
    ''' </summary>
    Function VinInventoryItemsGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal SlotClassification As String, Optional ByVal Skip As Long = Nothing, Optional ByVal Take As Long = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of VIN_INVENTORY_ITEMS_VO1)

    ''' <summary>
    ''' The count partner of the list above. It also takes Ean13 and has no SortExpression, so
    ''' SlotClassification sits one place later than in the list call.
    ''' </summary>
    Function VinInventoryItemsGetCountList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal SlotClassification As String, Optional ByVal Skip As Long = Nothing, Optional ByVal Take As Long = Nothing) As Long

    ''' <summary>
    ''' All nineteen parameters are required, so a caller must give a value for each one even when
    ''' it filters on only a few.
    ''' </summary>
    Function VinInventoryLocationsGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal Sku As String, ByVal Sku2 As String, ByVal Description As String, ByVal Ean13 As String, ByVal SlotClassification As String, ByVal Lpn As String, ByVal Location As String, ByVal SectionId As Long, ByVal LaneId As Long, ByVal RackPositionCode As String, ByVal Column As Long, ByVal Height As Long, ByVal PairOdd As String, ByVal Depth As Long, ByVal State As String, ByVal RackPositionOwnerId As Long, ByVal RackPositonItemId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)

    ''' <summary>
    ''' Looks up rows by a numeric MaiId instead of by the text filters of the call above.
    ''' </summary>
    Function VinInventoryLocationsGetListBySkuId(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal MaiId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)

    ''' <summary>
    ''' Omitted Booleans arrive as False and omitted Dates as Date.MinValue, so leaving out
    ''' DateStart or DateEnd still sends that value.
    ''' </summary>
    Function TmtTaskUsersVo2GetList(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal TaskTypeId As Long = Nothing, Optional ByVal AllState As Boolean = Nothing, Optional ByVal PendingState As Boolean = Nothing, Optional ByVal ActiveState As Boolean = Nothing, Optional ByVal PausedState As Boolean = Nothing, Optional ByVal WPState As Boolean = Nothing, Optional ByVal CompleteState As Boolean = Nothing, Optional ByVal CanceledState As Boolean = Nothing, Optional ByVal UserName As String = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateStart As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO2)

    ''' <summary>
    ''' Has the same parameters as the Vo2 call except UName and DateBegin, so named arguments must
    ''' use these names. It returns VO3 rows.
    ''' </summary>
    Function TmtTaskUsersV03GetList(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal TaskTypeId As Long = Nothing, Optional ByVal AllState As Boolean = Nothing, Optional ByVal PendingState As Boolean = Nothing, Optional ByVal ActiveState As Boolean = Nothing, Optional ByVal PausedState As Boolean = Nothing, Optional ByVal WPState As Boolean = Nothing, Optional ByVal CompleteState As Boolean = Nothing, Optional ByVal CanceledState As Boolean = Nothing, Optional ByVal UName As String = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VMT_TASKS_USERS_VO3)

    ''' <summary>
    ''' All ten filters are required, the Long ids as well as the order, LPN and SKU strings.
    ''' </summary>
    Function TobPackingOrdersGetListVo2(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ProcessId As Long, ByVal OutboundOrderId As Long, ByVal OutboundOrder As String, ByVal PurchaseOrder As String, ByVal TaskId As Long, ByVal LpnSrcCode As String, ByVal LpnDstCode As String, ByVal MaiSku As String) As List(Of VOB_PACKING_ORDERS_VO2)

    ''' <summary>
    ''' Returns a single Long total, not rows. It takes two date pairs, one for interface dates and
    ''' one for close dates, and two flags, FilterDateInterace and FilterDate, both defaulting to
    ''' False.
    ''' </summary>
    Function TobPackingGetTotalCasesVo1(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal FilterDateInterace As Boolean = False, Optional ByVal BeginInterfaceDate As Date = Nothing, Optional ByVal EndInterfaceDate As Date = Nothing, Optional ByVal OutboundOrderId As Long = Nothing, Optional ByVal OutboundOrder As String = Nothing, Optional ByVal PurchaseOrder As String = Nothing, Optional ByVal LpnCode As String = Nothing, Optional ByVal Sku As String = Nothing, Optional ByVal FilterDate As Boolean = False, Optional ByVal PackingSlip As Long = Nothing, Optional ByVal DateCloseBegin As Date = Nothing, Optional ByVal DateCloseEnd As Date = Nothing) As Long

    ''' <summary>
    ''' TinLpnsStates.GetCList builds this type, putting an empty-code entry ahead of the states not
    ''' deleted.
    ''' </summary>
    Function TinLpnsStatesGetCList() As List(Of TMT_LPNS_STATES_VL)

    ''' <summary>
    ''' Skip, Take and SortExpression are required for paging. An omitted Price arrives as 0 and an
    ''' omitted ItemTypeId as 0.
    ''' </summary>
    Function TmtItemsGetByFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)

    ''' <summary>
    ''' The count partner of TmtItemsGetByFilter, with the same optional filters in the same order
    ''' and no paging or sort.
    ''' </summary>
    Function TmtItemsGetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As Long

    ''' <summary>
    ''' Takes no arguments.
    ''' </summary>
    Function TmtItemsSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL)

    ''' <summary>
    ''' OwnerId is required; an omitted State arrives as Nothing.
    ''' </summary>
    Function TmtItemTypesGetCList(ByVal OwnerId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_ITEM_TYPES_VL)

    ''' <summary>
    ''' TinSummaryInsurancesDao.GetList includes EndDate, but GetListByQuery excludes it, so the
    ''' method behind this call decides whether the last day is counted.
    ''' </summary>
    Function TinSummaryInsurancesGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal StartDate As Date, ByVal EndDate As Date) As List(Of TIN_SUMMARY_INSURANCES)

    ''' <summary>
    ''' DepotId is required; State is optional.
    ''' </summary>
    Function TlySectionsGetCList(ByVal DepotId As Long, Optional ByVal State As String = Nothing) As List(Of TLY_SECTIONS_VL)

    ''' <summary>
    ''' Both filters are optional, and an omitted SectionId arrives as 0.
    ''' </summary>
    Function TlyLanesGetCList(Optional ByVal SectionId As Long = Nothing, Optional ByVal State As String = Nothing) As List(Of TLY_LANES_VL)

    ''' <summary>
    ''' Takes no arguments.
    ''' </summary>
    Function TlyRackPositionsGetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL)

    ''' <summary>
    ''' Only DepotId is required. AllState and the two-letter state flags all default to False.
    ''' </summary>
    Function VlyRackPositionsVo2GetByFilter(ByVal DepotId As Long, Optional ByVal OwnerId As Long = Nothing, Optional ByVal ItemId As Long = Nothing, Optional ByVal SectionId As Long = Nothing, Optional ByVal LaneId As Long = Nothing, Optional ByVal Column As Long = Nothing, Optional ByVal Height As Long = Nothing, Optional ByVal PairOdd As String = Nothing, Optional ByVal Depth As Long = Nothing, Optional ByVal LpnCode As String = Nothing, Optional ByVal Sku As String = Nothing, Optional ByVal Code As String = Nothing, Optional ByVal AllState As Boolean = Nothing, Optional ByVal DLState As Boolean = Nothing, Optional ByVal DOState As Boolean = Nothing, Optional ByVal RIState As Boolean = Nothing, Optional ByVal REState As Boolean = Nothing, Optional ByVal BLState As Boolean = Nothing) As List(Of VLY_RACK_POSITIONS_VO2)

    ''' <summary>
    ''' Returns VO3 rows rather than a single number. Only DepotId is required.
    ''' </summary>
    Function VlyRackPositionsVo2GetTotalByState(ByVal DepotId As Long, Optional ByVal OwnerId As Long = Nothing, Optional ByVal ItemId As Long = Nothing, Optional ByVal SectionId As Long = Nothing) As List(Of VLY_RACK_POSITIONS_VO3)

    ''' <summary>
    ''' Takes no arguments.
    ''' </summary>
    Function TlyLocationStatesGetCList() As List(Of TLY_LOCATION_STATES_VL)

    ''' <summary>
    ''' State defaults to "I" instead of Nothing, so passing Nothing explicitly is not the same as
    ''' leaving it out.
    ''' </summary>
    Function TmtCitiesGetCList(Optional ByVal DepartmentId As Long = Nothing, Optional ByVal State As String = "I") As List(Of TMT_CITIES_VL)

    ''' <summary>
    ''' Pages with CurrentIndex and Range, both required, rather than Skip and Take.
    ''' </summary>
    Function TmtCitiesFind(ByVal CurrentIndex As Long, ByVal Range As Long, Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing, Optional ByVal SortExpression As String = Nothing) As List(Of TMT_CITIES_V01)

    ''' <summary>
    ''' The count partner of TmtCitiesFind, with the same filters and no paging or sort.
    ''' </summary>
    Function TmtCitiesGetCountByFind(Optional ByVal CountryId As Long = Nothing, Optional ByVal DepartmentId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal StateCity As String = Nothing) As Long

    ''' <summary>
    ''' CountryId is required; State is optional.
    ''' </summary>
    Function TmtDepartmentsGetByCountry(ByVal CountryId As Long, Optional ByVal State As String = Nothing) As List(Of TMT_DEPARTMENTS_VL)

    ''' <summary>
    ''' Every argument is optional; an omitted State arrives as Nothing.
    ''' </summary>
    Function TmtCountriesGetCList(Optional ByVal State As String = Nothing) As List(Of TMT_COUNTRIES_VL)

    ''' <summary>
    ''' Skip, Take and SortExpression are required; the text filters are optional.
    ''' </summary>
    Function TmtCustomersGetByFilter(ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As List(Of VMT_CUSTOMERS_VO1)

    ''' <summary>
    ''' The count partner of TmtCustomersGetByFilter, with its filters and no paging.
    ''' </summary>
    Function TmtCustomersGetCountByFilter(Optional ByVal Name As String = Nothing, Optional ByVal Contact As String = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal State As String = Nothing) As Long

    ''' <summary>
    ''' Only OwnerId and DepotId are required. Omitted dates arrive as Date.MinValue and an omitted
    ''' FilterDate as False.
    ''' </summary>
    Function VobOutboundTasksVo3ByFilter(ByVal OwnerId As Long, ByVal DepotId As Long, Optional ByVal TaskId As Long = Nothing, Optional ByVal OutboundOrderId As Long = Nothing, Optional ByVal Purchase As String = Nothing, Optional ByVal PackinSlipId As Long = Nothing, Optional ByVal CustomerId As Long = Nothing, Optional ByVal CityId As Long = Nothing, Optional ByVal ProcessId As Long = Nothing, Optional ByVal FilterDate As Boolean = Nothing, Optional ByVal DateBegin As Date = Nothing, Optional ByVal DateEnd As Date = Nothing) As List(Of VOB_OUTBOUND_TASKS_VO3)

    ''' <summary>
    ''' Takes no arguments.
    ''' </summary>
    Function TlyStateTypes() As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' Declares no return type, so it returns Object and callers must cast the result.
    ''' </summary>
    Function TinInsurancesGetList(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal StartDate As Date, ByVal EndDate As Date)

    ''' <summary>
    ''' Every parameter is optional, and an omitted DepotId arrives as 0. FindTmtOwnerForm passes
    ''' its depot, the text of both boxes and Nothing for State.
    ''' </summary>
    Function TmtOwnersFind(Optional ByVal DepotId As Long = Nothing, Optional ByVal Uid As String = Nothing, Optional ByVal Name As String = Nothing, Optional ByVal State As String = Nothing) As List(Of TMT_OWNERS)

End Interface
