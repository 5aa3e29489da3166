' Stand-in for the ReportViewer control's local report (Microsoft.Reporting.WinForms.LocalReport),
' which is not served: it reads the report definition (.rdlc), keeps the parameter values and the
' data sources, and renders the report to PDF.

''' <summary>
''' A report processed on this machine from its definition. The definition declares the data sets
''' (with their fields) and the parameters; SetParameters accepts only declared parameters, and
''' the report is processed (RefreshReport of the viewer, or Render) only when every parameter has
''' a value its declaration allows and every data set has a data source of its name.
''' </summary>
Public NotInheritable Class LocalReport
    Private mDefinition As ReportDefinition
    Private ReadOnly mValues As New Dictionary(Of String, Specialized.StringCollection)(StringComparer.Ordinal)
    Private ReadOnly mDataSources As New ReportDataSourceCollection
    Private mEnableExternalImages As Boolean

    Public ReadOnly Property DataSources() As ReportDataSourceCollection
        Get
            Return mDataSources
        End Get
    End Property

    ''' <summary>
    ''' Whether images the report names by URL may be fetched.
    ''' </summary>
    Public Property EnableExternalImages() As Boolean
        Get
            Return mEnableExternalImages
        End Get
        Set(ByVal value As Boolean)
            mEnableExternalImages = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the definition; the values of an earlier definition's parameters are dropped.
    ''' </summary>
    Public Sub LoadReportDefinition(ByVal report As Stream)
        If report Is Nothing Then Throw New ArgumentNullException("report")
        Using reader As New StreamReader(report)
            LoadReportDefinition(reader)
        End Using
    End Sub
    Public Sub LoadReportDefinition(ByVal report As TextReader)
        If report Is Nothing Then Throw New ArgumentNullException("report")
        mDefinition = ReportDefinition.Parse(XDocument.Load(report))
        mValues.Clear()
    End Sub

    ''' <summary>
    ''' Sets the values of declared parameters; a name the definition does not declare throws and
    ''' sets none of the given values.
    ''' </summary>
    Public Sub SetParameters(ByVal parameters As IEnumerable(Of ReportParameter))
        If mDefinition Is Nothing Then Throw New InvalidOperationException("The report definition for report 'Report' has not been specified.")
        For Each parameter As ReportParameter In parameters
            If mDefinition.FindParameter(parameter.Name) Is Nothing Then
                Throw New ArgumentOutOfRangeException("parameters", "An attempt was made to set a report parameter '" & parameter.Name & "' that is not defined in this report.")
            End If
        Next
        For Each parameter As ReportParameter In parameters
            If parameter.Values.Count = 0 Then
                mValues.Remove(parameter.Name)
            Else
                Dim values As New Specialized.StringCollection
                For Each value As String In parameter.Values
                    values.Add(value)
                Next
                mValues(parameter.Name) = values
            End If
        Next
    End Sub

    ''' <summary>
    ''' Renders the report in the given format; "PDF" is the one format served.
    ''' </summary>
    Public Function Render(ByVal format As String, ByVal deviceInfo As String, ByRef mimeType As String, ByRef encoding As String, ByRef fileNameExtension As String, ByRef streams() As String, ByRef warnings() As Warning) As Byte()
        If Not String.Equals(format, "PDF", StringComparison.OrdinalIgnoreCase) Then
            Throw New ArgumentOutOfRangeException("format", "The rendering extension '" & format & "' is not supported.")
        End If
        Dim result() As Byte = PdfRenderer.Render(mDefinition, Process())
        mimeType = "application/pdf"
        encoding = Nothing
        fileNameExtension = "pdf"
        streams = New String() {}
        warnings = New Warning() {}
        Return result
    End Function

    ''' <summary>
    ''' The parameters with their values and the rows of the report's first data set, one value a
    ''' field, read from the property of the field's DataField. Throws the processing error.
    ''' </summary>
    Friend Function Process() As ProcessedReport
        If mDefinition Is Nothing Then Throw New InvalidOperationException("The report definition for report 'Report' has not been specified.")
        Dim report As New ProcessedReport
        For Each declared As ParameterDefinition In mDefinition.Parameters
            Dim values As Specialized.StringCollection = Nothing
            If Not mValues.TryGetValue(declared.Name, values) Then values = declared.DefaultValues
            If values Is Nothing OrElse values.Count = 0 Then
                Throw New InvalidOperationException("The '" & declared.Name & "' parameter is missing a value")
            End If
            For Each value As String In values
                If (value Is Nothing AndAlso Not declared.Nullable) OrElse (value = "" AndAlso value IsNot Nothing AndAlso Not declared.AllowBlank AndAlso declared.DataType = "String") Then
                    Throw New InvalidOperationException("The value provided for the report parameter '" & declared.Name & "' is not valid for its type.")
                End If
            Next
            report.Parameters.Add(New KeyValuePair(Of String, Specialized.StringCollection)(declared.Prompt, values))
        Next
        For Each dataset As DataSetDefinition In mDefinition.DataSets
            Dim source As ReportDataSource = Nothing
            For Each candidate As ReportDataSource In mDataSources
                If candidate.Name = dataset.Name Then source = candidate
            Next
            If source Is Nothing Then
                Throw New InvalidOperationException("A data source instance has not been supplied for the data source '" & dataset.Name & "'.")
            End If
            If report.Fields IsNot Nothing Then Continue For
            report.Fields = dataset.Fields
            If source.Value Is Nothing Then Continue For
            For Each item As Object In CType(source.Value, IEnumerable)
                Dim properties As PropertyDescriptorCollection = TypeDescriptor.GetProperties(item)
                Dim row(dataset.Fields.Count - 1) As Object
                For i As Integer = 0 To dataset.Fields.Count - 1
                    Dim prop As PropertyDescriptor = properties.Find(dataset.Fields(i).DataField, True)
                    If prop IsNot Nothing Then row(i) = prop.GetValue(item)
                Next
                report.Rows.Add(row)
            Next
        Next
        If report.Fields Is Nothing Then report.Fields = New List(Of FieldDefinition)
        Return report
    End Function
End Class

''' <summary>
''' A report ready to show: the parameters (prompt and values), the fields and the rows.
''' </summary>
Friend Class ProcessedReport
    Public Parameters As New List(Of KeyValuePair(Of String, Specialized.StringCollection))
    Public Fields As List(Of FieldDefinition)
    Public Rows As New List(Of Object())
