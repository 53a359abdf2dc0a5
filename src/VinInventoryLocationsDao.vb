''' <summary>
''' Stock by LPN and location over VIN_INVENTORY_LOCATIONS_VO1, always for one owner and depot.
''' </summary>
Public Class VinInventoryLocationsDao

    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' A Nothing or blank text, or a 0 number, drops that filter. Description and Location match any part of
    ''' the value; the other texts must match. PairOdd "P" keeps even rack columns and "I" odd ones.
    ''' RackPositionOwnerId and RackPositonItemId are the owner and item a rack position is kept
    ''' for.
    ''' </summary>
    Public Function GetList(OwnerId As Long, DepotId As Long, Sku As String, Sku2 As String, Description As String, Ean13 As String, SlotClassification As String, Lpn As String, Location As String, SectionId As Long, LaneId As Long, RackPositionCode As String, Column As Long, Height As Long, PairOdd As String, Depth As Long, State As String, RackPositionOwnerId As Long, RackPositonItemId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)
        Try
            ' A blank box sends "": no filter, as Nothing.
            If Sku = "" Then Sku = Nothing
            If Sku2 = "" Then Sku2 = Nothing
            If Description = "" Then Description = Nothing
            If Ean13 = "" Then Ean13 = Nothing
            If SlotClassification = "" Then SlotClassification = Nothing
            If Lpn = "" Then Lpn = Nothing
            If Location = "" Then Location = Nothing
            If RackPositionCode = "" Then RackPositionCode = Nothing
            If PairOdd = "" Then PairOdd = Nothing
            If State = "" Then State = Nothing
            Dim CurrentEntries = From l In Context.VIN_INVENTORY_LOCATIONS_VO1
                                 Where l.LPN_OWNER_ID = OwnerId And l.LPN_DEPOT_ID = DepotId And
                                 (l.MAI_SKU = Sku Or Sku Is Nothing) And
                                 (l.MAI_SKU2 = Sku2 Or Sku2 Is Nothing) And
                                 (l.MAI_DESCRIPTION.Contains(Description) Or Description Is Nothing) And
                                 (l.MAI_EAN13 = Ean13 Or Ean13 Is Nothing) And
                                 (l.MAI_SLOTTING_CLASSIFICATION = SlotClassification Or SlotClassification Is Nothing) And
                                 (l.LPN_CODE = Lpn Or Lpn Is Nothing) And
                                 (l.LPN_LOCATION.Contains(Location) Or Location Is Nothing) And
                                 (l.SEC_ID = SectionId Or SectionId = 0) And (l.LAN_ID = LaneId Or LaneId = 0) And
                                 (l.RCP_CODE = RackPositionCode Or RackPositionCode Is Nothing) And
                                 (l.RCP_COLUMN = Column Or Column = 0) And (l.RCP_HEIGHT = Height Or Height = 0) And (l.RCP_DEPTH = Depth Or Depth = 0) And
                                 (PairOdd Is Nothing Or (PairOdd = "P" And l.RCP_COLUMN Mod 2 = 0) Or (PairOdd = "I" And l.RCP_COLUMN Mod 2 = 1)) And
                                 (l.RCP_STATE = State Or State Is Nothing) And
                                 (l.RCP_OWNER_ID = RackPositionOwnerId Or RackPositionOwnerId = 0) And
                                 (l.RCP_ITEM_ID = RackPositonItemId Or RackPositonItemId = 0)
                                 Order By l.MAI_SKU, l.LPN_CODE
                                 Select l
            Return CurrentEntries.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Every LPN location of one item, by LPN.
    ''' </summary>
    Public Function GetListById(OwnerId As Long, DepotId As Long, MaiId As Long) As List(Of VIN_INVENTORY_LOCATIONS_VO1)
        Try
            Return (From l In Context.VIN_INVENTORY_LOCATIONS_VO1
                    Where l.LPN_OWNER_ID = OwnerId And l.LPN_DEPOT_ID = DepotId And l.MAI_ID = MaiId
                    Order By l.LPN_CODE
                    Select l).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
