''' <summary>
''' The main window, on the stand-in's sample rows, hands the chosen depot and owner to the
''' screens it opens.
''' </summary>
Public Class StartTests

    <Fact>
    Public Sub TheChosenDepotAndOwnerReachTheScreensSearch()
        ' Ui.Run executes this body on the shared STA forms thread and closes every form it leaves
        ' open, so the test need not close the windows it opens.
        Ui.Run(Sub()
                   Dim main As New MainForm
                   main.Show()
                   Ui.Find(Of ComboBox)(main, "CmbCity").SelectedValue = 1L
                   ' Choosing city 1 must refill the depot list with exactly these two depots, in
                   ' this order.
                   Assert.Equal({"BODEGA NORTE", "BODEGA SUR"}, Ui.Find(Of ComboBox)(main, "CmbDepot").Items.Cast(Of TMT_DEPOTS).Select(Function(d) d.DPT_NAME))
                   Ui.Find(Of ComboBox)(main, "CmbDepot").SelectedValue = 1L
                   Ui.Find(Of ComboBox)(main, "CmbOwner").SelectedValue = 2L
                   Ui.Click(main, "BtnInventoryItems")
                   ' Ui.Open waits until Search is enabled and every enabled combo has items
                   ' before the click.
                   Dim screen = Ui.Open(Application.OpenForms.OfType(Of InventoryItemsForm).Single)
                   Ui.Click(screen, "BtnSearch")
                   Dim text = Ui.Report(screen)
                   Assert.Contains("Bodega: BODEGA NORTE", text)
                   Assert.Contains("Propietario: TEXTILES ANDINOS LTDA", text)
                   Assert.Contains("TEL-ALG", text)
                   ' ARZ-500 must not appear in the report for this depot and owner.
                   Assert.DoesNotContain("ARZ-500", text)
                   ' The SKU view opens on the item picked and its stock row in the depot.
                   Ui.OnModal(Of FindTmtItemsForm)(Sub() Ui.Click(main, "BtnInventorySku"), Sub(f)
                                                                                            ' The finder enables Search only once it is ready,
                                                                                            ' so clicking earlier could do nothing.
                                                                                            Ui.WaitFor(Function() Ui.Find(Of Button)(f, "BtnSearch").Enabled)
                                                                                            Ui.Click(f, "BtnSearch")
                                                                                            Ui.Click(f, "BtnSelect")
                                                                                        End Sub)
                   Dim sku = Application.OpenForms.OfType(Of InventorySkuViewForm).Single
                   ' The SKU report fills in after the form appears, so the test polls until its
                   ' Total line shows.
                   Ui.WaitFor(Function() Ui.Report(sku).Contains("Total"))
                   Assert.Contains("TEL-ALG | 7709876500011 | 7709876500011 | A | TELA DE ALGODÓN", Ui.Report(sku))
               End Sub)
    End Sub

End Class
