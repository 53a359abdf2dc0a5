' A query screen that filters the current depot's rack positions and shows them in an embedded
' local report. On load, a background worker fetches the lookup lists, and its completion handler
' binds the section and pair/odd combos before setting FlagLoad, which decides whether a section
' change fills the lane combo. Owner and item filters are picked through modal finder dialogs, and
' ShowCharBtns switches which pick and clear buttons are visible, so an item can only be picked
' once an owner is set. RefreshReport runs from the Search button or from Enter in a filter box;
' it gathers the filters, makes two service calls and binds three data sources to the viewer.
Imports SWSecure
Imports Microsoft.Reporting.WinForms


Public Class RackPositionsForm
    ''' <summary>
    ''' Supplied at construction; its Depot and Owner feed the service calls and the report header
    ''' parameters.
    ''' </summary>
    Private ctx As SecurityContext
    Private o As VLY_RACK_POSITIONS_VO2
    Private ServiceReports As IServiceReports = New ServiceReports
    Private State As String

    ''' <summary>
    ''' Set by the owner finder and cleared by BtnOwnersSupr; while Nothing, RefreshReport sends
    ''' owner id 0.
    ''' </summary>
    Private oOwner As TMT_OWNERS
    ''' <summary>
    ''' Set by the item finder; cleared whenever the owner is cleared, so an item is never kept
    ''' without its owner.
    ''' </summary>
    Private oItem As VMT_ITEMS_VO1

    ''' <summary>
    ''' While False, every section change clears and disables the lane combo, so binding CmbSection
    ''' (which raises SelectedValueChanged) cannot trigger lane loading before setup is done.
    ''' </summary>
    Private FlagLoad As Boolean


#Region "Worker"
    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Filled on the worker thread in DoWork and read on the UI thread in RunWorkerCompleted, which
    ''' runs only after DoWork returns.
    ''' </summary>
    Dim Sections As List(Of TLY_SECTIONS_VL)
    Dim Lanes As List(Of TLY_LANES_VL)
    Dim PairOddList As List(Of TLY_RACK_POSITIONS_COL_VL)

    ''' <summary>
    ''' A call made while a fetch is still running is ignored, so two fetches never write these
    ''' lists at once.
    ''' </summary>
    Public Sub StartWorker1()
        If BackgroundWorker1.IsBusy Then
        Else
            BackgroundWorker1.RunWorkerAsync()
        End If
    End Sub

    ''' <summary>
    ''' Runs on a thread-pool thread and touches no controls; a rethrown exception reaches the
    ''' completion handler as e.Error.
    ''' </summary>
    Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try


            ' Sections are limited to the depot of the security context.
            Sections = ServiceReports.TlySectionsGetCList(ctx.Depot.DPT_ID, Nothing)

            PairOddList = ServiceReports.TlyRackPositionsGetPairOddColumns

            Lanes = ServiceReports.TlyLanesGetCList(0, Nothing)


        Catch ex As Exception
            Throw
        End Try

    End Sub
    ''' <summary>
    ''' Runs on the UI thread, so controls may be touched here. A failed load or binding is
    ''' shown, and Finally still re-enables search and restores the cursor.
    ''' </summary>
    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
        Try
            ' Rethrowing sends a worker failure to the same message box as a binding failure.
            If e.Error IsNot Nothing Then Throw e.Error

            CmbSection.DataSource = Sections.ToArray
            CmbSection.DisplayMember = "SEC_DESCRIPTION"
            CmbSection.ValueMember = "SEC_ID"
            ' On an empty section list this throws. The pair/odd combo is then left unbound and
            ' FlagLoad stays False.
            CmbSection.SelectedIndex = 0

            ' As with sections, an empty pair/odd list makes SelectedIndex = 0 throw, so FlagLoad
            ' is not set.
            CmbPairOdd.DataSource = PairOddList.ToArray
            CmbPairOdd.DisplayMember = "DESCRIPTION"
            CmbPairOdd.ValueMember = "CODE"
            CmbPairOdd.SelectedIndex = 0

            ' Must stay after both combos are bound. See FlagLoad.
            FlagLoad = True

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default

            CmbSection.Focus()

        End Try
    End Sub


