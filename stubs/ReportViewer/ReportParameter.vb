' Stand-in for the ReportViewer control's report types (Microsoft.Reporting.WinForms), which are
' not served: a parameter value, a data source and the render warnings.

''' <summary>
''' A value (or values) for a parameter that the report definition declares. A parameter made
''' with a name only carries no value: the report then still needs one.
''' </summary>
Public Class ReportParameter
    Private mName As String
    Private ReadOnly mValues As New Specialized.StringCollection

    Public Sub New()
    End Sub
    Public Sub New(ByVal name As String)
        mName = name
    End Sub
    Public Sub New(ByVal name As String, ByVal value As String)
        mName = name
        mValues.Add(value)
    End Sub
    Public Sub New(ByVal name As String, ByVal values() As String)
        mName = name
        mValues.AddRange(values)
    End Sub

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property
    Public ReadOnly Property Values() As Specialized.StringCollection
        Get
            Return mValues
        End Get
    End Property
End Class

''' <summary>
''' The rows of one data set of the report: Name is the data set's name in the definition, Value
''' the list whose items' properties are read as the data set's fields.
''' </summary>
Public Class ReportDataSource
    Private mName As String
    Private mValue As Object

    Public Sub New()
    End Sub
    Public Sub New(ByVal name As String, ByVal value As Object)
        mName = name
        mValue = value
    End Sub

    Public Property Name() As String
        Get
            Return mName
        End Get
        Set(ByVal value As String)
            mName = value
        End Set
    End Property
    Public Property Value() As Object
        Get
            Return mValue
        End Get
        Set(ByVal value As Object)
            mValue = value
        End Set
    End Property
End Class

Public NotInheritable Class ReportDataSourceCollection
    Inherits ObjectModel.Collection(Of ReportDataSource)
End Class

''' <summary>
''' A note of the renderer about the report; Render hands back the list (none are raised here).
''' </summary>
Public NotInheritable Class Warning
End Class
