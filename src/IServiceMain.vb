''' <summary>
''' What the start needs: the cities, plants, depots and owners to choose from, and a copy of an
''' entity into a plain object.
''' </summary>
Public Interface IServiceMain

    Function QueryHashTables() As Hashtable

    Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object

End Interface
