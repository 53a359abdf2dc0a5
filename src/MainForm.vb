Imports System.Resources
Imports SWSecure

''' <summary>
''' The start window: the user chooses city, plant, depot and owner, and opens each report screen
''' with a SecurityContext holding plain copies of the chosen depot and owner.
''' </summary>
Public Class MainForm

    Private ServiceMain As IServiceMain = New ServiceMain
    Private ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' "lc" cities, "hi" plants by city id, "ha" depots by plant id, "hp" owners by depot id.
    ''' </summary>
    Private Tables As Hashtable

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Text = rm.GetString("MainFormLbl")
            LblTitle.Text = rm.GetString("MainFormLbl")
            LblCity.Text = rm.GetString("MainCityLbl")
            LblPlant.Text = rm.GetString("MainPlantLbl")
            LblDepot.Text = rm.GetString("MainDepotLbl")
            LblOwner.Text = rm.GetString("MainOwnerLbl")
            BtnInventoryItems.Text = rm.GetString("InventoryItemsFormLbl")
            BtnInventorySku.Text = rm.GetString("MainInventorySkuBtn")
            BtnInventoryLocations.Text = rm.GetString("InventoryLocationFormLbl")
            BtnRackPositions.Text = rm.GetString("VlyRackPositionsVo2NameFrm")
            BtnOutboundTasks.Text = rm.GetString("TinOutboundTaksNameFrm")
            BtnInsurances.Text = rm.GetString("InsurancesFrmLbl")
            BtnSummaryInsurances.Text = rm.GetString("SummaryInsuranceFrmLbl")
        End Using
        Try
            Tables = ServiceMain.QueryHashTables()
            Bind(CmbCity, Tables("lc"), "CIT_NAME", "CIT_ID")
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the list, or empties the combo when there is none (a parent without children has no
    ''' key in its table). Emptying a combo raises its SelectedIndexChanged, which empties the
    ''' combos below it.
    ''' </summary>
    Private Sub Bind(Combo As ComboBox, List As Object, DisplayMember As String, ValueMember As String)
        Combo.DataSource = Nothing
        Combo.DisplayMember = DisplayMember
        Combo.ValueMember = ValueMember
        Combo.DataSource = List
    End Sub

    Private Sub CmbCity_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbCity.SelectedIndexChanged
        Bind(CmbPlant, If(CmbCity.SelectedValue Is Nothing, Nothing, Tables("hi")(CmbCity.SelectedValue)), "PLT_NAME", "PLT_ID")
    End Sub

    Private Sub CmbPlant_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbPlant.SelectedIndexChanged
        Bind(CmbDepot, If(CmbPlant.SelectedValue Is Nothing, Nothing, Tables("ha")(CmbPlant.SelectedValue)), "DPT_NAME", "DPT_ID")
    End Sub

    Private Sub CmbDepot_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbDepot.SelectedIndexChanged
        Bind(CmbOwner, If(CmbDepot.SelectedValue Is Nothing, Nothing, Tables("hp")(CmbDepot.SelectedValue)), "OWN_NAME", "OWN_ID")
    End Sub

    Private Sub CmbOwner_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CmbOwner.SelectedIndexChanged
        PnlScreens.Enabled = CmbOwner.SelectedItem IsNot Nothing AndAlso CmbDepot.SelectedItem IsNot Nothing
    End Sub

    ''' <summary>
    ''' The context every screen gets: plain copies of the chosen depot and owner.
    ''' </summary>
    Private Function NewContext() As SecurityContext
        Dim ctx As New SecurityContext
        ctx.Depot = CType(ServiceMain.CopyObject(CmbDepot.SelectedItem, New TMT_DEPOTS), TMT_DEPOTS)
        ctx.Owner = CType(ServiceMain.CopyObject(CmbOwner.SelectedItem, New TMT_OWNERS), TMT_OWNERS)
        Return ctx
    End Function

    Private Sub BtnScreen_Click(sender As Object, e As EventArgs) Handles BtnInventoryItems.Click, BtnInventoryLocations.Click, BtnRackPositions.Click,
                                                                        BtnOutboundTasks.Click, BtnInsurances.Click, BtnSummaryInsurances.Click
        Dim ctx As SecurityContext = NewContext()
        Dim frm As Form
        Select Case True
            Case sender Is BtnInventoryItems : frm = New InventoryItemsForm(ctx)
            Case sender Is BtnInventoryLocations : frm = New InventoryLocationsForm(ctx)
            Case sender Is BtnRackPositions : frm = New RackPositionsForm(ctx)
            Case sender Is BtnOutboundTasks : frm = New OutboundTasksForm(ctx)
            Case sender Is BtnInsurances : frm = New InsurancesForm(ctx)
            Case Else : frm = New SummaryInsurancesForm(ctx)
        End Select
        frm.Show()
    End Sub

    ''' <summary>
    ''' The SKU view shows one item's stock row: the item is picked with the item search, and its row
    ''' of the depot's inventory is looked up by SKU.
    ''' </summary>
    Private Sub BtnInventorySku_Click(sender As Object, e As EventArgs) Handles BtnInventorySku.Click
        Try
            Dim ctx As SecurityContext = NewContext()
            Dim item As VMT_ITEMS_VO1 = New FindTmtItemsForm(ctx, ctx.Owner).ShowDialog()
            If item Is Nothing Then Return
            Dim row As VIN_INVENTORY_ITEMS_VO1 = ServiceReports.VinInventoryItemsGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, item.MAI_SKU, Nothing, Nothing, Nothing).FirstOrDefault()
            If row Is Nothing Then
                MessageBox.Show(Util.GetResxMessage("InventorySkuNoStockAlert"), Text, MessageBoxButtons.OK, MessageBoxIcon.Information)
                Return
            End If
            Dim frm As New InventorySkuViewForm(ctx, row)
            frm.Show()
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
