' Reports per-LPN-item inventory for one owner and depot as of a process date, by building an
' Oracle query as text and running it through the reports context, which maps each row to a VO1
' object. A common table expression sums tracking quantities for each non-deleted LPN item up to
' that date. The outer query adds LPN, state, item, unit, price and location data, and keeps only
' items whose summed quantity is positive. The constructor must receive the context before
' GetListVO1 is called.
Imports System.Linq.Expressions

Public Class VinLpnInventoryDao

    ''' <summary>
    ''' Reports context supplied by the caller; GetListVO1 runs its raw SQL through this object's
    ''' Database.
    ''' </summary>
    Private Context As ContextReports

    Public Sub New(ByVal Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' Returns one row per LPN item. LPI_QTY_PR is the summed tracked quantity, and LPI_QTY_SC
    ''' divides it by MAI_PACKAGING, so 24 units with packaging 6 gives 4. A null price becomes 0
    ''' for both unit and total price. LPI_DAYS counts whole days since the item's creation.
    ''' Location text depends on LPN_LOCATION_TYPE: 'M' gives the platform description and 'Z' the
    ''' traffic area description. 'U' gives lane-column-height, with depth appended when it is not
    ''' 1, so lane A, column 3, height 2, depth 2 reads "A-3-2-2". Any other type gives null.
    ''' </summary>
    Public Function GetListVO1(ByVal OwnerId As Long, ByVal DepotId As Long, ByVal ProcessDate As DateTime) As List(Of VIN_LPN_INVENTORY_CONTENT_VO1)
        Try
            ' TRUNC on both sides ignores time of day, so every tracking row dated on or before
            ' the process date counts toward the sum.
            Dim SQL As String =
            "WITH LPNITEMS AS ( " & vbLf &
            "SELECT TIN_LPNITEMS.LPI_ID, " & vbLf &
            "       TIN_LPNITEMS.LPI_UOM_ID, " & vbLf &
            "     SUM (TIN_TRACKING_LPNS.TRL_QTY) AS LPI_QTY " & vbLf &
            "FROM TIN_TRACKING_LPNS " & vbLf &
            "  INNER JOIN TIN_LPNS ON TIN_TRACKING_LPNS.TRL_LPN_ID = TIN_LPNS.LPN_ID " & vbLf &
            "  INNER JOIN TIN_LPNITEMS ON TIN_TRACKING_LPNS.TRL_LPNITEM_ID = TIN_LPNITEMS.LPI_ID " & vbLf &
            "WHERE TIN_TRACKING_LPNS.TRL_OWNER_ID = :OWNER_ID AND TIN_TRACKING_LPNS.TRL_DEPOT_ID = :DEPOT_ID " & vbLf &
            "AND TRUNC (TIN_TRACKING_LPNS.TRL_DATE_TRACKING) <= TRUNC(TO_DATE(':PROCESS_DATE','DD/MM/YYYY')) AND TIN_LPNITEMS.LPI_DELETED = 'N' " & vbLf &
            "GROUP BY   TIN_LPNITEMS.LPI_ID, TIN_LPNITEMS.LPI_UOM_ID " & vbLf &
            ") " & vbLf &
            "SELECT TIN_LPNITEMS.LPI_ID, " & vbLf &
            "       TIN_LPNS.LPN_OWNER_ID, " & vbLf &
            "       TIN_LPNS.LPN_DEPOT_ID, " & vbLf &
            "       TIN_LPNS.LPN_CODE, " & vbLf &
            "       TMT_LPNS_STATES.LPS_DESCRIPTION, " & vbLf &
            "       TMT_ITEMS.MAI_SKU, " & vbLf &
            "       TMT_ITEMS.MAI_DESCRIPTION, " & vbLf &
            "       TIN_LPNITEMS.LPI_LOT, " & vbLf &
            "       TIN_LPNITEMS.LPI_SERIAL, " & vbLf &
            "       CASE TIN_LPNS.LPN_LOCATION_TYPE " & vbLf &
            "           WHEN 'M' THEN SRC_PLATFORMS.PTF_DESCRIPTION " & vbLf &
            "           WHEN 'Z' THEN SRC_TRAFFIC_AREAS.TRA_DESCRIPTION " & vbLf &
            "           WHEN 'U' THEN " & vbLf &
            "              CASE " & vbLf &
            "                 WHEN SRC_RACK_POSITIONS.RCP_DEPTH = 1 THEN SRC_LANES.LAN_CODE || '-' || SRC_RACK_POSITIONS.RCP_COLUMN || '-' || SRC_RACK_POSITIONS.RCP_HEIGHT " & vbLf &
            "                 ELSE SRC_LANES.LAN_CODE || '-' || SRC_RACK_POSITIONS.RCP_COLUMN || '-' || SRC_RACK_POSITIONS.RCP_HEIGHT || '-' || SRC_RACK_POSITIONS.RCP_DEPTH " & vbLf &
            "              END " & vbLf &
            "           ELSE " & vbLf &
            "              NULL " & vbLf &
            "        END AS LPN_LOCATION, " & vbLf &
            "        TMT_ITEMS.MAI_PACKAGING, " & vbLf &
            "        LPNITEMS.LPI_QTY AS LPI_QTY_PR, " & vbLf &
            "        TIN_UOMS_PR.UOM_DESCRIPTION AS UOM_PR, " & vbLf &
            "        LPNITEMS.LPI_QTY / TMT_ITEMS.MAI_PACKAGING AS LPI_QTY_SC, " & vbLf &
            "        TIN_UOMS_SC.UOM_DESCRIPTION AS UOM_SC, " & vbLf &
            "        TIN_LPNITEMS.LPI_CREATED_ON, " & vbLf &
            "        DECODE (TMT_ITEMS.MAI_PRICE, NULL, 0, TMT_ITEMS.MAI_PRICE) AS MAI_UNIT_PRICE, " & vbLf &
            "        DECODE (TMT_ITEMS.MAI_PRICE, NULL, 0, LPNITEMS.LPI_QTY * TMT_ITEMS.MAI_PRICE) AS MAI_TOTAL_PRICE, " & vbLf &
            "        TRUNC (CURRENT_DATE) - TRUNC (TIN_LPNITEMS.LPI_CREATED_ON) AS LPI_DAYS " & vbLf &
            "FROM LPNITEMS " & vbLf &
            "  INNER JOIN TIN_LPNITEMS ON LPNITEMS.LPI_ID = TIN_LPNITEMS.LPI_ID " & vbLf &
            "  INNER JOIN TIN_LPNS ON TIN_LPNITEMS.LPI_LPN_ID = TIN_LPNS.LPN_ID " & vbLf &
            "  INNER JOIN TMT_LPNS_STATES ON TIN_LPNS.LPN_STATE = TMT_LPNS_STATES.LPS_CODE " & vbLf &
            "  INNER JOIN TMT_ITEMS ON TIN_LPNITEMS.LPI_ITEM_ID = TMT_ITEMS.MAI_ID " & vbLf &
            "  INNER JOIN TIN_UOMS TIN_UOMS_PR ON LPNITEMS.LPI_UOM_ID = TIN_UOMS_PR.UOM_ID " & vbLf &
            "  LEFT JOIN TIN_UOMS TIN_UOMS_SC ON TMT_ITEMS.MAI_UOM_SC_ID = TIN_UOMS_SC.UOM_ID " & vbLf &
            "  LEFT JOIN TLY_PLATFORMS SRC_PLATFORMS ON (TIN_LPNS.LPN_LOCATION_TYPE = 'M' AND TIN_LPNS.LPN_LOCATION_ID = SRC_PLATFORMS.PTF_ID) " & vbLf &
            "  LEFT JOIN TLY_TRAFFIC_AREAS SRC_TRAFFIC_AREAS ON (TIN_LPNS.LPN_LOCATION_TYPE = 'Z' AND TIN_LPNS.LPN_LOCATION_ID = SRC_TRAFFIC_AREAS.TRA_ID) " & vbLf &
            "  LEFT JOIN TLY_RACK_POSITIONS SRC_RACK_POSITIONS ON (TIN_LPNS.LPN_LOCATION_TYPE = 'U' AND TIN_LPNS.LPN_LOCATION_ID = SRC_RACK_POSITIONS.RCP_ID) " & vbLf &
            "  LEFT JOIN TLY_LANES SRC_LANES ON SRC_RACK_POSITIONS.RCP_LANE_ID = SRC_LANES.LAN_ID " & vbLf &
            "WHERE   LPNITEMS.LPI_QTY > 0 "

            ' The placeholders are replaced as plain text, so the numeric ids become part of the
            ' SQL string.
            SQL = SQL.Replace(":OWNER_ID", OwnerId)
            SQL = SQL.Replace(":DEPOT_ID", DepotId)
            ' ':PROCESS_DATE' sits inside quotes in the SQL, so the formatted date becomes a
            ' string literal for TO_DATE. The "dd/MM/yyyy" format must match the 'DD/MM/YYYY'
            ' mask.
            SQL = SQL.Replace(":PROCESS_DATE", ProcessDate.ToString("dd/MM/yyyy"))
            ' Columns are mapped to VO1 properties by name. ToList runs the query at once, so
            ' results are complete before returning.
            Return Context.Database.SqlQuery(Of VIN_LPN_INVENTORY_CONTENT_VO1)(SQL).ToList()
        Catch ex As Exception
            ' Any failure from building or executing the query reaches the caller.
            Throw ex
        End Try
    End Function

End Class
