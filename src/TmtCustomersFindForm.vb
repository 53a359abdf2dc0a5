' Lets the user search customers by name, contact, identifier and state, page through the results
' 50 rows at a time sorted by a clicked column, and pick one row, which the ShowDialog overload
' returns. On load a background worker fetches the state list. Its completion handler fills the
' state combo, binds an empty list so the grid has columns, and only then enables searching.
' Search is the single path to the service: it builds the sort text from the clicked column and
' its header glyph, then fetches one page from CurrentIndex plus a total count.
' InitializeNavigator then derives the paging buttons and range label from those shared fields.
Imports DalvaTro.Util
Imports System.Resources
Imports SWSecure

Public Class TmtCustomersFindForm

    Private ctx As SecurityContext
    ''' <summary>
    ''' Set only when Select is clicked with a row selected; ShowDialog returns it, so closing the
    ''' form any other way returns Nothing on first use.
    ''' </summary>
    Private o As VMT_CUSTOMERS_VO1
    Private ServiceReports As IServiceReports = New ServiceReports
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Written by the worker thread and read by the completion handler on the UI thread, which runs
    ''' after DoWork finishes.
    ''' </summary>
    Private StateTypes As List(Of TLY_STATE_TYPES_VL)

    ''' <summary>
    ''' Index of the last clicked header; Search sorts by this column's name. It starts at 0, so the
    ''' first search sorts by the grid's first column.
    ''' </summary>
    Private SelectedColumnIndex As Integer = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None

    ''' <summary>
    ''' Paging state: Range is the page size, CurrentIndex the zero-based offset of the first row on
    ''' the page, and EstimatedRowCount the filtered total from the last search, -1 until one has
    ''' run.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0
    Private EstimatedRowCount As Long = -1

    ''' <summary>
    ''' The navigator is initialized while the count is still -1, which leaves every paging button
    ''' disabled and the range label empty.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext)
        ' Llamada necesaria para el diseñador.
        InitializeComponent()
        ctx = _ctx
        SetResources()
        InitializeNavigator()
    End Sub

    Private Sub LoadValuesForm()
        Try
            LblRange.Text = ""
        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub SetResources()
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtCustomersNameFrm")
            LblTitle.Text = rm.GetString("TmtCustmersFindLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnSelect.Text = rm.GetString("AppSelectBtn")
            BtnClose.Text = rm.GetString("AppCancelBtn")
            LblName.Text = rm.GetString("TmtCustomerNameLbl")
            LblContact.Text = rm.GetString("TmtCustomerContactNameLbl")
            LblUid.Text = rm.GetString("TmtCustomersUidLbl")
            LblState.Text = rm.GetString("TmtCustomersStateLbl")
            LblPathMenu.Text = rm.GetString("TmtCustomersFindPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' True resets to the first page and is used for new searches and sort changes; False
    ''' re-fetches the page at the current offset for refresh and paging. Failures are rethrown to
    ''' the caller, but the Finally block re-enables the button and restores the cursor either way.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            Cursor = Cursors.WaitCursor
            BtnSearch.Enabled = False

            If Initialize = True Then
                CurrentIndex = 0
            End If
            ' The glyph is saved because rebinding and restyling below may reset it; it is
            ' restored at the end so the header keeps showing the current direction.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            Dim sort = DataGridView1.Columns(SelectedColumnIndex).Name
            ' Any glyph other than Ascending, including None on the first search, sorts
            ' descending; for example, CST_NAME toggled to ascending gives "CST_NAME Ascending".
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                sort = sort & " " & SortOrder.Ascending.ToString
            Else
                sort = sort & " " & SortOrder.Descending.ToString
            End If

            ' The page query and the count query get the same filter values, so the range label
            ' matches the rows being paged through.
            DataGridView1.DataSource = ServiceReports.TmtCustomersGetByFilter(CurrentIndex, Range, sort, _
                                                                              TxtName.Text, TxtContact.Text, TxtUid.Text, CmbState.SelectedValue)
            ' Rebinding may rebuild the columns (it does under Mono), so they are styled again.
            ApplyCustomStyleDG1()
            EstimatedRowCount = ServiceReports.TmtCustomersGetCountByFilter(TxtName.Text, TxtContact.Text, TxtUid.Text, CmbState.SelectedValue)

            Using rm As New ResXResourceSet(My.Resources.langFile)
                ' This shows the rows on the current page, at most Range, not the filtered total.
                TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            InitializeNavigator()
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection


        Catch ex As Exception
            Throw
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub

    ''' <summary>
    ''' Every column is hidden first, so only the customer columns passed to ApplyCustomStyleDColumn
    ''' below can show; any other property of the bound type stays out of view.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()

        For Each c As DataGridViewColumn In DataGridView1.Columns
            c.Visible = False
        Next c

        Dim foreColor As Color

        DataGridView1.ReadOnly = True
        ' Full-row selection makes a click on any cell fill SelectedRows, which the Select button
        ' and its enabling depend on.
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rm As New ResXResourceSet(My.Resources.langFile)

            ' foreColor is never assigned, so every call receives the default Color value.
            ApplyCustomStyleDColumn(DataGridView1, "CST_UID", _
                                     rm.GetString("TmtCustomersUidLbl"), 180, 1, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "CST_NAME", _
                                  rm.GetString("TmtCustomerNameLbl"), 200, 2, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "CST_CONTACT", _
                                    rm.GetString("TmtCustomersContactLbl"), 180, 3, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "CIT_NAME", _
                                    rm.GetString("TmtCustomersCityLbl"), 180, 4, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "CST_ADDRESS", _
                                    rm.GetString("TmtCustomersAddressLbl"), 180, 5, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "CST_PHONE1", _
                                     rm.GetString("TmtCustomersPhone1Lbl"), 90, 6, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "CST_EMAIL", _
                                    rm.GetString("TmtCustomersEmailLbl"), 120, 7, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "CST_STATE", _
                                    rm.GetString("TmtCustomersStateLbl"), 60, 8, True, foreColor)
            ApplyCustomStyleDColumn(DataGridView1, "COUNT_STORES", _
                                    rm.GetString("TmtCustomerCountStoresLbl"), 100, 9, True, foreColor)

        End Using

    End Sub

    Public Sub StartWorker1()
        ' RunWorkerAsync throws if the worker is still running, so a second start is ignored
        ' instead.
        If BackgroundWorker1.IsBusy Then
            Exit Sub
        End If
        ' Calling the RunWorkerAsync method fires a 
        ' DoWork event on a separate thread.
        BackgroundWorker1.RunWorkerAsync()
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, _
                                         ByVal e As System.ComponentModel.DoWorkEventArgs) _
                                         Handles BackgroundWorker1.DoWork

        Try
            ' Only the service call runs here, off the UI thread; no control is touched until
            ' RunWorkerCompleted.
            StateTypes = ServiceReports.TlyStateTypes
        Catch ex As Exception
            ' The worker hands the failure to RunWorkerCompleted in e.Error, on the UI thread.
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the state list is loaded. The search button is enabled only
    ''' here, once the grid has columns and the state combo has a value; a failed load is shown
    ''' and leaves it disabled.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, _
                                                     ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) _
                                                     Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Rethrowing the worker's error sends it to the same message box as the binding
            ' failures below.
            If e.Error IsNot Nothing Then Throw e.Error
            CmbState.DataSource = StateTypes.ToArray
            CmbState.DisplayMember = "DESCRIPTION"
            CmbState.ValueMember = "CODE"
            ' With an empty state list this assignment throws, which is caught below and leaves
            ' search disabled.
            CmbState.SelectedIndex = 0

            ' Binding an empty list creates the grid columns from the item type, so the styling
            ' and the column lookups in Search work before any search.
            DataGridView1.DataSource = New List(Of VMT_CUSTOMERS_VO1)
            ApplyCustomStyleDG1()

            BtnSearch.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                            MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
            TxtName.Focus()
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    ''' <summary>
    ''' Shows the form modally and, after it closes, returns the customer picked with Select.
    ''' </summary>
    Public Overloads Function ShowDialog() As VMT_CUSTOMERS_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub TmtCustomersFindForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Search stays disabled until the worker's completion handler has loaded the states
            ' and the grid columns; that handler also resets the wait cursor.
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForm()

            StartWorker1()

            BtnSelect.Enabled = False

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnClose_Click(sender As Object, e As EventArgs) Handles BtnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps Select usable only while a row is selected.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        DialogResult = Windows.Forms.DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            ' DataBoundItem is the list element behind the row, so the cast yields the customer
            ' object from the current page.
            o = CType(DataGridView1.SelectedRows(0).DataBoundItem, VMT_CUSTOMERS_VO1)
            Me.Close()
        End If

    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex
            ' Toggles the clicked header: Ascending becomes Descending, and None or Descending
            ' becomes Ascending. Search reads this new direction to build its sort text.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection _
                                                    = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            ' A new sort restarts at the first page; a failed search is shown here rather than
            ' propagated out of the event.
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, _
                            MessageBoxDefaultButton.Button1)
        End Try
    End Sub


#Region "Sort/Order Datagridview 1 "

    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

#End Region

#Region "Navigator"

    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        ' Only after a search that found rows: the initial -1 means no search has run yet.
        BtnRefresh.Enabled = EstimatedRowCount > 0
        ' Nothing compares as 0 for a Long, so Previous is enabled whenever the page does not
        ' start at offset 0.
        BtnPreviousRange.Enabled = CurrentIndex <> Nothing
        ' Next is enabled only when rows lie beyond this page; for example, count 120 at offset 50
        ' gives 120 > 100, which is true.
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range
        ' With offset 50 and count 120 the label shows 51-100 followed by the total, and offset
        ' 100 gives 101-120. A count of 0 shows 0-0 rather than 1-0.
        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)

            End If
        End If
    End Sub

    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' Re-runs the current page with the present filter fields, and only once a search has
        ' found rows.
        If EstimatedRowCount > 0 Then
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' If a step back would go below 0, the offset clamps to 0; a step from 50 goes to 0.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex -= Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' Advances only while rows remain past this page, so 0 + 50 < 120 moves to 50; otherwise
        ' the same page is fetched again. Search rebuilds the button states either way.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub


#End Region

    ''' <summary>
    ''' Enter in any filter field starts a new search from the first row, when the search button
    ''' would: not before the state list and the grid are loaded.
    ''' </summary>
    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp, TxtContact.KeyUp, TxtUid.KeyUp, CmbState.KeyUp
        If e.KeyCode = Keys.Enter AndAlso BtnSearch.Enabled Then
            Search(True)
        End If
    End Sub


End Class
