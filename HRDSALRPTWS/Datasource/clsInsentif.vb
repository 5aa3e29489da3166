Namespace Datasource
''' <summary>
''' One row of the incentive report, one per employee and period. Report fields bind to the
''' public property names.
''' </summary>
Public Class clsInsentif

    ''' <summary>
    ''' Backing fields for the properties below. None is initialised, so strings stay Nothing and
    ''' numbers stay 0 until they are set.
    ''' </summary>
    Private m_no As Integer
    Private m_employee_personalid As String
    Private m_employee_name As String
    Private m_division_name As String
    Private m_unit_name As String
    Private m_position_name As String
    ''' <summary>
    ''' jml_tugas and insentif are Decimal, which keeps base-ten amounts exact when the report sums
    ''' or formats them.
    ''' </summary>
    Private m_jml_tugas As Decimal
    Private m_insentif As Decimal
    Private m_keterangan As String
    ''' <summary>
    ''' bulan and tahun are held as strings, so any sort or comparison on them in the report is
    ''' textual; for example, "10" sorts before "9".
    ''' </summary>
    Private m_bulan As String
    Private m_tahun As String

    ''' <summary>
    ''' Each property only reads or writes its own field, with no checks, conversion or change
    ''' notification, so whatever the caller assigns reaches the report unchanged.
    ''' </summary>
    Public Property no() As Integer
        Get
            Return Me.m_no
        End Get
        Set(ByVal Value As Integer)
            Me.m_no = Value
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
    Public Property employee_name() As String
        Get
            Return Me.m_employee_name
        End Get
        Set(ByVal Value As String)
            Me.m_employee_name = Value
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
    Public Property unit_name() As String
        Get
            Return Me.m_unit_name
        End Get
        Set(ByVal Value As String)
            Me.m_unit_name = Value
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
    Public Property jml_tugas() As Decimal
        Get
            Return Me.m_jml_tugas
        End Get
        Set(ByVal Value As Decimal)
            Me.m_jml_tugas = Value
        End Set
    End Property
    Public Property insentif() As Decimal
        Get
            Return Me.m_insentif
        End Get
        Set(ByVal Value As Decimal)
            Me.m_insentif = Value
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

End Class
End Namespace
