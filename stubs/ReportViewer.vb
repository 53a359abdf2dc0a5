' Stand-in for Microsoft's ReportViewer WinForms control (Microsoft.Reporting.WinForms), which no
' package registry serves. This is a plain stand-in renderer, not the real control: it reads the
' embedded .rdlc, shows its body as plain text lines (text boxes, and tables with a line per row of
' their data set), and renders those same lines as a simple PDF.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text
Imports System.Text.RegularExpressions
Imports System.Windows.Forms
Imports System.Xml

Namespace Global.Microsoft.Reporting.WinForms

    Public Class ReportViewer
        Inherits UserControl

        Public Event ReportRefresh As CancelEventHandler
        Public Event ViewButtonClick As CancelEventHandler

        Private ReadOnly _localReport As New LocalReport()
        Private ReadOnly toolStrip1 As New ToolStrip()
        Private ReadOnly reportText As New TextBox()

        Public Sub New()
            toolStrip1.Name = "toolStrip1"
            toolStrip1.Dock = DockStyle.Top
            toolStrip1.Items.Add(New ToolStripButton("Actualizar", Nothing, AddressOf RefreshClick, "refreshButton"))
            toolStrip1.Items.Add(New ToolStripButton("Ver informe", Nothing, AddressOf ViewClick, "viewReportButton"))
            reportText.Name = "reportText"
            reportText.Multiline = True
            reportText.ReadOnly = True
            reportText.TabStop = False
            reportText.WordWrap = False
            reportText.ScrollBars = ScrollBars.Both
            reportText.Font = New Font(FontFamily.GenericMonospace, 9.0F)
            reportText.Dock = DockStyle.Fill
            Controls.Add(reportText)
            Controls.Add(toolStrip1)
        End Sub

        Public ReadOnly Property LocalReport As LocalReport
            Get
                Return _localReport
            End Get
        End Property

        ' The stand-in has no export menu; the value is only kept.
        Public Property ShowExportButton As Boolean = True

        ''' <summary>
        ''' The real control processes the report asynchronously and raises RenderingComplete when
        ''' done; here the text box is filled before this call returns.
        ''' </summary>
        Public Sub RefreshReport()
            reportText.Text = String.Join(vbCrLf, _localReport.RenderLines())
        End Sub

        Private Sub RefreshClick(sender As Object, e As EventArgs)
            Dim args As New CancelEventArgs()
            RaiseEvent ReportRefresh(Me, args)
            If Not args.Cancel Then RefreshReport()
        End Sub

        Private Sub ViewClick(sender As Object, e As EventArgs)
            Dim args As New CancelEventArgs()
            RaiseEvent ViewButtonClick(Me, args)
            If Not args.Cancel Then RefreshReport()
        End Sub
    End Class

    Public Class LocalReport
        Private _resourceName As String
        Private _definition As XmlDocument
        Private ReadOnly _values As New Dictionary(Of String, String)
        Private ReadOnly _dataSources As New ReportDataSourceCollection()

        Public Property ReportEmbeddedResource As String
            Get
                Return _resourceName
            End Get
            <MethodImpl(MethodImplOptions.NoInlining)>
            Set(value As String)
                Dim caller As Assembly = Assembly.GetCallingAssembly()
                Dim stream As Stream = caller.GetManifestResourceStream(value)
                If stream Is Nothing Then
                    For Each asm As Assembly In AppDomain.CurrentDomain.GetAssemblies()
                        If asm.IsDynamic Then Continue For
                        stream = asm.GetManifestResourceStream(value)
                        If stream IsNot Nothing Then Exit For
                    Next
                End If
                If stream Is Nothing Then Throw New InvalidOperationException("Report definition resource not found: " & value)
                Dim doc As New XmlDocument() With {.PreserveWhitespace = True}
                Using stream
                    doc.Load(stream)
                End Using
                _definition = doc
                _resourceName = value
            End Set
        End Property

        Public ReadOnly Property DataSources As ReportDataSourceCollection
            Get
                Return _dataSources
            End Get
        End Property

        Public Sub SetParameters(parameters As IEnumerable(Of ReportParameter))
            If _definition Is Nothing Then Throw New InvalidOperationException("The report definition has not been specified.")
            Dim declared As List(Of String) = ParameterNames()
            For Each p As ReportParameter In parameters
                If Not declared.Contains(p.Name) Then
                    Throw New ArgumentException("An attempt was made to set a report parameter '" & p.Name & "' that is not defined in this report.")
                End If
            Next
            For Each p As ReportParameter In parameters
                _values(p.Name) = p.Value
            Next
        End Sub

        ''' <summary>
        ''' Empty in this stub, while the real LocalReport.Refresh reprocesses the report; here the
        ''' lines are rebuilt only by RefreshReport or Render.
        ''' </summary>
        Public Sub Refresh()
        End Sub

        ''' <summary>
        ''' Only PDF works here, where the real control also renders formats such as Excel, Word and
        ''' Image; deviceInfo is ignored, though the real one reads page settings from it, and
        ''' warnings always comes back empty.
        ''' </summary>
        Public Function Render(format As String, deviceInfo As String, ByRef mimeType As String, ByRef encoding As String,
                               ByRef fileNameExtension As String, ByRef streams As String(), ByRef warnings As Warning()) As Byte()
            If Not String.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase) Then
                Throw New NotSupportedException("Render format not supported by the stand-in: " & format)
            End If
            mimeType = "application/pdf"
            encoding = Nothing
            fileNameExtension = "pdf"
            streams = New String() {}
            warnings = New Warning() {}
            Return BuildPdf(RenderLines())
        End Function

        ' The report as text lines, in document order: each text box of the body, each table's header
        ' row, a row per row of its data set and its total row (cells joined by " | "), then the text
        ' boxes of the page footer. The stand-in renders the whole report as page 1.
        Friend Function RenderLines() As List(Of String)
            Dim lines As New List(Of String)
            If _definition Is Nothing Then Return lines
            CheckReferences()
            Dim report As XmlElement = _definition.DocumentElement
            Dim executionTime As Date = Date.Now
            ' The real control repeats the page footer on every page; here its text boxes appear
            ' once, after the body.
            Dim sections = Children(report, "Body").Concat(Children(Children(report, "Page"), "PageFooter"))
            For Each item As XmlElement In Children(sections, "ReportItems").SelectMany(Function(r) r.ChildNodes.OfType(Of XmlElement)())
                If item.LocalName = "Textbox" Then lines.Add(Text(item, Nothing, Nothing, Nothing, executionTime))
                If item.LocalName <> "Tablix" Then Continue For
                Dim dsName As String = Children(item, "DataSetName").Single().InnerText
                Dim fields As Dictionary(Of String, String) = FieldMembers(dsName)
                Dim rows As List(Of Object) = DataRows(dsName)
                Dim members As List(Of XmlElement) = Children(Children(Children(item, "TablixRowHierarchy"), "TablixMembers"), "TablixMember").ToList()
                Dim tableRows As List(Of XmlElement) = Children(Children(Children(item, "TablixBody"), "TablixRows"), "TablixRow").ToList()
                For i As Integer = 0 To tableRows.Count - 1
                    Dim cells As List(Of XmlElement) = Children(Children(Children(Children(tableRows(i), "TablixCells"), "TablixCell"), "CellContents"), "Textbox").ToList()
                    ' The row of the details group repeats for each data row; the others show once.
                    Dim perRow As IEnumerable(Of Object) = If(Children(members(i), "Group").Any(), rows, {Nothing})
                    For Each row As Object In perRow
                        lines.Add(String.Join(" | ", cells.Select(Function(c) Text(c, fields, rows, row, executionTime))))
                    Next
                Next
            Next
            Return lines
        End Function

        ' As the real control does when it compiles the report: each Parameters!N names a declared
        ' parameter, each Fields!N a field of the data set of the table around it.
        Private Sub CheckReferences()
            Dim declared As List(Of String) = ParameterNames()
            For Each value As XmlElement In _definition.GetElementsByTagName("Value", _definition.DocumentElement.NamespaceURI)
                If value.ParentNode.LocalName <> "TextRun" Then Continue For
                For Each m As Match In Regex.Matches(value.InnerText, "(Parameters|Fields)!(\w+)")
                    Dim name As String = m.Groups(2).Value
                    If m.Groups(1).Value = "Parameters" AndAlso Not declared.Contains(name) Then
                        Throw New InvalidOperationException("The Value expression for a text run refers to a nonexistent report parameter '" & name & "'.")
                    End If
                    If m.Groups(1).Value <> "Fields" Then Continue For
                    Dim table As XmlNode = value.ParentNode
                    Do Until table Is Nothing OrElse table.LocalName = "Tablix"
                        table = table.ParentNode
                    Loop
                    If table Is Nothing OrElse Not FieldMembers(Children(DirectCast(table, XmlElement), "DataSetName").Single().InnerText).ContainsKey(name) Then
                        Throw New InvalidOperationException("The Value expression for a text run refers to the field '" & name & "', which is not a field of the data set of its table.")
                    End If
                Next
            Next
        End Sub

        ' A text box's text: its text runs, each plain text or one of the expressions the reports use,
        ' shown with its Format where it has one.
        Private Function Text(box As XmlElement, fields As Dictionary(Of String, String), rows As List(Of Object), row As Object, executionTime As Date) As String
            Dim result As New StringBuilder()
            For Each run As XmlElement In Children(Children(Children(Children(box, "Paragraphs"), "Paragraph"), "TextRuns"), "TextRun")
                Dim expression As String = Children(run, "Value").Single().InnerText
                Dim format As String = Children(Children(run, "Style"), "Format").Select(Function(f) f.InnerText).FirstOrDefault()
                Dim v As Object = expression
                Dim m As Match = Regex.Match(expression, "^=(Parameters|Fields|Sum\(Fields)!(\w+)\.Value\)?$")
                If m.Success AndAlso m.Groups(1).Value = "Parameters" Then
                    v = Nothing
                    _values.TryGetValue(m.Groups(2).Value, v)
                ElseIf m.Success AndAlso m.Groups(1).Value = "Fields" Then
                    v = FieldValue(row, fields(m.Groups(2).Value))
                ElseIf m.Success Then
                    ' Sums every row of the data set whatever row the cell is in, unlike the real
                    ' control, where a Sum in a detail row covers only that row's group.
                    v = rows.Sum(Function(r) Convert.ToDecimal(If(FieldValue(r, fields(m.Groups(2).Value)), 0D)))
                ElseIf expression = "=Globals!ExecutionTime" Then
                    v = executionTime
                ElseIf expression = "=Globals!PageNumber" Then
                    ' Always 1 here, where the real report numbers each page.
                    v = 1
                ElseIf expression.StartsWith("=") Then
                    ' The real control evaluates any VB expression; this stub throws for
                    ' everything but the shapes above.
                    Throw New NotSupportedException("The report stand-in does not evaluate " & expression)
                End If
                If v Is Nothing Then Continue For
                result.Append(If(format IsNot Nothing AndAlso TypeOf v Is IFormattable,
                                 DirectCast(v, IFormattable).ToString(format, Globalization.CultureInfo.CurrentCulture),
                                 Convert.ToString(v, Globalization.CultureInfo.CurrentCulture)))
            Next
            Return result.ToString()
        End Function

        ' The members that a data set's fields read (its DataField, else the field's name), by field name.
        Private Function FieldMembers(dsName As String) As Dictionary(Of String, String)
            Dim ds As XmlElement = Children(Children(_definition.DocumentElement, "DataSets"), "DataSet").Single(Function(d) d.GetAttribute("Name") = dsName)
            Return Children(Children(ds, "Fields"), "Field").ToDictionary(
                Function(f) f.GetAttribute("Name"),
                Function(f) Children(f, "DataField").Select(Function(d) d.InnerText.Trim()).Where(Function(d) d <> "").DefaultIfEmpty(f.GetAttribute("Name")).First())
        End Function

        Private Function DataRows(dsName As String) As List(Of Object)
            Dim source As ReportDataSource = _dataSources.FirstOrDefault(Function(s) s.Name = dsName)
            If source Is Nothing Then Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & dsName & "'.")
            Dim rows As IEnumerable = If(TypeOf source.Value Is DataTable, DirectCast(source.Value, DataTable).Rows, TryCast(source.Value, IEnumerable))
            Return If(rows, New Object() {}).Cast(Of Object)().ToList()
        End Function

        Private Function ParameterNames() As List(Of String)
            Return Children(Children(_definition.DocumentElement, "ReportParameters"), "ReportParameter").Select(Function(e) e.GetAttribute("Name")).ToList()
        End Function

        Private Shared Function Children(parents As IEnumerable(Of XmlElement), localName As String) As IEnumerable(Of XmlElement)
            Return parents.SelectMany(Function(p) p.ChildNodes.OfType(Of XmlElement)().Where(Function(c) c.LocalName = localName))
        End Function

        Private Shared Function Children(parent As XmlElement, localName As String) As IEnumerable(Of XmlElement)
            Return Children({parent}, localName)
        End Function

        Private Shared Function FieldValue(row As Object, member As String) As Object
            Dim v As Object = Nothing
            If TypeOf row Is DataRow Then
                Dim dr As DataRow = DirectCast(row, DataRow)
                If dr.Table.Columns.Contains(member) Then v = dr(member)
            ElseIf row IsNot Nothing Then
                Dim prop As PropertyInfo = row.GetType().GetProperty(member)
                If prop IsNot Nothing Then v = prop.GetValue(row, Nothing)
            End If
            Return If(TypeOf v Is DBNull, Nothing, v)
        End Function

        ' A plain PDF 1.4: landscape Letter pages of Helvetica text (WinAnsiEncoding); long lines wrap.
        Private Shared Function BuildPdf(text As List(Of String)) As Byte()
            Const perPage As Integer = 54, wrapAt As Integer = 120
            Dim lines As New List(Of String)
            For Each l As String In text
                Do
                    lines.Add(If(l.Length > wrapAt, l.Substring(0, wrapAt), l))
                    l = If(l.Length > wrapAt, l.Substring(wrapAt), "")
                Loop While l <> ""
            Next
            Dim pages As New List(Of List(Of String))
            For i As Integer = 0 To Math.Max(lines.Count - 1, 0) Step perPage
                pages.Add(lines.Skip(i).Take(perPage).ToList())
            Next
            Dim win As Encoding = Encoding.GetEncoding(1252)
            Dim objects As New List(Of Byte())
            Dim kids As New List(Of String)
            objects.Add(Ascii("<< /Type /Catalog /Pages 2 0 R >>"))
            objects.Add(Nothing)
            objects.Add(Ascii("<< /Type /Font /Subtype /Type1 /BaseFont /Helvetica /Encoding /WinAnsiEncoding >>"))
            For Each page As List(Of String) In pages
                Dim content As New StringBuilder("BT /F1 8 Tf 10 TL 36 568 Td" & vbLf)
                For Each l As String In page
                    content.Append("(")
                    For Each b As Byte In win.GetBytes(l)
                        If b = 40 OrElse b = 41 OrElse b = 92 Then
                            content.Append("\"c).Append(ChrW(b))
                        ElseIf b < 32 OrElse b > 126 Then
                            content.Append("\"c).Append(Convert.ToString(b, 8).PadLeft(3, "0"c))
                        Else
                            content.Append(ChrW(b))
                        End If
                    Next
                    content.Append(") Tj T*" & vbLf)
                Next
                content.Append("ET")
                kids.Add((objects.Count + 1) & " 0 R")
                objects.Add(Ascii("<< /Type /Page /Parent 2 0 R /MediaBox [0 0 792 612] /Resources << /Font << /F1 3 0 R >> >> /Contents " & (objects.Count + 2) & " 0 R >>"))
                objects.Add(Ascii("<< /Length " & content.Length & " >>" & vbLf & "stream" & vbLf & content.ToString() & vbLf & "endstream"))
            Next
            objects(1) = Ascii("<< /Type /Pages /Kids [" & String.Join(" ", kids) & "] /Count " & pages.Count & " >>")
            Using ms As New MemoryStream()
                Dim write = Sub(b As Byte()) ms.Write(b, 0, b.Length)
                write(Ascii("%PDF-1.4" & vbLf))
                write(New Byte() {37, 226, 227, 207, 211, 10})
                Dim offsets As New List(Of Long)
                For i As Integer = 0 To objects.Count - 1
                    offsets.Add(ms.Position)
                    write(Ascii((i + 1) & " 0 obj" & vbLf))
                    write(objects(i))
                    write(Ascii(vbLf & "endobj" & vbLf))
                Next
                Dim xrefAt As Long = ms.Position
                Dim xref As New StringBuilder("xref" & vbLf & "0 " & (objects.Count + 1) & vbLf & "0000000000 65535 f " & vbLf)
                For Each o As Long In offsets
                    xref.Append(o.ToString("D10") & " 00000 n " & vbLf)
                Next
                xref.Append("trailer" & vbLf & "<< /Size " & (objects.Count + 1) & " /Root 1 0 R >>" & vbLf & "startxref" & vbLf & xrefAt & vbLf & "%%EOF" & vbLf)
                write(Ascii(xref.ToString()))
                Return ms.ToArray()
            End Using
        End Function

        Private Shared Function Ascii(s As String) As Byte()
            Return Encoding.ASCII.GetBytes(s)
        End Function
    End Class

    Public Class ReportParameter
        Public Sub New(name As String, value As String)
            Me.Name = name
            Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Value As String
    End Class

    Public Class ReportDataSource
        Public Sub New()
        End Sub
        Public Sub New(name As String, value As Object)
            Me.Name = name
            Me.Value = value
        End Sub
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportDataSourceCollection
        Inherits System.Collections.ObjectModel.Collection(Of ReportDataSource)
    End Class

    ''' <summary>
    ''' Empty, where the real Warning carries a code, message and severity.
    ''' </summary>
    Public Class Warning
    End Class

End Namespace
