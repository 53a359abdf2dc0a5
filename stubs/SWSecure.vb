' Stand-in for SWSecure, the maker's security and sign-in library, which no package registry
' serves. It holds only the members this program uses. TMT_OWNERS and TMT_DEPOTS are also the
' entity classes of ContextReports' TMT_OWNERS and TMT_DEPOTS sets, so they carry the mapped
' properties. No sign-in is done here: the program's start builds the SecurityContext.
Namespace Global.SWSecure

    ''' <summary>
    ''' The depot and owner a user works with, handed to every screen.
    ''' </summary>
    Public Class SecurityContext
        Public Property Owner As TMT_OWNERS
        Public Property Depot As TMT_DEPOTS
    End Class

    Partial Public Class TMT_OWNERS

        Public Property OWN_ID As Long
        Public Property OWN_UID As String
        Public Property OWN_NAME As String
        Public Property OWN_STATE As String

    End Class

    Partial Public Class TMT_DEPOTS

        Public Property DPT_ID As Long
        Public Property DPT_PLANT_ID As Long
        Public Property DPT_NAME As String
        Public Property DPT_STATE As String

    End Class

    ''' <summary>
    ''' The library's shared enumerations; the program imports it but uses none of them.
    ''' </summary>
    Public NotInheritable Class CMEnums
    End Class

End Namespace
