''' <summary>
''' Rack positions of a depot. Pair/odd refers to the column number: "P" even columns, "I" odd ones.
''' </summary>
Public Class TlyRackPositionsDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    ''' <summary>
    ''' The pair/odd choices: the empty-code entry for both, then P and I.
    ''' </summary>
    Public Function GetPairOddColumns() As List(Of TLY_RACK_POSITIONS_COL_VL)
        Try
            Dim result As New List(Of TLY_RACK_POSITIONS_COL_VL)
            Using rs As New Resources.ResXResourceSet(My.Resources.langFile)
                result.Add(New TLY_RACK_POSITIONS_COL_VL With {.CODE = "", .DESCRIPTION = rs.GetString("DdlFirstValueName")})
                result.Add(New TLY_RACK_POSITIONS_COL_VL With {.CODE = "P", .DESCRIPTION = rs.GetString("TlyRackPositionsPairValue")})
                result.Add(New TLY_RACK_POSITIONS_COL_VL With {.CODE = "I", .DESCRIPTION = rs.GetString("TlyRackPositionsOddValue")})
            End Using
            Return result
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' An id or number of 0, or a Nothing or blank text, drops that filter. LpnCode, Sku and Code match any
    ''' part of the position's LPN list, SKU list and code. AllState takes every state; otherwise
    ''' only the states whose flag is set, so with no flag set no rows come back.
    ''' </summary>
    Public Function GetByFilter(DepotId As Long, Optional OwnerId As Long = 0, Optional ItemId As Long = 0, Optional SectionId As Long = 0, Optional LaneId As Long = 0, Optional Column As Long = 0, Optional Height As Long = 0, Optional PairOdd As String = Nothing, Optional Depth As Long = 0, Optional LpnCode As String = Nothing, Optional Sku As String = Nothing, Optional Code As String = Nothing, Optional AllState As Boolean = False, Optional DLState As Boolean = False, Optional DOState As Boolean = False, Optional RIState As Boolean = False, Optional REState As Boolean = False, Optional BLState As Boolean = False) As List(Of VLY_RACK_POSITIONS_VO2)
        Try
            ' A blank box sends "": no filter, as Nothing.
            If PairOdd = "" Then PairOdd = Nothing
            If LpnCode = "" Then LpnCode = Nothing
            If Sku = "" Then Sku = Nothing
            If Code = "" Then Code = Nothing
            Dim query = From l In Context.VLY_RACK_POSITIONS_VO2
                        Where l.RCP_DEPOT_ID = DepotId AndAlso (l.RCP_OWNER_ID = OwnerId Or OwnerId = 0) AndAlso (l.RCP_ITEM_ID = ItemId Or ItemId = 0) _
                        AndAlso (l.SEC_ID = SectionId Or SectionId = 0) AndAlso (l.LAN_ID = LaneId Or LaneId = 0) _
                        AndAlso (l.RCP_COLUMN = Column Or Column = 0) AndAlso (l.RCP_HEIGHT = Height Or Height = 0) AndAlso (l.RCP_DEPTH = Depth Or Depth = 0) _
                        AndAlso (PairOdd Is Nothing Or (PairOdd = "P" AndAlso l.RCP_COLUMN Mod 2 = 0) Or (PairOdd = "I" AndAlso l.RCP_COLUMN Mod 2 = 1)) _
                        AndAlso (l.LPNS.Contains(LpnCode) Or LpnCode Is Nothing) AndAlso (l.SKUS.Contains(Sku) Or Sku Is Nothing) AndAlso (l.RCP_CODE.Contains(Code) Or Code Is Nothing) _
                        AndAlso (AllState Or (DLState AndAlso l.RCP_STATE = "DL" Or DOState AndAlso l.RCP_STATE = "DO" Or RIState AndAlso l.RCP_STATE = "RI" Or
                                              REState AndAlso l.RCP_STATE = "RE" Or BLState AndAlso l.RCP_STATE = "BL"))
                        Order By l.RCP_CODE
                        Select l
            Return query.ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

    ''' <summary>
    ''' The number of rack positions in each state, for the depot and, where not 0, the owner, item
    ''' and section; one row per state.
    ''' </summary>
    Public Function GetTotalByState(DepotId As Long, Optional OwnerId As Long = 0, Optional ItemId As Long = 0, Optional SectionId As Long = 0) As List(Of VLY_RACK_POSITIONS_VO3)
        Try
            Dim rows = (From l In Context.VLY_RACK_POSITIONS_VO3
                        Where l.RCP_DEPOT_ID = DepotId AndAlso (l.RCP_OWNER_ID = OwnerId Or OwnerId = 0) AndAlso (l.RCP_ITEM_ID = ItemId Or ItemId = 0) AndAlso (l.SEC_ID = SectionId Or SectionId = 0)
                        Select l).ToList
            Return (From l In rows
                    Group By l.RCP_STATE, l.RLS_NAME Into Total = Sum(l.QTY_RACK_POSITIONS)
                    Order By RCP_STATE
                    Select New VLY_RACK_POSITIONS_VO3 With {.RCP_DEPOT_ID = DepotId, .RCP_OWNER_ID = OwnerId, .RCP_ITEM_ID = ItemId, .SEC_ID = SectionId, .RCP_STATE = RCP_STATE, .RLS_NAME = RLS_NAME, .QTY_RACK_POSITIONS = Total}).ToList
        Catch ex As Exception
            Throw
        End Try
    End Function

End Class
