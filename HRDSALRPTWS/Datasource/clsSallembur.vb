Namespace Datasource
''' <summary>
''' One row of the overtime recap, one per employee and period: the overtime hours at each rate
''' (workday x1 and x2, holiday x2, x3 and x4), their total, the overtime pay and the overtime meal
''' allowance. Report fields bind to the public property names.
''' </summary>
Public Class clsSallembur

    ''' <summary>
    ''' Backing fields for the properties below. None is initialised, so strings stay Nothing and
    ''' Decimals stay 0 until the code filling the row sets them.
    ''' </summary>
    Private m_no As Integer
    Private m_employee_personalid As String
    Private m_employee_name As String
    Private m_division_name As String
    Private m_department_name As String
    Private m_unit_name As String
    Private m_position_name As String
    ''' <summary>
    ''' The five rate buckets are Decimal, so fractional hours such as 1.5 are kept exactly, with no
    ''' binary rounding.
    ''' </summary>
    Private m_hkx1 As Decimal
    Private m_hkx2 As Decimal
    Private m_hlx2 As Decimal
    Private m_hlx3 As Decimal
    Private m_hlx4 As Decimal
    ''' <summary>
    ''' jmljamlembur is stored, not computed. Nothing in this class adds up the five rate buckets,
    ''' so the code that fills a row must set it to agree with them.
    ''' </summary>
    Private m_jmljamlembur As Decimal
    ''' <summary>
    ''' rplembur, jamuml and uangmknlembur are independent Decimal fields; none of them is derived
    ''' from the hour buckets inside this class.
    ''' </summary>
    Private m_rplembur As Decimal
    Private m_jamuml As Decimal
    Private m_uangmknlembur As Decimal
    Private m_keterangan As String
    ''' <summary>
    ''' bulan and tahun are strings, so any sort or comparison on them in the report is textual; for
    ''' example, "10" sorts before "9".
    ''' </summary>
    Private m_bulan As String
    Private m_tahun As String

    ''' <summary>
    ''' Every property is a plain pass-through to its field, with no validation or change
    ''' notification, so a negative or inconsistent value reaches the report unchanged.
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
    Public Property department_name() As String
        Get
            Return Me.m_department_name
        End Get
        Set(ByVal Value As String)
            Me.m_department_name = Value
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
    ''' <summary>
    ''' Setting any rate bucket does not update jmljamlembur or the pay fields; each one has to be
    ''' assigned on its own.
    ''' </summary>
    Public Property hkx1() As Decimal
        Get
            Return Me.m_hkx1
        End Get
        Set(ByVal Value As Decimal)
            Me.m_hkx1 = Value
        End Set
    End Property
    Public Property hkx2() As Decimal
        Get
            Return Me.m_hkx2
        End Get
        Set(ByVal Value As Decimal)
            Me.m_hkx2 = Value
        End Set
    End Property
    Public Property hlx2() As Decimal
        Get
            Return Me.m_hlx2
        End Get
        Set(ByVal Value As Decimal)
            Me.m_hlx2 = Value
        End Set
    End Property
    Public Property hlx3() As Decimal
        Get
            Return Me.m_hlx3
        End Get
        Set(ByVal Value As Decimal)
            Me.m_hlx3 = Value
        End Set
    End Property
    Public Property hlx4() As Decimal
        Get
            Return Me.m_hlx4
        End Get
        Set(ByVal Value As Decimal)
            Me.m_hlx4 = Value
        End Set
    End Property
    Public Property jmljamlembur() As Decimal
        Get
            Return Me.m_jmljamlembur
        End Get
        Set(ByVal Value As Decimal)
            Me.m_jmljamlembur = Value
        End Set
    End Property
    Public Property rplembur() As Decimal
        Get
            Return Me.m_rplembur
        End Get
        Set(ByVal Value As Decimal)
            Me.m_rplembur = Value
        End Set
    End Property
    Public Property jamuml() As Decimal
        Get
            Return Me.m_jamuml
        End Get
        Set(ByVal Value As Decimal)
            Me.m_jamuml = Value
        End Set
    End Property
    Public Property uangmknlembur() As Decimal
        Get
            Return Me.m_uangmknlembur
        End Get
        Set(ByVal Value As Decimal)
            Me.m_uangmknlembur = Value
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
