' Stand-in for Microsoft's ReportViewer WinForms control (Microsoft.Reporting.WinForms), which no
' package registry serves. This is a plain stand-in renderer, not the real control: it reads the
' embedded .rdlc, shows the report parameters and the rows of the bound data sources as plain
' text, and renders that same text as a simple PDF.
Imports System.ComponentModel
Imports System.IO
Imports System.Reflection
Imports System.Runtime.CompilerServices
Imports System.Text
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
                Dim doc As New XmlDocument()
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

        Public Sub Refresh()
        End Sub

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

        ' The report as text lines: the parameters, then each DataSet's name, field header and rows.
        Friend Function RenderLines() As List(Of String)
            Dim lines As New List(Of String)
            If _definition Is Nothing Then Return lines
            For Each name As String In ParameterNames()
                Dim v As String = Nothing
                _values.TryGetValue(name, v)
                lines.Add(name & ": " & v)
            Next
            For Each ds As XmlElement In Children(Children(_definition.DocumentElement, "DataSets"), "DataSet")
                Dim dsName As String = ds.GetAttribute("Name")
                Dim fieldNames As New List(Of String)
                Dim members As New List(Of String)
                For Each f As XmlElement In Children(Children(ds, "Fields"), "Field")
                    fieldNames.Add(f.GetAttribute("Name"))
                    Dim df As XmlElement = Children(f, "DataField").FirstOrDefault()
                    members.Add(If(df IsNot Nothing AndAlso df.InnerText.Trim() <> "", df.InnerText.Trim(), f.GetAttribute("Name")))
                Next
                lines.Add("")
                lines.Add(dsName)
                lines.Add(String.Join(" | ", fieldNames))
                Dim source As ReportDataSource = _dataSources.FirstOrDefault(Function(s) s.Name = dsName)
                If source Is Nothing OrElse source.Value Is Nothing Then Continue For
                Dim rows As IEnumerable = If(TypeOf source.Value Is DataTable, DirectCast(source.Value, DataTable).Rows, TryCast(source.Value, IEnumerable))
                If rows Is Nothing Then Continue For
                For Each row As Object In rows
                    lines.Add(String.Join(" | ", members.Select(Function(m) Cell(row, m))))
                Next
            Next
            Return lines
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

        Private Shared Function Cell(row As Object, member As String) As String
            Dim v As Object = Nothing
            If TypeOf row Is DataRow Then
                Dim dr As DataRow = DirectCast(row, DataRow)
                If dr.Table.Columns.Contains(member) Then v = dr(member)
            ElseIf row IsNot Nothing Then
                Dim prop As PropertyInfo = row.GetType().GetProperty(member)
                If prop IsNot Nothing Then v = prop.GetValue(row, Nothing)
            End If
            If v Is Nothing OrElse TypeOf v Is DBNull Then Return ""
            If TypeOf v Is Date Then Return DirectCast(v, Date).ToShortDateString()
            Return Convert.ToString(v, Globalization.CultureInfo.CurrentCulture)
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

    Public Class Warning
    End Class

End Namespace
