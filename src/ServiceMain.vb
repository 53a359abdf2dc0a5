' Builds grouped lookup data for reports and copies same-named properties between objects.
' QueryHashTables reads cities, plants, depots and owner-depot links with filter "A" through one
' shared ContextReports. It groups plants by city, depots by plant and owners by depot, and
' returns all four results in one Hashtable under keys "lc", "hi", "ha" and "hp". CopyObject uses
' reflection to do a shallow, name-based copy.
Imports System.Reflection
Public Class ServiceMain
    Implements IServiceMain

    Function QueryHashTables() As Hashtable Implements IServiceMain.QueryHashTables
        Try
            Using ctx As ContextReports = New ContextReports()
                Dim tmtCities As TmtCitiesDao = New TmtCitiesDao(ctx)
                Dim tmtPlants As TmtPlantsDao = New TmtPlantsDao(ctx)
                Dim tmtDepots As TmtDepotsDao = New TmtDepotsDao(ctx)
                Dim tmtOwnerDpt As TmtOwnerDepotsDao = New TmtOwnerDepotsDao(ctx)

                ' "lc" stays a flat list, while the other three entries are keyed by parent id.
                Dim lc As List(Of TMT_CITIES) = tmtCities.GetListOnPlants("A")
                Dim hi As Hashtable = New Hashtable()
                For Each i As TMT_PLANTS In tmtPlants.GetList("A")
                    ' The bucket is created on a key's first row, so a city with three plants ends
                    ' up as one key holding three plants, and a city with no plants gets no key;
                    ' Item returns Object, so the add call is late-bound.
                    If Not hi.ContainsKey(i.PLT_CITY_ID) Then hi.Add(i.PLT_CITY_ID, New List(Of TMT_PLANTS))
                    hi.Item(i.PLT_CITY_ID).add(i)
                Next

                Dim ha As Hashtable = New Hashtable()
                For Each i As TMT_DEPOTS In tmtDepots.GetList("A")
                    If Not ha.ContainsKey(i.DPT_PLANT_ID) Then ha.Add(i.DPT_PLANT_ID, New List(Of TMT_DEPOTS))
                    ha.Item(i.DPT_PLANT_ID).add(i)
                Next

                Dim hp As Hashtable = New Hashtable()
                For Each i As TMT_OWNER_DEPOTS In tmtOwnerDpt.GetList("A")
                    ' Each depot key collects the owner objects from its link rows, not the links,
                    ' and an owner linked twice to a depot appears twice.
                    If Not hp.ContainsKey(i.ODP_DEPOT_ID) Then hp.Add(i.ODP_DEPOT_ID, New List(Of TMT_OWNERS))
                    hp.Item(i.ODP_DEPOT_ID).add(i.TMT_OWNERS)
                Next

                Dim res As Hashtable = New Hashtable()
                res.Add("lc", lc)
                res.Add("hi", hi)
                res.Add("ha", ha)
                res.Add("hp", hp)

                Return res
            End Using
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Being Private, this method can be called only through IServiceMain.
    ''' </summary>
    Private Function CopyObject(ByVal src As Object, ByVal dst As Object) As Object Implements IServiceMain.CopyObject
        Dim srcProperties = src.GetType().GetProperties()
        Dim dstProperties = dst.GetType().GetProperties()
        For Each srcProperty In srcProperties
            ' Properties whose type name contains "Collection" are skipped and left unchanged on
            ' the destination.
            If (srcProperty.CanRead And Not srcProperty.PropertyType.Name.Contains("Collection")) Then
                For Each dstProperty In dstProperties
                    If (srcProperty.Name = dstProperty.Name AndAlso dstProperty.CanWrite) Then
                        ' A failed assignment, such as a type mismatch, is ignored, so that
                        ' destination property keeps its old value and copying continues.
                        Try
                            dstProperty.SetValue(dst, srcProperty.GetValue(src, Nothing), Nothing)
                        Catch
                        End Try
                    End If
                Next
            End If
        Next
        ' The same dst instance that was passed in is returned after being updated.
        Return dst
    End Function

End Class
