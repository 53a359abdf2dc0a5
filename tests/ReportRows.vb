''' <summary>
''' Rows made for the ServiceReports tests: owner and depot 903 hold only these. Written once a run.
''' </summary>
Public Module ReportRows

    ''' <summary>
    ''' Every dated row below is Day or an offset from it, and the tests build their date windows
    ''' from the same field, so moving it shifts rows and filters together.
    ''' </summary>
    Public ReadOnly Day As Date = New Date(2026, 3, 10)
    ''' <summary>
    ''' Set only after the last table has its rows, so a call that throws part way leaves it False
    ''' and the next Ensure repeats every step from the start.
    ''' </summary>
    Private Done As Boolean

    ''' <summary>
    ''' Both test classes call this from their constructors, and xUnit builds a new instance for
    ''' each test, so it is reached many times per run; only the first call does the work.
    ''' </summary>
    Public Sub Ensure()
        If Done Then Return
        ' Type 9031 is kept and 9032 is marked deleted with "S", so the type list for owner 903 is
        ' expected to offer 9031 alone.
        Db.Rows("TMT_ITEM_TYPES", "ITT_ID, ITT_CODE, ITT_DESCRIPTION, ITT_OWNER_ID, ITT_CREATED_ON, ITT_MODIFIED_ON, ITT_VERSION, ITT_DELETED, ITT_STATE",
                {9031, "T1", "TIPO UNO", 903, Day, Day, 1, "N", "A"}, {9032, "T2", "TIPO BORRADO", 903, Day, Day, 1, "S", "A"})
        ' Two items carry "Arroz" in the description and two share type 9031, which gives the
        ' expected counts of two; C-03 has no EAN13 and points at type 9033, which has no row in
        ' TMT_ITEM_TYPES.
        Db.Rows("VMT_ITEMS_VO1", "MAI_ID, MAI_OWNER_ID, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, MAI_EAN13, MAI_ITEMTYPE_ID, ITT_DESCRIPTION, MAI_PRICE, MAI_DELETED, MAI_STATE",
                {9031, 903, "A-01", "X1", "Arroz blanco", "7700000009031", 9031, "TIPO UNO", 2D, "N", "A"}, {9032, 903, "B-02", "X2", "Azúcar", "7700000009032", 9031, "TIPO UNO", 0D, "N", "A"},
                {9033, 903, "C-03", "X3", "Arroz integral", Nothing, 9033, "OTRO", 0D, "N", "A"})
        ' Row 9034 repeats A-01 in depot 904, so depot 903 holds one A-01 row; A-01 and C-03 share
        ' slotting class "A".
        Db.Rows("VIN_INVENTORY_ITEMS_VO1", "MAI_ID, LPN_OWNER_ID, LPN_DEPOT_ID, MAI_SKU, MAI_SKU2, MAI_DESCRIPTION, MAI_SLOTTING_CLASSIFICATION, LPI_QTY, LPI_QTY_BOOKING, LPI_QTY_AVAILABLE",
                {9031, 903, 903, "A-01", "X1", "Arroz blanco", "A", 10, 2, 8}, {9032, 903, 903, "B-02", "X2", "Azúcar", "B", 5, 0, 5},
                {9033, 903, 903, "C-03", "X3", "Arroz integral", "A", 7, 0, 7}, {9034, 903, 904, "A-01", "X1", "Arroz blanco", "A", 1, 0, 1})
        ' A-01 sits in L1 (4) and L2 (6), 10 in all. L1 is column 1, state DO, rack owner 2; L2 is
        ' column 2, state RE, lane 9032. L3 has no rack, section or lane, so only the text
        ' "MUELLE" or B-02's EAN13 reaches it.
        Db.Rows("VIN_INVENTORY_LOCATIONS_VO1", "LPI_ID, LPN_OWNER_ID, LPN_DEPOT_ID, MAI_ID, MAI_SKU, MAI_DESCRIPTION, MAI_EAN13, LPN_CODE, LPN_LOCATION, SEC_ID, LAN_ID, RCP_CODE, RCP_COLUMN, RCP_HEIGHT, RCP_DEPTH, RCP_STATE, RCP_OWNER_ID, RCP_ITEM_ID, LPI_QTY, LPI_QTY_BOOKING, LPI_QTY_LPN_BOOKING, LPI_QTY_ITEM_BOOKING, LPI_QTY_AVAILABLE",
                {9031, 903, 903, 9031, "A-01", "Arroz blanco", "7700000009031", "L1", "R1-1-1", 9031, 9031, "R1-1-1", 1, 1, 1, "DO", 2, 3, 4, 0, 0, 0, 4},
                {9032, 903, 903, 9031, "A-01", "Arroz blanco", "7700000009031", "L2", "R1-2-1", 9031, 9032, "R1-2-1", 2, 1, 1, "RE", 0, 0, 6, 0, 0, 0, 6},
                {9033, 903, 903, 9032, "B-02", "Azúcar", "7700000009032", "L3", "MUELLE", 0, 0, Nothing, 0, 0, 0, Nothing, 0, 0, 5, 0, 0, 0, 5})
        ' States DO, RE, DL, DL give totals 1, 1 and 2; R2-3-1 alone is in section 9032. Owner 2
        ' holds R1-1-1 and R1-4-2, and columns 2 and 4 are the even ones.
        Db.Rows("VLY_RACK_POSITIONS_VO2", "RCP_ID, RCP_DEPOT_ID, RCP_OWNER_ID, RCP_ITEM_ID, SEC_ID, LAN_ID, RCP_CODE, RCP_COLUMN, RCP_HEIGHT, RCP_DEPTH, RCP_STATE, RLS_NAME, QTY_LPNS, LPNS, QTY_SKUS, SKUS, QTY_LPNITEM",
                {9031, 903, 2, 3, 9031, 9031, "R1-1-1", 1, 1, 1, "DO", "OCUPADA", 1, "L1", 1, "A-01", 4},
                {9032, 903, 0, 0, 9031, 9032, "R1-2-1", 2, 1, 1, "RE", "RESERVADA", 1, "L2", 1, "A-01", 6},
                {9033, 903, 0, 0, 9032, 9033, "R2-3-1", 3, 1, 1, "DL", "LIBRE", 0, Nothing, 0, Nothing, 0},
                {9034, 903, 2, 0, 9031, 9031, "R1-4-2", 4, 2, 1, "DL", "LIBRE", 0, Nothing, 0, Nothing, 0})
        Db.Rows("TLY_SECTIONS", "SEC_ID, SEC_DEPOT_ID, SEC_DESCRIPTION, SEC_STATE", {9031, 903, "SECCIÓN 1", "A"}, {9032, 903, "SECCIÓN 2", "A"})
        Db.Rows("TLY_LANES", "LAN_ID, LAN_SECTION_ID, LAN_CODE, LAN_DESCRIPTION, LAN_STATE", {9031, 9031, "R1", "PASILLO 1", "A"}, {9032, 9031, "R2", "PASILLO 2", "A"})
        Db.Rows("TMT_COUNTRIES", "COU_ID, COU_NAME, COU_STATE", {903, "PAÍS 903", "A"})
        Db.Rows("TMT_DEPARTMENTS", "DEP_ID, DEP_COUNTRY_ID, DEP_NAME, DEP_STATE", {9031, 903, "DEPTO A", "A"}, {9032, 903, "DEPTO B", "I"})
        ' City 9033 is inactive and 9034 belongs to the inactive department 9032; leaving out "I"
        ' cities keeps three of the four.
        Db.Rows("TMT_CITIES", "CIT_ID, CIT_DEPARTMENT_ID, CIT_NAME, CIT_STATE",
                {9031, 9031, "CIUDAD 903 UNO", "A"}, {9032, 9031, "CIUDAD 903 DOS", "A"}, {9033, 9031, "CIUDAD 903 TRES", "I"}, {9034, 9032, "CIUDAD 903 CUATRO", "A"})
        ' Customer 9033 is inactive and shares its contact with 9031, so contact plus state "A"
        ' narrows to one row.
        Db.Rows("VMT_CUSTOMERS_VO1", "CST_ID, CST_UID, CST_NAME, CST_CONTACT, CST_STATE, COUNT_STORES",
                {9031, "903-1", "CLIENTE 903 ALFA", "ANA", "A", 1}, {9032, "903-2", "CLIENTE 903 BETA", "BETO", "A", 2}, {9033, "903-3", "CLIENTE 903 GAMA", "ANA", "I", 3})
        ' One value per day around Day: 100 the day before, 200 on Day, 300 the day after, so
        ' tests can tell an inclusive end day from an exclusive one.
        Db.Rows("TIN_SUMMARY_INSURANCES", "SMI_ID, SMI_OWNER_ID, SMI_DEPOT_ID, SMI_DATE, SMI_INVENTORY_VALUE, SMI_RATE, SMI_INSURANCE_VALUE",
                {9031, 903, 903, Day.AddDays(-1), 100, 0.01D, 1}, {9032, 903, 903, Day, 200, 0.01D, 2}, {9033, 903, 903, Day.AddDays(1), 300, 0.01D, 3})
        ' Task 9031 is created at 23:00 on Day and 9032 exactly at the next midnight, the boundary
        ' the date tests probe.
        Db.Rows("VOB_OUTBOUND_TASKS_VO3", "TSK_ID, OBO_ID, TSK_OWNER_ID, TSK_DEPOT_ID, PRO_ID, OBO_ORDER, OBO_PURCHASE_ORDER, TPS_ID, CST_ID, CIT_ID, PCO_CREATED_ON, TSK_CASES, TSK_QTY",
                {9031, 1, 903, 903, 31, "P1", "OC-1", 11, 9031, 9031, Day.AddHours(23), 1, 10}, {9032, 2, 903, 903, 32, "P2", "OC-2", 12, 9032, 9032, Day.AddDays(1), 2, 20})
        Db.Rows("VOB_OUTBOUND_TASKS_VO2", "TSK_ID, OBO_ID, TSK_OWNER_ID, TSK_DEPOT_ID, OBO_ORDER, OBO_PURCHASE_ORDER, TPS_ID, CST_ID, CIT_ID, TSK_CASES, TSK_QTY",
                {9031, 1, 903, 903, "P1", "OC-1", 11, 9031, 9031, 1, 10}, {9032, 2, 903, 903, "P2", "OC-2", 12, 9032, 9032, 2, 20})
        Db.Rows("TMT_OWNER_DEPOTS", "ODP_ID, ODP_OWNER_ID, ODP_DEPOT_ID, ODP_STATE", {9031, 1, 903, "A"}, {9032, 2, 903, "A"})
        ' On Day the outbound 9032 at 10:00 precedes the inbound 9031 at 15:00; 9033 falls on the
        ' next day.
        Db.Rows("VIN_LPN_MATERIAL_TRANSACT_VO2", "MTR_ID, MTR_OWNER_ID, MTR_DEPOT_ID, LPN_CODE, MAI_SKU, MTR_REASON, MTR_DOCUMENT, MTR_TYPE, MTR_QTY, MTR_DATE",
                {9031, 903, 903, "L1", "A-01", Nothing, "REC-1", "IN", 5, Day.AddHours(15)}, {9032, 903, 903, "L1", "A-01", "AJ-", "AJ-1", "OU", -1, Day.AddHours(10)},
                {9033, 903, 903, "L2", "A-01", Nothing, "REC-2", "IN", 6, Day.AddDays(1)})
        ' Booking 9032 is dated two days after Day, so an end of Day plus one drops it; 9033 is
        ' the only "PRO" booking.
        Db.Rows("VIN_LPN_BOOKINGS_VO3", "LBK_ID, LBK_OWNER_ID, LBK_DEPOT_ID, LPN_CODE, MAI_SKU, LBK_TYPE_REFERENCE, LBK_REFERENCE, OBO_ID, TRACKING_NUMBER, LBK_CREATED_ON, LBK_QTY",
                {9031, 903, 903, "L1", "A-01", "OUB", "P1", 1, "G-1", Day, 1}, {9032, 903, 903, "L2", "A-01", "OUB", "P2", 2, Nothing, Day.AddDays(2), 1},
                {9033, 903, 903, "L2", "A-01", "PRO", "OLA", Nothing, Nothing, Day, 1})
        Db.Rows("VMT_TASKS_USERS_VO2", "TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TTT_ID, TST_CODE, USR_NAME, TSK_CREATED_ON", {9031, 903, 903, 1, "CP", "ANA", Day}, {9032, 903, 903, 1, "PE", "BETO", Day})
        Db.Rows("VMT_TASKS_USERS_VO3", "TSK_ID, TSK_OWNER_ID, TSK_DEPOT_ID, TTT_ID, TST_CODE, USR_NAME, TSK_CREATED_ON", {9031, 903, 903, 1, "CP", "ANA", Day}, {9032, 903, 903, 2, "AC", "BETO", Day})
        Db.Rows("VIN_KARDEX_VO1", "KAR_ID, KAR_OWNER_ID, MAI_SKU, MAI_DESCRIPTION, KAR_ORDER_ID, KAR_REASON, KAR_PACKING_SLIP_ID, KAR_DATE, KAR_QTY",
                {9031, 903, "A-01", "Arroz blanco", 1, "AJ+", 0, Day, 5}, {9032, 903, "B-02", "Azúcar", 2, Nothing, 11, Day, 3})
        Db.Rows("VOB_DELIVERY_ORDERS_VO1", "TPS_ID, OBO_ID, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ORDER, CRR_ID, TPS_DATE", {9031, 1, 903, 903, "P1", 9031, Day}, {9032, 2, 903, 903, "P2", 9032, Day})
        Db.Rows("VOB_INCOMPLETE_SHIPMENTS_VO1", "OOL_ID, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ID, OBO_ORDER, MAI_SKU, TPS_DATE, OOL_QTY, OOL_QTY_DELIVERY",
                {9031, 903, 903, 1, "P1", "A-01", Day, 10, 4}, {9032, 903, 903, 2, "P2", "B-02", Day.AddDays(5), 10, 4})
        Db.Rows("VOB_PACKING_ORDERS_VO2", "PCO_ID, PRO_OWNER_ID, PRO_DEPOT_ID, PRO_ROOT_ID, OBO_ID, OBO_ORDER, TSK_ID, LPN_SRC, LPN_DST, MAI_SKU, PCO_QTY",
                {9031, 903, 903, 31, 1, "P1", 9031, "L1", "C1", "A-01", 2}, {9032, 903, 903, 32, 2, "P2", 9032, "L2", "C2", "A-01", 2})
        Db.Rows("VIN_OUTBOUND_ORDERS_BK_VO1", "OOL_ID, OBO_OWNER_ID, OBO_DEPOT_ID, OBO_ID, UOM_ID, MAI_SKU, MAI_DESCRIPTION, OBO_CREATED_ON, OOL_QTY, OOL_QTY_BOOKED",
                {9031, 903, 903, 1, 9031, "A-01", "Arroz blanco", Day, 10, 10}, {9032, 903, 903, 2, 9031, "B-02", "Azúcar", Day.AddDays(3), 5, 0})
        ' Process 9032 belongs to owner 904, so its line in RPT_OUTBOUNDLINES_PROCESS_VO1 is
        ' expected to be left out for owner 903.
        Db.Rows("VOB_PICKING_PROCESS_VO2", "PRO_ID, PRO_OWNER_ID, PRO_DEPOT_ID, PRO_DESCRIPTION, PRO_CREATED_ON", {9031, 903, 903, "OLA 903", Day}, {9032, 904, 903, "OLA 904", Day})
        Db.Rows("RPT_OUTBOUNDLINES_PROCESS_VO1", "PRO_ID, MAI_ID, MAI_SKU, PRO_DESCRIPTION, OOL_QTY", {9031, 9031, "A-01", "OLA 903", 10}, {9032, 9031, "A-01", "OLA 904", 10})
        Db.Rows("TIN_UOMS", "UOM_ID, UOM_OWNER_ID, UOM_DESCRIPTION, UOM_STATE", {9031, 903, "UNIDAD 903", "A"}, {9032, 903, "CAJA 903", "I"})
        Db.Rows("TMT_CARRIERS", "CRR_ID, CRR_OWNER_ID, CRR_NAME, CRR_STATE", {9031, 903, "TRANSPORTE 903", "A"})
        Done = True
    End Sub

End Module
