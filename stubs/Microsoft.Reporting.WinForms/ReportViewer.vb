' Stand-in for the Microsoft report viewer control (local mode), written from this program's callers:
' it shows the report's parameters and the rows of its data source in the columns the embedded definition names.
Namespace Microsoft.Reporting.WinForms

    Public Enum DisplayMode
        Normal
        PrintLayout
    End Enum

    Public Class RenderingCompleteEventArgs
        Inherits EventArgs
    End Class

    Public Class ReportDataSource
        Public Property Name As String
        Public Property Value As Object
    End Class

    Public Class ReportParameter
        Friend ReadOnly Name As String, Value As String
        Public Sub New(ByVal name As String, ByVal value As String)
            Me.Name = name
            Me.Value = value
        End Sub
    End Class

    Public Class LocalReport
        Public ReadOnly Property DataSources As New List(Of ReportDataSource)
        Public Property ReportEmbeddedResource As String
        Friend ReadOnly Parameters As New List(Of ReportParameter)

        Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
            For Each p In parameters
                Me.Parameters.RemoveAll(Function(x) x.Name = p.Name)
                Me.Parameters.Add(p)
            Next
        End Sub

        ' The embedded definition, looked for in the entry assembly first, then in every loaded one.
        Friend Function LoadDefinition() As XDocument
            Dim asms = New Assembly() {Assembly.GetEntryAssembly()}.Concat(AppDomain.CurrentDomain.GetAssemblies())
            For Each a In asms.Where(Function(x) x IsNot Nothing AndAlso Not x.IsDynamic)
                If a.GetManifestResourceNames().Contains(ReportEmbeddedResource) Then
                    Using s = a.GetManifestResourceStream(ReportEmbeddedResource)
                        Return XDocument.Load(s)
                    End Using
                End If
            Next
            Throw New InvalidOperationException("The report definition '" & ReportEmbeddedResource & "' has not been found.")
        End Function
    End Class

    Public Class ReportViewer
        Inherits UserControl

        Public Event RenderingComplete(ByVal sender As Object, ByVal e As RenderingCompleteEventArgs)
        Public ReadOnly Property LocalReport As New LocalReport
        Private _mode As DisplayMode = DisplayMode.Normal
        Private ReadOnly _header As New Label With {.Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(4)}
        Private ReadOnly _grid As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False,
            .AllowUserToDeleteRows = False, .RowHeadersVisible = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.AllCells}

        Public Sub New()
            Controls.Add(_grid)
            Controls.Add(_header)
        End Sub

        Public Sub SetDisplayMode(ByVal mode As DisplayMode)
            If mode = _mode Then Return
            _mode = mode
            RefreshReport()
        End Sub

        ''' <summary>
        ''' RefreshReport renders synchronously in this stub and raises RenderingComplete before it
        ''' returns, so a caller sees the result at once; the real control processes a local report
        ''' in the background and raises RenderingComplete later.
        ''' </summary>
        Public Sub RefreshReport()
            _grid.Columns.Clear()
            _header.Text = String.Empty
            If String.IsNullOrEmpty(LocalReport.ReportEmbeddedResource) Then Return
            Try
                Render(LocalReport.LoadDefinition())
            Catch ex As Exception
                _grid.Columns.Clear()
                _header.Text = "An error occurred during local report processing." & vbCrLf & ex.Message
            End Try
            RaiseEvent RenderingComplete(Me, New RenderingCompleteEventArgs())
        End Sub

        Private Sub Render(ByVal definition As XDocument)
            Dim named = Function(e As XContainer, n As String) e.Descendants().Where(Function(x) x.Name.LocalName = n)
            Dim paramNames = named(definition, "ReportParameter").Select(Function(x) CStr(x.Attribute("Name"))).ToList()
            For Each p In LocalReport.Parameters
                If Not paramNames.Contains(p.Name) Then Throw New InvalidOperationException("The report parameter '" & p.Name & "' is not defined in this report.")
            Next
            _header.Text = String.Join(vbCrLf, paramNames.Select(Function(n) n & " = " & LocalReport.Parameters.Where(Function(x) x.Name = n).Select(Function(x) x.Value).FirstOrDefault()))
            Dim ds = named(definition, "DataSet").FirstOrDefault()
            If ds Is Nothing Then Return
            Dim dsName = CStr(ds.Attribute("Name"))
            Dim source = LocalReport.DataSources.FirstOrDefault(Function(x) x.Name = dsName)
            If source Is Nothing Then Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & dsName & "'.")
            Dim fields = named(ds, "Field").Select(Function(f) New With {.Name = CStr(f.Attribute("Name")), .Member = named(f, "DataField").Select(Function(d) d.Value).FirstOrDefault()}).ToList()
            For Each f In fields
                _grid.Columns.Add(f.Name, f.Name)
            Next
            Dim rows As IEnumerable = If(TypeOf source.Value Is IEnumerable AndAlso Not TypeOf source.Value Is String, CType(source.Value, IEnumerable), New Object() {source.Value})
            For Each row In rows
                If row Is Nothing Then Continue For
                Dim props = TypeDescriptor.GetProperties(row)
                _grid.Rows.Add(fields.Select(Function(f) If(props.Find(f.Member, True) Is Nothing, "#Error", Convert.ToString(props.Find(f.Member, True).GetValue(row)))).ToArray())
            Next
        End Sub
    End Class

End Namespace
