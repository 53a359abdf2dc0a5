' Builds a filtered inventory-by-location query and shows its result in an embedded local report.
' On load, a background worker fetches the section, pair/odd column and location state lists. Its
' completion handler binds them to combos, sets FlagLoad and enables search. The search button, or
' Enter in any filter text box, calls RefreshReport. RefreshReport sets the localized report
' parameters, turns the filter controls into values (0 or empty when unset), queries
' ServiceReports and binds two report data sets. The owner and item pickers store their picks in
' oOwner and oItem for that query, and ShowCharBtns switches which picker and clear buttons show.
Imports System.Globalization
Imports System.Resources
Imports Microsoft.Reporting.WinForms
Imports SWSecure
Public Class InventoryLocationsForm
    Inherits Form
    ''' <summary>
    ''' Supplies the depot and owner used by every service call and by the report header parameters.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' Set by the owner picker. Nothing means no owner filter, which reaches the query as OwnerId
    ''' 0.
    ''' </summary>
    Private oOwner As TMT_OWNERS
    ''' <summary>
    ''' Set by the item picker, which needs a chosen owner. Nothing reaches the query as ItemId 0.
    ''' </summary>
    Private oItem As VMT_ITEMS_VO1
    ''' <summary>
    ''' Stays False until all three combos are bound, so section changes during binding do not load
    ''' lanes.
    ''' </summary>
    Private FlagLoad As Boolean

    ''' <summary>
    ''' SetResources runs after InitializeComponent because it writes the text of controls that call
    ''' creates.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        ' Llamada necesaria para el diseñador de Windows Forms.
        InitializeComponent()
        Me.WindowState = FormWindowState.Maximized
        ' Agregue cualquier inicialización después de la llamada a InitializeComponent().
        ctx = _ctx
        SetResources()
    End Sub

    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    Dim Sections As List(Of TLY_SECTIONS_VL)
    Dim Lanes As List(Of TLY_LANES_VL)
    Dim PairOddList As List(Of TLY_RACK_POSITIONS_COL_VL)
    Dim LocationStates As List(Of TLY_LOCATION_STATES_VL)

    ''' <summary>
    ''' RunWorkerAsync throws InvalidOperationException while the worker is busy, so a second call
    ''' is ignored instead.
    ''' </summary>
    Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub
    ''' <summary>
    ''' This runs off the UI thread, so it only fetches lists and touches no controls. A failure
    ''' reaches RunWorkerCompleted in e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Sections = ServiceReports.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)
            PairOddList = ServiceReports.TlyRackPositionsGetPairOddColumns()
            LocationStates = ServiceReports.TlyLocationStatesGetCList()
        Catch ex As Exception
            Throw
        End Try
    End Sub
    ''' <summary>
    ''' This runs on the UI thread, where the combos can be bound. A failed load or binding is
    ''' shown, and Finally re-enables search and restores the cursor.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Rethrowing routes a failed fetch to the same message box as a binding error. The
            ' combos then stay unbound and FlagLoad stays False, so later section changes never
            ' load lanes.
            If e.Error IsNot Nothing Then Throw e.Error
            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' On an empty list this SelectedIndex throws. The Catch shows the message, and the
            ' combos after it and FlagLoad are left unset.
            CmbSection.SelectedIndex = 0

            CmbPairOdd.DataSource = PairOddList.ToArray
            CmbPairOdd.DisplayMember = "DESCRIPTION"
            CmbPairOdd.ValueMember = "CODE"
            CmbPairOdd.SelectedIndex = 0

            CmbState.DataSource = LocationStates.ToArray
            CmbState.DisplayMember = "RLS_NAME"
            CmbState.ValueMember = "RLS_CODE"
            CmbState.SelectedIndex = 0

            ' Set only after the last combo binds, so a partial binding never enables lane
            ' loading.
            FlagLoad = True
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default

            TxtSku.Focus()
        End Try
    End Sub
    Private Sub InventoryLocationsForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Renders the viewer with no report data yet. The filtered report is produced later by
            ' the form's RefreshReport.
            ReportViewer1.RefreshReport()
            StartWorker1()

            TxtSku.Focus()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    Private Sub SetResources()
        ' The resource set is disposed by Using once every label has been read.
        Using resxSet As New ResXResourceSet(My.Resources.langFile)
            Text = resxSet.GetString("InventoryLocationFormLbl")

            LblTitle.Text = resxSet.GetString("InventoryLocationTitleQueryLbl")
            BtnSearch.Text = resxSet.GetString("AppSearchBtn")

            TabInventory.Text = resxSet.GetString("InventoryLocationsTab")
            LblSku.Text = resxSet.GetString("InventoryItemsFormSkuLbl")
            LblSku2.Text = resxSet.GetString("InventoryItemsFormSku2Lbl")
            LblDescription.Text = resxSet.GetString("InventoryItemsFormDescriptionLbl")
            LblEan13.Text = resxSet.GetString("InventoryItemsFormEan13Lbl")
            LblClassification.Text = resxSet.GetString("InventoryItemsFormSlotClassificationLbl")
            LblLpn.Text = resxSet.GetString("InventoryItemsFormLpnLbl")
            LblLocation.Text = resxSet.GetString("InventoryItemsFormLocationLbl")

            TabRackPositions.Text = resxSet.GetString("TlyRackPositionsTab")

            LblCode.Text = resxSet.GetString("TlyRackPositionsDescriptionLbl")
            LblSection.Text = resxSet.GetString("TlySectionsNameLbl")
            LblLane.Text = resxSet.GetString("TlyLanesNameLbl")
            LblColumn.Text = resxSet.GetString("TlyRackPositionsColumnLbl")
            LblPairOdd.Text = resxSet.GetString("TlyRackPositionsPairOddLbl")
            LblHeight.Text = resxSet.GetString("TlyRackPositionsHeightLbl")
            LblDepth.Text = resxSet.GetString("TlyRackPositionsDepthLbl")
            LblState.Text = resxSet.GetString("TlyRackPositionsStateLbl")

            LblOwner.Text = resxSet.GetString("TmtOwnersNameLbl")
            LblItem.Text = resxSet.GetString("TmtItemsNameLbl")

            LblPathMenu.Text = resxSet.GetString("InventoryLocationFormPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Each call rebuilds the whole report: localized parameters first, then the filter values,
    ''' then the service query and both data sources.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            Cursor = Cursors.WaitCursor
            ReportViewer1.Visible = True
            ' This name must match the embedded report definition, or the viewer cannot load the
            ' report.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.InventoryLocations.rdlc"

            Using resxSet As New ResXResourceSet(My.Resources.langFile)
                Dim propLbl As New List(Of ReportParameter)
                propLbl.Add(New ReportParameter("TitleLbl", resxSet.GetString("InventoryLocationsFormTitleLbl")))
                propLbl.Add(New ReportParameter("ProcessDateLbl", resxSet.GetString("DefaultRdclProcessDateLbl")))
                propLbl.Add(New ReportParameter("ProcessTimeLbl", resxSet.GetString("DefaultRdclProcessTimeLbl")))
                propLbl.Add(New ReportParameter("DepotNameLbl", resxSet.GetString("DefaultRdclDepotNameLbl")))
                ' The depot and owner values come from the security context, not from the owner
                ' picker.
                propLbl.Add(New ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                propLbl.Add(New ReportParameter("OwnerNameLbl", resxSet.GetString("DefaultRdclOwnerNameLbl")))
                propLbl.Add(New ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

                propLbl.Add(New ReportParameter("SkuLbl", resxSet.GetString("InventoryLocationsFormSkuLbl")))
                propLbl.Add(New ReportParameter("Sku2Lbl", resxSet.GetString("InventoryLocationsFormSku2Lbl")))
                propLbl.Add(New ReportParameter("LpnLocationLbl", resxSet.GetString("InventoryLocationsLpnLocationLbl")))

                propLbl.Add(New ReportParameter("DescriptionLbl", resxSet.GetString("InventoryLocationsFormDescriptionLbl")))
                propLbl.Add(New ReportParameter("Ean13Lbl", resxSet.GetString("InventoryLocationsFormEan13Lbl")))
                propLbl.Add(New ReportParameter("SlotClassificationLbl", resxSet.GetString("InventoryLocationsFormSlotClassificationLbl")))
                propLbl.Add(New ReportParameter("UomLbl", resxSet.GetString("InventoryLocationsFormUomLbl")))
                propLbl.Add(New ReportParameter("QtyLbl", resxSet.GetString("InventoryItemsFormQtyLbl")))
                propLbl.Add(New ReportParameter("QtyBookingLbl", resxSet.GetString("InventoryItemsFormQtyBookingLbl")))

                propLbl.Add(New ReportParameter("LpnCodeLbl", resxSet.GetString("InventoryLocationsFormLpnCodeLbl")))
                propLbl.Add(New ReportParameter("StateLocationLbl", resxSet.GetString("InventoryLocationsFormStateLocationLbl")))

                propLbl.Add(New ReportParameter("PageNumberLbl", resxSet.GetString("DefaultRdclPageNumberLbl")))

                ' The owner name is lowered and then title-cased in the current culture before it
                ' fills the localized pattern. For example, "NORTH DEPOT" becomes "North Depot".
                Dim Copyright As String = String.Format(resxSet.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                propLbl.Add(New ReportParameter("CopyrightLbl", Copyright))

                ' Every parameter name must be declared in the report definition, or LocalReport
                ' throws and the Catch shows it.
                ReportViewer1.LocalReport.SetParameters(propLbl.ToArray)

            End Using

            ' Each filter keeps this empty or 0 value when its control has no selection or text,
            ' and is passed to the service that way.
            Dim RackPositionCode As String = ""
            Dim PairOdd As String = ""
            Dim RackPositionState As String = ""
            Dim SecId As Long
            Dim LaneId As Long
            Dim Column As Long
            Dim Height As Long
            Dim Depth As Long

            ' "0" is the combo value that means all sections. A non-numeric value makes Long.Parse
            ' throw into the Catch.
            If CmbSection.SelectedValue <> "0" Then SecId = Long.Parse(CmbSection.SelectedValue)
            ' After a lane reset the combo is unbound and SelectedValue is Nothing. Nothing
            ' compares as "" and so passes the first test, so the IsNot Nothing check keeps
            ' Long.Parse from getting Nothing.
            If CmbLane.SelectedValue <> "0" AndAlso CmbLane.SelectedValue IsNot Nothing Then LaneId = Long.Parse(CmbLane.SelectedValue)
            ' Pasted non-digits or a number beyond the Long range make Long.Parse throw. The Catch
            ' then shows the message and no query runs.
            If TxtColumn.Text.Trim <> "" Then Column = Long.Parse(TxtColumn.Text)
            If TxtHeigth.Text.Trim <> "" Then Height = Long.Parse(TxtHeigth.Text)
            If TxtDepth.Text.Trim <> "" Then Depth = Long.Parse(TxtDepth.Text)

            ' Pair/odd uses "" as its no-filter value, while state, like section and lane, uses
            ' "0".
            If CmbPairOdd.SelectedValue <> "" Then PairOdd = CmbPairOdd.SelectedValue
            If CmbState.SelectedValue <> "0" Then RackPositionState = CmbState.SelectedValue

            ' Assigning Nothing to a Long gives 0, so no picked owner is sent as 0.
            Dim OwnerId As Long = Nothing
            If Not oOwner Is Nothing Then OwnerId = oOwner.OWN_ID

            Dim ItemId As Long = Nothing
            If Not oItem Is Nothing Then ItemId = oItem.MAI_ID

            If TxtRackPositionCode.Text <> "" Then RackPositionCode = TxtRackPositionCode.Text

            ' The context owner and the optional picked owner are both sent, as separate
            ' arguments.
            Dim oList As List(Of VIN_INVENTORY_LOCATIONS_VO1) = ServiceReports.VinInventoryLocationsGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, TxtSku.Text, TxtSku2.Text, TxtDescription.Text, TxtEan13.Text, TxtClassification.Text, TxtLpn.Text, TxtLocation.Text, SecId, LaneId, RackPositionCode, Column, Height, PairOdd, Depth, RackPositionState, OwnerId, ItemId)

            ' Clearing first stops repeated searches from adding duplicate data sources.
            ReportViewer1.LocalReport.DataSources.Clear()
            ' "DataSet1" and "DataSet2" must match the data set names in the report definition.
            Dim rdc As New ReportDataSource("DataSet1", oList)
            ReportViewer1.LocalReport.DataSources.Add(rdc)

            'DataSet2
            Dim OwnerList As New List(Of TMT_OWNERS)
            ' DataSet2 holds a single row, the context owner, for the report's owner fields.
            OwnerList.Add(ctx.Owner)

            Dim rdc2 As New ReportDataSource("DataSet2", OwnerList)
            ReportViewer1.LocalReport.DataSources.Add(rdc2)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs on both success and failure, so the wait cursor set at the start never stays.
            Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    ''' <summary>
    ''' One handler serves all filter text boxes, so Enter in any of them runs the same search as
    ''' the button.
    ''' </summary>
    Private Sub TxtSku_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSku.KeyUp, TxtSku2.KeyUp, TxtDescription.KeyUp, TxtClassification.KeyUp, TxtEan13.KeyUp, TxtLpn.KeyUp, TxtLocation.KeyUp, TxtDepth.KeyUp, TxtHeigth.KeyUp, TxtColumn.KeyUp
        If e.KeyCode = Keys.Enter Then RefreshReport()
    End Sub
    Private Sub CmbSection_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbSection.SelectedValueChanged
        ' FlagLoad is False while RunWorkerCompleted binds the combos, so the section selected
        ' during that first binding takes the Else branch. Lanes then stay cleared and disabled
        ' until the user picks another section. A value of "0" also disables lanes.
        If FlagLoad AndAlso CmbSection.SelectedValue <> "0" Then
            CmbLane.Enabled = True
            ' Lanes are fetched synchronously on the UI thread on every qualifying section change.
            CmbLane.DataSource = ServiceReports.TlyLanesGetCList(CmbSection.SelectedValue, Nothing)
            CmbLane.DisplayMember = "LAN_DESCRIPTION"
            CmbLane.ValueMember = "LAN_ID"
            CmbLane.SelectedIndex = 0
        Else
            ' The data source is dropped before Items.Clear, because a bound ComboBox does not
            ' allow its Items to be changed.
            CmbLane.DataSource = Nothing
            CmbLane.Items.Clear()
            CmbLane.SelectedText = ""
            CmbLane.Enabled = False
        End If
    End Sub

    Private Sub TxtColumn_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtColumn.KeyPress, TxtHeigth.KeyPress, TxtDepth.KeyPress
        ' A True result from TxtOnlyNumber sets Handled and cancels the typed character.
        e.Handled = TxtOnlyNumber(e.KeyChar, Nothing)
    End Sub

    ''' <summary>
    ''' All four buttons are hidden first, then each state shows its own set. State 1 is owner
    ''' chosen, no item. State 2 is no owner. State 3 is owner and item chosen. Any other value
    ''' leaves all four hidden.
    ''' </summary>
    Private Sub ShowCharBtns(ByVal ActionShow As Long)
        Try
            BtnOwners.Visible = False
            BtnOwnersSupr.Visible = False
            BtnItems.Visible = False
            BtnItemsSupr.Visible = False

            Select Case ActionShow
                Case 1
                    BtnOwnersSupr.Visible = True
                    ' The clear button takes point (3,2) within its parent whenever it is shown.
                    BtnOwnersSupr.Location = New Point(3, 2)
                    BtnItems.Visible = True
                Case 2
                    BtnOwners.Visible = True
                Case 3
                    BtnOwnersSupr.Visible = True
                    BtnOwnersSupr.Location = New Point(3, 2)
                    BtnItemsSupr.Visible = True
                    BtnItemsSupr.Location = New Point(3, 2)
            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub
    Private Sub BtnOwners_Click(sender As Object, e As EventArgs) Handles BtnOwners.Click
        Try
            Dim frm As New FindTmtOwnerForm(ctx)
            ' ShowDialog here returns the chosen owner object, and the result counts as a pick
            ' only if it is non-Nothing and the dialog result is OK.
            oOwner = frm.ShowDialog()

            If Not oOwner Is Nothing AndAlso frm.DialogResult = DialogResult.OK Then
                LblOwnerValue.Text = oOwner.OWN_NAME
                ShowCharBtns(1)
            Else
                ' Returns to state 2, which shows only the owner picker.
                ShowCharBtns(2)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub BtnOwnersSupr_Click(sender As Object, e As EventArgs) Handles BtnOwnersSupr.Click
        ' The item is cleared with the owner because it was picked from that owner's item search.
        oOwner = Nothing
        oItem = Nothing
        LblOwnerValue.Text = ""
        LblItemValue.Text = ""
        ShowCharBtns(2)
    End Sub
    Private Sub BtnItems_Click(sender As Object, e As EventArgs) Handles BtnItems.Click
        Try
            ' The item search gets the chosen owner.
            Dim frm As New FindTmtItemsForm(ctx, oOwner)
            oItem = frm.ShowDialog()

            If Not oItem Is Nothing AndAlso frm.DialogResult = DialogResult.OK Then
                ' Shown as SKU, a hyphen, then description, for example "A100-Blue box".
                LblItemValue.Text = oItem.MAI_SKU & "-" & oItem.MAI_DESCRIPTION
                ShowCharBtns(3)
            Else
                ShowCharBtns(1)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub BtnItemsSupr_Click(sender As Object, e As EventArgs) Handles BtnItemsSupr.Click
        ' Only the item is dropped. The owner stays, and state 1 shows the item picker again.
        oItem = Nothing
        LblItemValue.Text = ""
        ShowCharBtns(1)
    End Sub
End Class
