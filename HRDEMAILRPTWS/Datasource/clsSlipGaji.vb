Namespace Datasource
''' <summary>
''' One line of an employee's payslip PDF: the line of the view, with the component's id and the
''' employee's mail address. Report fields bind to the public property names.
''' </summary>
Public Class clsSlipGaji
    Inherits clsSlipGajiJt

    Private m_component_id As String
    Private m_employee_mail As String

    Public Property component_id() As String
        Get
            Return Me.m_component_id
        End Get
        Set(ByVal Value As String)
            Me.m_component_id = Value
        End Set
    End Property
    Public Property employee_mail() As String
        Get
            Return Me.m_employee_mail
        End Get
        Set(ByVal Value As String)
            Me.m_employee_mail = Value
        End Set
    End Property
End Class
End Namespace
