' Stand-in for CCLControls, the maker's control library, which no package registry serves. It
' holds only the member this program calls.
Namespace Global.CCLControls

    Public NotInheritable Class CCLUtilidades

        ''' <summary>
        ''' Tells the user something in a plain message box.
        ''' </summary>
        Public Shared Sub ShowAlert(ByVal Message As String)
            MessageBox.Show(Message, Application.ProductName, MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

    End Class

End Namespace
