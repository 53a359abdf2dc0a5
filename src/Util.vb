Imports System.Linq.Expressions
Imports System.Resources

''' <summary>
''' Helpers shared by the screens and the DAOs.
''' </summary>
Public Module Util

    ''' <summary>
    ''' State codes of the maintained records; the lookups pass I, the inactive state.
    ''' </summary>
    Public Enum StateMaintenance
        I
    End Enum

    ''' <summary>
    ''' Sorts a query by a grid's sort text: a property name, a space and "Ascending" or
    ''' "Descending", e.g. "MAI_SKU Descending". The new order replaces any earlier one.
    ''' </summary>
    Public Function OrderBy(Of T)(ByVal Query As IQueryable(Of T), ByVal SortExpression As String) As IOrderedQueryable(Of T)
        Dim Parts As String() = SortExpression.Trim.Split(" "c)
        Dim Row As ParameterExpression = Expression.Parameter(GetType(T), "o")
        Dim Member As MemberExpression = Expression.Property(Row, Parts(0))
        Dim Method As String = If(Parts.Length > 1 AndAlso Parts(1) = SortOrder.Descending.ToString, "OrderByDescending", "OrderBy")
        Dim OrderCall As MethodCallExpression = Expression.Call(GetType(Queryable), Method, {GetType(T), Member.Type}, Query.Expression, Expression.Quote(Expression.Lambda(Member, Row)))
        Return CType(Query.Provider.CreateQuery(Of T)(OrderCall), IOrderedQueryable(Of T))
    End Function

    ''' <summary>
    ''' Shows one bound column of a grid with its header text, width and place. ForeColor is
    ''' applied only when it is set.
    ''' </summary>
    Public Sub ApplyCustomStyleDColumn(ByVal Grid As DataGridView, ByVal ColumnName As String, ByVal HeaderText As String, ByVal Width As Integer, ByVal DisplayIndex As Integer, ByVal Visible As Boolean, Optional ByVal ForeColor As Color = Nothing)
        Dim Column As DataGridViewColumn = Grid.Columns(ColumnName)
        Column.HeaderText = HeaderText
        Column.Width = Width
        Column.DisplayIndex = DisplayIndex
        Column.Visible = Visible
        Column.SortMode = DataGridViewColumnSortMode.Programmatic
        If Not ForeColor.IsEmpty Then Column.DefaultCellStyle.ForeColor = ForeColor
    End Sub

    ''' <summary>
    ''' The text of a key of the language file; Nothing when the key is missing.
    ''' </summary>
    Public Function GetResxMessage(ByVal Key As String) As String
        Using ResourceSet As New ResXResourceSet(My.Resources.langFile)
            Return ResourceSet.GetString(Key)
        End Using
    End Function

    ''' <summary>
    ''' For a KeyPress handler: True (handled, so refused) for any key but a digit, a control key
    ''' such as Backspace, or one of AllowedChars.
    ''' </summary>
    Public Function TxtOnlyNumber(ByVal KeyChar As Char, Optional ByVal AllowedChars As String = Nothing) As Boolean
        Return Not (Char.IsDigit(KeyChar) OrElse Char.IsControl(KeyChar) OrElse (AllowedChars IsNot Nothing AndAlso AllowedChars.Contains(KeyChar)))
    End Function

End Module
