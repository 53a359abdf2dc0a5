' Shows an inventory-items report inside a maximized form, filtered by the current owner and
' depot. Construction stores the security context and fills the labels from the language resource
' file. Load draws the empty viewer and puts the cursor in the SKU box. The search button, or
' Enter in any filter box, calls RefreshReport. RefreshReport loads the embedded report
' definition, passes it localized captions and owner and depot names, fetches rows through the
' reports service, and binds them with the owner record. It then re-renders the viewer.
Imports SWSecure
Imports SWSecure.CMEnums
Imports System.Globalization
Imports System.Resources

Public Class InventoryItemsForm
    ''' <summary>
    ''' Set once in the constructor and read on every refresh, so its Owner and Depot must be set
    ''' before a search runs.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Gives the data for every refresh; one instance is created per form.
    ''' </summary>
    Dim ServiceReports As IServiceReports = New ServiceReports

    ''' <summary>
    ''' The caller's context reference is kept, so later changes to its Owner or Depot show up on
    ''' the next search.
    ''' </summary>
    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx

        SetResources()
    End Sub

    ''' <summary>
    ''' The first render happens before any data source is bound; data comes only from a search.
    ''' </summary>
    Private Sub InventoryItemsForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            Me.ReportViewer1.RefreshReport()
            TxtSku.Focus()
        Catch ex As Exception
            Throw ex
        End Try

    End Sub

    ''' <summary>
    ''' Each caption is looked up by key in the language resource; the same keys are reused later as
    ''' report column headers.
    ''' </summary>
    Private Sub SetResources()
        Using resourceSet = New ResXResourceSet(My.Resources.langFile)
            Me.Text = resourceSet.GetString("InventoryItemsFormLbl")
            Me.LblTitle.Text = resourceSet.GetString("InventoryItemsTitleQueryLbl")
            Me.BtnSearch.Text = resourceSet.GetString("AppSearchBtn")
            Me.LblSku.Text = resourceSet.GetString("InventoryItemsFormSkuLbl")
            Me.LblSku2.Text = resourceSet.GetString("InventoryItemsFormSku2Lbl")
            Me.LblDescription.Text = resourceSet.GetString("InventoryItemsFormDescriptionLbl")
            Me.LblClassification.Text = resourceSet.GetString("InventoryItemsFormSlotClassificationLbl")
            Me.LblPathMenu.Text = resourceSet.GetString("InventoryItemsFormPathMenuLbl")
        End Using
    End Sub

    ''' <summary>
    ''' The report definition must be assigned first, because SetParameters checks the names against
    ''' that definition. Any failure along the way, including a null Owner or Depot, is caught and
    ''' shown in a message box.
    ''' </summary>
    Private Sub RefreshReport()
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.ReportViewer1.Visible = True
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.InventoryItems.rdlc"

            'Getting the parameters to send to the specific Report 
            '-----------------------------------------------------------------------------------
            Using resourceSet = New ResXResourceSet(My.Resources.langFile)
                ' Each parameter name must match one declared in the report definition, or
                ' SetParameters throws.
                Dim reportParams As New List(Of Microsoft.Reporting.WinForms.ReportParameter)
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("TitleLbl", resourceSet.GetString("InventoryItemsFormTitleLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessDateLbl", resourceSet.GetString("DefaultRdclProcessDateLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("ProcessTimeLbl", resourceSet.GetString("DefaultRdclProcessTimeLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameLbl", resourceSet.GetString("DefaultRdclDepotNameLbl")))
                ' The depot and owner values come from the context, not from the resource file, so
                ' they are not translated.
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("DepotNameValue", ctx.Depot.DPT_NAME))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameLbl", resourceSet.GetString("DefaultRdclOwnerNameLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("OwnerNameValue", ctx.Owner.OWN_NAME))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("SkuLbl", resourceSet.GetString("InventoryItemsFormSkuLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Sku2Lbl", resourceSet.GetString("InventoryItemsFormSku2Lbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("DescriptionLbl", resourceSet.GetString("InventoryItemsFormDescriptionLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("Ean13Lbl", resourceSet.GetString("InventoryItemsFormEan13Lbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("SlotClassificationLbl", resourceSet.GetString("InventoryItemsFormSlotClassificationLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("UomLbl", resourceSet.GetString("InventoryItemsFormUomLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyBookingLbl", resourceSet.GetString("InventoryItemsFormQtyBookingLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyAvailableLbl", resourceSet.GetString("InventoryItemsFormQtyAvailableLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("QtyLbl", resourceSet.GetString("InventoryItemsFormQtyLbl")))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("PageNumberLbl", resourceSet.GetString("DefaultRdclPageNumberLbl")))
                Dim copyright As String = String.Format(resourceSet.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))
                reportParams.Add(New Microsoft.Reporting.WinForms.ReportParameter("CopyrightLbl", copyright))
                ReportViewer1.LocalReport.SetParameters(reportParams.ToArray())
            End Using

            ' An empty box becomes Nothing, not an empty string, so the service receives no value
            ' for that filter.
            Dim pSku As String = CStr(IIf(TxtSku.Text = "", Nothing, TxtSku.Text)) 'Nothing, String
            Dim pSku2 As String = CStr(IIf(TxtSku2.Text = "", Nothing, TxtSku2.Text)) 'Nothing, String
            Dim pDescription As String = CStr(IIf(TxtDescription.Text = "", Nothing, TxtDescription.Text)) 'Nothing, String
            Dim pClassification As String = CStr(IIf(TxtClassification.Text = "", Nothing, TxtClassification.Text)) 'Nothing, String

            'Preparing Data for Report Elements
            '------------------------------------------------------------
            Dim lVinInventoryItems As List(Of VIN_INVENTORY_ITEMS_VO1) = ServiceReports.VinInventoryItemsGetList(
                ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, pSku, pSku2, pDescription,
                pClassification, 0, 0, Nothing)

            'Clear the report data sources 
            ReportViewer1.LocalReport.DataSources.Clear()
            'Adding Report Resource

            Dim ds1 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", lVinInventoryItems)
            ' The names "DataSet1" and "DataSet2" must match the dataset names in the report
            ' definition. Clearing the list first keeps sources from an earlier search from piling
            ' up.
            ReportViewer1.LocalReport.DataSources.Add(ds1)

            ' The single current owner is wrapped in a list because a report data source needs a
            ' collection.
            Dim lTmtOwners As New List(Of TMT_OWNERS)
            lTmtOwners.Add(ctx.Owner)
            Dim ds2 As New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", lTmtOwners)
            ReportViewer1.LocalReport.DataSources.Add(ds2)

            ' The local report is refreshed before the viewer, so the new parameters and sources
            ' are used when it redraws.
            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            MessageBox.Show("Error, " & ex.Message, "Error",
                         MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Finally
            ' Runs on both success and error, so the wait cursor never stays on.
            Me.Cursor = Cursors.Default
        End Try
    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    ''' <summary>
    ''' Filters are read only when a search runs; typing alone does not refresh the report.
    ''' </summary>
    Private Sub TxtSku_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtSku2.KeyUp, TxtSku.KeyUp,
        TxtDescription.KeyUp, TxtClassification.KeyUp
        ' Pressing Enter in any of the four filter boxes runs the same search as the button.
        If e.KeyValue = Keys.Enter Then
            RefreshReport()
        End If
    End Sub

End Class
