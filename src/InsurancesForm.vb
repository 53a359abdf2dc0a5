' Shows an insurance summary report for the depot and owner held in the security context, over a
' date range the user picks. The constructor maximizes the window, keeps the context and fills
' captions from the language resource file. The Search button runs RefreshReport, which loads the
' embedded report, sets its parameters from resources and the context, then binds the service rows
' and the owner as two data sources. Errors go to a message box and are not rethrown.
Imports System.Resources
Imports Microsoft.Reporting.WinForms
Imports SWSecure

Public Class InsurancesForm

    ''' <summary>
    ''' Set once in the constructor and read by RefreshReport for depot and owner names and IDs.
    ''' </summary>
    Private ctx As SWSecure.SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports

    Public Sub New(ByRef _ctx As SWSecure.SecurityContext)
        InitializeComponent()

        Me.WindowState = FormWindowState.Maximized
        ctx = _ctx

        SetResources()

    End Sub

    ''' <summary>
    ''' No report source or data is set yet at this point, so report data appears only after Search
    ''' calls RefreshReport.
    ''' </summary>
    Private Sub InsurancesForm_Load(sender As Object, e As EventArgs) Handles Me.Load
        Try
            ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try
    End Sub
    Private Sub SetResources()

        Using rsxr As New ResXResourceSet(My.Resources.langFile)

            Text = rsxr.GetString("SummaryInsuranceFrmLbl")
            LblTitle.Text = rsxr.GetString("SummaryInsuranceTitleQueryLbl")
            BtnSearch.Text = rsxr.GetString("AppSearchBtn")
            LblDateBegin.Text = rsxr.GetString("SummaryInsuranceDateBeginLbl")
            LblDateEnd.Text = rsxr.GetString("SummaryInsuranceDateEndLbl")
            LblPathMenu.Text = rsxr.GetString("SummaryInsurancePathMenuLbl")

        End Using
    End Sub

    Private Sub RefreshReport()

        Try
            ReportViewer1.Visible = True
            Cursor = Cursors.WaitCursor
            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.SummaryInsurances.rdlc"

            ' Rebuilding from year, month and day drops the time of day, so a pick of 14:35 on the
            ' 10th becomes midnight on the 10th.
            Dim startDate As Date = New Date(DtpStartDate.Value.Year, DtpStartDate.Value.Month, DtpStartDate.Value.Day)
            Dim endDate As Date = New Date(DtpEndDate.Value.Year, DtpEndDate.Value.Month, DtpEndDate.Value.Day)

            Using rsxr As New ResXResourceSet(My.Resources.langFile)

                Dim reportParameters As List(Of ReportParameter) = New List(Of ReportParameter)
                reportParameters.Add(New ReportParameter("TitleLbl", rsxr.GetString("SummaryInsurancesTitleLbl")))
                reportParameters.Add(New ReportParameter("DptNameLbl", ctx.Depot.DPT_NAME))
                reportParameters.Add(New ReportParameter("OwnNameLbl", ctx.Owner.OWN_NAME))
                reportParameters.Add(New ReportParameter("SmiStartDateLblValue", startDate.ToShortDateString))
                reportParameters.Add(New ReportParameter("SmiEndDateLblValue", endDate.ToShortDateString))
                reportParameters.Add(New ReportParameter("PageNumberLbl", rsxr.GetString("DefaultRdclPageNumberLbl")))
                reportParameters.Add(New ReportParameter("CopyrightLbl", String.Format(rsxr.GetString("DefaultRdclCopyrightLbl"), Globalization.CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))))
                ReportViewer1.LocalReport.SetParameters(reportParameters.ToArray)

            End Using

            ' The day after the end date is passed, so an end date of the 10th reaches the service
            ' as midnight on the 11th.
            Dim data As List(Of TIN_SUMMARY_INSURANCES) = ServiceReports.TinInsurancesGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, startDate, endDate.AddDays(1))
            ' Clearing first stops repeated searches from stacking extra data sources.
            ReportViewer1.LocalReport.DataSources.Clear()

            Dim rd As ReportDataSource = New ReportDataSource("DataSet1", data)
            ReportViewer1.LocalReport.DataSources.Add(rd)

            ' The single owner is wrapped in a one-item list to bind it as the DataSet2
            ' collection.
            Dim owners As List(Of TMT_OWNERS) = New List(Of TMT_OWNERS)
            owners.Add(ctx.Owner)
            Dim rdOwner As ReportDataSource = New ReportDataSource("DataSet2", owners)
            ReportViewer1.LocalReport.DataSources.Add(rdOwner)

            ReportViewer1.LocalReport.Refresh()
            ReportViewer1.RefreshReport()
            Cursor = Cursors.Default

        Catch ex As Exception
            ' The exception skips the reset in the Try block, so the cursor is restored here as
            ' well.
            Cursor = Cursors.Default
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        End Try

    End Sub


    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub


End Class
