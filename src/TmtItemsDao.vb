' Reads item rows from the VMT_ITEMS_VO1 set of the ContextReports given at construction, and
' builds fixed option lists for selection controls. GetByFilter and GetCountByFilter apply the
' same owner-scoped predicate, so a page from one and a total from the other describe the same
' rows when given matching filter arguments. The two option-list methods build their entries in
' code, each led by an empty-code entry whose text comes from the "DdlFirstValueName" resource
' key. GetByIdVo1 fetches a single row by owner and id.
Option Strict On
Imports System.Resources

Public Class TmtItemsDao
    ''' <summary>
    ''' Set once by the constructor and used by every query method; this class never disposes it.
    ''' </summary>
    Private Context As ContextReports
    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub


    ''' <summary>
    ''' Returns three entries in fixed order: the empty code, then "T" and "L" with localized texts.
    ''' The resource set is opened from My.Resources.langFile on each call and disposed by Using
    ''' before the list is returned.
    ''' </summary>
    Public Function GetSpecs() As List(Of TMT_SPECS_VL)
        Try
            Dim returnList As New List(Of TMT_SPECS_VL)
            Using resourceSet As New ResXResourceSet(My.Resources.langFile)
                Dim item1 As New TMT_SPECS_VL
                item1.CODE = ""
                item1.DESCRIPTION = resourceSet.GetString("DdlFirstValueName")
                returnList.Add(item1)

                Dim item2 As New TMT_SPECS_VL
                item2.CODE = "T"
                item2.DESCRIPTION = resourceSet.GetString("TmtItemSpecsTextValue")
                returnList.Add(item2)

                Dim item3 As New TMT_SPECS_VL
                item3.CODE = "L"
                item3.DESCRIPTION = resourceSet.GetString("TmtItemSpecsListValue")
                returnList.Add(item3)
            End Using
            Return returnList
        Catch ex As Exception
            ' A bare Throw rethrows with the original stack trace, so callers see the same
            ' exception the Try body raised.
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns one page of the owner's rows that pass the optional filters. Skip and Take select
    ''' the page. For example, Skip 40 with Take 20 returns rows 41 to 60 of the sorted result.
    ''' </summary>
    Public Function GetByFilter(ByVal OwnerId As Long, ByVal Skip As Long, ByVal Take As Long, ByVal SortExpression As String, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As List(Of VMT_ITEMS_VO1)
        Dim query As IQueryable(Of VMT_ITEMS_VO1) = Context.VMT_ITEMS_VO1
        Dim resultQuery As IQueryable(Of VMT_ITEMS_VO1)
        Try
            ' Each optional filter is skipped when its argument is Nothing. For the Long and
            ' Decimal parameters Nothing means zero, so ItemTypeId 0 or Price 0 applies no filter.
            ' Text filters match substrings in any case; Ean13 and Deleted must match.
            query = query.Where(Function(o) o.MAI_OWNER_ID = OwnerId AndAlso (o.MAI_SKU.ToLower().Contains(Sku.ToLower()) Or (Sku Is Nothing)) AndAlso (o.MAI_SKU2.ToLower().Contains(Sku2.ToLower()) Or (Sku2 Is Nothing)) AndAlso (o.MAI_DESCRIPTION.ToLower().Contains(Description.ToLower()) Or (Description Is Nothing)) AndAlso (o.MAI_ITEMTYPE_ID = ItemTypeId Or ItemTypeId = Nothing) AndAlso (o.MAI_EAN13 = Ean13 Or Ean13 Is Nothing) AndAlso (o.MAI_PRICE = Price Or Price = Nothing) AndAlso (o.MAI_DELETED = Deleted Or Deleted Is Nothing))
            ' The default order is case-insensitive SKU, then description, so rows that share a
            ' SKU still come out in a stable order.
            query = query.OrderBy(Function(o) o.MAI_SKU.ToLower()).ThenBy(Function(o) o.MAI_DESCRIPTION.ToLower())
            resultQuery = query.Select(Function(o) o)
            ' When SortExpression is given, the query is passed to Util.OrderBy with it only after
            ' the default order has been set.
            If SortExpression IsNot Nothing Then
                resultQuery = Util.OrderBy(resultQuery, SortExpression)
            End If
            ' Rows are returned unpaged only when Skip and Take are both zero. Skip 20 with Take 0
            ' takes the paged branch, and Take(0) gives an empty list.
            If Take = Nothing And Skip = Nothing Then
                Return resultQuery.ToList()
            Else
                ' CInt throws OverflowException for values above Int32.MaxValue.
                Return resultQuery.Skip(CInt(Skip)).Take(CInt(Take)).ToList()
            End If
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Uses the same predicate as GetByFilter but no paging or custom sort. A filter changed in one
    ''' method must be changed in the other, or page totals will disagree with page contents.
    ''' </summary>
    Public Function GetCountByFilter(ByVal OwnerId As Long, Optional ByVal Sku As String = Nothing, Optional ByVal Description As String = Nothing, Optional ByVal ItemTypeId As Long = Nothing, Optional ByVal Ean13 As String = Nothing, Optional ByVal Price As Decimal = Nothing, Optional ByVal Deleted As String = Nothing, Optional ByVal Sku2 As String = Nothing) As Long
        Dim query As IQueryable(Of VMT_ITEMS_VO1) = Context.VMT_ITEMS_VO1
        Dim resultQuery As IQueryable(Of VMT_ITEMS_VO1)
        Try
            query = query.Where(Function(o) o.MAI_OWNER_ID = OwnerId AndAlso (o.MAI_SKU.ToLower().Contains(Sku.ToLower()) Or (Sku Is Nothing)) AndAlso (o.MAI_SKU2.ToLower().Contains(Sku2.ToLower()) Or (Sku2 Is Nothing)) AndAlso (o.MAI_DESCRIPTION.ToLower().Contains(Description.ToLower()) Or (Description Is Nothing)) AndAlso (o.MAI_ITEMTYPE_ID = ItemTypeId Or ItemTypeId = Nothing) AndAlso (o.MAI_EAN13 = Ean13 Or Ean13 Is Nothing) AndAlso (o.MAI_PRICE = Price Or Price = Nothing) AndAlso (o.MAI_DELETED = Deleted Or Deleted Is Nothing))
            ' Ordering has no effect on the count.
            query = query.OrderBy(Function(o) o.MAI_SKU.ToLower()).ThenBy(Function(o) o.MAI_DESCRIPTION.ToLower())
            resultQuery = query.Select(Function(o) o)
            Return resultQuery.Count
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' Returns four entries: the empty code, then "A", "B" and "C", each with its code as its
    ''' description. Only the first entry reads the resource set.
    ''' </summary>
    Public Function GetSlottingClassification() As List(Of TMT_SLOTTING_CLASSIFICATION_VL)
        Try
            Dim returnList As New List(Of TMT_SLOTTING_CLASSIFICATION_VL)
            Using resourceSet As New ResXResourceSet(My.Resources.langFile)
                Dim item1 As New TMT_SLOTTING_CLASSIFICATION_VL
                item1.CODE = ""
                item1.DESCRIPTION = resourceSet.GetString("DdlFirstValueName")
                returnList.Add(item1)

                Dim item2 As New TMT_SLOTTING_CLASSIFICATION_VL
                item2.CODE = "A"
                item2.DESCRIPTION = "A"
                returnList.Add(item2)

                Dim item3 As New TMT_SLOTTING_CLASSIFICATION_VL
                item3.CODE = "B"
                item3.DESCRIPTION = "B"
                returnList.Add(item3)

                Dim item4 As New TMT_SLOTTING_CLASSIFICATION_VL
                item4.CODE = "C"
                item4.DESCRIPTION = "C"
                returnList.Add(item4)
            End Using
            Return returnList
        Catch ex As Exception
            Throw
        End Try
    End Function

    Public Function GetByIdVo1(ByVal OwnerId As Long, ByVal MaiId As Long) As VMT_ITEMS_VO1
        Dim query As IQueryable(Of VMT_ITEMS_VO1) = Context.VMT_ITEMS_VO1
        Dim resultQuery As IQueryable(Of VMT_ITEMS_VO1)

        Dim resultRow As VMT_ITEMS_VO1

        Try
            ' Matching on owner as well as id keeps one owner from reading another owner's row by
            ' id.
            query = query.Where(Function(o) o.MAI_OWNER_ID = OwnerId AndAlso o.MAI_ID = MaiId)
            resultQuery = query.Select(Function(o) o)
            ' Gives Nothing when the id does not exist or belongs to another owner.
            resultRow = resultQuery.FirstOrDefault
        Catch ex As Exception
            Throw
        End Try

        Return resultRow
    End Function

End Class
