''' <summary>
''' The start's data from the stand-in's sample rows, and the owner copy.
''' </summary>
Public Class ServiceMainTests

    Private ReadOnly Service As IServiceMain = New ServiceMain

    <Fact>
    Public Sub QueryHashTablesChainsCitiesPlantsDepotsAndActiveOwners()
        Dim t = Service.QueryHashTables()
        Dim cities = CType(t("lc"), List(Of TMT_CITIES))
        ' Only active cities with an active plant: Cali has none.
        Assert.Equal({"BOGOTÁ", "MEDELLÍN"}, cities.Select(Function(c) c.CIT_NAME).ToArray)
        Dim plants = CType(CType(t("hi"), Hashtable)(1L), List(Of TMT_PLANTS))
        Assert.Equal("PLANTA BOGOTÁ", plants.Single.PLT_NAME)
        Assert.Null(CType(t("hi"), Hashtable)(3L))
        Dim depots = CType(CType(t("ha"), Hashtable)(1L), List(Of TMT_DEPOTS))
        Assert.Equal({"BODEGA NORTE", "BODEGA SUR"}, depots.Select(Function(d) d.DPT_NAME).ToArray)
        ' The inactive owner linked to depot 1 is left out; each entry is the owner itself.
        Dim owners = CType(CType(t("hp"), Hashtable)(1L), List(Of TMT_OWNERS))
        Assert.Equal({"ALIMENTOS DEL VALLE S.A.", "TEXTILES ANDINOS LTDA"}, owners.Select(Function(o) o.OWN_NAME).ToArray)
    End Sub

    <Fact>
    Public Sub CopyObjectCopiesAnOwnerIntoAPlainOne()
        Dim owner = CType(CType(Service.QueryHashTables()("hp"), Hashtable)(1L), List(Of TMT_OWNERS)).First
        Dim copy = CType(Service.CopyObject(owner, New TMT_OWNERS), TMT_OWNERS)
        Assert.NotSame(owner, copy)
        Assert.Equal({owner.OWN_ID.ToString, owner.OWN_UID, owner.OWN_NAME, owner.OWN_STATE}, {copy.OWN_ID.ToString, copy.OWN_UID, copy.OWN_NAME, copy.OWN_STATE})
    End Sub

End Class
