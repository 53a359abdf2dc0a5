' Connects Entity Framework 6 to a database whose model is defined outside these classes, exposing
' each mapped table or view as a queryable set. The constructor binds the context to a named
' connection string, and the model-building hook rejects Code First. Each DbSet property is then
' the entry point for one entity type. Callers create the context, query or change the sets, then
' dispose it.
Imports System.Data.Entity
Imports System.Data.Entity.Infrastructure

Public Class ContextReports
    Inherits DbContext

    ' Your context has been configured to use a 'ContextReports' connection string from your application's 
    ' configuration file (App.config or Web.config).
    ' 
    ' If you wish to target a different database and/or database provider, modify the 'ContextReports' 
    ' connection string in the application configuration file.
    Public Sub New()
        ' The name= form makes EF treat the value only as a key into the configuration's
        ' connection strings. If no such entry exists, the context fails when first used instead
        ' of falling back to a database chosen by convention.
        MyBase.New("name=ContextReports")
    End Sub
    Protected Overrides Sub OnModelCreating(modelBuilder As DbModelBuilder)
        ' With database-first mapping, EF loads the model from the metadata named in the
        ' connection string and does not call this method. Reaching it means that metadata is
        ' missing, and the exception stops EF from inferring a model from the classes.
        Throw New UnintentionalCodeFirstException()
    End Sub

    ''' <summary>
    ''' EF assigns these set properties when the context is constructed, so they are non-null on a
    ''' new instance. Queries built on them run only when enumerated.
    ''' </summary>
    Public Property VIN_LPN_MATERIAL_TRANSACT_VO1 As DbSet(Of VIN_LPN_MATERIAL_TRANSACT_VO1)

    Public Property TIN_REASONS As DbSet(Of TIN_REASONS)

    Public Property VIN_LPN_INVENTORY_CONTENT_VO1 As DbSet(Of VIN_LPN_INVENTORY_CONTENT_VO1)

    Public Property VOB_PACKING_ORDERS_VO2 As DbSet(Of VOB_PACKING_ORDERS_VO2)

    Public Property TMT_LPNS_STATES As DbSet(Of TMT_LPNS_STATES)

    Public Property TIN_SUMMARY_INSURANCES As DbSet(Of TIN_SUMMARY_INSURANCES)

    Public Property TIN_UOMS As DbSet(Of TIN_UOMS)

    Public Property TLY_LANES As DbSet(Of TLY_LANES)

    Public Property TLY_LOCATION_STATES As DbSet(Of TLY_LOCATION_STATES)

    Public Property TLY_SECTIONS As DbSet(Of TLY_SECTIONS)

    Public Property TMT_CITIES As DbSet(Of TMT_CITIES)

    Public Property TMT_COUNTRIES As DbSet(Of TMT_COUNTRIES)

    Public Property TMT_DEPARTMENTS As DbSet(Of TMT_DEPARTMENTS)

    Public Property VOB_INCOMPLETE_SHIPMENTS_VO1 As DbSet(Of VOB_INCOMPLETE_SHIPMENTS_VO1)

    Public Property VOB_PICKING_PROCESS_VO2 As DbSet(Of VOB_PICKING_PROCESS_VO2)

    Public Property TMT_OWNERS As DbSet(Of TMT_OWNERS)

    Public Property TMT_ITEM_TYPES As DbSet(Of TMT_ITEM_TYPES)

    Public Property VOB_OUTBOUND_TASKS_VO1 As DbSet(Of VOB_OUTBOUND_TASKS_VO1)

    Public Property VOB_OUTBOUND_TASKS_VO2 As DbSet(Of VOB_OUTBOUND_TASKS_VO2)

    Public Property VIN_OUTBOUND_ORDERS_BK_VO1 As DbSet(Of VIN_OUTBOUND_ORDERS_BK_VO1)

    Public Property TMT_TASK_TYPES As DbSet(Of TMT_TASK_TYPES)

    Public Property VMT_CUSTOMERS_VO1 As DbSet(Of VMT_CUSTOMERS_VO1)

    Public Property TMT_ITEM_LISTS As DbSet(Of TMT_ITEM_LISTS)

    Public Property VLY_RACK_POSITIONS_VO2 As DbSet(Of VLY_RACK_POSITIONS_VO2)

    Public Property TMT_OWNER_DEPOTS As DbSet(Of TMT_OWNER_DEPOTS)

    Public Property VLY_RACK_POSITIONS_VO3 As DbSet(Of VLY_RACK_POSITIONS_VO3)

    Public Property VOB_OUTBOUND_TASKS_VO3 As DbSet(Of VOB_OUTBOUND_TASKS_VO3)

    Public Property TIN_KARDEX As DbSet(Of TIN_KARDEX)

    Public Property TMT_CARRIERS As DbSet(Of TMT_CARRIERS)

    Public Property VOB_DELIVERY_ORDERS_VO1 As DbSet(Of VOB_DELIVERY_ORDERS_VO1)

    Public Property TMT_DEPOTS As DbSet(Of TMT_DEPOTS)

    Public Property TMT_PLANTS As DbSet(Of TMT_PLANTS)

    Public Property VMT_TASKS_USERS_VO3 As DbSet(Of VMT_TASKS_USERS_VO3)

    Public Property VIN_LPN_MATERIAL_TRANSACT_VO2 As DbSet(Of VIN_LPN_MATERIAL_TRANSACT_VO2)

    Public Property VIN_INVENTORY_LOCATIONS_VO1 As DbSet(Of VIN_INVENTORY_LOCATIONS_VO1)

    Public Property VIN_INVENTORY_ITEMS_VO1 As DbSet(Of VIN_INVENTORY_ITEMS_VO1)

    Public Property VMT_TASKS_USERS_VO2 As DbSet(Of VMT_TASKS_USERS_VO2)

    Public Property VMT_ITEMS_VO1 As DbSet(Of VMT_ITEMS_VO1)

    Public Property RPT_OUTBOUNDLINES_PROCESS_VO1 As DbSet(Of RPT_OUTBOUNDLINES_PROCESS_VO1)

    Public Property VIN_KARDEX_VO1 As DbSet(Of VIN_KARDEX_VO1)

    ''' <summary>
    ''' A set added here also needs its entity type in the mapped model; otherwise, using that set
    ''' fails at run time.
    ''' </summary>
    Public Property VIN_LPN_BOOKINGS_VO3 As DbSet(Of VIN_LPN_BOOKINGS_VO3)

End Class
