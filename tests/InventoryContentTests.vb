''' <summary>
''' The SQL of VinLpnInventoryDao and VobPackingOrdersDao on the stand-in, through
''' ServiceReports as the program calls it. Owner and depot 902 hold only these rows.
''' </summary>
Public Class InventoryContentTests

    ''' <summary>
    ''' Each test gets its own instance, so every test uses a fresh ServiceReports.
    ''' </summary>
    Private ReadOnly Service As IServiceReports = New ServiceReports
    ''' <summary>
    ''' Created is three days before the first of the current month, at 15:00. It always falls in
    ''' the previous month, and its time of day is not midnight.
    ''' </summary>
    Private ReadOnly Created As Date = New Date(Date.Today.Year, Date.Today.Month, 1).AddDays(-3).AddHours(15)

    Public Sub New()
        Db.Rows("TLY_LANES", "LAN_ID, LAN_SECTION_ID, LAN_CODE, LAN_DESCRIPTION, LAN_STATE", {902, 902, "Z9", "PASILLO Z9", "A"})
        Db.Rows("TLY_RACK_POSITIONS", "RCP_ID, RCP_LANE_ID, RCP_COLUMN, RCP_HEIGHT, RCP_DEPTH",
                {9021, 902, 3, 2, 1}, {9022, 902, 4, 1, 2})
        ' With packaging 6 and price 2.5, 24 units give a secondary quantity of 24 / 6 = 4 and a
        ' total price of 24 × 2.5 = 60. SKU-N has no price, so it expects zeros.
        Db.Rows("TMT_ITEMS", "MAI_ID, MAI_OWNER_ID, MAI_SKU, MAI_DESCRIPTION, MAI_PACKAGING, MAI_UOM_SC_ID, MAI_PRICE",
                {9021, 902, "SKU-P", "CON PRECIO", 6, 2, 2.5D}, {9022, 902, "SKU-N", "SIN PRECIO", 6, Nothing, Nothing})
        Db.Rows("TIN_LPNS", "LPN_ID, LPN_OWNER_ID, LPN_DEPOT_ID, LPN_CODE, LPN_STATE, LPN_LOCATION_TYPE, LPN_LOCATION_ID",
                {9021, 902, 902, "LPN-D1", "AL", "U", 9021}, {9022, 902, 902, "LPN-D2", "AL", "U", 9022})
        Db.Rows("TIN_LPNITEMS", "LPI_ID, LPI_LPN_ID, LPI_ITEM_ID, LPI_UOM_ID, LPI_LOT, LPI_CREATED_ON, LPI_DELETED",
                {9021, 9021, 9021, 1, "L1", Created, "N"}, {9022, 9022, 9022, 1, "L2", Created, "N"})
        ' LPN-D2 is emptied after the process date, so on that date it still holds 24.
        Db.Rows("TIN_TRACKING_LPNS", "TRL_ID, TRL_LPN_ID, TRL_LPNITEM_ID, TRL_OWNER_ID, TRL_DEPOT_ID, TRL_DATE_TRACKING, TRL_QTY",
                {9021, 9021, 9021, 902, 902, Created, 24}, {9022, 9022, 9022, 902, 902, Created, 24},
                {9023, 9022, 9022, 902, 902, Date.Today.AddHours(9), -24})
        ' Counting distinct LPN_CODE over rows not deleted gives CJ-A, CJ-B and CJ-C, which is 3;
        ' CJ-D is excluded by CSE_DELETED "S". CJ-B's closing date lies 40 days before Created,
        ' which separates it in the date-range test.
        Db.Rows("VOB_PACKING_VO1", "CSE_ID, CSE_DELETED, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ID, OBO_ORDER, OBO_PURCHASE_ORDER, OBO_INTERFACE_DATE, LPN_CODE, MAI_SKU, TPS_ID, LPN_CLOSING_DATE",
                {9021, "N", 902, 902, 1, "PED-1", "OC-1", Created, "CJ-A", "SKU-P", 1, Created},
                {9022, "N", 902, 902, 1, "PED-1", "OC-1", Created, "CJ-A", "SKU-N", 1, Created},
                {9023, "N", 902, 902, 1, "PED-1", "OC-1", Created, "CJ-B", "SKU-P", 1, Created.AddDays(-40)},
                {9024, "N", 902, 902, 2, "PED-2", "OC-2", Created, "CJ-C", "SKU-P", 2, Created},
                {9025, "S", 902, 902, 2, "PED-2", "OC-2", Created, "CJ-D", "SKU-P", 2, Created})
    End Sub

    <Fact>
    Public Sub LpnContentGivesLocationSecondaryQuantityPriceAndAge()
        ' Yesterday as process date excludes the −24 movement dated today, so both LPNs hold 24.
        Dim rows = Service.VinLpnContentInventoryGetListVO1(902, 902, Date.Today.AddDays(-1))
        Dim priced = rows.Single(Function(r) r.LPN_CODE = "LPN-D1")
        Dim unpriced = rows.Single(Function(r) r.LPN_CODE = "LPN-D2")
        Assert.Equal("Z9-3-2", priced.LPN_LOCATION)
        Assert.Equal("Z9-4-1-2", unpriced.LPN_LOCATION)
        Assert.Equal(4D, priced.LPI_QTY_SC.Value)
        Assert.Equal(60D, priced.MAI_TOTAL_PRICE)
        Assert.Equal(0D, unpriced.MAI_TOTAL_PRICE)
        Assert.Equal(0D, unpriced.MAI_UNIT_PRICE)
        ' Created before the first of this month: a day count, not a difference of YYYYMMDD numbers.
        Assert.Equal(CLng((Date.Today - Created.Date).TotalDays), priced.LPI_DAYS)
    End Sub

    <Fact>
    Public Sub LpnContentCountsOnlyMovementsUpToTheProcessDate()
        ' With today as process date, LPN-D2 sums to 24 − 24 = 0 and drops out.
        Assert.Equal({"LPN-D1"}, Service.VinLpnContentInventoryGetListVO1(902, 902, Date.Today).Select(Function(r) r.LPN_CODE).ToArray)
    End Sub

    <Fact>
    Public Sub TotalCasesCountsDistinctContainersWithATextFilter()
        Assert.Equal(3L, Service.TobPackingGetTotalCasesVo1(902, 902))
        Assert.Equal(2L, Service.TobPackingGetTotalCasesVo1(902, 902, OutboundOrder:="PED-1"))
        ' A blank box is no filter.
        Assert.Equal(3L, Service.TobPackingGetTotalCasesVo1(902, 902, OutboundOrder:="", Sku:=""))
        ' SKU-P with OC-1 matches rows 9021 (CJ-A) and 9023 (CJ-B), giving 2.
        Assert.Equal(2L, Service.TobPackingGetTotalCasesVo1(902, 902, Sku:="SKU-P", PurchaseOrder:="OC-1"))
    End Sub

    <Fact>
    Public Sub TotalCasesKeepsWholeDaysOfTheClosingDateRange()
        Dim day = Created.Date
        ' Created's date as both begin and end still matches closings at 15:00, so the whole end
        ' day is kept. CJ-A and CJ-C match, giving 2.
        Assert.Equal(2L, Service.TobPackingGetTotalCasesVo1(902, 902, FilterDate:=True, DateCloseBegin:=day, DateCloseEnd:=day))
        ' From 41 days before to one day before takes only CJ-B, closed 40 days before.
        Assert.Equal(1L, Service.TobPackingGetTotalCasesVo1(902, 902, FilterDate:=True, DateCloseBegin:=day.AddDays(-41), DateCloseEnd:=day.AddDays(-1)))
        Assert.Equal(3L, Service.TobPackingGetTotalCasesVo1(902, 902, FilterDateInterace:=True, BeginInterfaceDate:=day, EndInterfaceDate:=day))
        ' A month-first culture takes the same days.
        Dim culture = Threading.Thread.CurrentThread.CurrentCulture
        ' Under en-US the same dates must give the same counts.
        Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
        Try
            Assert.Equal(2L, Service.TobPackingGetTotalCasesVo1(902, 902, FilterDate:=True, DateCloseBegin:=day, DateCloseEnd:=day))
            Assert.Equal(3L, Service.TobPackingGetTotalCasesVo1(902, 902, FilterDateInterace:=True, BeginInterfaceDate:=day, EndInterfaceDate:=day))
        Finally
            ' The culture is restored even if an assertion fails, so it does not leak into other
            ' tests on the thread.
            Threading.Thread.CurrentThread.CurrentCulture = culture
        End Try
    End Sub

End Class