End Class

Friend Class FieldDefinition
    Public Name As String
    Public DataField As String
End Class

Friend Class DataSetDefinition
    Public Name As String
    Public Fields As New List(Of FieldDefinition)
End Class

Friend Class ParameterDefinition
    Public Name As String
    Public DataType As String
    Public Nullable As Boolean
    Public AllowBlank As Boolean
    Public Prompt As String
    ''' <summary>
    ''' Nothing when the definition gives no default value.
    ''' </summary>
    Public DefaultValues As Specialized.StringCollection
End Class

''' <summary>
''' What the stand-in reads of an RDL report definition (any of its schema versions): the data sets
''' and their fields, the parameters, and the page (sizes in points).
''' </summary>
Friend Class ReportDefinition
    Public DataSets As New List(Of DataSetDefinition)
    Public Parameters As New List(Of ParameterDefinition)
    Public PageWidth As Double = 612
    Public PageHeight As Double = 792
    Public LeftMargin As Double = 36
    Public RightMargin As Double = 36
    Public TopMargin As Double = 36
    Public BottomMargin As Double = 36

    Public Function FindParameter(ByVal name As String) As ParameterDefinition
        For Each parameter As ParameterDefinition In Parameters
            If parameter.Name = name Then Return parameter
        Next
        Return Nothing
    End Function

    Public Shared Function Parse(ByVal document As XDocument) As ReportDefinition
        Dim definition As New ReportDefinition
        Dim root As XElement = document.Root
        If root Is Nothing OrElse root.Name.LocalName <> "Report" Then Throw New InvalidOperationException("The report definition is not valid: its root element is not Report.")

        For Each dataset As XElement In Descendants(root, "DataSet")
            Dim ds As New DataSetDefinition With {.Name = CStr(dataset.Attribute("Name"))}
            For Each field As XElement In Descendants(dataset, "Field")
                Dim dataField As String = ChildValue(field, "DataField")
                ds.Fields.Add(New FieldDefinition With {.Name = CStr(field.Attribute("Name")), .DataField = If(dataField, CStr(field.Attribute("Name")))})
            Next
            definition.DataSets.Add(ds)
        Next

        For Each parameter As XElement In Descendants(root, "ReportParameter")
            Dim p As New ParameterDefinition With {.Name = CStr(parameter.Attribute("Name"))}
            p.DataType = If(ChildValue(parameter, "DataType"), "String")
            p.Nullable = String.Equals(ChildValue(parameter, "Nullable"), "true", StringComparison.OrdinalIgnoreCase)
            p.AllowBlank = String.Equals(ChildValue(parameter, "AllowBlank"), "true", StringComparison.OrdinalIgnoreCase)
            p.Prompt = ChildValue(parameter, "Prompt")
            If String.IsNullOrEmpty(p.Prompt) Then p.Prompt = p.Name
            For Each defaultValue As XElement In Children(parameter, "DefaultValue")
                p.DefaultValues = New Specialized.StringCollection
                For Each value As XElement In Descendants(defaultValue, "Value")
                    Dim isNil As Boolean = value.Attributes.Any(Function(a) a.Name.LocalName = "nil" AndAlso a.Value = "true")
                    p.DefaultValues.Add(If(isNil, Nothing, value.Value))
                Next
            Next
            definition.Parameters.Add(p)
        Next

        Dim page As XElement = Descendants(root, "Page").FirstOrDefault
        If page IsNot Nothing Then
            definition.PageWidth = ToPoints(ChildValue(page, "PageWidth"), definition.PageWidth)
            definition.PageHeight = ToPoints(ChildValue(page, "PageHeight"), definition.PageHeight)
            definition.LeftMargin = ToPoints(ChildValue(page, "LeftMargin"), definition.LeftMargin)
            definition.RightMargin = ToPoints(ChildValue(page, "RightMargin"), definition.RightMargin)
            definition.TopMargin = ToPoints(ChildValue(page, "TopMargin"), definition.TopMargin)
            definition.BottomMargin = ToPoints(ChildValue(page, "BottomMargin"), definition.BottomMargin)
        End If
        Return definition
    End Function

    Private Shared Function Descendants(ByVal element As XElement, ByVal localName As String) As IEnumerable(Of XElement)
        Return element.Descendants.Where(Function(e) e.Name.LocalName = localName)
    End Function
    Private Shared Function Children(ByVal element As XElement, ByVal localName As String) As IEnumerable(Of XElement)
        Return element.Elements.Where(Function(e) e.Name.LocalName = localName)
    End Function
    Private Shared Function ChildValue(ByVal element As XElement, ByVal localName As String) As String
        Dim child As XElement = Children(element, localName).FirstOrDefault
        If child Is Nothing Then Return Nothing
        Return child.Value.Trim
    End Function

    ''' <summary>
    ''' An RDL size ("11in", "29.7cm", "210mm", "72pt", "6pc") in points.
    ''' </summary>
    Private Shared Function ToPoints(ByVal size As String, ByVal [default] As Double) As Double
        If String.IsNullOrEmpty(size) OrElse size.Length < 3 Then Return [default]
        Dim number As Double
        If Not Double.TryParse(size.Substring(0, size.Length - 2), NumberStyles.Float, CultureInfo.InvariantCulture, number) Then Return [default]
        Select Case size.Substring(size.Length - 2).ToLowerInvariant
            Case "in" : Return number * 72
            Case "cm" : Return number * 72 / 2.54
            Case "mm" : Return number * 72 / 25.4
            Case "pt" : Return number
            Case "pc" : Return number * 12
        End Select
        Return [default]
    End Function
End Class
