Imports System.IO

''' <summary>
''' Each report screen, opened with a SecurityContext, shows its report for the filters
''' given (ReportRows: owner and depot 903).
''' </summary>
Public Class ScreenTests

    ''' <summary>
    ''' The ids match ReportRows; the names passed here are the ones the reports are checked for, as
    ''' in "Propietario: DUEÑO 903" and "Bodega: BODEGA 903".
    ''' </summary>
    Private ReadOnly Ctx As SecurityContext = Ui.Context(903, "DUEÑO 903", 903, "BODEGA 903")

    Public Sub New()
        ' Runs once per test, since xUnit makes a new instance for each; ReportRows itself skips
        ' the repeat calls.
        ReportRows.Ensure()
    End Sub

    <Fact>
    Public Sub InventoryItemsShowsTheFilteredItemsOnce()
        Ui.Run(Sub()
                   Dim frm = Ui.Open(New InventoryItemsForm(Ctx))
                   ' Blank boxes are no filter.
                   Ui.Find(Of TextBox)(frm, "TxtDescription").Text = "arroz"
                   ' Searching twice and then counting DataSet1 checks that a repeated search
                   ' leaves one data source of that name, not two.
                   Ui.Click(frm, "BtnSearch")
                   Ui.Click(frm, "BtnSearch")
                   Dim text = Ui.Report(frm)
                   Assert.Contains("Propietario: DUEÑO 903", text)
                   Assert.Contains(vbCrLf & String.Format(Util.GetResxMessage("DefaultRdclCopyrightLbl"), "Dueño 903"), text)
                   Assert.Contains("SKU | SKU2 | DESCRIPCIÓN | EAN13", text)
                   ' The figures are row 9031 of VIN_INVENTORY_ITEMS_VO1 (10 total, 2 booked, 8
                   ' available), shown with a decimal comma and four places; B-02 drops out
                   ' because "arroz" is not in its description.
                   Assert.Contains("A-01 | X1 | Arroz blanco |  | A |  | 10,0000 | 2,0000 | 8,0000", text)
                   Assert.Contains("C-03", text)
                   Assert.DoesNotContain("B-02", text)
                   Assert.Equal(1, Ui.Viewer(frm).LocalReport.DataSources.Where(Function(d) d.Name = "DataSet1").Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub InventorySkuShowsTheItemAndItsLocations()
        ' Depot 903 holds one A-01 row (the other is in depot 904), so Single does not throw.
        Dim row = New ServiceReports().VinInventoryItemsGetList(903, 903, "A-01", Nothing, Nothing, Nothing).Single
        Ui.Run(Sub()
                   Dim frm As New InventorySkuViewForm(Ctx, row)
                   ' Shown directly rather than opened like the other forms, and the wait for
                   ' "Total" lets its report fill before the text is read.
                   frm.Show()
                   Ui.WaitFor(Function() Ui.Report(frm).Contains("Total"))
                   Dim text = Ui.Report(frm)
                   Assert.Contains("Contenedor (LPN) | Ubicación | Cantidad", text)
                   Assert.Contains("L1 | R1-1-1 | 4,0000", text)
                   Assert.Contains("L2 | R1-2-1 | 6,0000", text)
                   ' The total adds the two locations of A-01: 4 in L1 plus 6 in L2 is 10.
                   Assert.Contains("Total |  | 10,0000 | 0,0000 | 0,0000 | 10,0000", text)
                   Assert.Contains("A-01 | X1", text)
               End Sub)
    End Sub

    <Fact>
    Public Sub InventoryLocationsFilterByRackOwnerItemLaneAndState()
        Ui.Run(Sub()
                   Dim frm = Ui.Open(New InventoryLocationsForm(Ctx))
                   ' This EAN13 belongs to B-02, stored only in L3, so the search must show L3 and
                   ' not L1.
                   Ui.Find(Of TextBox)(frm, "TxtEan13").Text = "7700000009032"
                   Ui.Click(frm, "BtnSearch")
                   Assert.Contains("| L3 |", Ui.Report(frm))
                   Assert.DoesNotContain("| L1 |", Ui.Report(frm))
                   ' Cleared so the EAN13 no longer narrows the later searches.
                   Ui.Find(Of TextBox)(frm, "TxtEan13").Text = ""
                   Ui.Find(Of TabControl)(frm, "TabControl1").SelectedIndex = 1
                   Ui.OnModal(Of FindTmtOwnerForm)(Sub() Ui.Click(frm, "BtnOwners"), Sub(f)
                                                                                     Ui.Find(Of TextBox)(f, "TxtName").Text = "textiles"
                                                                                     Ui.Click(f, "BtnSearch")
                                                                                     Ui.Click(f, "BtnSelect")
                                                                                 End Sub)
                   Ui.OnModal(Of FindTmtItemsForm)(Sub() Ui.Click(frm, "BtnItems"), Sub(f)
                                                                                    ' The test waits for Search to be enabled before
                                                                                    ' clicking it; after a failed list load the button
                                                                                    ' stays disabled, as the failed-load test below
                                                                                    ' checks.
                                                                                    Ui.WaitFor(Function() Ui.Find(Of Button)(f, "BtnSearch").Enabled)
                                                                                    Ui.Click(f, "BtnSearch")
                                                                                    Ui.Click(f, "BtnSelect")
                                                                                End Sub)
                   Assert.Equal("TEL-ALG-TELA DE ALGODÓN", Ui.Find(Of Label)(frm, "LblItemValue").Text)
                   Ui.AssertDrawn(frm, "LblOwnerValue", "LblItemValue")
                   ' Section 9031, odd columns and state DO together leave L1, which is column 1
                   ' in state DO; L2 is column 2 in state RE.
                   Ui.Find(Of ComboBox)(frm, "CmbSection").SelectedValue = 9031L
                   Ui.Find(Of ComboBox)(frm, "CmbPairOdd").SelectedValue = "I"
                   Ui.Find(Of ComboBox)(frm, "CmbState").SelectedValue = "DO"
                   Ui.Click(frm, "BtnSearch")
                   Dim text = Ui.Report(frm)
                   Assert.Contains("Contenedor (LPN) | Ubicación del LPN | Estado de la ubicación", text)
                   Assert.Contains("| L1 |", text)
                   Assert.DoesNotContain("| L2 |", text)
                   ' Clearing owner and item, emptying the parity and choosing "0", the value of
                   ' the state list's all-states entry, leaves lane 9032 as the only filter, and
                   ' that lane holds L2 alone.
                   Ui.Click(frm, "BtnItemsSupr")
                   Ui.Click(frm, "BtnOwnersSupr")
                   Ui.Find(Of ComboBox)(frm, "CmbPairOdd").SelectedValue = ""
                   Ui.Find(Of ComboBox)(frm, "CmbState").SelectedValue = "0"
                   Ui.Find(Of ComboBox)(frm, "CmbLane").SelectedValue = 9032L
                   Ui.Click(frm, "BtnSearch")
                   text = Ui.Report(frm)
                   Assert.Contains("| L2 |", text)
                   Assert.DoesNotContain("| L1 |", text)
               End Sub)
    End Sub

    <Fact>
    Public Sub RackPositionsShowTheFlaggedStatesTotalsAndRefuseATextColumn()
        Ui.Run(Sub()
                   Dim frm = Ui.Open(New RackPositionsForm(Ctx))
                   Ui.AssertDrawn(frm, "LblOwnerValue", "LblItemValue")
                   ' With only the DL box ticked, the list keeps the two DL positions R1-4-2 and
                   ' R2-3-1 and drops the DO position R1-1-1.
                   Ui.Find(Of CheckBox)(frm, "ChkDLState").Checked = True
                   Ui.Click(frm, "BtnSearch")
                   Dim text = Ui.Report(frm)
                   Assert.Contains("Posición | Multirreferencia | Estado", text)
                   Assert.Contains("R1-4-2 |  | LIBRE", text)
                   Assert.Contains("R2-3-1", text)
                   Assert.DoesNotContain("R1-1-1", text)
                   ' DataSet3 counts every state of the depot.
                   Assert.Contains("DL | LIBRE | 2", text)
                   Assert.Contains("RE | RESERVADA | 1", text)
                   ' A column that is not a number brings up a message box on search; once it is
                   ' closed, the form must still be showing.
                   Ui.Find(Of TextBox)(frm, "TxtColumn").Text = "abc"
                   Ui.OnModal(Of Form)(Sub() Ui.Click(frm, "BtnSearch"), Sub(box) box.Close())
                   Assert.True(frm.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub AFailedListLoadIsToldAndTheFindDialogsKeepSearchOff()
        Ui.Run(Sub()
                   ' With TLY_SECTIONS withheld, each of these screens fails to load its lists
                   ' when shown, and the helper closes the error box it raises.
                   Db.Without("TLY_SECTIONS", Sub()
                                                  ShowAndCloseTheError(New InventoryLocationsForm(Ctx))
                                                  ShowAndCloseTheError(New RackPositionsForm(Ctx))
                                              End Sub)
                   ' Built before any table is withheld, so only showing them meets the missing
                   ' table.
                   Dim cities As New FindTmtCitiesForm(Ctx), items As New FindTmtItemsForm(Ctx, Ctx.Owner)
                   Db.Without("TMT_COUNTRIES", Sub() ShowAndCloseTheError(cities))
                   Db.Without("TMT_ITEM_TYPES", Sub() ShowAndCloseTheError(items))
                   ' After the failed load each find dialog keeps its Search button disabled;
                   ' FindForm reaches the dialog from its text box.
                   For Each box In {Ui.Find(Of TextBox)(cities, "TxtName"), Ui.Find(Of TextBox)(items, "TxtSku")}
                       Assert.False(Ui.Find(Of Button)(box.FindForm, "BtnSearch").Enabled)
                       ' Nor does Enter search.
                       Ui.PressEnter(box)
                   Next
               End Sub)
    End Sub

    ''' <summary>
    ''' Shows a screen whose lists fail to load, and closes the error message that it shows.
    ''' </summary>
    Private Shared Sub ShowAndCloseTheError(Screen As Form)
        ' The failing load and its error box follow the show, which is why the wait comes after
        ' it.
        Screen.Show()
        Dim told As Boolean
        ' The first action only waits until the handler has met the box, so the helper does not
        ' return before the error is shown and closed; the box title must be "Error".
        Ui.OnModal(Of Form)(Sub() Ui.WaitFor(Function() told, "the error message"), Sub(box)
                                                                                       Assert.Equal("Error", box.Text)
                                                                                       told = True
                                                                                       box.Close()
                                                                                   End Sub)
    End Sub

    <Fact>
    Public Sub OutboundTasksForThePickedCustomerCityAndDays()
        Ui.Run(Sub()
                   Dim frm = Ui.Open(New OutboundTasksForm(Ctx))
                   ' Customer 9032 and city 9032 both point at task 9032 only, so the date checks
                   ' below see that task alone.
                   Ui.OnModal(Of TmtCustomersFindForm)(Sub() Ui.Click(frm, "BtnCustomers"), Sub(f)
                                                                                            Ui.WaitFor(Function() Ui.Find(Of Button)(f, "BtnSearch").Enabled)
                                                                                            Ui.Find(Of TextBox)(f, "TxtName").Text = "cliente 903 beta"
                                                                                            Ui.Click(f, "BtnSearch")
                                                                                            Ui.Click(f, "BtnSelect")
                                                                                        End Sub)
                   Ui.OnModal(Of FindTmtCitiesForm)(Sub() Ui.Click(frm, "BtnCities"), Sub(f)
                                                                                      Ui.WaitFor(Function() Ui.Find(Of Button)(f, "BtnSearch").Enabled)
                                                                                      Ui.Find(Of TextBox)(f, "TxtName").Text = "ciudad 903 dos"
                                                                                      Ui.Click(f, "BtnSearch")
                                                                                      Ui.Click(f, "BtnSelect")
                                                                                  End Sub)
                   Assert.Equal({"CLIENTE 903 BETA", "CIUDAD 903 DOS"}, {Ui.Find(Of Label)(frm, "LblCustomerValue").Text, Ui.Find(Of Label)(frm, "LblCityValue").Text})
                   Ui.AssertDrawn(frm, "LblCustomerValue", "LblCityValue")
                   ' Both pickers on the day after Day: task 9032, created at that day's midnight,
                   ' falls inside the window.
                   Ui.Find(Of DateTimePicker)(frm, "DtpDateBegin").Value = ReportRows.Day.AddDays(1)
                   Ui.Find(Of DateTimePicker)(frm, "DtpDateEnd").Value = ReportRows.Day.AddDays(1)
                   Ui.Click(frm, "BtnSearch")
                   Assert.Contains("TAREA | PROCESO | PEDIDO", Ui.Report(frm))
                   Assert.Contains("9032 | 32 | P2", Ui.Report(frm))
                   ' The end day is kept whole, the day before it is out.
                   Ui.Find(Of DateTimePicker)(frm, "DtpDateBegin").Value = ReportRows.Day
                   Ui.Find(Of DateTimePicker)(frm, "DtpDateEnd").Value = ReportRows.Day
                   Ui.Click(frm, "BtnSearch")
                   ' Task 9032 must be gone; 9031 falls on Day but belongs to another customer, so
                   ' the customer filter keeps it out as well.
                   Assert.DoesNotContain("9032 | 32", Ui.Report(frm))
               End Sub)
    End Sub

    <Fact>
    Public Sub InsurancesShowTheDaysChosen()
        Ui.Run(Sub()
                   Dim frm As New InsurancesForm(Ctx)
                   frm.Show()
                   ' A one-day window on Day keeps the 200 row and leaves out the 300 of the next
                   ' day.
                   Ui.Find(Of DateTimePicker)(frm, "DtpStartDate").Value = ReportRows.Day
                   Ui.Find(Of DateTimePicker)(frm, "DtpEndDate").Value = ReportRows.Day
                   Ui.Click(frm, "BtnSearch")
                   Dim text = Ui.Report(frm)
                   Assert.Contains("Bodega: BODEGA 903", text)
                   Assert.Contains("Fecha | Valor del inventario", text)
                   Assert.Contains("10/03/2026 | 200,0000", text)
                   Assert.DoesNotContain("300", text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SummaryInsurancesShowAndExportAPdf()
        ' A fresh GUID in the name keeps runs from overwriting each other's file in the temp
        ' folder.
        Dim file = Path.Combine(Path.GetTempPath(), "dalvatro-" & Guid.NewGuid.ToString("N") & ".pdf")
        Ui.Run(Sub()
                   Dim frm As New SummaryInsurancesForm(Ctx)
                   frm.Show()
                   Ui.Find(Of DateTimePicker)(frm, "DtpStartDate").Value = ReportRows.Day
                   ' Day and the next day, so both the 200 and the 300 rows appear.
                   Ui.Find(Of DateTimePicker)(frm, "DtpEndDate").Value = ReportRows.Day.AddDays(1)
                   Ui.Click(frm, "BtnSearch")
                   Dim text = Ui.Report(frm)
                   Assert.Contains("200", text)
                   Assert.Contains("300", text)
                   Dim export = Ui.Find(Of ToolStrip)(Ui.Viewer(frm), "toolStrip1").Items("newExport")
                   ' The export click is followed by two windows: the save dialog, given the file
                   ' path, and an alert that is closed.
                   Ui.OnModal(Of Form)(Sub() export.PerformClick(), Sub(dialog) Ui.SaveAs(dialog, file), Sub(alert) alert.Close())
               End Sub)
        Dim bytes = IO.File.ReadAllBytes(file)
        ' A PDF file starts with the ASCII bytes "%PDF".
        Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(bytes, 0, 4))
        ' The next-day row (value 300, rate 0.01, insurance 3) must appear as literal ASCII text
        ' inside the file.
        Assert.Contains("(11/03/2026 | 300,0000 | 0,0100 | 3,0000)", Text.Encoding.ASCII.GetString(bytes))
        IO.File.Delete(file)
    End Sub

End Class
