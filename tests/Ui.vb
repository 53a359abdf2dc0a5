Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program's forms under Xvfb as a user would: on one STA thread with a message loop.
''' </summary>
Public Module Ui

    ''' <summary>
    ''' A hidden form on the one STA thread that runs every form of the tests, with its message loop.
    ''' </summary>
    Private Pump As Form
    ''' <summary>
    ''' How many OnModal calls are waiting for any form, a message box among them.
    ''' </summary>
    Private Expecting As Integer

    ''' <summary>
    ''' Runs Body on the forms' thread and rethrows what it throws; the forms it left open are closed.
    ''' </summary>
    Public Sub Run(Body As Action)
        If Pump Is Nothing Then
            ' As the program's application framework does before its first window.
            Application.EnableVisualStyles()
            Application.SetCompatibleTextRenderingDefault(False)
            Dim ready As New ManualResetEvent(False)
            Dim t As New Thread(Sub()
                                    Pump = New Form With {.ShowInTaskbar = False}
                                    Pump.CreateControl()
                                    Dim handle = Pump.Handle
                                    ready.Set()
                                    Application.Run()
                                End Sub)
            t.IsBackground = True
            t.SetApartmentState(ApartmentState.STA)
            t.Start()
            ready.WaitOne()
        End If
        Dim failure As ExceptionDispatchInfo = Nothing
        Pump.Invoke(Sub()
                        ' A message box that no OnModal waits for is closed and fails the test.
                        Dim watchdog As New Windows.Forms.Timer With {.Interval = 200}
                        AddHandler watchdog.Tick, Sub()
                                                      Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.GetType.Name = "MessageBoxForm")
                                                      If box Is Nothing OrElse Expecting > 0 Then Return
                                                      failure = ExceptionDispatchInfo.Capture(New InvalidOperationException("An unexpected message box: " & box.Text))
                                                      box.Close()
                                                  End Sub
                        watchdog.Start()
                        Try
                            Body()
                        Catch ex As Exception
                            If failure Is Nothing Then failure = ExceptionDispatchInfo.Capture(ex)
                        Finally
                            watchdog.Dispose()
                            For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x IsNot Pump).ToList
                                f.Dispose()
                            Next
                        End Try
                    End Sub)
        failure?.Throw()
    End Sub

    ''' <summary>
    ''' Pumps messages until Condition holds.
    ''' </summary>
    Public Sub WaitFor(Condition As Func(Of Boolean), Optional What As String = "the form")
        Dim limit = Date.Now.AddSeconds(30)
        Do Until Condition()
            If Date.Now > limit Then Throw New TimeoutException("Waited in vain for " & What)
            Application.DoEvents()
            Thread.Sleep(10)
        Loop
    End Sub

    Public Function Find(Of T As Control)(Parent As Control, Name As String) As T
        Return CType(Parent.Controls.Find(Name, True).Single, T)
    End Function

    ''' <summary>
    ''' Runs Open, which shows modal forms one after another, and answers the n-th new visible TForm
    ''' with Acts(n).
    ''' </summary>
    Public Sub OnModal(Of TForm As Form)(Open As Action, ParamArray Acts As Action(Of TForm)())
        Dim before = Application.OpenForms.Cast(Of Form).ToList
        Dim handled As New List(Of Form)
        Dim failure As ExceptionDispatchInfo = Nothing
        Dim timer As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim f = Application.OpenForms.OfType(Of TForm).LastOrDefault(Function(x) x.Visible AndAlso Not before.Contains(x) AndAlso Not handled.Contains(x))
                                   If f Is Nothing OrElse handled.Count = Acts.Length Then Return
                                   handled.Add(f)
                                   timer.Stop()
                                   Try
                                       Acts(handled.Count - 1)(f)
                                   Catch ex As Exception
                                       failure = ExceptionDispatchInfo.Capture(ex)
                                       f.Close()
                                   End Try
                                   timer.Start()
                               End Sub
        timer.Start()
        Dim anyForm = GetType(TForm) Is GetType(Form)
        If anyForm Then Expecting += 1
        Try
            Open()
        Finally
            If anyForm Then Expecting -= 1
            timer.Dispose()
        End Try
        failure?.Throw()
        Assert.Equal(Acts.Length, handled.Count)
    End Sub

    ''' <summary>
    ''' Clicks a button and waits until the form answers.
    ''' </summary>
    Public Sub Click(Parent As Control, Name As String)
        Find(Of Button)(Parent, Name).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' A click on a grid's column header.
    ''' </summary>
    Public Sub ClickHeader(Grid As DataGridView, Column As String)
        Dim args As New DataGridViewCellMouseEventArgs(Grid.Columns(Column).Index, -1, 5, 5, New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0))
        GetType(DataGridView).GetMethod("OnColumnHeaderMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Grid, {args})
    End Sub

    ''' <summary>
    ''' The Enter key released in a box, as after typing in it.
    ''' </summary>
    Public Sub PressEnter(Box As Control)
        GetType(Control).GetMethod("OnKeyUp", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' Picks a grid row as a user does, by its first visible cell.
    ''' </summary>
    Public Sub SelectRow(Grid As DataGridView, Row As Integer)
        Grid.CurrentCell = Grid.Rows(Row).Cells.Cast(Of DataGridViewCell).First(Function(c) c.Visible)
    End Sub

    ''' <summary>
    ''' Mono draws no text at all in a label too low for it: each label's text fits its height.
    ''' </summary>
    Public Sub AssertDrawn(Parent As Control, ParamArray Names As String())
        For Each Name In Names
            Dim l = Find(Of Label)(Parent, Name)
            Assert.True(l.ClientSize.Height - l.Padding.Vertical >= l.Font.Height, Name & " is too low to draw its text")
        Next
    End Sub

    Public Function Column(Grid As DataGridView, Name As String) As String()
        Return Grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(Name).Value)).ToArray
    End Function

    ''' <summary>
    ''' The report as its viewer shows it.
    ''' </summary>
    Public Function Report(Screen As Form) As String
        Return Find(Of TextBox)(Viewer(Screen), "reportText").Text
    End Function

    Public Function Viewer(Screen As Form) As Microsoft.Reporting.WinForms.ReportViewer
        Return Find(Of Microsoft.Reporting.WinForms.ReportViewer)(Screen, "ReportViewer1")
    End Function

    ''' <summary>
    ''' Shows a screen as the main window does and waits until its lists are loaded.
    ''' </summary>
    Public Function Open(Of TForm As Form)(Screen As TForm) As TForm
        Screen.Show()
        ' Search is on from the start in some screens: their lists are loaded when every enabled
        ' combo has items.
        WaitFor(Function() Find(Of Button)(Screen, "BtnSearch").Enabled AndAlso
                    AllCombos(Screen).All(Function(c) Not c.Enabled OrElse c.Items.Count > 0), "its lists")
        Application.DoEvents()
        Return Screen
    End Function

    ''' <summary>
    ''' Answers a save dialog with a file name.
    ''' </summary>
    Public Sub SaveAs(Dialog As Form, File As String)
        Dialog.Controls.OfType(Of ComboBox).Single(Function(c) c.GetType Is GetType(ComboBox) AndAlso c.DropDownStyle = ComboBoxStyle.DropDown).Text = File
        CType(Dialog.AcceptButton, Button).PerformClick()
    End Sub

    Private Function AllCombos(Parent As Control) As IEnumerable(Of ComboBox)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) If(TypeOf c Is ComboBox, {CType(c, ComboBox)}, AllCombos(c)))
    End Function

    Public Function Context(OwnerId As Long, OwnerName As String, DepotId As Long, DepotName As String) As SecurityContext
        Return New SecurityContext With {.Owner = New TMT_OWNERS With {.OWN_ID = OwnerId, .OWN_NAME = OwnerName}, .Depot = New TMT_DEPOTS With {.DPT_ID = DepotId, .DPT_NAME = DepotName}}
    End Function

End Module
