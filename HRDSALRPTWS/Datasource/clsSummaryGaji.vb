Namespace Datasource
''' <summary>
''' One row of the salary summary report, one per employee and period. Report fields bind to the
''' public property names, not the m_ fields. Renaming a property breaks the matching report field.
''' </summary>
Public Class clsSummaryGaji


    ''' <summary>
    ''' An Integer that starts at 0 until it is assigned. Rows that never get a value all show 0.
    ''' </summary>
    Private m_no As Integer
    ''' <summary>
    ''' Identifiers are kept as String, so a value such as "007" keeps its leading zeros where an
    ''' Integer would store 7. Each string field starts as Nothing, and its property returns Nothing
    ''' until something is assigned.
    ''' </summary>
    Private m_payroll_id As String
    Private m_employee_id As String
    Private m_employee_name As String
    Private m_employee_personalid As String
    ''' <summary>
    ''' The organisation names are separate, unrelated strings. Nothing here checks that the unit,
    ''' department and division on one row belong together.
    ''' </summary>
    Private m_division_name As String
    Private m_department_name As String
    Private m_unit_name As String
    Private m_position_name As String
    ''' <summary>
    ''' The account number is text, so it is never summed or rounded. Long digit runs are kept
    ''' exactly as given, whatever their length.
    ''' </summary>
    Private m_employeerekening_no As String
    Private m_bank_name As String
    ''' <summary>
    ''' Dates are kept as text. The report prints them as given, and sorting or comparing them is by
    ''' characters, not by date.
    ''' </summary>
    Private m_employee_entrydate As String
    ''' <summary>
    ''' The leaving date follows the same text rule as the entry date. Nothing checks that it comes
    ''' after the entry date, and it stays Nothing when never assigned.
    ''' </summary>
    Private m_employee_outdate As String
    ''' <summary>
    ''' Decimal amounts start at 0. An amount that is never filled prints as 0 rather than blank.
    ''' Adding Decimals has no binary rounding, so report totals match the row values exactly.
    ''' </summary>
    Private m_Upah As Decimal
    ''' <summary>
    ''' Each earning and deduction amount lives in its own field. The class holds no gross or net
    ''' figure, so any total is worked out by the code that reads these values.
    ''' </summary>
    Private m_Uang_Transport As Decimal
    Private m_Uang_Lembur As Decimal
    Private m_Uang_makan As Decimal
    Private m_THR As Decimal
    Private m_Uang_Makan_Lembur As Decimal
    Private m_Tunj_Jabatan As Decimal
    Private m_Tunjangan_Kemahalan As Decimal
    Private m_lain_lain_penambah As Decimal
    ''' <summary>
    ''' Amounts keep whatever sign the caller gives. Nothing here forces a value to be positive or
    ''' negative, so the sign rule for deductions belongs to the code that fills the row.
    ''' </summary>
    Private m_iuran_koperasi As Decimal
    Private m_koperasi_wajib As Decimal
    Private m_pinjaman As Decimal
    Private m_potongan_lain As Decimal
    Private m_kerajinan As Decimal
    Private m_Fixed_Over_Time As Decimal
    Private m_Upah_Tidak_Dibayar As Decimal
    Private m_insentif As Decimal
    Private m_rapel_upah As Decimal
    Private m_Other_Allowance As Decimal
    Private m_component_name As String
    Private m_component_amount As Decimal

    ''' <summary>
    ''' Period values are text. Sorting compares characters, so "10" comes before "9" unless the
    ''' values are zero-padded, as in "09".
    ''' </summary>
    Private m_bulan As String
    ''' <summary>
    ''' The year is text too. With equal-length values such as four-digit years, character order
    ''' matches numeric order, so sorting by year alone behaves as expected.
    ''' </summary>
    Private m_tahun As String
    ''' <summary>
    ''' These are Decimal rather than Integer, so fractional counts such as 7.5 are kept.
    ''' </summary>
    Private m_hdr As Decimal
    Private m_jmljamlembur As Decimal
    Private m_pot_kehadiran As Decimal

    ''' <summary>
    ''' Every property below is a plain pass-through: the getter returns its one field and the
    ''' setter stores the value unchanged. There is no validation, rounding or change notification.
    ''' </summary>
    Public Property no() As Integer
        Get
            Return Me.m_no
        End Get
        Set(ByVal Value As Integer)
            ' The row number is not computed here but set by the caller. Two rows can therefore
            ' hold the same number, and the numbering follows whatever order the caller fills rows
            ' in.
            Me.m_no = Value
        End Set
    End Property
    ''' <summary>
    ''' Each row carries its own payroll_id. Nothing in the class links rows that share an id, so
    ''' grouping happens outside it.
    ''' </summary>
    Public Property payroll_id() As String
        Get
            Return Me.m_payroll_id
        End Get
        Set(ByVal Value As String)
            Me.m_payroll_id = Value
        End Set
    End Property
    Public Property employee_id() As String
        Get
            Return Me.m_employee_id
        End Get
        Set(ByVal Value As String)
            Me.m_employee_id = Value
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
    Public Property employee_personalid() As String
        Get
            Return Me.m_employee_personalid
        End Get
        Set(ByVal Value As String)
            Me.m_employee_personalid = Value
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
    Public Property position_name() As String
        Get
            Return Me.m_position_name
        End Get
        Set(ByVal Value As String)
            Me.m_position_name = Value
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
    Public Property department_name() As String
        Get
            Return Me.m_department_name
        End Get
        Set(ByVal Value As String)
            Me.m_department_name = Value
        End Set
    End Property
    Public Property employeerekening_no() As String
        Get
            Return Me.m_employeerekening_no
        End Get
        Set(ByVal Value As String)
            Me.m_employeerekening_no = Value
        End Set
    End Property
    Public Property bank_name() As String
        Get
            Return Me.m_bank_name
        End Get
        Set(ByVal Value As String)
            Me.m_bank_name = Value
        End Set
    End Property
    ''' <summary>
    ''' The text comes back exactly as stored. Two rows filled in different date formats will print
    ''' in different formats.
    ''' </summary>
    Public Property employee_entrydate() As String
        Get
            Return Me.m_employee_entrydate
        End Get
        Set(ByVal Value As String)
            Me.m_employee_entrydate = Value
        End Set
    End Property
    Public Property employee_outdate() As String
        Get
            Return Me.m_employee_outdate
        End Get
        Set(ByVal Value As String)
            Me.m_employee_outdate = Value
        End Set
    End Property
    ''' <summary>
    ''' Decimal holds 28 to 29 significant digits. Summing amounts past Decimal.MaxValue raises an
    ''' OverflowException rather than wrapping to a wrong number.
    ''' </summary>
    Public Property Upah() As Decimal
        Get
            Return Me.m_Upah
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Upah = Value
        End Set
    End Property
    Public Property Uang_Lembur() As Decimal
        Get
            Return Me.m_Uang_Lembur
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Uang_Lembur = Value
        End Set
    End Property
    Public Property Uang_Makan_Lembur() As Decimal
        Get
            Return Me.m_Uang_Makan_Lembur
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Uang_Makan_Lembur = Value
        End Set
    End Property
    Public Property THR() As Decimal
        Get
            Return Me.m_THR
        End Get
        Set(ByVal Value As Decimal)
            Me.m_THR = Value
        End Set
    End Property
    ''' <summary>
    ''' Uang_makan and Uang_Makan_Lembur are separate properties with separate fields. Assigning one
    ''' leaves the other at its default of 0.
    ''' </summary>
    Public Property Uang_makan() As Decimal
        Get
            Return Me.m_Uang_makan
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Uang_makan = Value
        End Set
    End Property
    Public Property Uang_Transport() As Decimal
        Get
            Return Me.m_Uang_Transport
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Uang_Transport = Value
        End Set
    End Property
    ''' <summary>
    ''' The class never combines one amount with another. For example, setting Upah_Tidak_Dibayar
    ''' leaves Upah unchanged, so any netting is done by the caller.
    ''' </summary>
    Public Property Upah_Tidak_Dibayar() As Decimal
        Get
            Return Me.m_Upah_Tidak_Dibayar
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Upah_Tidak_Dibayar = Value
        End Set
    End Property
    Public Property Tunj_Jabatan() As Decimal
        Get
            Return Me.m_Tunj_Jabatan
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Tunj_Jabatan = Value
        End Set
    End Property
    Public Property Tunjangan_Kemahalan() As Decimal
        Get
            Return Me.m_Tunjangan_Kemahalan
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Tunjangan_Kemahalan = Value
        End Set
    End Property
    Public Property Fixed_Over_Time() As Decimal
        Get
            Return Me.m_Fixed_Over_Time
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Fixed_Over_Time = Value
        End Set
    End Property
    ''' <summary>
    ''' The report sees this name, Lain_lain_penambah, which differs in case from its field
    ''' m_lain_lain_penambah.
    ''' </summary>
    Public Property Lain_lain_penambah() As Decimal
        Get
            ' Visual Basic identifiers ignore case, so code in this project may write
            ' lain_lain_penambah or Lain_lain_penambah and reach this same property.
            Return Me.m_lain_lain_penambah
        End Get
        Set(ByVal Value As Decimal)
            Me.m_lain_lain_penambah = Value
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
    Public Property kerajinan() As Decimal
        Get
            Return Me.m_kerajinan
        End Get
        Set(ByVal Value As Decimal)
            Me.m_kerajinan = Value
        End Set
    End Property
    Public Property iuran_koperasi() As Decimal
        Get
            Return Me.m_iuran_koperasi
        End Get
        Set(ByVal Value As Decimal)
            Me.m_iuran_koperasi = Value
        End Set
    End Property
    Public Property koperasi_wajib() As Decimal
        Get
            Return Me.m_koperasi_wajib
        End Get
        Set(ByVal Value As Decimal)
            Me.m_koperasi_wajib = Value
        End Set
    End Property
    Public Property pinjaman() As Decimal
        Get
            Return Me.m_pinjaman
        End Get
        Set(ByVal Value As Decimal)
            Me.m_pinjaman = Value
        End Set
    End Property
    Public Property potongan_lain() As Decimal
        Get
            Return Me.m_potongan_lain
        End Get
        Set(ByVal Value As Decimal)
            Me.m_potongan_lain = Value
        End Set
    End Property
    ''' <summary>
    ''' Other_Allowance has its own field, separate from m_lain_lain_penambah. A value set through
    ''' one of these properties never shows up in the other.
    ''' </summary>
    Public Property Other_Allowance() As Decimal
        Get
            Return Me.m_Other_Allowance
        End Get
        Set(ByVal Value As Decimal)
            Me.m_Other_Allowance = Value
        End Set
    End Property
    Public Property bulan() As String
        Get
            Return Me.m_bulan
        End Get
        Set(ByVal Value As String)
            ' The text is stored as given, so "9" and "09" stay different values. Filtering or
            ' grouping by month must use the same form the rows were filled with.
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
    ''' <summary>
    ''' The count is returned as a Decimal, so a value such as 21.5 keeps its half when read back.
    ''' </summary>
    Public Property hdr() As Decimal
        Get
            Return Me.m_hdr
        End Get
        Set(ByVal Value As Decimal)
            Me.m_hdr = Value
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
    ''' <summary>
    ''' The value is stored as given. Nothing here relates it to hdr or derives it from the
    ''' attendance count.
    ''' </summary>
    Public Property pot_kehadiran() As Decimal
        Get
            Return Me.m_pot_kehadiran
        End Get
        Set(ByVal Value As Decimal)
            Me.m_pot_kehadiran = Value
        End Set
    End Property

    ''' <summary>
    ''' Declared last, but it binds the same way as the other amounts. Its position here does not
    ''' affect the report.
    ''' </summary>
    Public Property rapel_upah() As Decimal
        Get
            ' Like every amount, this reads 0 before any assignment. The class keeps no flag to
            ' tell an unset amount from one deliberately set to 0.
            Return Me.m_rapel_upah
        End Get
        Set(ByVal Value As Decimal)
            Me.m_rapel_upah = Value
        End Set
    End Property

End Class
End Namespace
