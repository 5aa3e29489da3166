Namespace Datasource
''' <summary>
''' One line of the payslip view: one payroll component of one employee in the chosen month.
''' Report fields bind to the public property names.
''' </summary>
Public Class clsSlipGajiJt

    ''' <summary>
    ''' Every field keeps its type's default until a setter runs: Nothing for the strings, 0 for
    ''' m_component_amount and m_rowid. No setter here checks, trims or converts its value, so a
    ''' bound report field shows exactly what was last assigned, Nothing included.
    ''' </summary>
    Private m_department_name As String
    Private m_employee_name As String
    Private m_component_name As String
    Private m_keterangan As String
    Private m_bpjs_kesehatan_no As String
    Private m_employee_jamsostek As String
    ''' <summary>
    ''' Decimal keeps money exact when lines are summed, with no binary rounding. A line whose
    ''' amount was never set reads 0, not Nothing, so it looks the same as a real zero amount.
    ''' </summary>
    Private m_component_amount As Decimal
    Private m_employee_personalid As String
    ''' <summary>
    ''' m_bulan and m_tahun are held as text, not numbers. Any sort or comparison on them is by
    ''' string order, so for example "10" comes before "9".
    ''' </summary>
    Private m_bulan As String
    Private m_tahun As String
    Private m_position_name As String
    Private m_start_bulan As String
    Private m_division_name As String
    Private m_rekening_no As String
    Private m_unit_name As String
    ''' <summary>
    ''' m_rowid is the only Integer on the line. It is 0 until set, so lines that never had it
    ''' assigned all share the value 0.
    ''' </summary>
    Private m_rowid As Integer

    ''' <summary>
    ''' Each property below is a plain pass-through to its field. Report fields bind by these
    ''' property names, so renaming one here unbinds that field in every report that uses this
    ''' class. clsSlipGaji inherits all of them, so the same applies to it.
    ''' </summary>
    Public Property department_name() As String
        Get
            Return Me.m_department_name
        End Get
        Set(ByVal Value As String)
            Me.m_department_name = Value
        End Set
    End Property
    Public Property employee_name() As String
        Get
            Return Me.m_employee_name
        End Get
        Set(ByVal Value As String)
            Me.m_employee_name = Value
        End Set
    End Property
    Public Property component_name() As String
        Get
            Return Me.m_component_name
        End Get
        Set(ByVal Value As String)
            Me.m_component_name = Value
        End Set
    End Property
    Public Property keterangan() As String
        Get
            Return Me.m_keterangan
        End Get
        Set(ByVal Value As String)
            Me.m_keterangan = Value
        End Set
    End Property
    Public Property bpjs_kesehatan_no() As String
        Get
            Return Me.m_bpjs_kesehatan_no
        End Get
        Set(ByVal Value As String)
            Me.m_bpjs_kesehatan_no = Value
        End Set
    End Property
    Public Property employee_jamsostek() As String
        Get
            Return Me.m_employee_jamsostek
        End Get
        Set(ByVal Value As String)
            Me.m_employee_jamsostek = Value
        End Set
    End Property
    ''' <summary>
    ''' The Decimal is returned and stored as is, with no rounding or scale applied. Formatting for
    ''' the payslip must therefore come from the report, not from this property.
    ''' </summary>
    Public Property component_amount() As Decimal
        Get
            Return Me.m_component_amount
        End Get
        Set(ByVal Value As Decimal)
            Me.m_component_amount = Value
        End Set
    End Property
    Public Property employee_personalid() As String
        Get
            Return Me.m_employee_personalid
        End Get
        Set(ByVal Value As String)
            Me.m_employee_personalid = Value
        End Set
    End Property
    Public Property bulan() As String
        Get
            Return Me.m_bulan
        End Get
        Set(ByVal Value As String)
            Me.m_bulan = Value
        End Set
    End Property
    Public Property tahun() As String
        Get
            Return Me.m_tahun
        End Get
        Set(ByVal Value As String)
            Me.m_tahun = Value
        End Set
    End Property
    Public Property position_name() As String
        Get
            Return Me.m_position_name
        End Get
        Set(ByVal Value As String)
            Me.m_position_name = Value
        End Set
    End Property
    ''' <summary>
    ''' start_bulan is stored apart from bulan, and nothing here keeps the two consistent. Each must
    ''' be set on its own.
    ''' </summary>
    Public Property start_bulan() As String
        Get
            Return Me.m_start_bulan
        End Get
        Set(ByVal Value As String)
            Me.m_start_bulan = Value
        End Set
    End Property
    Public Property division_name() As String
        Get
            Return Me.m_division_name
        End Get
        Set(ByVal Value As String)
            Me.m_division_name = Value
        End Set
    End Property
    Public Property rekening_no() As String
        Get
            Return Me.m_rekening_no
        End Get
        Set(ByVal Value As String)
            Me.m_rekening_no = Value
        End Set
    End Property
    Public Property unit_name() As String
        Get
            Return Me.m_unit_name
        End Get
        Set(ByVal Value As String)
            Me.m_unit_name = Value
        End Set
    End Property
    ''' <summary>
    ''' rowid has no setter logic that numbers lines. Whoever builds the list must assign it, or
    ''' every line keeps 0.
    ''' </summary>
    Public Property rowid() As Integer
        Get
            Return Me.m_rowid
        End Get
        Set(ByVal Value As Integer)
            Me.m_rowid = Value
        End Set
    End Property

End Class
End Namespace
