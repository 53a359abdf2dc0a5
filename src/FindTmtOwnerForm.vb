Imports System.Resources
Imports SWSecure

''' <summary>
''' Finds an owner of the context's depot by UID and name; ShowDialog returns the chosen one.
''' </summary>
Public Class FindTmtOwnerForm

    ''' <summary>
    ''' Supplies the depot id for every search through ctx.Depot.DPT_ID; the form does not read the
    ''' context's owner.
    ''' </summary>
    Private ctx As SecurityContext
    ''' <summary>
    ''' Holds what ShowDialog returns. Only BtnSelect_Click sets it to a grid row and
    ''' BtnCancel_Click clears it, so closing the window any other way leaves it as it was.
    ''' </summary>
    Private o As TMT_OWNERS
    Private ServiceReports As IServiceReports = New ServiceReports

    Public Sub New(ByRef _ctx As SecurityContext)
        InitializeComponent()
        ctx = _ctx
        ' Runs after InitializeComponent because it writes to controls that call creates.
        SetResources()
    End Sub

    Private Sub SetResources()
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Me.Text = rm.GetString("TmtOwnersNameFrm")
            LblTitle.Text = rm.GetString("TmtOwnersFindLbl")
            BtnSearch.Text = rm.GetString("AppSearchBtn")
            BtnSelect.Text = rm.GetString("AppSelectBtn")
            BtnCancel.Text = rm.GetString("AppCancelBtn")
            LblUid.Text = rm.GetString("TmtOwnersUidLbl")
            LblName.Text = rm.GetString("TmtOwnersNameLbl")
            LblPathMenu.Text = rm.GetString("TmtOwnersFindPathMenuLbl")
        End Using
    End Sub

    Private Sub ApplyCustomStyleDG1()
        ' Every column is hidden first, so only the columns that the Util calls below set up can
        ' show.
        For Each Dgc As DataGridViewColumn In DataGridView1.Columns
            Dgc.Visible = False
        Next
        DataGridView1.ReadOnly = True
        DataGridView1.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        Using rm As New ResXResourceSet(My.Resources.langFile)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_UID", rm.GetString("TmtOwnersUidLbl"), 110, 1, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_NAME", rm.GetString("TmtOwnersNameLbl"), 220, 2, True)
            Util.ApplyCustomStyleDColumn(DataGridView1, "OWN_STATE", rm.GetString("TmtOwnersStateLbl"), 60, 3, True)
        End Using
    End Sub

    ''' <summary>
    ''' TmtOwnersFind gives every match at once, so there is no pager.
    ''' </summary>
    Private Sub Search()
        ' TxtUid.Text and TxtName.Text are never Nothing, so an empty box is sent as an empty
        ' string, and State is left as Nothing.
        DataGridView1.DataSource = ServiceReports.TmtOwnersFind(ctx.Depot.DPT_ID, TxtUid.Text, TxtName.Text, Nothing)
        ' Rebinding may rebuild the columns (it does under Mono), so they are styled again.
        ApplyCustomStyleDG1()
        Using rm As New ResXResourceSet(My.Resources.langFile)
            TlsDgvCount.Text = rm.GetString("AppRowCountLbl") & DataGridView1.RowCount
        End Using
        ' A search with no rows disables Select; SelectionChanged then keeps it in step with the
        ' selection.
        BtnSelect.Enabled = DataGridView1.Rows.Count > 0
    End Sub

    Private Sub FindTmtOwnerForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' An empty typed list makes the grid build its columns before they are styled.
        DataGridView1.DataSource = New List(Of TMT_OWNERS)
        ApplyCustomStyleDG1()
        ' Select starts disabled, before any search has filled the grid.
        BtnSelect.Enabled = False
        TxtUid.Focus()
    End Sub

    ''' <summary>
    ''' Returns the chosen owner; Nothing after Cancel.
    ''' </summary>
    Public Shadows Function ShowDialog() As TMT_OWNERS
        ' ShowDialog is declared Shadows, so this version only runs through a FindTmtOwnerForm
        ' reference. A call made through a Form reference gets the base method, which returns a
        ' DialogResult and never returns o.
        MyBase.ShowDialog()
        Return o
    End Function

    Private Sub BtnSearch_Click(sender As Object, e As EventArgs) Handles BtnSearch.Click
        Search()
    End Sub

    Private Sub BtnSelect_Click(sender As Object, e As EventArgs) Handles BtnSelect.Click
        DialogResult = DialogResult.OK
        If DataGridView1.SelectedRows.Count > 0 Then
            ' DataBoundItem is the TMT_OWNERS object from the list that TmtOwnersFind returned, so
            ' the caller gets that object itself.
            o = CType(DataGridView1.SelectedRows(0).DataBoundItem, TMT_OWNERS)
            Me.Close()
        End If
    End Sub

    Private Sub BtnCancel_Click(sender As Object, e As EventArgs) Handles BtnCancel.Click
        DialogResult = DialogResult.Cancel
        ' Cleared so that ShowDialog returns Nothing even if an earlier Select had set it.
        o = Nothing
        Me.Close()
    End Sub

    Private Sub DataGridView1_SelectionChanged(sender As Object, e As EventArgs) Handles DataGridView1.SelectionChanged
        BtnSelect.Enabled = DataGridView1.SelectedRows.Count > 0
    End Sub

    ''' <summary>
    ''' Handles both text boxes, so pressing Enter in either one runs the same search.
    ''' </summary>
    Private Sub TxtUid_KeyUp(sender As Object, e As KeyEventArgs) Handles TxtUid.KeyUp, TxtName.KeyUp
        If e.KeyCode = Keys.Enter Then Search()
    End Sub

End Class
