Imports System.Collections

''' <summary>
''' The public calls of ServiceReports as the screens make them, on ReportRows (owner and
''' depot 903), and the rules they rest on.
''' </summary>
Public Class ServiceReportsTests

    ''' <summary>
    ''' Service and Reports are separate ServiceReports instances; calls on Reports go through the
    ''' class type rather than IServiceReports.
    ''' </summary>
    Private ReadOnly Service As IServiceReports = New ServiceReports
    Private ReadOnly Reports As New ServiceReports

    Public Sub New()
        ' The same guard as in ScreenTests: rows are written on the first construction only.
        ReportRows.Ensure()
    End Sub

    ''' <summary>
    ''' "id|text" of each item, read by the combo's value and display members.
    ''' </summary>
    Private Shared Function Items(List As IEnumerable, Value As String, Display As String) As String()
        ' Reads both properties by name through reflection; String.Format writes a null value as
        ' empty, so a head whose code is Nothing yields "|" followed by its text.
        Return List.Cast(Of Object).Select(Function(o) String.Format("{0}|{1}", o.GetType.GetProperty(Value).GetValue(o), o.GetType.GetProperty(Display).GetValue(o))).ToArray
    End Function

    <Fact>
    Public Sub EveryComboListLeadsWithTheNoFilterEntryItsFormTestsFor()
        Dim all = Util.GetResxMessage("DdlFirstValueName")
        ' Checked first, so the comparisons below cannot pass on an empty resource.
        Assert.False(String.IsNullOrEmpty(all))
        Dim heads = {Items(Reports.TmtItemsSpecList, "CODE", "DESCRIPTION")(0), Items(Service.TmtItemsSlottingClassification, "CODE", "DESCRIPTION")(0),
                     Items(Reports.TmtTypeReferenceGetCList, "CODE", "DESCRIPTION")(0), Items(Service.TlyStateTypes, "CODE", "DESCRIPTION")(0),
                     Items(Reports.TmtGetResults, "CODE", "DESCRIPTION")(0), Items(Service.TlyRackPositionsGetPairOddColumns, "CODE", "DESCRIPTION")(0),
                     Items(Service.TinLpnsStatesGetCList, "LPS_CODE", "LPS_DESCRIPTION")(0), Items(Reports.ReasonGetCList, "REA_CODE", "REA_DESCRIPTION")(0)}
        ' Lists keyed by a text code lead with an empty code and the resource text.
        Assert.All(heads, Sub(h) Assert.Equal("|" & all, h))
        Dim zeroHeads = {Items(Service.TlySectionsGetCList(903), "SEC_ID", "SEC_DESCRIPTION")(0), Items(Service.TlyLanesGetCList(9031), "LAN_ID", "LAN_DESCRIPTION")(0),
                         Items(Service.TmtCountriesGetCList, "COU_ID", "COU_NAME")(0), Items(Service.TmtDepartmentsGetByCountry(903), "DEP_ID", "DEP_NAME")(0),
                         Items(Service.TmtCitiesGetCList(9031), "CIT_ID", "CIT_NAME")(0), Items(Service.TmtItemTypesGetCList(903), "ITT_ID", "ITT_DESCRIPTION")(0),
                         Items(Reports.TinUomsGetCList(903), "UOM_ID", "UOM_DESCRIPTION")(0), Items(Reports.TmtTaskTypesGetCList, "TTT_ID", "TTT_DESCRIPTION")(0),
                         Items(Reports.TmtCarriersGetCList(903), "CRR_ID", "CRR_NAME")(0)}
        ' Lists keyed by an id lead with 0 and the same text.
        Assert.All(zeroHeads, Sub(h) Assert.Equal("0|" & all, h))
        ' Location states are keyed by text yet lead with "0", the value the locations screen test
        ' picks to drop its state filter.
        Assert.Equal("0|" & all, Items(Service.TlyLocationStatesGetCList, "RLS_CODE", "RLS_NAME")(0))
    End Sub

    <Fact>
    Public Sub ComboListsKeepToTheirParentAndState()
        ' Skip(1) drops the leading all entry so only stored rows are compared.
        Assert.Equal({"9031|SECCIÓN 1", "9032|SECCIÓN 2"}, Items(Service.TlySectionsGetCList(903), "SEC_ID", "SEC_DESCRIPTION").Skip(1))
        Assert.Equal({"9031|PASILLO 1", "9032|PASILLO 2"}, Items(Service.TlyLanesGetCList(9031), "LAN_ID", "LAN_DESCRIPTION").Skip(1))
        ' The deleted item type is left out.
        Assert.Equal({"9031|TIPO UNO"}, Items(Service.TmtItemTypesGetCList(903), "ITT_ID", "ITT_DESCRIPTION").Skip(1))
        ' State "A" leaves out the inactive unit 9032.
        Assert.Equal({"9031|UNIDAD 903"}, Items(Reports.TinUomsGetCList(903, "A"), "UOM_ID", "UOM_DESCRIPTION").Skip(1))
        ' No state filter here: the inactive department 9032 is still offered.
        Assert.Equal({"9031|DEPTO A", "9032|DEPTO B"}, Items(Service.TmtDepartmentsGetByCountry(903), "DEP_ID", "DEP_NAME").Skip(1))
        ' The city lookups pass "I": inactive cities are not offered.
        Assert.Equal({"9032|CIUDAD 903 DOS", "9031|CIUDAD 903 UNO"}, Items(Service.TmtCitiesGetCList(9031), "CIT_ID", "CIT_NAME").Skip(1))
    End Sub

    <Fact>
    Public Sub ItemsPageSortAndCountAgree()
        ' page takes a skip and a page size of 2 under "MAI_SKU Descending": skip 0 gives C-03,
        ' B-02 and skip 2 gives A-01, while the count stays 3 whatever the page.
        Dim page = Function(skip As Long) Service.TmtItemsGetByFilter(903, skip, 2, "MAI_SKU Descending", "", "", 0, Nothing, 0D, "N", Nothing).Select(Function(i) i.MAI_SKU)
        Assert.Equal({"C-03", "B-02"}, page(0))
        Assert.Equal({"A-01"}, page(2))
        Assert.Equal(3L, Service.TmtItemsGetCountByFilter(903, "", "", 0, Nothing, 0D, "N", Nothing))
        ' Text matches any part, ignoring case; the type filters too.
        Assert.Equal({"A-01", "C-03"}, Service.TmtItemsGetByFilter(903, 0, 50, "MAI_SKU Ascending", "", "arroz", 0, Nothing, 0D, "N", Nothing).Select(Function(i) i.MAI_SKU))
        ' Type 9031 covers A-01 and B-02; C-03 has type 9033.
        Assert.Equal(2L, Service.TmtItemsGetCountByFilter(903, "", "", 9031, Nothing, 0D, "N", Nothing))
        ' The EAN13 must match.
        Assert.Equal({"B-02"}, Service.TmtItemsGetByFilter(903, 0, 50, "MAI_SKU Ascending", "", "", 0, "7700000009032", 0D, "N", Nothing).Select(Function(i) i.MAI_SKU))
        Assert.Equal(1L, Service.TmtItemsGetCountByFilter(903, "", "", 0, "7700000009032", 0D, "N", Nothing))
        Assert.Equal("B-02", Reports.VmtItemsGetById(903, 9032).MAI_SKU)
        ' Item 9032 belongs to owner 903, so asking as owner 904 returns Nothing.
        Assert.Null(Reports.VmtItemsGetById(904, 9032))
    End Sub

    <Fact>
    Public Sub InventoryItemsCountMatchesTheListWithEveryFilter()
        ' Row 9034 is in depot 904, so "Arroz" with class "A" leaves A-01 and C-03 of depot 903.
        Assert.Equal({"A-01", "C-03"}, Service.VinInventoryItemsGetList(903, 903, Nothing, Nothing, "Arroz", "A").Select(Function(i) i.MAI_SKU))
        ' Ean13 is not a filter of the count: the slot classification must still count.
        Assert.Equal(2L, Service.VinInventoryItemsGetCountList(903, 903, Nothing, Nothing, "Arroz", "7701234500012", "A"))
        ' Skip 1 and take 1 over C-03, B-02, A-01 in descending order leave B-02.
        Assert.Equal({"B-02"}, Service.VinInventoryItemsGetList(903, 903, Nothing, Nothing, Nothing, Nothing, 1, 1, "MAI_SKU Descending").Select(Function(i) i.MAI_SKU))
    End Sub

    <Fact>
    Public Sub InventoryLocationsFilterByRackPositionAndItem()
        ' Only location, section, lane, parity, location state and rack owner vary; the empty
        ' strings and zeros keep every other filter off.
        Dim codes = Function(section As Long, lane As Long, pairOdd As String, state As String, rackOwner As Long, location As String) _
            Service.VinInventoryLocationsGetList(903, 903, "", "", "", "", "", "", location, section, lane, "", 0, 0, pairOdd, 0, state, rackOwner, 0).Select(Function(l) l.LPN_CODE)
        Assert.Equal({"L1", "L2", "L3"}, codes(0, 0, "", "", 0, ""))
        ' In section 9031, "P" keeps the even column 2 (L2) and "I" the odd column 1 (L1); L3 has
        ' no section and drops out.
        Assert.Equal({"L2"}, codes(9031, 0, "P", "", 0, ""))
        Assert.Equal({"L1"}, codes(9031, 0, "I", "", 0, ""))
        Assert.Equal({"L2"}, codes(0, 9032, "", "", 0, ""))
        ' Rack owner 2 with state DO keeps L1 only.
        Assert.Equal({"L1"}, codes(0, 0, "", "DO", 2, ""))
        ' Lower-case "muelle" finds the stored "MUELLE", so this text match ignores case.
        Assert.Equal({"L3"}, codes(0, 0, "", "", 0, "muelle"))
        Assert.Equal({"L1", "L2"}, Service.VinInventoryLocationsGetListBySkuId(903, 903, 9031).Select(Function(l) l.LPN_CODE))
    End Sub

    <Fact>
    Public Sub RackPositionsKeepTheFlaggedStates()
        ' The flags run all, DL, then two state flags, then RE; pairOdd and lpn narrow further.
        Dim codes = Function(all As Boolean, dl As Boolean, dOcc As Boolean, re As Boolean, pairOdd As String, lpn As String) _
            Service.VlyRackPositionsVo2GetByFilter(903, 0, 0, 0, 0, 0, 0, pairOdd, 0, lpn, "", "", all, dl, dOcc, False, re, False).Select(Function(r) r.RCP_CODE)
        ' With no flag set, no position is returned, rather than every one.
        Assert.Empty(codes(False, False, False, False, "", ""))
        Assert.Equal({"R1-1-1", "R1-2-1", "R1-4-2", "R2-3-1"}, codes(True, False, False, False, "", ""))
        Assert.Equal({"R1-4-2", "R2-3-1"}, codes(False, True, False, False, "", ""))
        Assert.Equal({"R1-1-1", "R1-2-1"}, codes(False, False, True, True, "", ""))
        ' "P" keeps the even columns 2 and 4.
        Assert.Equal({"R1-2-1", "R1-4-2"}, codes(True, False, False, False, "P", ""))
        ' The LPN text matches the position that lists L1.
        Assert.Equal({"R1-1-1"}, codes(True, False, False, False, "", "L1"))
    End Sub

    <Fact>
    Public Sub RackPositionTotalsAddUpPerState()
        Dim totals = Function(owner As Long, section As Long) Service.VlyRackPositionsVo2GetTotalByState(903, owner, 0, section).Select(Function(t) t.RCP_STATE & "=" & t.QTY_RACK_POSITIONS)
        ' Depot-wide there are two DL, one DO and one RE; section 9031 loses the DL position
        ' R2-3-1; owner 2 holds R1-1-1 (DO) and R1-4-2 (DL).
        Assert.Equal({"DL=2", "DO=1", "RE=1"}, totals(0, 0))
        Assert.Equal({"DL=1", "DO=1", "RE=1"}, totals(0, 9031))
        Assert.Equal({"DL=1", "DO=1"}, totals(2, 0))
    End Sub

    <Fact>
    Public Sub CitiesPageAndCountLeavingOutTheGivenState()
        ' Leaving out "I" keeps three of the four cities, so a page of two is full and the page
        ' from skip 2 holds the last one.
        Assert.Equal({"CIUDAD 903 DOS", "CIUDAD 903 UNO"}, Service.TmtCitiesFind(0, 2, 903, 0, 0, "ciudad 903", "I").Select(Function(c) c.CIT_NAME))
        Assert.Equal({"CIUDAD 903 CUATRO"}, Service.TmtCitiesFind(2, 2, 903, 0, 0, "ciudad 903", "I").Select(Function(c) c.CIT_NAME))
        Assert.Equal(3L, Service.TmtCitiesGetCountByFind(903, 0, 0, "ciudad 903", "I"))
        ' With no state to leave out, the inactive city 9033 counts too.
        Assert.Equal(4L, Service.TmtCitiesGetCountByFind(903, 0, 0, "", Nothing))
        Assert.Equal(1L, Service.TmtCitiesGetCountByFind(903, 9031, 9031, "", "I"))
        Dim city = Reports.TmtCitiesGetCitDeoCou(9034)
        ' The inactive department of city 9034 does not stop its name chain from resolving.
        Assert.Equal({"CIUDAD 903 CUATRO", "DEPTO B", "PAÍS 903"}, {city.CIT_NAME, city.DEP_NAME, city.COU_NAME})
        ' Id 0 is the lists' "all cities" entry, no city.
        Assert.Null(Reports.TmtCitiesGetCitDeoCou(0))
    End Sub

    <Fact>
    Public Sub CustomersFilterSortPageAndCount()
        ' An empty state keeps the inactive GAMA, and descending names put it first.
        Assert.Equal({"CLIENTE 903 GAMA", "CLIENTE 903 BETA"}, Service.TmtCustomersGetByFilter(0, 2, "CST_NAME Descending", "cliente 903", "", "", "").Select(Function(c) c.CST_NAME))
        Assert.Equal(3L, Service.TmtCustomersGetCountByFilter("cliente 903", "", "", ""))
        ' The contact text matches regardless of case, and state "A" drops the inactive customer
        ' sharing that contact.
        Assert.Equal({"CLIENTE 903 ALFA"}, Service.TmtCustomersGetByFilter(0, 50, "CST_UID Ascending", "cliente 903", "ana", "", "A").Select(Function(c) c.CST_NAME))
        ' The UID text "903-" matches all three customers; state "A" leaves two.
        Assert.Equal(2L, Service.TmtCustomersGetCountByFilter("cliente 903", "", "903-", "A"))
    End Sub

    <Fact>
    Public Sub OutboundTasksFilterAndEndTheRangeBeforeTheNextDay()
        ' Customer 9032 has task 9032 only.
        Assert.Equal({9032L}, Reports.VobOutboundTasksVo2ByFilter(903, 903, CustomerId:=9032).Select(Function(t) t.TSK_ID))
        Assert.Equal({9031L, 9032L}, Service.VobOutboundTasksVo3ByFilter(903, 903).Select(Function(t) t.TSK_ID))
        ' The screen sends the day after the last one; a task created at that midnight is out.
        Assert.Equal({9031L}, Service.VobOutboundTasksVo3ByFilter(903, 903, FilterDate:=True, DateBegin:=ReportRows.Day, DateEnd:=ReportRows.Day.AddDays(1)).Select(Function(t) t.TSK_ID))
        ' Purchase OC-2, process 32 and city 9032 each match task 9032.
        Assert.Equal({9032L}, Service.VobOutboundTasksVo3ByFilter(903, 903, Purchase:="OC-2", ProcessId:=32, CityId:=9032).Select(Function(t) t.TSK_ID))
    End Sub

    <Fact>
    Public Sub InsurancesIncludeOrExcludeTheEndDay()
        Dim day = ReportRows.Day
        ' This list keeps the end day: Day to Day plus one yields 200 and 300, while the 100 of
        ' the day before is out.
        Assert.Equal({200D, 300D}, Service.TinSummaryInsurancesGetList(903, 903, day, day.AddDays(1)).Select(Function(i) i.SMI_INVENTORY_VALUE))
        ' The SQL reading takes the day after the last one, bound as parameters.
        Dim byQuery As List(Of TIN_SUMMARY_INSURANCES) = Service.TinInsurancesGetList(903, 903, day, day.AddDays(1))
        ' The same arguments, but here the end is exclusive, so only 200 is left.
        Assert.Equal({200D}, byQuery.Select(Function(i) i.SMI_INVENTORY_VALUE))
    End Sub

    <Fact>
    Public Sub MovementsKeepTheFlaggedTypesWithinWholeDays()
        ' Dates go in as short date strings; the inbound and outbound flags choose the movement
        ' types.
        Dim ids = Function(start As String, [end] As String, inbound As Boolean, outbound As Boolean) _
            Service.VinLpnMaterialTransactionVo1GetList(903, 903, Nothing, Nothing, Nothing, start, [end], Nothing, Inbound:=inbound, Outbound:=outbound).Select(Function(m) m.MTR_ID)
        Dim day = ReportRows.Day.ToShortDateString
        ' No type flag gives nothing. On Day, inbound alone is 9031; both types add 9032, and the
        ' expected order puts 9032 at 10:00 before 9031 at 15:00.
        Assert.Empty(ids(day, day, False, False))
        Assert.Equal({9031L}, ids(day, day, True, False))
        Assert.Equal({9032L, 9031L}, ids(day, day, True, True))
        ' Empty date strings drop the date filter, bringing in 9033 from the next day.
        Assert.Equal({9031L, 9033L}, ids("", "", True, False))
        ' Every text filter here matches the outbound movement 9032.
        Assert.Equal({9032L}, Service.VinLpnMaterialTransactionVo1GetList(903, 903, "L1", "A-01", "AJ-", "", "", "AJ-1", Outbound:=True).Select(Function(m) m.MTR_ID))
    End Sub

    <Fact>
    Public Sub BookingsByOrderTrackingAndDates()
        ' The begin date is always Day; only the order id, the date flag and the end date vary.
        Dim ids = Function(order As Long?, filterDate As Boolean, dateEnd As Date?) _
            Reports.VinLpnBookingGetByFilter(903, 903, Nothing, Nothing, "OUB", Nothing, ReportRows.Day, dateEnd, order, Nothing, filterDate).Select(Function(b) b.LBK_ID)
        Assert.Equal({9031L, 9032L}, ids(Nothing, False, Nothing))
        ' Order id 2 keeps booking 9032.
        Assert.Equal({9032L}, ids(2, False, Nothing))
        ' With dates on, an end of Day plus one drops 9032, dated two days after Day.
        Assert.Equal({9031L}, ids(Nothing, True, ReportRows.Day.AddDays(1)))
        ' A missing end leaves the range open after Day, so both bookings stay.
        Assert.Equal({9031L, 9032L}, ids(Nothing, True, Nothing))
        ' Type "PRO" with reference "OLA" picks booking 9033.
        Assert.Equal({9033L}, Reports.VinLpnBookingGetByFilter(903, 903, "L2", "A-01", "PRO", "OLA", Nothing, Nothing, Nothing, Nothing).Select(Function(b) b.LBK_ID))
    End Sub

    <Fact>
    Public Sub OtherReportsReturnTheRowsOfTheirFilters()
        ' The complete-state flag keeps task 9031 (code CP) and not 9032 (code PE).
        Assert.Equal({"ANA"}, Service.TmtTaskUsersVo2GetList(903, 903, 1, CompleteState:=True).Select(Function(t) t.USR_NAME))
        ' Task type 2 picks task 9032 in VO3.
        Assert.Equal({"BETO"}, Service.TmtTaskUsersV03GetList(903, 903, AllState:=True, TaskTypeId:=2).Select(Function(t) t.USR_NAME))
        ' Packing slip 11 picks kardex row 9032; row 9031 has slip 0.
        Assert.Equal({9032L}, Reports.VinKardexVo1GetByFilter(903, PackingSlip:=11).Select(Function(k) k.KAR_ID))
        ' Carrier 9032 picks delivery 9032.
        Assert.Equal({9032L}, Reports.VobDeliveryOrdersVo1GetCList(903, 903, CarrierId:=9032).Select(Function(d) d.TPS_ID))
        ' A blank text is no filter: Oracle reads a bound '' as NULL.
        Dim kardex = Function(reason As String) Reports.VinKardexVo1GetByFilter(903, Reason:=reason).Select(Function(k) k.KAR_ID)
        Assert.Equal({9031L, 9032L}, kardex(""))
        Assert.Equal(kardex(Nothing), kardex(""))
        Dim deliveries = Function(order As String) Reports.VobDeliveryOrdersVo1GetCList(903, 903, Order:=order).Select(Function(d) d.TPS_ID)
        Assert.Equal({9031L, 9032L}, deliveries(""))
        Assert.Equal(deliveries(Nothing), deliveries(""))
        ' Day to Day keeps 9031; shipment 9032 is five days on.
        Assert.Equal({9031L}, Reports.VobIncompleteShipmentsVo1GetByFilter(903, 903, DateBegin:=ReportRows.Day, DateEnd:=ReportRows.Day).Select(Function(i) i.OOL_ID))
        ' Process 32 picks packing order 9032.
        Assert.Equal({9032L}, Service.TobPackingOrdersGetListVo2(903, 903, 32, 0, Nothing, Nothing, 0, Nothing, Nothing, "A-01").Select(Function(p) p.PCO_ID))
        ' The partial description "Az" is enough, together with SKU B-02.
        Assert.Equal({9032L}, Reports.VinOutboundOrderBkVo1GetByFilter(903, 903, Sku:="B-02", Description:="Az").Select(Function(o) o.OOL_ID))
        ' UOM 9031 plus a one-day window on Day keeps 9031; order 9032 is three days on.
        Assert.Equal({9031L}, Reports.VinOutboundOrderBkVo1GetByFilter(903, 903, UomId:=9031, FilterDate:=True, DateBegin:=ReportRows.Day, DateEnd:=ReportRows.Day).Select(Function(o) o.OOL_ID))
        ' Lines are kept to the processes of the owner and depot.
        Assert.Equal({"OLA 903"}, Reports.RPT_OUTBOUNDLINES_PROCESS_VO1GetByFilter(903, 903, "A-01", 0, "OLA", True, ReportRows.Day, ReportRows.Day).Select(Function(l) l.PRO_DESCRIPTION))
        ' The reason code "AJ+", used by kardex row 9031, is in the reasons list.
        Assert.Contains(Service.TinReasonsGetList, Function(r) r.REA_CODE = "AJ+")
    End Sub

    <Fact>
    Public Sub OwnersFoundByDepotUidAndName()
        ' Depot 903 is linked to owners 1 and 2 through its TMT_OWNER_DEPOTS rows.
        Assert.Equal({1L, 2L}, Reports.TmtOwnersFind(903).Select(Function(o) o.OWN_ID))
        Assert.Equal({2L}, Reports.TmtOwnersFind(903, "", "textiles", "").Select(Function(o) o.OWN_ID))
        ' Depot 0 sets no depot filter; the UID and state alone pick owner 1.
        Assert.Equal({1L}, Reports.TmtOwnersFind(0, "900123", Nothing, "A").Select(Function(o) o.OWN_ID))
    End Sub

    <Fact>
    Public Sub AFailedQueryReachesTheCaller()
        ' Withholding the table makes each call throw to the test rather than return an empty
        ' list.
        Db.Without("VIN_OUTBOUND_ORDERS_BK_VO1", Sub() Assert.ThrowsAny(Of Exception)(Function() Reports.VinOutboundOrderBkVo1GetByFilter(903, 903)))
        Db.Without("TMT_DEPARTMENTS", Sub() Assert.ThrowsAny(Of Exception)(Function() Service.TmtDepartmentsGetByCountry(903)))
    End Sub

End Class
