' A modal lookup dialog in which the user picks a city by filtering on country, department, city
' and name, and browses paged, server-sorted results. On load a background worker fetches the
' countries. Its completion binds the country combo, styles an empty grid and enables search, and
' only then sets FlagLoad so that later country changes cascade into the department list and then
' the city list. Search fetches one page of Range rows from CurrentIndex, sorted by the last
' clicked header, plus a total count that drives the navigator. Selecting a row checks that none
' of the three levels is inactive, then copies its id and name into o, which the ShowDialog
' overload returns.
Imports System.Resources
Imports System.ComponentModel
Imports CCLControls
Imports SWSecure

Public Class FindTmtCitiesForm
    Private ctx As SecurityContext 'Context of Application
    Private ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' The dialog's result; only CIT_ID and CIT_NAME are filled, and only by a validated selection.
    ''' </summary>
    Public o As TMT_CITIES
    ''' <summary>
    ''' Stays False until the first country load completes, so binding the country combo at startup
    ''' does not cascade into department queries.
    ''' </summary>
    Dim FlagLoad As Boolean
    ''' <summary>
    ''' True only while a real country is chosen and its departments are bound; it gates loading the
    ''' city list.
    ''' </summary>
    Dim FlagCountry As Boolean
    ''' <summary>
    ''' Passed unchanged to the country and department queries; nothing in this class assigns it.
    ''' </summary>
    Dim State As String = Nothing
    Private WithEvents BackgroundWorker1 As New BackgroundWorker
    Public Sub New(ByRef _ctx As SecurityContext)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx
        SetResources()
        o = New TMT_CITIES
    End Sub
    Private Sub SetResources()
        Using resourceSet As New ResXResourceSet(My.Resources.LangFile)
            'FORM
            Text = resourceSet.GetString("TmtCitiesNameFrm")
            'HEADER
            LblTitle.Text = resourceSet.GetString("TmtCitiesFindLbl")

            'FORM CONTROLS
            BtnSearch.Text = resourceSet.GetString("AppSearchBtn")
            BtnSelect.Text = resourceSet.GetString("AppSelectBtn")
            BtnCancel.Text = resourceSet.GetString("AppCancelBtn")

            LblCountry.Text = resourceSet.GetString("TmtCountryNameLbl")
            LblDepartment.Text = resourceSet.GetString("TmtDepartmentNameLbl")
            LblCity.Text = resourceSet.GetString("TmtCityNameLbl")
            LblName.Text = resourceSet.GetString("TmtCitiesNameLbl")
            'FOOTER 
            LblPathMenu.Text = resourceSet.GetString("TmtCitiesFindPathMenuLbl")
        End Using
    End Sub
    ''' <summary>
    ''' Hides every bound column, then exposes only the four named ones with localized captions, so
    ''' any other property of the row type stays hidden.
    ''' </summary>
    Private Sub ApplyCustomStyleDG1()
        'change the visibility for columns
        For Each column As DataGridViewColumn In DataGridView1.Columns
            column.Visible = False
        Next
        'personalizate the columns
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using resourceSet As New ResXResourceSet(My.Resources.LangFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "COU_NAME", resourceSet.GetString("TmtCountryNameLbl"), 180, 1, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "DEP_NAME", resourceSet.GetString("TmtDepartmentNameLbl"), 180, 2, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CIT_NAME", resourceSet.GetString("TmtCityNameLbl"), 180, 3, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "CIT_STATE", resourceSet.GetString("TmtCitiesStateLbl"), 70, 4, True)
        End Using
    End Sub
    ''' <summary>
    ''' Written on the worker thread in DoWork and read on the UI thread in RunWorkerCompleted.
    ''' </summary>
    Private Countries As List(Of TMT_COUNTRIES_VL)
    Public Sub StartWorker1()
        ' A second start while busy is ignored, because RunWorkerAsync throws
        ' InvalidOperationException on a busy worker.
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            ' Runs on a thread-pool thread, so it only stores the list and touches no control.
            Countries = ServiceReports.TmtCountriesGetCList(State)
        Catch ex As Exception
            ' The worker hands the failure to RunWorkerCompleted in e.Error, on the UI thread.
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' Runs after the country query finishes. FlagLoad is still False while the combo is bound
    ''' here, so the change events raised by binding only clear the lower lists and query no
    ''' departments. A failed query or binding is shown, and search stays disabled.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Rethrowing routes a worker failure into the catch below, which shows it.
            If e.Error IsNot Nothing Then Throw e.Error

            'Fill the data to Combobox Country
            CmbCountry.DataSource = Countries.ToArray
            CmbCountry.DisplayMember = "COU_NAME"
            CmbCountry.ValueMember = "COU_ID"
            CmbCountry.SelectedIndex = 0

            'Initialize the datagridview1
            DataGridView1.DataSource = New List(Of TMT_CITIES_V01)
            'ApplyCustomStyle
            ApplyCustomStyleDG1()

            'Activate Controls
            BtnSearch.Enabled = True
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            Me.Cursor = Cursors.Default
            CmbCountry.Focus()
            ' Set in Finally, so country changes cascade from now on even if loading failed.
            FlagLoad = True
        End Try
    End Sub
    ''' <summary>
    ''' Zero-based offset of the first row of the current page.
    ''' </summary>
    Private CurrentIndex As Long = 0
    ''' <summary>
    ''' -1 means no search has run yet, so InitializeNavigator leaves the range label empty.
    ''' </summary>
    Private EstimatedRowCount As Long = -1
    Private Sub Search(ByVal Initialize As Boolean)
        Try
            If Initialize Then
                CurrentIndex = 0
            End If

            'Set Sort Glyph
            SortGlyphDirection = DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection

            ' Builds the server sort clause, such as "CIT_NAME Ascending"; any glyph other than
            ' Ascending, including None, sorts descending.
            Dim SortColumn As String = DataGridView1.Columns(SelectedColumnIndex).Name
            If DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending Then
                SortColumn = SortColumn & " " & SortOrder.Ascending.ToString()
            Else
                SortColumn = SortColumn & " " & SortOrder.Descending.ToString()
            End If

            ' The glyph was saved above because rebinding resets it; it is restored after the
            ' navigator update. Cleared combos pass Nothing as their value.
            DataGridView1.DataSource = ServiceReports.TmtCitiesFind(CurrentIndex, Range,
                                                            CmbCountry.SelectedValue, CmbDepartment.SelectedValue,
                                                            CmbCity.SelectedValue, TxtName.Text, Util.StateMaintenance.I.ToString(), SortColumn)
            ' Rebinding may rebuild the columns (it does under Mono), so they are styled again.
            ApplyCustomStyleDG1()
            ' Same filters without paging, so the total drives the range label and the Next
            ' button.
            EstimatedRowCount = ServiceReports.TmtCitiesGetCountByFind(CmbCountry.SelectedValue,
                                                                        CmbDepartment.SelectedValue,
                                                                        CmbCity.SelectedValue,
                                                                        TxtName.Text, Util.StateMaintenance.I.ToString)
            InitializeNavigator()
            'Set Sort Glyph
            DataGridView1.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortGlyphDirection
            Using resourceSet As New ResXResourceSet(My.Resources.LangFile)
                ' RowCount counts only the rows of the current page, not the total.
                TlsDgvCount.Text = resourceSet.GetString("AppRowCountLbl") & DataGridView1.RowCount
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Sub
    Private Sub LoadValuesForm()
        FlagCountry = False
        LblRange.Text = ""
    End Sub
    ''' <summary>
    ''' Level 1 clears department and city, level 2 only city, and other values do nothing.
    ''' DataSource is cleared first because Items cannot be changed while bound.
    ''' </summary>
    Private Sub CleanList(ByVal Level As Long)
        Select Case Level
            Case 1
                CmbDepartment.DataSource = Nothing
                CmbDepartment.Items.Clear()
                CmbDepartment.Text = ""

                CmbCity.DataSource = Nothing
                CmbCity.Items.Clear()
                CmbCity.Text = ""
            Case 2
                CmbCity.DataSource = Nothing
                CmbCity.Items.Clear()
                CmbCity.Text = ""

        End Select
    End Sub
    Private Sub DataGridView1_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        If DataGridView1.SelectedRows.Count > 0 Then
            BtnSelect.Enabled = True
        Else
            BtnSelect.Enabled = False
        End If
    End Sub
    Private Sub CmbCountry_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbCountry.SelectedValueChanged
        ' A value of "0" counts as no country and clears both lower lists.
        If FlagLoad AndAlso CmbCountry.SelectedValue <> "0" Then

            CmbDepartment.DataSource = ServiceReports.TmtDepartmentsGetByCountry(CmbCountry.SelectedValue, State)
            CmbDepartment.DisplayMember = "DEP_NAME"
            CmbDepartment.ValueMember = "DEP_ID"
            ' Selecting the first department raises its change event. If FlagCountry is still True
            ' from an earlier country, that event loads cities, so CleanList(2) below clears them.
            ' Cities load only when the user picks a department.
            CmbDepartment.SelectedIndex = 0

            FlagCountry = True

            CleanList(2)
        Else
            FlagCountry = False
            CleanList(1)
        End If
    End Sub
    Private Sub CmbDepartment_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmbDepartment.SelectedValueChanged
        If FlagCountry AndAlso CmbDepartment.SelectedValue <> "0" Then
            CmbCity.DataSource = ServiceReports.TmtCitiesGetCList(CmbDepartment.SelectedValue,
                                                         Util.StateMaintenance.I.ToString)
            CmbCity.DisplayMember = "CIT_NAME"
            CmbCity.ValueMember = "CIT_ID"
            ' No city is preselected.
            CmbCity.SelectedIndex = -1
        Else
            CleanList(2)
        End If
    End Sub
    Private Sub FindTmtCitiesForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            'Deactivate Controls
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            ' The worker runs asynchronously, so the lines below run before the countries arrive;
            ' RunWorkerCompleted resets the cursor.
            StartWorker1()
            LoadValuesForm()
            BtnSelect.Enabled = False
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        Search(True)
    End Sub
    Private Sub BtnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Builds one alert line for each level whose state is "I" and shows them together. With no
    ''' selected row the check passes.
    ''' </summary>
    Private Function ValidateSelect() As Boolean
        Dim pass As Boolean = True
        Dim info As String = ""

        If DataGridView1.SelectedRows.Count > 0 Then
            Dim MyNewRow As TMT_CITIES_V01 = CType(DataGridView1.SelectedRows(0).DataBoundItem, TMT_CITIES_V01)
            Using resourceSet As New ResXResourceSet(My.Resources.LangFile)
                If MyNewRow.COU_STATE = "I" Then
                    info = info & resourceSet.GetString("TmtCountriesStateDisabledAlert") & vbLf
                    pass = False
                End If
                If MyNewRow.DEP_STATE = "I" Then
                    info = info & resourceSet.GetString("TmtDepartmentsStateDisabledAlert") & vbLf
                    pass = False
                End If
                If MyNewRow.CIT_STATE = "I" Then
                    info = info & resourceSet.GetString("TmtCitiesStateDisabledAlert") & vbLf
                    pass = False
                End If
            End Using

        End If

        ' The user is told which of the three is inactive.
        If Not pass Then CCLUtilidades.ShowAlert(info)
        Return pass
    End Function
    Private Sub BtnSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSelect.Click
        If ValidateSelect() Then
            ' Set before Close so the dialog reports OK.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Dim newRow As TMT_CITIES_V01 = CType(Me.DataGridView1.SelectedRows(0).DataBoundItem, TMT_CITIES_V01)
            o.CIT_ID = newRow.CIT_ID
            o.CIT_NAME = newRow.CIT_NAME
            Me.Close()
        End If
    End Sub
    ''' <summary>
    ''' Hides the base ShowDialog and returns o however the dialog closed. After a cancel, o is the
    ''' untouched instance made in the constructor.
    ''' </summary>
    Public Overloads Function ShowDialog() As TMT_CITIES
        MyBase.ShowDialog()
        Return o
    End Function
    Private Sub SortDatagridView1(ByRef DGV As DataGridView, ByVal e As DataGridViewCellMouseEventArgs)
        Try
            SelectedColumnIndex = e.ColumnIndex

            ' Ascending toggles to Descending and anything else to Ascending, so a first click
            ' sorts ascending. Search(True) goes back to the first page.
            DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = IIf(DGV.Columns(SelectedColumnIndex).HeaderCell.SortGlyphDirection = SortOrder.Ascending, SortOrder.Descending, SortOrder.Ascending)
            Search(True)
        Catch ex As Exception
            MessageBox.Show("Error, " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    ''' <summary>
    ''' Column whose name and glyph build the sort clause. Column 0 is used until a header is
    ''' clicked.
    ''' </summary>
    Private SelectedColumnIndex As Int32 = 0
    Private SortGlyphDirection As System.Windows.Forms.SortOrder = SortOrder.None
    Private Sub DataGridView_ColumnHeaderMouseClick(sender As Object, e As DataGridViewCellMouseEventArgs) Handles DataGridView1.ColumnHeaderMouseClick
        SortDatagridView1(DataGridView1, e)
    End Sub
    ''' <summary>
    ''' Page size, in rows, for each query and navigator step.
    ''' </summary>
    Private Range As Long = 50
    Private Sub InitializeNavigator()
        LblRange.Text = String.Empty
        ' For example, with CurrentIndex 50 and 120 rows the label reads "51-100 of 120", and both
        ' Previous and Next are enabled because 120 > 100. With 0 rows it reads "0-0 of 0".
        BtnRefresh.Enabled = (EstimatedRowCount <> 0)
        BtnPreviousRange.Enabled = (CurrentIndex <> 0)
        BtnNextRange.Enabled = (EstimatedRowCount > CurrentIndex + Range)
        If EstimatedRowCount >= 0 Then
            If EstimatedRowCount = 0 Then
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("AppsOfLbl"), EstimatedRowCount)
            Else
                LblRange.Text = String.Format("{0}-{1} {2} {3}", CurrentIndex + 1, Math.Min(CurrentIndex + Range, EstimatedRowCount), Util.GetResxMessage("AppsOfLbl"), EstimatedRowCount)
            End If

        End If
    End Sub
    Private Sub BtnRefresh_Click(sender As Object, e As EventArgs) Handles BtnRefresh.Click
        ' With an empty result, Refresh does nothing.
        If EstimatedRowCount = 0 Then
        Else
            Search(False)
        End If
    End Sub

    Private Sub BtnPreviousRange_Click(sender As Object, e As EventArgs) Handles BtnPreviousRange.Click
        ' From 30, for example, the step would go below zero, so the index clamps to 0 instead.
        If CurrentIndex - Range >= 0 Then
            CurrentIndex = CurrentIndex - Range
        Else
            BtnPreviousRange.Enabled = False
            CurrentIndex = 0
        End If
        Search(False)
    End Sub

    Private Sub BtnNextRange_Click(sender As Object, e As EventArgs) Handles BtnNextRange.Click
        ' On the last page the index stays the same and Next is disabled, but the same page is
        ' still fetched again.
        If CurrentIndex + Range < EstimatedRowCount Then
            CurrentIndex = CurrentIndex + Range
        Else
            BtnNextRange.Enabled = False
        End If
        Search(False)
    End Sub

    Private Sub TxtName_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtName.KeyUp
        ' As the search button: not before the lists and the grid are loaded.
        If e.KeyCode = Keys.Enter AndAlso BtnSearch.Enabled Then
            ' Starts at the first page, as the button does.
            Search(True)
        End If
    End Sub
End Class
