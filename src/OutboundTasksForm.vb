''' <summary>
''' Shows a filter panel and renders the RDLC report of outbound tasks for the current owner and
''' depot. The constructor loads localized captions. Loading the form starts a background worker,
''' whose completion handler restores the cursor, enables the search button and focuses the task
''' box. The search button, or Enter in any filter box, calls RefreshReport, which builds label
''' parameters, turns the filter boxes into arguments, queries ServiceReports and binds two data
''' sources to the viewer. Customer and city are picked through modal lookup dialogs and kept in
''' fields that RefreshReport reads, while the paired search and clear buttons swap visibility.
''' </summary>
Public Class OutboundTasksForm

    ''' <summary>
    ''' Supplies the owner and depot for the report query and parameters, and is handed to both
    ''' lookup dialogs.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports
    ''' <summary>
    ''' Selected city, or Nothing when none is picked; RefreshReport then sends a CityId of 0.
    ''' </summary>
    Public oCities As TMT_CITIES

    ''' <summary>
    ''' Selected customer, or Nothing when none is picked; RefreshReport then sends a CustomerId of
    ''' 0.
    ''' </summary>
    Dim oCustomer As VMT_CUSTOMERS_VO1
    ''' <summary>
    ''' Set to True when the background worker completes.
    ''' </summary>
    Private FlagLoad As Boolean

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.WindowState = FormWindowState.Maximized
        ' Stored before SetResources, though that method uses only resources and the controls
        ' built by InitializeComponent.
        ctx = _ctx
        SetResources()
    End Sub

#Region "Backgroundworker"


    Private WithEvents BackgroundWorker1 As New System.ComponentModel.BackgroundWorker

    Sub StartWorker1()
        ' RunWorkerAsync throws InvalidOperationException while a run is still going, so a second
        ' start is skipped instead.
        If BackgroundWorker1.IsBusy Then

            Exit Sub
        Else

            BackgroundWorker1.RunWorkerAsync()

        End If

    End Sub

    Private Sub BackgroundWorker1_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork

        Try

        Catch ex As Exception


        End Try

    End Sub

    Private Sub BackgroundWorker1_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted

        Try
            ' This handler runs on the UI thread that started the worker, so the controls below
            ' can be touched directly.
            FlagLoad = True
        Catch ex As Exception
            Throw
        Finally
            ' In Finally so the search button and cursor come back even if the block above fails.
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
            TxtTasks.Focus()
        End Try

    End Sub
