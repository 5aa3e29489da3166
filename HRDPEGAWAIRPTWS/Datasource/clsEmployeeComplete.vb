Namespace Datasource
''' <summary>
''' One row of the employee report, one per employee. Report fields bind to the public property
''' names. The dates are Nothing when the employee has none.
''' </summary>
Public Class clsEmployeeComplete

    ''' <summary>
    ''' m_no, m_weight and m_height are the only numeric fields, so they read 0 until set. The four
    ''' Date? fields read Nothing until set, and every other field is a String that stays Nothing
    ''' until set.
    ''' </summary>
    Private m_no As Integer
    Private m_employee_id As String
    Private m_employee_name As String
    Private m_nik As String
    ''' <summary>
    ''' Date? lets a row carry no date at all. HasValue is then False, instead of the 1/1/0001
    ''' default a plain Date would hold, so a report can leave the cell blank rather than print that
    ''' default.
    ''' </summary>
    Private m_entrydate As Date?
    Private m_dateofbirth As Date?
    ''' <summary>
    ''' Code that reads .Value of a date field without first checking HasValue throws
    ''' InvalidOperationException on a row where the date is missing.
    ''' </summary>
    Private m_outdate As Date?
    Private m_placeofbirth_name As String
    Private m_gender As String
    Private m_religion As String
    Private m_bloodtype As String
    Private m_citizenship As String
    Private m_jamsostek_no As String
    Private m_bpjs_kesehatan As String
    Private m_fingerid As String
    Private m_ktp As String
    Private m_address1 As String
    Private m_address2 As String
    Private m_telp1 As String
    Private m_telp2 As String
    Private m_npwp As String
    Private m_company_name As String
    Private m_office_name As String
    Private m_group_name As String
    Private m_groupcompany_name As String
    Private m_division_name As String
    Private m_department_name As String
    Private m_unit_name As String
    Private m_grade_name As String
    Private m_race_name As String
    Private m_position_name As String
    ''' <summary>
    ''' m_deleted is text, not a Boolean. Any test on it is a string comparison and depends on the
    ''' exact text the row builder assigns.
    ''' </summary>
    Private m_deleted As String
    Private m_employeetype_name As String
    Private m_employeetypedetail_name As String
    Private m_ptkp_name As String
    ''' <summary>
    ''' m_jamsostekflag is text as well, so a check on it must match the assigned string exactly,
    ''' including case when compared with an ordinal comparison.
    ''' </summary>
    Private m_jamsostekflag As String
    ''' <summary>
    ''' m_weight and m_height are plain Decimal, not nullable. A row without them reads 0, which
    ''' cannot be told apart from a real 0.
    ''' </summary>
    Private m_weight As Decimal
    Private m_height As Decimal
    Private m_costcenter As String
    Private m_maritalstatus As String
    Private m_employeerekening_no As String
    Private m_employee_mail As String
    ''' <summary>
    ''' m_endcontract is the fourth nullable date. In VB, comparing a Nothing Date? with a date
    ''' yields Nothing, which an If treats as False, so a missing end date never passes a date
    ''' filter written that way.
    ''' </summary>
    Private m_endcontract As Date?
    Private m_employee_kkno As String
    Private m_employeerekening_allo As String
    Private m_employee_mailallo As String
    Private m_employee_namaallo As String
    ''' <summary>
    ''' m_umur and m_periode_kerja are Strings, not numbers or dates. They are shown exactly as
    ''' given, and any sort on them is by text order, for example "9" after "10".
    ''' </summary>
    Private m_umur As String
    Private m_periode_kerja As String

    ''' <summary>
    ''' Nothing in this class numbers the rows. The code that builds the list must set no for each
    ''' row, or every row shows 0.
    ''' </summary>
    Public Property no() As Integer
        Get
            Return Me.m_no
        End Get
        Set(ByVal Value As Integer)
            Me.m_no = Value
        End Set
    End Property
    ''' <summary>
    ''' employee_id and nik are separate strings, and nothing here keeps them in step. Each must be
    ''' set on its own.
    ''' </summary>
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
    Public Property nik() As String
        Get
            Return Me.m_nik
        End Get
        Set(ByVal Value As String)
            Me.m_nik = Value
        End Set
    End Property
    ''' <summary>
    ''' The property exposes the Date? itself. A bound field gets Nothing for a missing date rather
    ''' than an error, and assigning a plain Date converts implicitly to Date?.
    ''' </summary>
    Public Property entrydate() As Date?
        Get
            Return Me.m_entrydate
        End Get
        Set(ByVal Value As Date?)
            Me.m_entrydate = Value
        End Set
    End Property
    ''' <summary>
    ''' dateofbirth is stored apart from umur, and no code here derives one from the other. Setting
    ''' one leaves the other unchanged.
    ''' </summary>
    Public Property dateofbirth() As Date?
        Get
            Return Me.m_dateofbirth
        End Get
        Set(ByVal Value As Date?)
            Me.m_dateofbirth = Value
        End Set
    End Property
    ''' <summary>
    ''' outdate is Nothing for an employee with no out date. Reading HasValue is the way to tell
    ''' such rows apart.
    ''' </summary>
    Public Property outdate() As Date?
        Get
            Return Me.m_outdate
        End Get
        Set(ByVal Value As Date?)
            Me.m_outdate = Value
        End Set
    End Property
    Public Property placeofbirth_name() As String
        Get
            Return Me.m_placeofbirth_name
        End Get
        Set(ByVal Value As String)
            Me.m_placeofbirth_name = Value
        End Set
    End Property
    Public Property gender() As String
        Get
            Return Me.m_gender
        End Get
        Set(ByVal Value As String)
            Me.m_gender = Value
        End Set
    End Property
    Public Property religion() As String
        Get
            Return Me.m_religion
        End Get
        Set(ByVal Value As String)
            Me.m_religion = Value
        End Set
    End Property
    Public Property bloodtype() As String
        Get
            Return Me.m_bloodtype
        End Get
        Set(ByVal Value As String)
            Me.m_bloodtype = Value
        End Set
    End Property
    Public Property citizenship() As String
        Get
            Return Me.m_citizenship
        End Get
        Set(ByVal Value As String)
            Me.m_citizenship = Value
        End Set
    End Property
    Public Property jamsostek_no() As String
        Get
            Return Me.m_jamsostek_no
        End Get
        Set(ByVal Value As String)
            Me.m_jamsostek_no = Value
        End Set
    End Property
    Public Property bpjs_kesehatan() As String
        Get
            Return Me.m_bpjs_kesehatan
        End Get
        Set(ByVal Value As String)
            Me.m_bpjs_kesehatan = Value
        End Set
    End Property
    Public Property fingerid() As String
        Get
            Return Me.m_fingerid
        End Get
        Set(ByVal Value As String)
            Me.m_fingerid = Value
        End Set
    End Property
    Public Property ktp() As String
        Get
            Return Me.m_ktp
        End Get
        Set(ByVal Value As String)
            Me.m_ktp = Value
        End Set
    End Property
    Public Property address1() As String
        Get
            Return Me.m_address1
        End Get
        Set(ByVal Value As String)
            Me.m_address1 = Value
        End Set
    End Property
    Public Property address2() As String
        Get
            Return Me.m_address2
        End Get
        Set(ByVal Value As String)
            Me.m_address2 = Value
        End Set
    End Property
    Public Property telp1() As String
        Get
            Return Me.m_telp1
        End Get
        Set(ByVal Value As String)
            Me.m_telp1 = Value
        End Set
    End Property
    Public Property telp2() As String
        Get
            Return Me.m_telp2
        End Get
        Set(ByVal Value As String)
            Me.m_telp2 = Value
        End Set
    End Property
    Public Property npwp() As String
        Get
            Return Me.m_npwp
        End Get
        Set(ByVal Value As String)
            Me.m_npwp = Value
        End Set
    End Property
    Public Property company_name() As String
        Get
            Return Me.m_company_name
        End Get
        Set(ByVal Value As String)
            Me.m_company_name = Value
        End Set
    End Property
    Public Property office_name() As String
        Get
            Return Me.m_office_name
        End Get
        Set(ByVal Value As String)
            Me.m_office_name = Value
        End Set
    End Property
    Public Property group_name() As String
        Get
            Return Me.m_group_name
        End Get
        Set(ByVal Value As String)
            Me.m_group_name = Value
        End Set
    End Property
    Public Property groupcompany_name() As String
        Get
            Return Me.m_groupcompany_name
        End Get
        Set(ByVal Value As String)
            Me.m_groupcompany_name = Value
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
    Public Property grade_name() As String
        Get
            Return Me.m_grade_name
        End Get
        Set(ByVal Value As String)
            Me.m_grade_name = Value
        End Set
    End Property
    Public Property race_name() As String
        Get
            Return Me.m_race_name
        End Get
        Set(ByVal Value As String)
            Me.m_race_name = Value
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
    ''' deleted returns the stored text unchanged. No row is removed or hidden by this class when it
    ''' is set.
    ''' </summary>
    Public Property deleted() As String
        Get
            Return Me.m_deleted
        End Get
        Set(ByVal Value As String)
            Me.m_deleted = Value
        End Set
    End Property
    Public Property employeetype_name() As String
        Get
            Return Me.m_employeetype_name
        End Get
        Set(ByVal Value As String)
            Me.m_employeetype_name = Value
        End Set
    End Property
    Public Property employeetypedetail_name() As String
        Get
            Return Me.m_employeetypedetail_name
        End Get
        Set(ByVal Value As String)
            Me.m_employeetypedetail_name = Value
        End Set
    End Property
    Public Property ptkp_name() As String
        Get
            Return Me.m_ptkp_name
        End Get
        Set(ByVal Value As String)
            Me.m_ptkp_name = Value
        End Set
    End Property
    Public Property jamsostekflag() As String
        Get
            Return Me.m_jamsostekflag
        End Get
        Set(ByVal Value As String)
            Me.m_jamsostekflag = Value
        End Set
    End Property
    ''' <summary>
    ''' weight holds any Decimal assigned, negative included, since the setter does no range check.
    ''' </summary>
    Public Property weight() As Decimal
        Get
            Return Me.m_weight
        End Get
        Set(ByVal Value As Decimal)
            Me.m_weight = Value
        End Set
    End Property
    Public Property height() As Decimal
        Get
            Return Me.m_height
        End Get
        Set(ByVal Value As Decimal)
            Me.m_height = Value
        End Set
    End Property
    Public Property costcenter() As String
        Get
            Return Me.m_costcenter
        End Get
        Set(ByVal Value As String)
            Me.m_costcenter = Value
        End Set
    End Property
    Public Property maritalstatus() As String
        Get
            Return Me.m_maritalstatus
        End Get
        Set(ByVal Value As String)
            Me.m_maritalstatus = Value
        End Set
    End Property
    ''' <summary>
    ''' employeerekening_no and employeerekening_allo are independent fields. Setting one never
    ''' fills the other.
    ''' </summary>
    Public Property employeerekening_no() As String
        Get
            Return Me.m_employeerekening_no
        End Get
        Set(ByVal Value As String)
            Me.m_employeerekening_no = Value
        End Set
    End Property
    ''' <summary>
    ''' employee_mail and employee_mailallo are independent too. Code that picks an address must
    ''' choose between them itself.
    ''' </summary>
    Public Property employee_mail() As String
        Get
            Return Me.m_employee_mail
        End Get
        Set(ByVal Value As String)
            Me.m_employee_mail = Value
        End Set
    End Property
    ''' <summary>
    ''' endcontract follows the same rules as the other Date? properties: Nothing passes straight
    ''' through to the report.
    ''' </summary>
    Public Property endcontract() As Date?
        Get
            Return Me.m_endcontract
        End Get
        Set(ByVal Value As Date?)
            Me.m_endcontract = Value
        End Set
    End Property
    Public Property employee_kkno() As String
        Get
            Return Me.m_employee_kkno
        End Get
        Set(ByVal Value As String)
            Me.m_employee_kkno = Value
        End Set
    End Property
    Public Property employeerekening_allo() As String
        Get
            Return Me.m_employeerekening_allo
        End Get
        Set(ByVal Value As String)
            Me.m_employeerekening_allo = Value
        End Set
    End Property
    Public Property employee_mailallo() As String
        Get
            Return Me.m_employee_mailallo
        End Get
        Set(ByVal Value As String)
            Me.m_employee_mailallo = Value
        End Set
    End Property
    Public Property employee_namaallo() As String
        Get
            Return Me.m_employee_namaallo
        End Get
        Set(ByVal Value As String)
            Me.m_employee_namaallo = Value
        End Set
    End Property
    ''' <summary>
    ''' umur returns the stored string as is. It is not computed from dateofbirth on read.
    ''' </summary>
    Public Property umur() As String
        Get
            Return Me.m_umur
        End Get
        Set(ByVal Value As String)
            Me.m_umur = Value
        End Set
    End Property
    ''' <summary>
    ''' periode_kerja is likewise stored text, not computed from entrydate or outdate. It must be
    ''' set by the row builder, or it stays Nothing.
    ''' </summary>
    Public Property periode_kerja() As String
        Get
            Return Me.m_periode_kerja
        End Get
        Set(ByVal Value As String)
            Me.m_periode_kerja = Value
        End Set
    End Property

End Class
End Namespace
