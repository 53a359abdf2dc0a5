''' <summary>
''' The find dialogs, opened as the screens open them, return what the user picked.
''' </summary>
Public Class FindDialogTests

    ''' <summary>
    ''' xUnit builds a new instance for each test, so ReportRows.Ensure runs before every test. It
    ''' is the only shared setup here, and the owner 903 rows that the assertions below read are not
    ''' written in this class.
    ''' </summary>
    Public Sub New()
        ReportRows.Ensure()
    End Sub

    ''' <summary>
    ''' The grid's page size shows in the assertions: 55 rows give a full first range of 50 and a
    ''' second range of 5.
    ''' </summary>
    <Fact>
    Public Sub ItemsFilterSortPageAndSelectForTheGivenOwner()
        ' Owner 905 has 55 items; the context's owner is another one.
        Db.Rows("VMT_ITEMS_VO1", "MAI_ID, MAI_OWNER_ID, MAI_SKU, MAI_DESCRIPTION, MAI_ITEMTYPE_ID, MAI_PRICE, MAI_DELETED, MAI_STATE",
                Enumerable.Range(1, 55).Select(Function(i) New Object() {90500 + i, 905, "S" & i.ToString("00"), "PRODUCTO " & i, 9051, 0D, "N", "A"}).ToArray)
        ' The item type belongs to owner 905 only, so it can appear in CmbTypeItem only if the
        ' dialog loads types for the owner passed to it rather than the context's owner 903.
        Db.Rows("TMT_ITEM_TYPES", "ITT_ID, ITT_DESCRIPTION, ITT_OWNER_ID, ITT_CREATED_ON, ITT_MODIFIED_ON, ITT_VERSION, ITT_DELETED, ITT_STATE", {9051, "TIPO 905", 905, ReportRows.Day, ReportRows.Day, 1, "N", "A"})
        ' picked is assigned inside the modal callback, and it is read only after Ui.Run returns.
        Dim picked As VMT_ITEMS_VO1 = Nothing
        Ui.Run(Sub()
                   ' The context names owner 903 while the second argument names owner 905; the
                   ' types and items asserted below are 905's, so the dialog follows the second
                   ' argument.
                   Dim frm As New FindTmtItemsForm(Ui.Context(903, "DUEÑO 903", 903, "BODEGA 903"), New TMT_OWNERS With {.OWN_ID = 905, .OWN_NAME = "DUEÑO 905"})
                   Ui.OnModal(Of FindTmtItemsForm)(
                       Sub() picked = frm.ShowDialog(),
                       Sub(f)
                           Dim grid = Ui.Find(Of DataGridView)(f, "DataGridView1")
                           ' The test acts only once BtnSearch turns enabled, so that clicks never
                           ' reach a half-loaded form.
                           Ui.WaitFor(Function() Ui.Find(Of Button)(f, "BtnSearch").Enabled)
                           ' The types are the given owner's.
                           Assert.Contains("TIPO 905", Ui.Find(Of ComboBox)(f, "CmbTypeItem").Items.Cast(Of TMT_ITEM_TYPES_VL).Select(Function(t) t.ITT_DESCRIPTION))
                           Ui.Click(f, "BtnSearch")
                           ' The first search sorts by the first column, descending.
                           Assert.Equal(50, grid.RowCount)
                           Assert.True(Ui.Find(Of Button)(f, "BtnNextRange").Enabled)
                           Ui.Click(f, "BtnNextRange")
                           ' Descending by SKU, the second range holds the last five, S05 down to
                           ' S01.
                           Assert.Equal({"S05", "S04", "S03", "S02", "S01"}, Ui.Column(grid, "MAI_SKU"))
                           Ui.Click(f, "BtnPreviousRange")
                           Assert.Equal("S55", Ui.Column(grid, "MAI_SKU").First)
                           Ui.ClickHeader(grid, "MAI_SKU")
                           ' A header click re-sorts ascending, so S01 comes first.
                           Assert.Equal("S01", Ui.Column(grid, "MAI_SKU").First)
                           Ui.Find(Of TextBox)(f, "TxtDescription").Text = "producto 5"
                           Ui.Click(f, "BtnSearch")
                           ' The filter ignores case: "producto 5" matches PRODUCTO 5 and PRODUCTO
                           ' 50 to 55. That gives 7 rows, still ascending by SKU, so the header
                           ' sort survives a new search.
                           Assert.Equal({"S05", "S50", "S51", "S52", "S53", "S54", "S55"}, Ui.Column(grid, "MAI_SKU"))
                           Assert.False(Ui.Find(Of Button)(f, "BtnNextRange").Enabled)
                           Ui.SelectRow(grid, 1)
                           Ui.Click(f, "BtnSelect")
                       End Sub)
                   Assert.Equal(DialogResult.OK, frm.DialogResult)
               End Sub)
        Assert.Equal("S50", picked.MAI_SKU)
    End Sub

    <Fact>
    Public Sub CitiesGoFromCountryToDepartmentToCityAndRefuseAnInactiveCountry()
        ' The country has state "I" while its department and city are active. The refusal
        ' therefore comes from the country's state alone.
        Db.Rows("TMT_COUNTRIES", "COU_ID, COU_NAME, COU_STATE", {905, "PAÍS CERRADO", "I"})
        Db.Rows("TMT_DEPARTMENTS", "DEP_ID, DEP_COUNTRY_ID, DEP_NAME, DEP_STATE", {9051, 905, "DEPTO CERRADO", "A"})
        Db.Rows("TMT_CITIES", "CIT_ID, CIT_DEPARTMENT_ID, CIT_NAME, CIT_STATE", {9051, 9051, "CIUDAD CERRADA", "A"})
        Dim picked As TMT_CITIES = Nothing
        Ui.Run(Sub()
                   Dim frm As New FindTmtCitiesForm(Ui.Context(903, "DUEÑO 903", 903, "BODEGA 903"))
                   Ui.OnModal(Of FindTmtCitiesForm)(
                       Sub() picked = frm.ShowDialog(),
                       Sub(f)
                           Dim grid = Ui.Find(Of DataGridView)(f, "DataGridView1")
                           Ui.WaitFor(Function() Ui.Find(Of Button)(f, "BtnSearch").Enabled)
                           ' Ids are Long, so the selected value must be 905L; an Integer would
                           ' not match.
                           Ui.Find(Of ComboBox)(f, "CmbCountry").SelectedValue = 905L
                           Ui.Click(f, "BtnSearch")
                           Ui.SelectRow(grid, 0)
                           ' Refused: the alert shows and the dialog stays open.
                           Ui.OnModal(Of Form)(Sub() Ui.Click(f, "BtnSelect"), Sub(alert) alert.Close())
                           Assert.True(f.Visible)
                           Ui.Find(Of ComboBox)(f, "CmbCountry").SelectedValue = 903L
                           ' A click on a header sorts the rows by that column.
                           Ui.Find(Of TextBox)(f, "TxtName").Text = "ciudad 903"
                           Ui.Click(f, "BtnSearch")
                           ' Ascending by name: CUATRO, DOS, UNO.
                           Ui.ClickHeader(grid, "CIT_NAME")
                           Assert.Equal({"CIUDAD 903 CUATRO", "CIUDAD 903 DOS", "CIUDAD 903 UNO"}, Ui.Column(grid, "CIT_NAME"))
                           ' Skip(1) leaves out the combo's first entry. The assertion covers only
                           ' the departments of country 903.
                           Assert.Equal({"DEPTO A", "DEPTO B"}, Ui.Find(Of ComboBox)(f, "CmbDepartment").Items.Cast(Of TMT_DEPARTMENTS_VL).Skip(1).Select(Function(d) d.DEP_NAME))
                           Ui.Find(Of ComboBox)(f, "CmbDepartment").SelectedValue = 9031L
                           ' After department 9031 is chosen, CmbCity lists only that department's
                           ' cities, DOS and UNO.
                           Assert.Equal({"CIUDAD 903 DOS", "CIUDAD 903 UNO"}, Ui.Find(Of ComboBox)(f, "CmbCity").Items.Cast(Of TMT_CITIES_VL).Skip(1).Select(Function(c) c.CIT_NAME))
                           Ui.Find(Of ComboBox)(f, "CmbCity").SelectedValue = 9031L
                           Ui.Click(f, "BtnSearch")
                           ' The city filter narrows the grid to one row.
                           Assert.Equal({"CIUDAD 903 UNO"}, Ui.Column(grid, "CIT_NAME"))
                           Ui.SelectRow(grid, 0)
                           Ui.Click(f, "BtnSelect")
                       End Sub)
                   Assert.Equal(DialogResult.OK, frm.DialogResult)
               End Sub)
        ' Id and name are compared as strings in one array, so a single assertion checks both.
        Assert.Equal({"9031", "CIUDAD 903 UNO"}, {picked.CIT_ID.ToString, picked.CIT_NAME})
    End Sub

    <Fact>
    Public Sub CustomersFilterByStateAndSelect()
        Dim picked As VMT_CUSTOMERS_VO1 = Nothing
        Ui.Run(Sub()
                   Dim frm As New TmtCustomersFindForm(Ui.Context(903, "DUEÑO 903", 903, "BODEGA 903"))
                   Ui.OnModal(Of TmtCustomersFindForm)(
                       Sub() picked = frm.ShowDialog(),
                       Sub(f)
                           Dim grid = Ui.Find(Of DataGridView)(f, "DataGridView1")
                           ' Nothing to refresh before a search.
                           Assert.False(Ui.Find(Of Button)(f, "BtnRefresh").Enabled)
                           Ui.WaitFor(Function() Ui.Find(Of Button)(f, "BtnSearch").Enabled)
                           Ui.Find(Of TextBox)(f, "TxtName").Text = "cliente 903"
                           Ui.Click(f, "BtnSearch")
                           ' Three customers match "cliente 903" when no state filter is set.
                           Assert.Equal(3, grid.RowCount)
                           Ui.Find(Of ComboBox)(f, "CmbState").SelectedValue = "I"
                           Ui.Click(f, "BtnSearch")
                           Assert.Equal({"CLIENTE 903 GAMA"}, Ui.Column(grid, "CST_NAME"))
                           Ui.SelectRow(grid, 0)
                           Ui.Click(f, "BtnSelect")
                       End Sub)
               End Sub)
        Assert.Equal(9033L, picked.CST_ID)
    End Sub

    <Fact>
    Public Sub OwnersOfTheDepotSearchSelectAndCancel()
        ' cancelled starts as a new object, so Assert.Null at the end proves ShowDialog returned
        ' Nothing on cancel, not that it was never assigned.
        Dim picked As TMT_OWNERS = Nothing, cancelled As New TMT_OWNERS
        Ui.Run(Sub()
                   Dim ctx = Ui.Context(903, "DUEÑO 903", 903, "BODEGA 903")
                   Ui.OnModal(Of FindTmtOwnerForm)(
                       Sub() picked = New FindTmtOwnerForm(ctx).ShowDialog(),
                       Sub(f)
                           Dim grid = Ui.Find(Of DataGridView)(f, "DataGridView1")
                           ' A search with an empty name lists both owners of the depot.
                           Ui.Click(f, "BtnSearch")
                           Assert.Equal({"ALIMENTOS DEL VALLE S.A.", "TEXTILES ANDINOS LTDA"}, Ui.Column(grid, "OWN_NAME"))
                           Ui.Find(Of TextBox)(f, "TxtName").Text = "textiles"
                           Ui.Click(f, "BtnSearch")
                           Ui.SelectRow(grid, 0)
                           Ui.Click(f, "BtnSelect")
                       End Sub)
                   Ui.OnModal(Of FindTmtOwnerForm)(Sub() cancelled = New FindTmtOwnerForm(ctx).ShowDialog(), Sub(f) Ui.Click(f, "BtnCancel"))
               End Sub)
        Assert.Equal(2L, picked.OWN_ID)
        Assert.Null(cancelled)
    End Sub

End Class