#End Region

    Private Sub SetResources()

        ' Keys are read from the language resource set; a missing key gives Nothing, which leaves
        ' that caption blank.
        Using lrm = New Resources.ResXResourceSet(My.Resources.langFile)
            Text = lrm.GetString("TinOutboundTaksNameFrm")
            LblTitle.Text = lrm.GetString("TinOutboundTaksTitleQueryLbl")

            'Buttons
            BtnSearch.Text = lrm.GetString("AppSearchBtn")

            'Labels
            LblTask.Text = lrm.GetString("TinOutboundTaksTaskLbl")
            LblOutboundOrder.Text = lrm.GetString("TinOutboundTaksOutboundOrderLbl")
            LblPurchase.Text = lrm.GetString("TobOutboundOrdersPurchaseOrderLbl")
            LblPackingslip.Text = lrm.GetString("TobPackingSlipNameLbl")
            LblProcess.Text = lrm.GetString("TinOutboundTaksProcessLbl")
            LblCustomer.Text = lrm.GetString("TinOutboundTaksCustomerLbl")
            LblCity.Text = lrm.GetString("TinOutboundTaksCityLbl")
            'Date Created
            GrpDates.Text = lrm.GetString("TinOutboundOrdersBookingOrderGrpDatesLb")
            ChkDates.Text = lrm.GetString("TinOutboundOrdersBookingOrderChkDatesLb")
            LblDateCreateBegin.Text = lrm.GetString("TinOutboundOrdersBookingOrderCreatedBeginLb")
            LblDateCreateEnd.Text = lrm.GetString("TinOutboundOrdersBookingOrderCreatedEndLb")

            LblPathMenu.Text = lrm.GetString("TinOutboundTaksPathMenuLbl")

        End Using


    End Sub

    Private Sub RefreshReport()
        Try
            ' Disabled for the whole run so a second click or Enter cannot start an overlapping
            ' refresh; Finally turns it back on.
            BtnSearch.Enabled = False
            Cursor = Cursors.WaitCursor

            ReportViewer1.Visible = True
            ' The embedded resource name must match the report's full resource name in the
            ' assembly, or the local report cannot load.
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.OutboundTasks.rdlc"

            Using lrm = New Resources.ResXResourceSet(My.Resources.langFile)


                'Parametros para las etiquetas
                Dim parameters = New List(Of Microsoft.Reporting.WinForms.ReportParameter)
                ' Each parameter name has to be declared in the RDLC; SetParameters throws for a
                ' name the report does not define.
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "TitleLbl", lrm.GetString("TinOutboundTaksTitleQueryLbl")))


                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "ProcessDateLbl", lrm.GetString("DefaultRdclProcessDateLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "ProcessTimeLbl", lrm.GetString("DefaultRdclProcessTimeLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "DepotNameLbl", lrm.GetString("DefaultRdclDepotNameLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                     "DepotNameValue", ctx.Depot.DPT_NAME))

                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                  "OwnerNameLbl", lrm.GetString("DefaultRdclOwnerNameLbl")))

                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "OwnerNameValue", ctx.Owner.OWN_NAME))

                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "TaskIdLbl", lrm.GetString("TinOutboundTaksTaskLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "ProcessIdLbl", lrm.GetString("TinOutboundTaksProcessLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                 "OutboundOrderLbl", lrm.GetString("TinOutboundTaksOutboundOrderLbl")))

                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "PurchaseLbl", lrm.GetString("TobOutboundOrdersPurchaseOrderLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "PackingSlipLbl", lrm.GetString("TobPackingSlipNameLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "PcoCreatedOnLbl", lrm.GetString("TobPcoCreatedOnLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "CustomerLbl", lrm.GetString("TinOutboundTaksCustomerLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "CityLbl", lrm.GetString("TinOutboundTaksCityLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "CasesLbl", lrm.GetString("TinOutboundTaksCasesLbl")))
                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
               "QtyLbl", lrm.GetString("TinOutboundTaksQtyLbl")))

                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "PageNumberLbl", lrm.GetString("DefaultRdclPageNumberLbl")))
                ' The name is lowercased first because ToTitleCase leaves all-capital words alone;
                ' for example "NORTH DEPOT" becomes "north depot" and then "North Depot".
                Dim copyrightLbl = String.Format(lrm.GetString("DefaultRdclCopyrightLbl"),
                                                Globalization.CultureInfo.CurrentCulture.TextInfo.
                                                ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant()))

                parameters.Add(New Microsoft.Reporting.WinForms.ReportParameter(
                               "CopyrightLbl", copyrightLbl))

                ReportViewer1.LocalReport.SetParameters(parameters.ToArray())


            End Using

            Dim TasId As Long = 0
            ' A blank box leaves 0. Text that is not a whole number, or one past the range of
            ' Long, makes CLng throw, and the Catch shows the message.
            If TxtTasks.Text.Trim <> "" Then
                TasId = CLng(TxtTasks.Text)
            End If

            Dim OutboundOrder As Long = 0
            If TxtOutboundOrder.Text.Trim <> "" Then
                OutboundOrder = CLng(TxtOutboundOrder.Text)
            End If

            ' Unlike the numeric filters, a blank purchase order is sent as Nothing, and any other
            ' text is sent untrimmed.
            Dim OutboundPurchase As String = Nothing
            If TxtPurchase.Text.Trim <> "" Then
                OutboundPurchase = TxtPurchase.Text
            End If

            Dim PackinSlip As Long = 0
            If TxtPackinSlip.Text.Trim <> "" Then
                PackinSlip = CLng(TxtPackinSlip.Text)
            End If

            Dim CustomerId As Long = 0
            If oCustomer IsNot Nothing Then
                CustomerId = oCustomer.CST_ID
            End If

            Dim CityId As Long = 0
            If oCities IsNot Nothing Then
                CityId = oCities.CIT_ID
            End If


            Dim ProcessId As Long = 0
            If TxtProcess.Text.Trim <> "" Then
                ProcessId = CLng(TxtProcess.Text)
            End If


            Dim checkDates = ChkDates.Checked

            ' Rebuilt from year, month and day only, so any time of day held by the picker is
            ' dropped and the date starts at midnight.
            Dim dateBegin = New Date(DtpDateBegin.Value.Year,
                                     DtpDateBegin.Value.Month,
                                     DtpDateBegin.Value.Day)

            Dim dateEnd = New Date(DtpDateEnd.Value.Year,
                                   DtpDateEnd.Value.Month,
                                   DtpDateEnd.Value.Day)

            ' The date pair is always passed; checkDates travels with it so the service is told
            ' whether the range applies.
            Dim VobOutboundTasksVo3ByFilter = ServiceReports.VobOutboundTasksVo3ByFilter(
                ctx.Owner.OWN_ID,
                ctx.Depot.DPT_ID,
                TasId,
                OutboundOrder,
                OutboundPurchase,
                PackinSlip,
                CustomerId,
                CityId,
                ProcessId,
                checkDates,
                dateBegin,
                dateEnd.AddDays(1))
            ' Cleared on every run so repeated searches replace the data sources instead of adding
            ' another DataSet1 and DataSet2.
            ReportViewer1.LocalReport.DataSources.Clear()

            'Set dataSources 1
            Dim repTasks = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet1", VobOutboundTasksVo3ByFilter)
            ReportViewer1.LocalReport.DataSources.Add(repTasks)

            'Set dataSources 2
            Dim owners As New List(Of SWSecure.TMT_OWNERS)
            ' The single owner is wrapped in a list because the report data source is bound to a
            ' collection.
            owners.Add(ctx.Owner)
            Dim repOwner = New Microsoft.Reporting.WinForms.ReportDataSource("DataSet2", owners)
            ReportViewer1.LocalReport.DataSources.Add(repOwner)

            ReportViewer1.LocalReport.Refresh()
            ' Renders the report again with the new parameters and data.
            ReportViewer1.RefreshReport()

        Catch ex As Exception
            ' Any failure in the steps above, such as a bad number or a service error, ends here
            ' and the report keeps its earlier content.
            System.Windows.Forms.MessageBox.Show(
                "Error, " & ex.Message,
                "Error",
                MessageBoxButtons.OK,
                MessageBoxIcon.Error,
                MessageBoxDefaultButton.Button1)

        Finally
            BtnSearch.Enabled = True
            Cursor = Cursors.Default
        End Try
    End Sub


    Private Sub OutboundTasksForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Starts the worker, then refreshes the viewer, which at this point has no report or
            ' data sources set.
            StartWorker1()
            Me.ReportViewer1.RefreshReport()

        Catch ex As Exception
            Throw ex

        End Try

    End Sub


    Private Sub BtnCitiesSupr_Click(sender As Object, e As EventArgs) Handles BtnCitiesSupr.Click
        ' Clearing the field drops the city filter on the next search, because RefreshReport then
        ' sends a CityId of 0.
        oCities = Nothing
        LblCityValue.Text = ""
        ShowCharBtns(1)
    End Sub

    ''' <summary>
    ''' Muestra los botones [...] para buscar, [x] para borrar y los oculta todos.
    ''' De acuerdo al parámetro ActionShow ( 1=Muestra Buscar, 2=Borrar, 3=Ocultar todoas los botones)
    ''' </summary>
    ''' <param name="ActionShow">1=Muestra Buscar, 2=Borrar </param>
    ''' <remarks></remarks>
    Private Sub ShowCharBtns(ActionShow As Long)
        Try
            'ocultar todas los botones
            BtnCities.Visible = False
            BtnCitiesSupr.Visible = False
            ' Both buttons are hidden first, so any value other than 1 or 2, not only 3, leaves
            ' both hidden.
            Select Case ActionShow
                Case 1
                    ' muestra los de buscar
                    BtnCities.Visible = True

                Case 2
                    ' muestra los de borrar
                    BtnCitiesSupr.Visible = True


            End Select
        Catch ex As Exception
            Throw
        End Try

    End Sub


    Private Sub BtnCities_Click(sender As Object, e As EventArgs) Handles BtnCities.Click
        Try
            Dim frmCities = New FindTmtCitiesForm(ctx)
            ' The dialog's ShowDialog result is stored straight into the field, and the label and
            ' buttons are set only when it is not Nothing and the result was OK.
            oCities = frmCities.ShowDialog

            If oCities IsNot Nothing AndAlso frmCities.DialogResult = Windows.Forms.DialogResult.OK Then
                LblCityValue.Text = oCities.CIT_NAME
                ShowCharBtns(2)
            Else
                ShowCharBtns(1)

            End If
            ' A closed modal dialog is only hidden; its window and controls go with Dispose.
            frmCities.Dispose()

        Catch ex As Exception
            MessageBox.Show(" " & ex.Message,
                            "Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)

        End Try

    End Sub

    ''' <summary>
    ''' Same pattern as ShowCharBtns for the customer buttons: both are hidden, then 1 shows search
    ''' and 2 shows clear.
    ''' </summary>
    Private Sub ShowCharBtnsCustomer(Action As Long)
        Try
            'ocultar todas los botones
            BtnCustomers.Visible = False
            BtnCustomersSupr.Visible = False
            Select Case Action
                Case 1
                    ' muestra los de buscar
                    BtnCustomers.Visible = True

                Case 2
                    ' muestra los de borrar
                    BtnCustomersSupr.Visible = True


            End Select
        Catch ex As Exception
            Throw
        End Try
    End Sub


    Private Sub BtnCustomersSupr_Click(sender As Object, e As EventArgs) Handles BtnCustomersSupr.Click
        ' Dropping the customer sends a CustomerId of 0 on the next search.
        oCustomer = Nothing
        LblCustomerValue.Text = ""
        ShowCharBtnsCustomer(1)
    End Sub

    Private Sub BtnCustomers_Click(sender As Object, e As EventArgs) Handles BtnCustomers.Click
        Try
            Dim frmFind = New TmtCustomersFindForm(ctx)
            ' As with the city lookup, the returned customer is kept in the field that
            ' RefreshReport reads.
            oCustomer = frmFind.ShowDialog

            If oCustomer IsNot Nothing AndAlso frmFind.DialogResult = Windows.Forms.DialogResult.OK Then
                LblCustomerValue.Text = oCustomer.CST_NAME
                ShowCharBtnsCustomer(2)
            Else
                ShowCharBtnsCustomer(1)

            End If
            frmFind.Dispose()

        Catch ex As Exception
            MessageBox.Show(" " & ex.Message,
                            "Error",
                            MessageBoxButtons.OK,
                            MessageBoxIcon.Error,
                            MessageBoxDefaultButton.Button1)

        End Try
    End Sub


    ''' <summary>
    ''' One handler for all five text filters, so Enter in any of them runs the same search as the
    ''' button.
    ''' </summary>
    Private Sub TxtTasks_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtPackinSlip.KeyUp, TxtTasks.KeyUp,
        TxtProcess.KeyUp, TxtPurchase.KeyUp, TxtOutboundOrder.KeyUp
        If e.KeyCode = Keys.Enter Then
            RefreshReport()
        End If

    End Sub


    Private Sub TxtTasks_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtPackinSlip.KeyPress, TxtTasks.KeyPress,
        TxtOutboundOrder.KeyPress
        ' Setting Handled to True stops the key from reaching the box. The purchase box is left
        ' out here, so it takes any text.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)

    End Sub

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub

    Private Sub TxtProcess_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TxtProcess.KeyPress
        ' Gives the process box the same key filter as the three numeric boxes above.
        e.Handled = Util.TxtOnlyNumber(e.KeyChar, Nothing)

    End Sub

    Private Sub ChkDates_CheckedChanged(sender As Object, e As EventArgs) Handles ChkDates.CheckedChanged
        ' The pickers can be edited only while date filtering is on, and their values are still
        ' read and sent when it is off.
        DtpDateBegin.Enabled = ChkDates.Checked
        DtpDateEnd.Enabled = ChkDates.Checked

    End Sub


End Class
