' Runs a modal dialog for picking one item of a given owner and returning it to the caller. On
' load, a background worker fetches the owner's item types into the type combo and then enables
' searching. Each search sends the SKU, description and type filters to the report service,
' together with a page offset, a page size and a sort built from the clicked column header. It
' then fetches a matching count to drive the paging buttons and range label. The shadowed
' ShowDialog returns the row chosen with Select, or Nothing after Cancel.
Imports DalvaTro.ServiceReports

Public Class FindTmtItemsForm

    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' The picked row, handed back by ShowDialog; Select sets it and Cancel clears it.
    ''' </summary>
    Private o As VMT_ITEMS_VO1
    Private oOwner As TMT_OWNERS
    Private ServiceReports As IServiceReports = New ServiceReports()
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Private ItemTypes As List(Of TMT_ITEM_TYPES_VL)

#Region "DATAGRIDVIEW VARIABLE"
    ''' <summary>
    ''' Index of the column whose header glyph decides the sort sent to the service; header clicks
    ''' update it.
    ''' </summary>
    Private SelectedColumnIndex As Int32 = 0
    Private SortGlyphDirection As SortOrder = SortOrder.None

    ''' <summary>
    ''' Page size. CurrentIndex is the zero-based offset of the first row of the shown page.
    ''' </summary>
    Private Range As Long = 50
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no count has been fetched yet, and InitializeNavigator then leaves the range label
    ''' empty.
    ''' </summary>
    Private EstimatedRowCount As Long = -1
#End Region

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext, ByRef _Owner As TMT_OWNERS)
        InitializeComponent()
        ctx = _ctx
        oOwner = _Owner
        ' oOwner must be assigned before this call, because the owner label text is built from
        ' oOwner.OWN_NAME.
        SetResources()
    End Sub


    Private Sub SetResources()
        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtItemsNameFrm")
            LblTitle.Text = rm.GetString("TmtItemsFindLbl")
            LblOwnerName.Text = "(" & oOwner.OWN_NAME & ")"
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnSelect.Text = rm.GetString("AppSelectBtn")
            BtnCancel.Text = rm.GetString("AppCancelBtn")
            LblSku.Text = rm.GetString("TmtItemsSkuLbl")
            LblDescription.Text = rm.GetString("TmtItemsDescriptionLbl")
            LblTypeItem.Text = rm.GetString("TmtItemsTypeItemLbl")
            LblPathMenu.Text = rm.GetString("TmtItemsFindPathMenuLbl")
        End Using
    End Sub

    Private Sub LoadValuesForm()
        Try
            LblRange.Text = ""
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Initialize is True for a new search or sort, so paging restarts at the first page; the
    ''' paging buttons pass False to keep the offset they set.
    ''' </summary>
    Private Sub Search(ByVal Initialize As Boolean)
        Dim Command As String
        Try
            Dim ITT_ID As Long = CLng(CmbTypeItem.SelectedValue)
            If Initialize Then
                CurrentIndex = 0
            End If

            ' The glyph is saved before rebinding and written back afterwards, so the arrow keeps
            ' showing the direction that was actually queried.
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            Command = DataGridView1.Columns(SelectedColumnIndex).Name
            ' Any glyph other than Ascending, including None on a never-clicked column, is sent as
            ' Descending, e.g. "MAI_SKU Descending".
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = Windows.Forms.SortOrder.Ascending Then
                Command &= " " & SortOrder.Ascending.ToString
            Else
                Command &= " " & SortOrder.Descending.ToString
            End If

            ' Only the Range rows starting at CurrentIndex come back, so the grid never holds more
            ' than one page.
            DataGridView1.DataSource = Me.ServiceReports.TmtItemsGetByFilter(oOwner.OWN_ID, CurrentIndex, Range, Command, TxtSku.Text, TxtDescription.Text, ITT_ID, Nothing, 0D, "N", Nothing)
            ' Rebinding may rebuild the columns (it does under Mono), so they are styled again.
            ApplyCustomStyleDG1()

            ' Same filters as the page query, so the total matches the rows being paged through.
            EstimatedRowCount = Me.ServiceReports.TmtItemsGetCountByFilter(oOwner.OWN_ID, TxtSku.Text, TxtDescription.Text, ITT_ID, Nothing, 0D, "N", Nothing)
            Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
                ' This is the row count of the current page, not the total; the total appears in
                ' LblRange.
                TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using

            InitializeNavigator()

            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection

            If DataGridView1.Rows.Count > 0 Then
                BtnSelect.Enabled = True
            Else
                BtnSelect.Enabled = False
            End If

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Hides every column, then shows only the ten listed, each with a localized header, a width
    ''' and a display position from 1 to 10. Columns the service adds stay hidden.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        Dim ColumnOriginColor As Color

        For Each Dgc As DataGridViewColumn In DataGridView1.Columns
            Dgc.Visible = False
        Next

        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect

        Using rm As New Resources.ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU", rm.GetString("TmtItemsSkuLbl"), 90, 1, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_SKU2", rm.GetString("TmtItemsSku2Lbl"), 90, 2, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_DESCRIPTION", rm.GetString("TmtItemsDescriptionLbl"), 180, 3, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "ITT_DESCRIPTION", rm.GetString("TmtItemsTypeItemLbl"), 110, 4, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_PR_DESCRIPTION", rm.GetString("TmtItemsUomPrNameLbl"), 110, 5, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "UOM_SC_DESCRIPTION", rm.GetString("TmtItemsUomScNameLbl"), 110, 6, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_UOM_TRACKING", rm.GetString("TmtItemsUomTrackingLbl"), 70, 7, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_UOM_INPUTS", rm.GetString("TmtItemsUomInputsLbl"), 70, 8, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_UOM_OUTPUTS", rm.GetString("TmtItemsUomOutputsLbl"), 70, 9, True, ColumnOriginColor)
            Util.ApplyCustomStyleDColumn(DataGridView1, "MAI_STATE", rm.GetString("TmtItemsStateLbl"), 60, 10, True, ColumnOriginColor)
        End Using
    End Sub

#Region "BACKGROUNDWORKER"

    Public Sub StartWorker1()
        ' Calls made while a load is still running are ignored, so only one item-type load runs at
        ' a time.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs off the UI thread, so it only fills ItemTypes; the controls are bound in
            ' RunWorkerCompleted.
            ItemTypes = Me.ServiceReports.TmtItemTypesGetCList(oOwner.OWN_ID, Nothing)
        Catch ex As Exception
            ' The worker hands the failure to RunWorkerCompleted in e.Error, on the UI thread.
            Throw
        End Try
    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            If e.Error IsNot Nothing Then Throw e.Error
            CmbTypeItem.DataSource = ItemTypes.ToArray
            CmbTypeItem.DisplayMember = "ITT_DESCRIPTION"
            CmbTypeItem.ValueMember = "ITT_ID"
            ' An empty type list makes this assignment throw; the catch below shows the error and
            ' search stays disabled.
            CmbTypeItem.SelectedIndex = 0

            ' An empty typed list creates the grid columns, so they can be styled before the first
            ' search.
            DataGridView1.DataSource = New List(Of VMT_ITEMS_VO1)

            ApplyCustomStyleDG1()

            ' Search stays disabled from Load until here, and after a failed load.
            BtnSearch.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' This runs even if the load or binding failed, so the form never stays locked with a
            ' wait cursor.
            Me.Cursor = Cursors.Default
            TxtSku.Focus()

        End Try
    End Sub
#End Region

#Region "DATAGRIDVIEW"

    ''' <summary>
    ''' Select is usable only while a row is selected.
    ''' </summary>
    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub

#End Region


#Region "FORM EVENTS"

    Private Sub FindTmtItemsForm_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Try
            BtnSearch.Enabled = False
            ' The wait cursor is reset in the worker's completion handler, not here.
            Me.Cursor = Cursors.WaitCursor
            LoadValuesForm()
            StartWorker1()
            BtnSelect.Enabled = False

        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' Shadows the base method so callers get the chosen item instead of a DialogResult. A call
    ''' through a variable typed as Form still runs the base version.
    ''' </summary>
    Public Shadows Function ShowDialog() As VMT_ITEMS_VO1
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub BtnSelect_Click(sender As System.Object, e As System.EventArgs) Handles BtnSelect.Click
        DialogResult = Windows.Forms.DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            ' The bound object is the row instance the service returned, so the caller receives it
            ' as it was shown.
            o = CType(DataGridView1.SelectedRows(0).DataBoundItem, VMT_ITEMS_VO1)
            Me.Close()
        End If
    End Sub

    Private Sub BtnSearch_Click(sender As System.Object, e As System.EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub

    Private Sub BtnCancel_Click(sender As System.Object, e As System.EventArgs) Handles BtnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        ' Cleared so that a row selected earlier is not returned after a cancel.
        o = Nothing
        Me.Close()
    End Sub

    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex

            ' Flips the clicked column's glyph: Ascending becomes Descending, and None or
            ' Descending becomes Ascending. Search then reads that glyph to build the sort.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = CType(IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending), SortOrder)

            ' A new sort starts again from the first page.
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub DataGridView_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, sender, e)
    End Sub

    ''' <summary>
    ''' Enables the paging buttons and writes the range label from the offset, page size and total.
    ''' Example: total 120, offset 100, Range 50 gives "101-120 … 120", Previous enabled and Next
    ''' disabled, because 120 &gt; 150 is false.
    ''' </summary>
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty

        BtnRefresh.Enabled = EstimatedRowCount <> 0
        BtnPreviousRange.Enabled = Not CurrentIndex = 0
        BtnNextRange.Enabled = EstimatedRowCount > CurrentIndex + Range

        If EstimatedRowCount < 0 Then
            Return
        End If

        ' With no matches, the label shows "0-0 … 0" rather than a first row of 1.
        If EstimatedRowCount = 0 Then
            LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)
            Return
        End If
        LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("TmtItemsVo1RangeLbl"), EstimatedRowCount)

    End Sub

    Private Sub BtnRefresh_Click(sender As System.Object, e As System.EventArgs) Handles BtnRefresh.Click
        If EstimatedRowCount = 0 Then
            Return
        Else
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPreviousRange.Click
        ' Never moves below zero. For example, an offset of 30 with Range 50 goes to 0, not to
        ' -20.
        If Not CurrentIndex - Range < 0 Then
            CurrentIndex -= Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If

        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnNextRange.Click
        ' Moves forward only if another page starts inside the total. For example, total 100 and
        ' offset 50 gives 100 < 100, false, so the same page is reloaded.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex += Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

    ''' <summary>
    ''' Enter in the SKU, description or type field runs a new search from the first page.
    ''' </summary>
    Private Sub TxtSku_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TxtSku.KeyUp, TxtDescription.KeyUp, CmbTypeItem.KeyUp
        ' As the search button: not before the types and the grid are loaded.
        If e.KeyCode = Keys.Enter AndAlso BtnSearch.Enabled Then
            Search(True)
        End If
    End Sub
#End Region

End Class
