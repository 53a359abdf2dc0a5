''' <summary>
''' Queries VIN_INVENTORY_ITEMS_VO1 rows for one owner and depot, with optional filters on SKU,
''' second SKU, description text and slotting classification. GetList returns the rows, paged when
''' Take is nonzero, and CountGetList returns how many rows the same filters match, for use
''' alongside a paged GetList call. The two methods repeat the same query, so a filter changed in
''' one must be changed in the other or the count and the pages will disagree.
''' </summary>
Public Class VinInventoryItemsDao

    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetList(OwnerId As Long, DepotId As Long, Sku As String, Sku2 As String, Description As String, SlotClassification As String, Optional Skip As Long = 0, Optional Take As Long = 0, Optional SortExpression As String = Nothing) As List(Of VIN_INVENTORY_ITEMS_VO1)
        Dim result As List(Of VIN_INVENTORY_ITEMS_VO1)

        Try
            ' Each optional filter is skipped when its argument is Nothing, so passing Nothing for
            ' all four returns every item of the owner and depot. The description filter matches a
            ' substring, not the whole value.
            Dim CurrentEntries = From l In Context.VIN_INVENTORY_ITEMS_VO1
                    Where l.LPN_OWNER_ID = OwnerId And l.LPN_DEPOT_ID = DepotId And
                    (l.MAI_SKU = Sku Or Sku Is Nothing) And
                    (l.MAI_SKU2 = Sku2 Or Sku2 Is Nothing) And
                    (l.MAI_DESCRIPTION.Contains(Description) Or Description Is Nothing) And
                    (l.MAI_SLOTTING_CLASSIFICATION = SlotClassification Or SlotClassification Is Nothing)
                    Order By l.MAI_SKU
                    Select l

            ' With Take at 0, Skip and SortExpression are ignored and every match is returned,
            ' sorted by MAI_SKU.
            If (Take = 0) Then
                result = CurrentEntries.ToList
            Else
                If Not (SortExpression Is Nothing) Then
                    ' Any SortExpression goes to Util.OrderBy before paging, so pages follow that
                    ' order. For example, Skip 20 with Take 10 gives matches 21 to 30.
                    CurrentEntries = Util.OrderBy(CurrentEntries, SortExpression)
                End If
                result = CurrentEntries.Skip(Skip).Take(Take).ToList
            End If

        Catch ex As Exception
            Throw
        End Try
        Return result
    End Function
    Public Function CountGetList(OwnerId As Long, DepotId As Long, Sku As String, Sku2 As String, Description As String, SlotClassification As String, Optional Skip As Long = 0, Optional Take As Long = 0, Optional SortExpression As String = Nothing) As Long
        Dim result As Long


        Try
            Dim CurrentEntries = From l In Context.VIN_INVENTORY_ITEMS_VO1
                        Where l.LPN_OWNER_ID = OwnerId And l.LPN_DEPOT_ID = DepotId And
                        (l.MAI_SKU = Sku Or Sku Is Nothing) And
                        (l.MAI_SKU2 = Sku2 Or Sku2 Is Nothing) And
                        (l.MAI_DESCRIPTION.Contains(Description) Or Description Is Nothing) And
                        (l.MAI_SLOTTING_CLASSIFICATION = SlotClassification Or SlotClassification Is Nothing)
                        Order By l.MAI_SKU
                        Select l

            ' Skip, Take and SortExpression are accepted but not used here, so this is the total
            ' over all pages.
            result = CurrentEntries.Count

        Catch ex As Exception
            Throw
        End Try
        Return result
    End Function

End Class
