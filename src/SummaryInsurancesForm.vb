' Shows a local RDLC report that summarizes insurance records for the signed-in owner and depot
' over a chosen date range. The constructor maximizes the form and loads the on-screen texts from
' the language resource set. On load, the viewer's built-in export is hidden and replaced by a PDF
' button. The search button calls RefreshReport, which sets the parameters, binds two data sources
' and re-renders the report. ExportPDF renders whatever the viewer currently holds and saves it to
' a file the user picks.
Imports System.Collections.Generic
Imports System.ComponentModel
Imports System.Data
Imports System.Linq
Imports System.Text
Imports System.Windows.Forms
Imports Microsoft.Reporting.WinForms
Imports System.Globalization
Imports SWSecure
Imports CCLControls

Public Class SummaryInsurancesForm

    ''' <summary>
    ''' Provides the owner and depot that RefreshReport uses for the parameters, the service query
    ''' and the second data source.
    ''' </summary>
    Private ctx As SecurityContext
    Private ServiceReports As IServiceReports = New ServiceReports

    Public Sub New(ByRef _ctx As SecurityContext)

        InitializeComponent()
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        ctx = _ctx

        SetResources()
    End Sub
    Private Sub SummaryInsurancesForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            Me.ReportViewer1.ShowExportButton = False
            ' Find with searchAll True returns an array, so (0) throws if no child is named
            ' toolStrip1. The catch then shows the message and the custom export button is not
            ' added.
            Dim ts As ToolStrip = DirectCast(ReportViewer1.Controls.Find("toolStrip1", True)(0), ToolStrip)
            ' The lambda sends the button's click to ExportPDF, and "newExport" becomes the item's
            ' Name.
            Dim exportBtn As New ToolStripButton("Export PDF", Nothing, Sub() ExportPDF(), "newExport")
            ts.Items.Add(exportBtn)
            Me.ReportViewer1.RefreshReport()
        Catch ex As Exception
            MessageBox.Show("Error; " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try
    End Sub

    Private Sub SetResources()
        Using rs = New Resources.ResXResourceSet(My.Resources.langFile)
            Me.Text = rs.GetString("SummaryInsuranceFrmLbl")
            Me.LblTitle.Text = rs.GetString("SummaryInsuranceTitleQueryLbl")
            Me.BtnSearch.Text = rs.GetString("AppSearchBtn")
            Me.LblDateBegin.Text = rs.GetString("SummaryInsuranceDateBeginLbl")
            Me.LblDateEnd.Text = rs.GetString("SummaryInsuranceDateEndLbl")
            Me.LblPathMenu.Text = rs.GetString("SummaryInsurancePathMenuLbl")

        End Using

    End Sub

    Private Sub RefreshReport()
        Try
            Me.ReportViewer1.Visible = True
            Me.Cursor = Cursors.WaitCursor

            ReportViewer1.LocalReport.ReportEmbeddedResource = "DalvaTro.SummaryInsurances.rdlc"

            ' Rebuilding the date from year, month and day drops the time part, so a picker value
            ' of 14:35 on a given day becomes 00:00 that day. Both bounds reach the service as
            ' midnight values.
            Dim startDate As DateTime = New DateTime(Me.DtpStartDate.Value.Year, Me.DtpStartDate.Value.Month, Me.DtpStartDate.Value.Day)
            Dim endDate As DateTime = New DateTime(Me.DtpEndDate.Value.Year, Me.DtpEndDate.Value.Month, Me.DtpEndDate.Value.Day)

            Using rs = New Resources.ResXResourceSet(My.Resources.langFile)

                Dim reportParameters As List(Of ReportParameter) = New List(Of ReportParameter)
                ' These parameter names have to match the ones declared in the embedded report
                ' definition.
                reportParameters.Add(New ReportParameter("TitleLbl", rs.GetString("SummaryInsurancesTitleLbl")))
                reportParameters.Add(New ReportParameter("DptNameLbl", ctx.Depot.DPT_NAME))
                reportParameters.Add(New ReportParameter("OwnNameLbl", ctx.Owner.OWN_NAME))
                reportParameters.Add(New ReportParameter("SmiStartDateLblValue", startDate.ToShortDateString))
                reportParameters.Add(New ReportParameter("SmiEndDateLblValue", endDate.ToShortDateString))

                reportParameters.Add(New ReportParameter("PageNumberLbl", rs.GetString("DefaultRdclPageNumberLbl")))

                Dim copyRightLbl As String = String.Format(rs.GetString("DefaultRdclCopyrightLbl"), CultureInfo.CurrentCulture.TextInfo.ToTitleCase(ctx.Owner.OWN_NAME.ToLowerInvariant))
                reportParameters.Add(New ReportParameter("CopyrightLbl", copyRightLbl))

                ReportViewer1.LocalReport.SetParameters(reportParameters.ToArray())

            End Using

            Dim summaryInsurances As List(Of TIN_SUMMARY_INSURANCES) = ServiceReports.TinSummaryInsurancesGetList(ctx.Owner.OWN_ID, ctx.Depot.DPT_ID, startDate, endDate)
            ' Clearing first stops each new search from stacking another DataSet1 and DataSet2 on
            ' top of the previous ones.
            ReportViewer1.LocalReport.DataSources.Clear()
            Dim reportDataSource1 As New ReportDataSource("DataSet1", summaryInsurances)
            ReportViewer1.LocalReport.DataSources.Add(reportDataSource1)

            ' The owner is wrapped in a one-item list because ReportDataSource binds to a
            ' collection, so DataSet2 always has exactly one row.
            Dim ownDetails As List(Of TMT_OWNERS) = New List(Of TMT_OWNERS)
            ownDetails.Add(ctx.Owner)

            Dim reportDataSource2 As New ReportDataSource("DataSet2", ownDetails)
            ReportViewer1.LocalReport.DataSources.Add(reportDataSource2)

            Me.ReportViewer1.LocalReport.Refresh()
            Me.ReportViewer1.RefreshReport()
            Me.Cursor = Cursors.Default

        Catch ex As Exception
            ' The cursor is restored on failure as well, while the viewer stays visible with its
            ' previous content.
            Me.Cursor = Cursors.Default
            MessageBox.Show("Error, " & ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End Try

    End Sub
    Private Sub ExportPDF()
        Dim mimeType = ""
        Dim encoding As String = ""
        Dim fileNameExtension As String = ""
        Dim streamids As String() = Nothing
        Dim warnings As Warning() = Nothing
        ' Only the rendered bytes are used; the mime type, encoding, extension, stream ids and
        ' warnings are discarded.
        Dim bytes As Byte() = ReportViewer1.LocalReport.Render("PDF", Nothing, mimeType, encoding, fileNameExtension, streamids, warnings)

        Dim saveDialog As SaveFileDialog = New SaveFileDialog()
        saveDialog.Filter = "Excel PDF (*.PDF)|*.PDF"

        ' If the dialog is cancelled, the rendered bytes are simply dropped and nothing is
        ' written.
        If saveDialog.ShowDialog() = DialogResult.OK Then

            ' FileMode.Create overwrites any existing file with the chosen name.
            Dim fs As System.IO.FileStream = New System.IO.FileStream(saveDialog.FileName, System.IO.FileMode.Create)
            fs.Write(bytes, 0, bytes.Length)
            fs.Close()
            fs.Dispose()
            CCLUtilidades.ShowAlert("Archivo exportado con exito")
        End If

    End Sub

    ''' <summary>
    ''' Each click reruns the full query and rebinds the data, with nothing cached between searches.
    ''' </summary>
    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        RefreshReport()
    End Sub
    Private Sub ReportViewer1_Load(sender As Object, e As EventArgs) Handles ReportViewer1.Load

    End Sub
    Private Sub ReportViewer1_ViewButtonClick(sender As Object, e As CancelEventArgs) Handles ReportViewer1.ViewButtonClick

    End Sub

End Class
