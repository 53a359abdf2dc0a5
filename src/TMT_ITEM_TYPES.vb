' Holds a record's Long identifier, code, description, owner identifier, creator and modifier
' names with dates, Long version, and several further String-typed fields. The Overridable
' TMT_OWNERS property carries an owner object alongside the numeric owner identifier.
Partial Public Class TMT_ITEM_TYPES

    Public Property ITT_ID As Long
    Public Property ITT_CODE As String
    Public Property ITT_DESCRIPTION As String
    Public Property ITT_OWNER_ID As Long
    Public Property ITT_CREATED_BY As String
    Public Property ITT_CREATED_ON As Date
    Public Property ITT_MODIFIED_BY As String
    Public Property ITT_MODIFIED_ON As Date
    Public Property ITT_VERSION As Long
    Public Property ITT_DELETED As String
    Public Property ITT_STATE As String
    Public Property ITT_CREATED_DATE As String
    Public Property ITT_LOT As String
    Public Property ITT_EXPIRY_DATE As String
    Public Property ITT_SERIAL As String
    Public Property ITT_WEIGHING As String

    Public Overridable Property TMT_OWNERS As TMT_OWNERS

End Class