#End Region
    ''' <summary>
    ''' The form opens maximised, and its labels are localised here, before Load starts the
    ''' background fetch.
    ''' </summary>
    Sub New(ByRef _ctx As SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        ' Add any initialization after the InitializeComponent() call.
        ctx = _ctx

        SetResources()
    End Sub
    ''' <summary>
    ''' Each caption is read by key from the language resource set; a key absent from the set yields
    ''' Nothing and leaves that control's text empty.
    ''' </summary>
    Private Sub SetResources()
        Using resSet As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = resSet.GetString("VlyRackPositionsVo2NameFrm")
            LblTitle.Text = resSet.GetString("VlyRackPositionsVo2TitleQueryLbl")
            BtnSearch.Text = resSet.GetString("AppSearchBtn")

            TabRackPositions.Text = resSet.GetString("TlyRackPositionsSelectGrp")
            GrpRackPosition.Text = resSet.GetString("TlyRackPositionLbl")
            LblSection.Text = resSet.GetString("TlySectionsNameLbl")
            LblLane.Text = resSet.GetString("TlyLanesNameLbl")
            LblDescription.Text = resSet.GetString("TlyRackPositionsDescriptionLbl")
            LblColumn.Text = resSet.GetString("TlyRackPositionsColumnLbl")
            LblPairOdd.Text = resSet.GetString("TlyRackPositionsPairOddLbl")
            LblHeight.Text = resSet.GetString("TlyRackPositionsHeightLbl")
            LblDepth.Text = resSet.GetString("TlyRackPositionsDepthLbl")

            TabCharacteristics.Text = resSet.GetString("TlyRackPositionsCharacteristicsGrp")
            GrpCharacteristics.Text = resSet.GetString("TlyRackPositionsCharacteristicsGrp")

            LblOwner.Text = resSet.GetString("TmtOwnersNameLbl")
            LblItem.Text = resSet.GetString("TmtItemsNameLbl")

            GrpContents.Text = resSet.GetString("TlyRackPositionsContentsLbl")
            LblLpnCode.Text = resSet.GetString("TlyRackPositionsLpnCodeLbl")
            LblSku.Text = resSet.GetString("TlyRackPositionsSkuLbl")

            GrpRackPositionState.Text = resSet.GetString("GrpRackPositionsStatesLbl")
            ChkAllStates.Text = resSet.GetString("RackPositionsAllStatesbl")
            ChkDLState.Text = resSet.GetString("RackPositionsDLStatesLbl")
            ChkDOState.Text = resSet.GetString("RackPositionsDOStatesLbl")
            ChkREState.Text = resSet.GetString("RackPositionsREStatesLbl")
            ChkRIState.Text = resSet.GetString("RackPositionsRIStatesLbl")
            ChkBLState.Text = resSet.GetString("RackPositionsBLStatesLbl")


            LblPathMenu.Text = resSet.GetString("VlyRackPositionsVo2PathMenuLbl")

        End Using
    End Sub
    ''' <summary>
    ''' The wait cursor set here stays until the worker's completion handler restores it.
    ''' </summary>
    Private Sub RackPositionsForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            StartWorker1()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Builds the report parameters, turns the filter controls into service arguments, and binds
    ''' three named data sources before re-rendering. A failure at any step is shown in a message
    ''' box, and Finally re-enables search.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            BtnSearch.Enabled = False
            Me.Cursor = Cursors.WaitCursor

            ReportViewer1.Visible = True
            ' The resource name must match an .rdlc embedded in the assembly.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.RackPositions.rdlc"

            Using resSet As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim reportParameterList As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
                ' Each parameter name must match a parameter declared in the report definition,
                ' and every label comes from the same resource set as the form captions.
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TitleLbl", resSet.GetString("VlyRackPositionsVo2NameFrm")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessDateLbl", resSet.GetString("DefaultRdclProcessDateLbl")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessTimeLbl", resSet.GetString("DefaultRdclProcessTimeLbl")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameLbl", (resSet.GetString("DefaultRdclDepotNameLbl"))))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameValue", (ctx.Depot.DPT_NAME)))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameLbl", (resSet.GetString("DefaultRdclOwnerNameLbl"))))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameValue", (ctx.Owner.OWN_NAME)))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("RackPositionCodeLbl", (resSet.GetString("VlyRackPositionsVo2RackPositionCodeLbl"))))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("MultirefenceLbl", (resSet.GetString("VlyRackPositionsVo2MultireferenceLbl"))))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("StateLbl", (resSet.GetString("VlyRackPositionsVo2StateLbl"))))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SectionLbl", (resSet.GetString("VlyRackPositionsVo2SectionLbl"))))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtLpnsLbl", resSet.GetString("VlyRackPositionsVo2QtyLpnsLbl")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LpnsLbl", resSet.GetString("VlyRackPositionsVo2LpnsLbl")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtySkusLbl", resSet.GetString("VlyRackPositionsVo2QtySkusLbl")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SkusLbl", resSet.GetString("VlyRackPositionsVo2SkusLbl")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyLpnItemLbl", resSet.GetString("VlyRackPositionsVo2QtyLpnItemLbl")))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl", resSet.GetString("DefaultRdclPageNumberLbl")))

                Dim strCopyright As String = String.Format(resSet.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                reportParameterList.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", strCopyright))
                ReportViewer1.LocalReport.SetParameters(reportParameterList.ToArray)
            End Using
            '---------------------------------------------------
            '                     Input Paramenter
            Dim TlyRackPositions_PairOdd As String = ""
            Dim TlyRackPositions_Multireference As String = ""
            Dim TlyRackPositions_LpnCode As String = ""
            Dim TlyRackPositions_Sku As String = ""
            Dim TlySections_SecDescription As String = ""

            '---------------------------------------------------
            Dim skSecId As Long
            ' Numeric filters stay 0 when their control is blank or set to "0", and the service
            ' receives 0 for a filter the user left unset.
            Dim skLanId As Long
            Dim skColumn As Long
            Dim skHeight As Long
            Dim skDepth As Long

            Dim skOwnerId As Long = 0


            Me.BtnSearch.Enabled = False
            Windows.Forms.Cursor.Current = Windows.Forms.Cursors.WaitCursor

            ' The comparison with "0" is late-bound on an Object. Any other value must parse as a
            ' Long.
            If Me.CmbSection.SelectedValue <> "0" Then
                skSecId = Long.Parse(Me.CmbSection.SelectedValue)
            End If

            ' A disabled lane combo has no data source, so SelectedValue is Nothing and the lane
            ' filter stays 0.
            If Me.CmbLane.SelectedValue <> "0" AndAlso Me.CmbLane.SelectedValue IsNot Nothing Then
                skLanId = Long.Parse(Me.CmbLane.SelectedValue)
            End If

            If Me.TxtColumn.Text.Trim <> "" Then
                ' Text that is not a whole number, such as "12a", makes Long.Parse throw; the
                ' search stops before any service call and the error is shown.
                skColumn = Long.Parse(Me.TxtColumn.Text)
            End If

            If Me.TxtHeigth.Text.Trim <> "" Then
                skHeight = Long.Parse(Me.TxtHeigth.Text)
            End If

            If Me.TxtDepth.Text.Trim <> "" Then
                skDepth = Long.Parse(Me.TxtDepth.Text)
            End If

            ' An empty code leaves the pair/odd filter as an empty string.
            If CmbPairOdd.SelectedValue <> "" Then
                TlyRackPositions_PairOdd = CStr(CmbPairOdd.SelectedValue)
            End If
            If Not oOwner Is Nothing Then
                skOwnerId = oOwner.OWN_ID
            End If

            Dim skItemID As Long = 0
            If Not oItem Is Nothing Then
                skItemID = oItem.MAI_ID
            End If


            ' The text filters are passed as typed, without trimming.
            TlyRackPositions_LpnCode = Me.TxtLpnCode.Text
            TlyRackPositions_Sku = Me.TxtSku.Text
            TlySections_SecDescription = Me.TxtDescription.Text


            ' All filters, including the six state flags, are passed by position, so the argument
            ' order must follow the service method's parameters.
            Dim FoundPositions As List(Of VLY_RACK_POSITIONS_VO2) =
               ServiceReports.VlyRackPositionsVo2GetByFilter(ctx.Depot.DPT_ID,
                                                             skOwnerId,
                                                             skItemID,
                                                             skSecId,
                                                             skLanId,
                                                             skColumn,
                                                             skHeight,
                                                             TlyRackPositions_PairOdd,
                                                             skDepth,
                                                             TlyRackPositions_LpnCode,
                                                             TlyRackPositions_Sku,
                                                             TlySections_SecDescription,
                                                             ChkAllStates.Checked,
                                                             ChkDLState.Checked,
                                                             ChkDOState.Checked,
                                                             ChkRIState.Checked,
                                                             ChkREState.Checked,
                                                             ChkBLState.Checked)


            ' Clearing first stops repeated searches from piling up data sources. The names
            ' DataSet1 to DataSet3 must match the dataset names in the report.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim datasource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", FoundPositions)
            ReportViewer1.LocalReport.DataSources.Add(datasource1)

            ' DataSet2 holds one row, the context owner, not the owner chosen as a filter.
            Dim owner As New List(Of TMT_OWNERS)
            owner.Add(ctx.Owner)

            Dim datasource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", owner)
            ReportViewer1.LocalReport.DataSources.Add(datasource2)


            ' The totals are filtered only by depot, owner, item and section. Lane, column,
            ' height, depth, text and state filters do not narrow them, so they can cover more
            ' positions than the detail list.
            Dim FoundTotalsByState As List(Of VLY_RACK_POSITIONS_VO3) =
               ServiceReports.VlyRackPositionsVo2GetTotalByState(ctx.Depot.DPT_ID,
                                                             skOwnerId,
                                                             skItemID,
                                                             skSecId)

            Dim datasource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet3", FoundTotalsByState)
            ReportViewer1.LocalReport.DataSources.Add(datasource3)

            ' The local report is refreshed, and then the viewer re-renders it with the new
            ' parameters and data.
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            BtnSearch.Enabled = True
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    Private Sub BtnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub
    ''' <summary>
    ''' Lanes for the chosen section are loaded synchronously on the UI thread. Once FlagLoad is
    ''' True, a "0" section value clears and disables the lane combo.
    ''' </summary>
    Private Sub CmbSection_SelectedValueChanged(sender As Object, e As EventArgs) Handles CmbSection.SelectedValueChanged

        If FlagLoad AndAlso CmbSection.SelectedValue <> "0" Then
            CmbLane.Enabled = True
            CmbLane.DataSource = ServiceReports.TlyLanesGetCList(CLng(CmbSection.SelectedValue), Nothing)
            CmbLane.DisplayMember = "LAN_DESCRIPTION"
            CmbLane.ValueMember = "LAN_ID"
            ' Choosing a section resets the lane to the first entry; on an empty lane list this
            ' assignment throws, and this handler has no Try block to catch it.
            CmbLane.SelectedIndex = 0
        Else
            ' The data source is detached before Items.Clear, because items cannot be changed
            ' while the combo is bound.
            CmbLane.DataSource = Nothing
            CmbLane.Items.Clear()
            CmbLane.SelectedText = ""
            CmbLane.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' One handler serves all six filter text boxes, so Enter in any of them runs the same search
    ''' as the Search button.
    ''' </summary>
    Private Sub TxtDescription_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtDescription.KeyUp,
                                                                               TxtLpnCode.KeyUp,
                                                                               TxtSku.KeyUp,
                                                                               TxtColumn.KeyUp,
                                                                               TxtDepth.KeyUp,
                                                                               TxtHeigth.KeyUp


        If e.KeyValue = Keys.Enter Then
            RefreshReport()
        End If
    End Sub

    ''' <summary>
    ''' All four owner and item buttons are hidden, then the ones for the chosen case are shown.
    ''' Case 1 (owner set) shows clear-owner and pick-item. Case 2 (no owner) shows only pick-owner.
    ''' Case 3 (owner and item set) shows both clear buttons. Any other value leaves all four
    ''' hidden. Each clear button moves to (3, 2), the corner of its container.
    ''' </summary>
    Private Sub ShowCharBtns(ActionShow As Long)
        Try
            BtnOwners.Visible = False
            BtnOwnersSupr.Visible = False

            BtnItems.Visible = False
            BtnItemsSupr.Visible = False


            Select Case ActionShow
                Case 1 ' Owner=visible

                    BtnOwnersSupr.Visible = True
                    BtnOwnersSupr.Location = New Point(3, 2)
                    BtnItems.Visible = True

                Case 2 ' Owner=unvisible

                    BtnOwners.Visible = True

                Case 3 ' item=visible

                    BtnOwnersSupr.Visible = True
                    BtnOwnersSupr.Location = New Point(3, 2)
                    BtnItemsSupr.Visible = True
                    BtnItemsSupr.Location = New Point(3, 2)

                Case Else

            End Select

        Catch ex As Exception
            Throw
        End Try
    End Sub

    Private Sub BtnOwners_Click(sender As Object, e As EventArgs) Handles BtnOwners.Click
        Try
            ' Here ShowDialog is the finder form's own method, which returns the chosen owner
            ' rather than a DialogResult; the form's DialogResult is checked on its own.
            Dim frm As New FindTmtOwnerForm(ctx)

            oOwner = frm.ShowDialog
            If Not oOwner Is Nothing AndAlso frm.DialogResult = Windows.Forms.DialogResult.OK Then
                LblOwnerValue.Text = oOwner.OWN_NAME
                Call ShowCharBtns(1)
            Else
                ' When no owner is accepted, case 2 hides the item button, so items cannot be
                ' picked without an owner.
                Call ShowCharBtns(2)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    ''' <summary>
    ''' Clearing the owner clears the item too, keeping the item filter dependent on the owner.
    ''' </summary>
    Private Sub BtnOwnersSupr_Click(sender As Object, e As EventArgs) Handles BtnOwnersSupr.Click

        oOwner = Nothing
        oItem = Nothing
        LblOwnerValue.Text = ""
        LblItemValue.Text = ""
        Call ShowCharBtns(2)
    End Sub

    Private Sub BtnItems_Click(sender As Object, e As EventArgs) Handles BtnItems.Click
        Try
            ' The finder receives the chosen owner, so the item search is scoped to that owner.
            Dim frm As New FindTmtItemsForm(ctx, oOwner)

            oItem = frm.ShowDialog
            If Not oItem Is Nothing AndAlso frm.DialogResult = Windows.Forms.DialogResult.OK Then
                ' The label shows the SKU and the description joined by a hyphen, so SKU "A100"
                ' with description "Bolt" reads "A100-Bolt".
                LblItemValue.Text = oItem.MAI_SKU & "-" & oItem.MAI_DESCRIPTION
                Call ShowCharBtns(3)
            Else
                ' A cancelled item pick goes back to case 1, so the owner stays set and the
                ' pick-item button returns.
                Call ShowCharBtns(1)
            End If


        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub BtnItemsSupr_Click(sender As Object, e As EventArgs) Handles BtnItemsSupr.Click
        ' Only the item is cleared; the owner filter and its clear button remain.
        oItem = Nothing
        LblItemValue.Text = ""
        Call ShowCharBtns(1)
    End Sub

End Class
