''' <summary>
''' Builds a fixed list of three code and description pairs, with hard-coded codes and descriptions
''' read by key from a ResX resource set over My.Resources.langFile.
''' </summary>
Public Class TmtTypeReferenceDao
    Private Context As ContextReports

    Public Sub New(Context As ContextReports)
        Me.Context = Context
    End Sub

    Public Function GetCList() As List(Of TMT_TYPE_REF_VL)
        Try
            Dim result As New List(Of TMT_TYPE_REF_VL)
            ' The resource set is disposed when the Using block ends, after all three lookups, and
            ' the order of the Add calls is the order callers get.
            Using reader As New Resources.ResXResourceSet(My.Resources.langFile)
                Dim firstValue As New TMT_TYPE_REF_VL
                firstValue.CODE = ""
                firstValue.DESCRIPTION = reader.GetString("DdlFirstValueName")
                result.Add(firstValue)

                Dim ouValue As New TMT_TYPE_REF_VL
                ouValue.CODE = "OUB"
                ouValue.DESCRIPTION = reader.GetString("TmtTypeRefOUBValue")
                result.Add(ouValue)

                Dim proValue As New TMT_TYPE_REF_VL
                proValue.CODE = "PRO"
                proValue.DESCRIPTION = reader.GetString("TmtTypeRefPROValue")
                result.Add(proValue)
            End Using

            Return result
        Catch ex As Exception
            ' A bare Throw rethrows the original exception with its stack trace intact.
            Throw
        End Try

    End Function


End Class
