''' <summary>
''' Shows a printable report for one inventory item in a maximized window, using an embedded local
''' report definition. The constructor stores the security context and the selected item, then fills
''' the form captions from the language resource file. On load, and whenever the viewer raises its
''' refresh event, RefreshReport calls ReportSku. ReportSku sets the report labels as parameters and
''' binds three data sets: the context owner, the item's locations fetched from the reports service,
''' and the item itself. The context must supply Owner and Depot before the report is built, because
''' both are read there.
''' </summary>
Public Class InventorySkuViewForm

    Private ctx As SWSecure.SecurityContext
    ''' <summary>
    ''' Report data service, used only in ReportSku to fetch the locations of the selected item.
    ''' </summary>
    Private ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' The single item the report describes; its MAI_ID selects the locations, and it is also the
    ''' only row of DataSet4.
    ''' </summary>
    Private InventorySkuVo1 As VIN_INVENTORY_ITEMS_VO1

    Private Sub InventorySkuViewForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' This only redraws the viewer; the parameters and data sources are set through
            ' RefreshReport, called from the other Load handler or the ReportRefresh event.
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' The context is kept and read when the report is built, so its Owner and Depot must be set
    ''' before the form loads.
    ''' </summary>
    Public Sub New(ByRef _ctx As SWSecure.SecurityContext, ByVal InventorySkuVo1 As VIN_INVENTORY_ITEMS_VO1)
        ' Llamada al Diseñador de Windows Forms.
        InitializeComponent()

        WindowState = FormWindowState.Maximized
        ctx = _ctx
        Me.InventorySkuVo1 = InventorySkuVo1

        ' Añada cualquier inicialización después de la llamada a InitializeComponent().
        SetResources()
    End Sub

    ''' <summary>
    ''' Handles the same Load event as the handler above; this one also builds the report contents
    ''' by calling RefreshReport.
    ''' </summary>
    Private Sub InventorySkuViewForm_LoadReport(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ReportViewer1.RefreshReport()
            RefreshReport()

        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    Private Sub SetResources()
        ' Each key is looked up in the resource file for the current language; a missing key
        ' returns Nothing and leaves that caption empty.
        Using ResourcesSet As New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = ResourcesSet.GetString("PrintInventorySkuFrmLbl")

            LblTitle.Text = ResourcesSet.GetString("PrintInventorySkuTitleQueryLbl")

            'Label Path Menu
            LblPathMenu.Text = ResourcesSet.GetString("PrintInventorySkuPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' Runs when the user presses refresh in the viewer, so the parameters and data are rebuilt
    ''' from the service instead of reusing the previous binding.
    ''' </summary>
    Private Sub ReportViewer1_ReportRefresh(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles ReportViewer1.ReportRefresh
        'Se refresca el grid de datos
        RefreshReport()
    End Sub

    Private Sub RefreshReport()
        ' Errors from the service or the report definition are shown in a message box here instead
        ' of propagating, so the form stays open.
        Try
            ReportViewer1.Visible = True

            ReportSku()
        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message(), "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub

    Private Sub ReportSku()
        ' The name must match the embedded resource's namespace and file name, or the local report
        ' cannot be loaded.
        ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.InventorySku.rdlc"

        ' for table  
        Using ResourcesSet As New Resources.ResXResourceSet(My.Resources.langFile)
            ' Every parameter name must be declared in the report definition, because
            ' SetParameters rejects unknown names.
            Dim ParamList As New List(Of Microsoft.Reporting.WinForms.ReportParameter)

            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TitleLbl", ResourcesSet.GetString("InventorySkuTitleLbl")))

            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessDateLbl", ResourcesSet.GetString("DefaultRdclProcessDateLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessTimeLbl", ResourcesSet.GetString("DefaultRdclProcessTimeLbl")))

            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameLbl", ResourcesSet.GetString("DefaultRdclDepotNameLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))

            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameLbl", ResourcesSet.GetString("DefaultRdclOwnerNameLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))

            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SkuLbl", ResourcesSet.GetString("InventoryItemsFormSkuLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Sku2Lbl", ResourcesSet.GetString("InventoryItemsFormSku2Lbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("Ean13Lbl", ResourcesSet.GetString("InventoryItemsFormEan13Lbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("SlotClassificationLbl", ResourcesSet.GetString("InventorySkuSlotClassificationLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("DescriptionLbl", ResourcesSet.GetString("InventoryItemsFormDescriptionLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("UomLbl", ResourcesSet.GetString("InventoryItemsFormUomLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyLpnBookingLbl", ResourcesSet.GetString("InventorySkuQtyLpnBookingLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyItemBookingLbl", ResourcesSet.GetString("InventorySkuQtyItemBookingLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyAvailableLbl", ResourcesSet.GetString("InventorySkuQtyAvailableLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyLbl", ResourcesSet.GetString("InventorySkuQtyLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LpnCodeLbl", ResourcesSet.GetString("InventoryLpnCodeLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("LpnLocationLbl", ResourcesSet.GetString("InventorySkuLocationLbl")))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyBookingLbl", ResourcesSet.GetString("InventorySkuQtyBookingLbl")))

            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("TotalLbl", ResourcesSet.GetString("InventorySkuTotalLbl")))

            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl", ResourcesSet.GetString("DefaultRdclPageNumberLbl")))

            Dim rdlcCopyright As String = String.Format(ResourcesSet.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
            ParamList.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", rdlcCopyright))

            ReportViewer1.LocalReport.SetParameters(ParamList.ToArray)
        End Using


        ' Clearing first keeps repeated refreshes from adding a second source with the same name.
        ReportViewer1.LocalReport.DataSources.Clear()

        ' set 1 data
        Dim ListOwners As New List(Of SWSecure.TMT_OWNERS)
        ' The report reads owner fields from a one-row list built from the context.
        ListOwners.Add(ctx.Owner)
        Dim DataSet2 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", ListOwners)
        ReportViewer1.LocalReport.DataSources.Add(DataSet2)

        ' Locations are filtered by owner, depot and item id, so the same item in another depot is
        ' not listed.
        Dim InventoryLocationsList = ServiceReports.VinInventoryLocationsGetListBySkuId(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, InventorySkuVo1.MAI_ID)
        Dim DataSet3 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet3", InventoryLocationsList)
        ReportViewer1.LocalReport.DataSources.Add(DataSet3)

        ' set 2 data
        Dim ListInventorySku As New List(Of VIN_INVENTORY_ITEMS_VO1)
        ListInventorySku.Add(InventorySkuVo1)
        Dim DataSet4 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet4", ListInventorySku)
        ReportViewer1.LocalReport.DataSources.Add(DataSet4)

        ' Both calls run only after all parameters and sources are set, so the rendered report
        ' reflects this build.
        Me.ReportViewer1.LocalReport.Refresh()
        Me.ReportViewer1.RefreshReport()
    End Sub


End Class
